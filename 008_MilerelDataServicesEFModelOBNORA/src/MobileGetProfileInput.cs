/*
 * Defines the Entity Framework input entity for a mobile request that reads a user's profile. It
 * carries two customer identity pairs, MasterCustomerId with SubCustomerId and ReqMasterCustomerId
 * with ReqSubCustomerId, plus a staff flag and a record type. The factory creates an empty
 * instance and pushes each argument through its property setter. Every setter skips unchanged
 * values, reports the change before and after the write, and stores the value through
 * StructuralObject.SetValidValue. Only InternalKey is declared non-nullable.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.Data.Objects;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    using Milerel.DataServices.Common.Interfaces;

    /// <summary>
    /// Mobile Service operation that returns the profile information of a user (not all fields)
    /// </summary>
    [Serializable()]
    [DataContract(IsReference = true)]
    [EdmEntityType(NamespaceName = "Milerel.DataServices.EF.Model.OBNORA.DataModel", Name = "MobileGetProfileInput")]
    public class MobileGetProfileInput : BusinessEntity
    {
        #region Factory Method

        /// <summary>
        /// Create a new MobileGetProfileInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="ReqMasterCustomerId">Initial value of the ReqMasterCustomerId property.</param>
        /// <param name="ReqSubCustomerId">Initial value of the ReqSubCustomerId property.</param>
        /// <param name="IsStaff">Initial value of the IsStaff property.</param>
        /// <param name="RecordType">Initial value of the RecordType property.</param>
        public static MobileGetProfileInput CreateMobileGetProfileInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String ReqMasterCustomerId, global::System.Int32 ReqSubCustomerId, global::System.Boolean IsStaff, global::System.String RecordType)
        {
            // A new instance has all fields null, so every assignment below that passes a non-null
            // value counts as a change.
            MobileGetProfileInput mobileGetProfileInput = new MobileGetProfileInput();
            // A null InternalKey here slips past validation because null equals the field's
            // initial null, so the setter returns without calling SetValidValue.
            mobileGetProfileInput.InternalKey = InternalKey;
            mobileGetProfileInput.NavigationKey = NavigationKey;
            mobileGetProfileInput.MasterCustomerId = MasterCustomerId;
            // The Int32 argument becomes a nullable with a value, so SubCustomerId is never null
            // on an instance built by this factory.
            mobileGetProfileInput.SubCustomerId = SubCustomerId;
            mobileGetProfileInput.ReqMasterCustomerId = ReqMasterCustomerId;
            mobileGetProfileInput.ReqSubCustomerId = ReqSubCustomerId;
            // IsStaff is likewise always true or false after the factory, never null.
            mobileGetProfileInput.IsStaff = IsStaff;
            mobileGetProfileInput.RecordType = RecordType;
            // The returned entity is not attached to any context; tracking and persistence are
            // left to the caller.
            return mobileGetProfileInput;
        }
        #endregion
        #region Primitive Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
       [EdmScalarProperty(EntityKeyProperty = true, IsNullable = false)]
       [DataMemberAttribute()]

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
                    // False forbids null, so assigning null over a non-null key makes the
                    // library's SetValidValue throw a ConstraintException after the changing
                    // report has already been sent.
                    this._InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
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
                    // True allows null, so NavigationKey can be cleared.
                    this._NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public global::System.String MasterCustomerId
        {
            get
            {
                return this._MasterCustomerId;
            }
            set
            {
                if (this._MasterCustomerId != value)
                {
                    this.ReportPropertyChanging("MasterCustomerId");
                    this._MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        private global::System.String _MasterCustomerId;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // Comparing nullables: 0 to null is a change and is reported, and null to null is
                // not.
                if (_SubCustomerId != value)
                {
                    this.ReportPropertyChanging("SubCustomerId");
                    this._SubCustomerId = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        private Nullable<global::System.Int32> _SubCustomerId;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public global::System.String ReqMasterCustomerId
        {
            get
            {
                return this._ReqMasterCustomerId;
            }
            set
            {
                // The requested customer identity is stored in its own fields, separate from
                // MasterCustomerId and SubCustomerId, and is validated the same way.
                if (this._ReqMasterCustomerId != value)
                {
                    this.ReportPropertyChanging("ReqMasterCustomerId");
                    this._ReqMasterCustomerId = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ReqMasterCustomerId");
                }
            }
        }
        private global::System.String _ReqMasterCustomerId;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> ReqSubCustomerId
        {
            get
            {
                return _ReqSubCustomerId;
            }
            set
            {
                if (_ReqSubCustomerId != value)
                {
                    this.ReportPropertyChanging("ReqSubCustomerId");
                    // No range check is applied; any Int32 or null is stored.
                    this._ReqSubCustomerId = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ReqSubCustomerId");
                }
            }
        }
        private Nullable<global::System.Int32> _ReqSubCustomerId;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> IsStaff
        {
            get
            {
                return _IsStaff;
            }
            set
            {
                if (_IsStaff != value)
                {
                    this.ReportPropertyChanging("IsStaff");
                    // The nullable overload returns its argument unchanged, so the write cannot
                    // fail for this property.
                    this._IsStaff = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("IsStaff");
                }
            }
        }
        private Nullable<global::System.Boolean> _IsStaff;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public global::System.String RecordType
        {
            get
            {
                return this._RecordType;
            }
            set
            {
                if (this._RecordType != value)
                {
                    this.ReportPropertyChanging("RecordType");
                    // RecordType accepts any string, including empty or null; nothing here
                    // restricts it to known values.
                    this._RecordType = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("RecordType");
                }
            }
        }
        private global::System.String _RecordType;

        #endregion

    }
}
