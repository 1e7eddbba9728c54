/*
 * Represents a paged listing request for contacts: customer identifiers, a staff identifier, a
 * start index and a page size, keyed by InternalKey. The factory passes every argument through its
 * public setter, so the key's null check and the change reporting run during construction. Each
 * setter compares the new value with the stored one, and only when they differ does it report the
 * coming change, store the value through StructuralObject.SetValidValue and report the finished
 * change. The numeric fields are nullable even though the factory takes plain Int32 values, so
 * only instances created with new can start with them unset.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileGetContactListingInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class MobileGetContactListingInput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileGetContactListingInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="StaffId">Initial value of the StaffId property.</param>
        /// <param name="StartIndex">Initial value of the StartIndex property.</param>
        /// <param name="ItemsPerPage">Initial value of the ItemsPerPage property.</param>
        public static MobileGetContactListingInput CreateMobileGetContactListingInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String StaffId, global::System.Int32 StartIndex, global::System.Int32 ItemsPerPage)
        {
            // All fields start null, so every non-null argument assigned below is a change and
            // raises a changing/changed pair.
            MobileGetContactListingInput mobileGetContactListingInput = new MobileGetContactListingInput();
            // A null InternalKey makes the key setter throw a ConstraintException here, and the
            // factory returns nothing.
            mobileGetContactListingInput.InternalKey = InternalKey;
            mobileGetContactListingInput.NavigationKey = NavigationKey;
            mobileGetContactListingInput.MasterCustomerId = MasterCustomerId;
            mobileGetContactListingInput.SubCustomerId = SubCustomerId;
            mobileGetContactListingInput.StaffId = StaffId;
            // For example, StartIndex 40 with ItemsPerPage 20 stores both values as given; the
            // factory does not check that either is positive or that they fit together.
            mobileGetContactListingInput.StartIndex = StartIndex;
            mobileGetContactListingInput.ItemsPerPage = ItemsPerPage;
            // The instance is returned unattached; no context is involved in building it.
            return mobileGetContactListingInput;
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
                    // Passing false makes null invalid for the key, so it is never stored as null
                    // through this setter.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }

        private global::System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                // The setter stores and reports the value only when it differs from the current
                // text, and null is accepted.
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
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
        public global::System.String MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                if (_MasterCustomerId != value)
                {
                    ReportPropertyChanging("MasterCustomerId");
                    // MasterCustomerId accepts null through SetValidValue(value, true).
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                }
            }
        }

        private global::System.String _MasterCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // The comparison is lifted over Nullable: 3 against null is a change, while null
                // against null is not.
                if (_SubCustomerId != value)
                {
                    ReportPropertyChanging("SubCustomerId");
                    // The Nullable overload of SetValidValue has no nullability flag and lets null
                    // through.
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                }
            }
        }

        private Nullable<global::System.Int32> _SubCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String StaffId
        {
            get
            {
                return _StaffId;
            }
            set
            {
                // StaffId is compared ordinally and accepts null, like the other optional strings.
                if (_StaffId != value)
                {
                    ReportPropertyChanging("StaffId");
                    _StaffId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("StaffId");
                }
            }
        }

        private global::System.String _StaffId;
    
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
                // StartIndex accepts any Int32 or null; negative values are stored exactly as
                // given.
                if (_StartIndex != value)
                {
                    ReportPropertyChanging("StartIndex");
                    // Reporting the change before storing it and again after storing it lets
                    // change tracking record both the old value and the new one.
                    _StartIndex = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("StartIndex");
                }
            }
        }

        private Nullable<global::System.Int32> _StartIndex;
    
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
                // An ItemsPerPage of 0 is stored as a value and is distinct from null, which
                // leaves the page size unset.
                if (_ItemsPerPage != value)
                {
                    ReportPropertyChanging("ItemsPerPage");
                    // The Nullable overload of SetValidValue means clearing ItemsPerPage to null
                    // cannot throw.
                    _ItemsPerPage = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ItemsPerPage");
                }
            }
        }

        /// <summary>
        /// Backing store for ItemsPerPage; null until assigned, and always set when the factory is
        /// used.
        /// </summary>
        private Nullable<global::System.Int32> _ItemsPerPage;

        #endregion



    }
}
