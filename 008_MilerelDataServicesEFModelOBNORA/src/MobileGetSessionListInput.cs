/*
 * Defines an Entity Framework entity with a string key and six optional values (a string, a 64-bit
 * number, two flags and two 32-bit numbers), with no related entities. The static factory builds
 * an instance by running each argument through its property setter. Every setter compares the new
 * value with the stored one, reports the change as starting, stores it through
 * StructuralObject.SetValidValue and reports it as finished. No setter relates one value to
 * another, so the type only carries values and leaves any checks to whatever reads it. The class
 * attributes enable data contract and binary serialization.
 */
using System;
using System.Data.EntityClient;
using System.Data.Objects.DataClasses;
using System.Data.Objects;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContract (IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileGetSessionListInput")]
    public class MobileGetSessionListInput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileGetSessionListInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MeetingID">Initial value of the MeetingID property.</param>
        /// <param name="IsMember">Initial value of the IsMember property.</param>
        /// <param name="IsStaffMember">Initial value of the IsStaffMember property.</param>
        /// <param name="ItemsPerPage">Initial value of the ItemsPerPage property.</param>
        /// <param name="StartIndex">Initial value of the StartIndex property.</param>
        public static MobileGetSessionListInput CreateMobileGetSessionListInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 MeetingID, global::System.Boolean IsMember, global::System.Boolean IsStaffMember, global::System.Int32 ItemsPerPage, global::System.Int32 StartIndex)
        {
            // The factory's number and flag parameters are non-nullable, so an instance built here
            // has all of them set. For example ("k", null, 42, true, false, 20, 0) yields
            // MeetingID 42, IsStaffMember false and StartIndex 0, none of them null, with
            // NavigationKey null as passed.
            MobileGetSessionListInput mobileGetSessionListInput = new MobileGetSessionListInput();
            // InternalKey is assigned first on a fresh object whose field is null. A null key
            // argument therefore fails the compare in the setter and leaves the key null, without
            // the exception SetValidValue would raise.
            mobileGetSessionListInput.InternalKey = InternalKey;
            mobileGetSessionListInput.NavigationKey = NavigationKey;
            mobileGetSessionListInput.MeetingID = MeetingID;
            mobileGetSessionListInput.IsMember = IsMember;
            mobileGetSessionListInput.IsStaffMember = IsStaffMember;
            mobileGetSessionListInput.ItemsPerPage = ItemsPerPage;
            mobileGetSessionListInput.StartIndex = StartIndex;
            return mobileGetSessionListInput;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // Passing false marks the key as non-nullable, so SetValidValue throws a
                    // ConstraintException for null once the field holds a non-null value. By then
                    // the change-starting report on the line above has already been raised.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true), DataMemberAttribute()]
        public global::System.String NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // Passing true allows null, so NavigationKey can be cleared after being set.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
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
                // The lifted comparison on Nullable<long> treats null as equal to null and as
                // different from 0, so changing 0 to null is reported as a change.
                if (_MeetingID != value)
                {
                    ReportPropertyChanging("MeetingID");
                    _MeetingID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingID");
                }
            }
        }
        private Nullable<global::System.Int64> _MeetingID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> IsMember
        {
            get
            {
                return _IsMember;
            }
            set
            {
                if (_IsMember != value)
                {
                    ReportPropertyChanging("IsMember");
                    _IsMember = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsMember");
                }
            }
        }
        /// <summary>
        /// Starts null, so a directly constructed object has no value for this flag. One made by
        /// the factory always holds true or false.
        /// </summary>
        private Nullable<global::System.Boolean> _IsMember;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> IsStaffMember
        {
            get
            {
                return _IsStaffMember;
            }
            set
            {
                if (_IsStaffMember != value)
                {
                    ReportPropertyChanging("IsStaffMember");
                    _IsStaffMember = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsStaffMember");
                }
            }
        }
        private Nullable<global::System.Boolean> _IsStaffMember;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> ItemsPerPage
        {
            get
            {
                return _ItemsPerPage;
            }
            set
            {
                if (_ItemsPerPage != value)
                {
                    ReportPropertyChanging("ItemsPerPage");
                    // Any int is stored, including zero or negative values; nothing here checks
                    // ItemsPerPage against StartIndex or limits its range.
                    _ItemsPerPage = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ItemsPerPage");
                }
            }
        }
        private Nullable<global::System.Int32> _ItemsPerPage;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> StartIndex
        {
            get
            {
                return _StartIndex;
            }
            set
            {
                if (_StartIndex != value)
                {
                    ReportPropertyChanging("StartIndex");
                    // StartIndex is stored as given with no lower bound, so a value such as -1
                    // passes through to the reader unchanged.
                    _StartIndex = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("StartIndex");
                }
            }
        }
        private Nullable<global::System.Int32> _StartIndex;
        #endregion
    }
    
    #endregion
    
}
