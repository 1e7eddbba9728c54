/*
 * Holds the request values for a meeting-agenda lookup as an Entity Framework entity type that is
 * also a reference-preserving data contract and marked [Serializable]. The values are a
 * sub-customer number, a meeting identifier and a master-customer string. The factory routes every
 * argument through the public setters. Each setter skips unchanged values; otherwise it raises the
 * changing notice, stores the value through StructuralObject.SetValidValue and raises the changed
 * notice. InternalKey is the entity key and the only member that rejects null.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using Milerel.DataServices.Common;
    using Milerel.DataServices.Common.Interfaces;
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [DataContract(IsReference=true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileGetMeetingAgendaInput")]
    public partial class MobileGetMeetingAgendaInput : BusinessEntity
    {
        /// <summary>
        /// Create a new MobileGetMeetingAgendaInput object.
        /// </summary>
        /// <param name="internalKey">Initial value of InternalKey.</param>
        /// <param name="navigationKey">Initial value of NavigationKey.</param>
        /// <param name="subCustomerID">Initial value of SubCustomerID.</param>
        /// <param name="meetingID">Initial value of MeetingID.</param>
        /// <param name="masterCustomerID">Initial value of MasterCustomerID.</param>
        public static MobileGetMeetingAgendaInput CreateMobileGetMeetingAgendaInput(global::System.String internalKey, global::System.String navigationKey, global::System.Int32 subCustomerID, global::System.Int64 meetingID, global::System.String masterCustomerID)
        {
            // The argument order is internalKey, navigationKey, subCustomerID (Int32), meetingID
            // (Int64), masterCustomerID (string). Because Int32 converts implicitly to Int64,
            // swapping the two numeric arguments still compiles when both are Int32 variables. For
            // example, a meeting number passed in the third position ends up in SubCustomerID.
            MobileGetMeetingAgendaInput mobileGetMeetingAgendaInput = new MobileGetMeetingAgendaInput();
            mobileGetMeetingAgendaInput.InternalKey = internalKey;
            mobileGetMeetingAgendaInput.NavigationKey = navigationKey;
            mobileGetMeetingAgendaInput.SubCustomerID = subCustomerID;
            mobileGetMeetingAgendaInput.MeetingID = meetingID;
            mobileGetMeetingAgendaInput.MasterCustomerID = masterCustomerID;
            return mobileGetMeetingAgendaInput;
        }

        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String InternalKey
        {
            get
            {
                return this._InternalKey;
            }
            set
            {
                if (this._InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    // false makes SetValidValue throw ConstraintException on a differing null, so
                    // an existing key cannot be replaced with null.
                    this._InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String NavigationKey
        {
            get
            {
                return this._NavigationKey;
            }
            set
            {
                if (this._NavigationKey != value)
                {
                    this.ReportPropertyChanging("NavigationKey");
                    this._NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> SubCustomerID
        {
            get
            {
                return _SubCustomerID;
            }
            set
            {
                // This property is spelled SubCustomerID, and the notice strings below use the
                // same spelling. A factory-made instance always holds a number here, and
                // reassigning that same number raises nothing.
                if (_SubCustomerID != value)
                {
                    this.ReportPropertyChanging("SubCustomerID");
                    this._SubCustomerID = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SubCustomerID");
                }
            }
        }
        private Nullable<global::System.Int32> _SubCustomerID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> MeetingID
        {
            get
            {
                return _MeetingID;
            }
            set
            {
                // MeetingID uses the lifted Int64 comparison: going from null to 7 is a change,
                // and from 7 to 7 is not.
                if (_MeetingID != value)
                {
                    this.ReportPropertyChanging("MeetingID");
                    this._MeetingID = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("MeetingID");
                }
            }
        }
        private Nullable<global::System.Int64> _MeetingID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String MasterCustomerID
        {
            get
            {
                return this._MasterCustomerID;
            }
            set
            {
                if (this._MasterCustomerID != value)
                {
                    this.ReportPropertyChanging("MasterCustomerID");
                    // true accepts null, so MasterCustomerID may be cleared; a string equal by
                    // content to the current one raises no notices.
                    this._MasterCustomerID = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("MasterCustomerID");
                }
            }
        }
        private global::System.String _MasterCustomerID;

        #endregion

    }
}
