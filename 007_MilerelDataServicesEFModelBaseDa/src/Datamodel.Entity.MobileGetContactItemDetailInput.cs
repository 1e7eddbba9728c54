/*
 * Describes the input for fetching the details of one contact activity: customer identifiers, a
 * staff identifier and an activity number, keyed by InternalKey. The factory takes non-nullable
 * Int32 and Int64 values for SubCustomerId and ActivityId and assigns them to nullable properties.
 * Because of this, factory-built instances always have both numbers set, while instances created
 * with new leave them null. Every setter stores a value only when it differs from the current one
 * and brackets the store with change reports. Only the key setter refuses null.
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
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileGetContactItemDetailInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class MobileGetContactItemDetailInput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileGetContactItemDetailInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="StaffId">Initial value of the StaffId property.</param>
        /// <param name="ActivityId">Initial value of the ActivityId property.</param>
        public static MobileGetContactItemDetailInput CreateMobileGetContactItemDetailInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String StaffId, global::System.Int64 ActivityId)
        {
            // Every field starts as null, so each non-null argument below counts as a change and
            // is reported, while a null string argument matches the default and is skipped.
            MobileGetContactItemDetailInput mobileGetContactItemDetailInput = new MobileGetContactItemDetailInput();
            mobileGetContactItemDetailInput.InternalKey = InternalKey;
            mobileGetContactItemDetailInput.NavigationKey = NavigationKey;
            mobileGetContactItemDetailInput.MasterCustomerId = MasterCustomerId;
            // The Int32 argument widens implicitly to Nullable<Int32>; passing 0 still stores a
            // value with HasValue true, unlike the null default.
            mobileGetContactItemDetailInput.SubCustomerId = SubCustomerId;
            mobileGetContactItemDetailInput.StaffId = StaffId;
            // ActivityId is an Int64, so values above Int32.MaxValue (2,147,483,647) are stored
            // without overflow.
            mobileGetContactItemDetailInput.ActivityId = ActivityId;
            return mobileGetContactItemDetailInput;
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
                    // Passing false makes SetValidValue throw on null, so the factory fails when
                    // no key is given.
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
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // NavigationKey may be null; SetValidValue(value, true) lets it through.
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
                    // In this class MasterCustomerId is mapped as nullable, and the setter accepts
                    // null to match.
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
                // Nullable comparison: 5 against null is a change, while null against null and 5
                // against 5 are not.
                if (_SubCustomerId != value)
                {
                    ReportPropertyChanging("SubCustomerId");
                    // The Nullable overload passes null through, so SubCustomerId can be cleared
                    // after construction.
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
                if (_StaffId != value)
                {
                    ReportPropertyChanging("StaffId");
                    // StaffId is stored as text and compared ordinally, so values that differ only
                    // in case are treated as different.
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
        public Nullable<global::System.Int64> ActivityId
        {
            get
            {
                return _ActivityId;
            }
            set
            {
                // Assigning 42 over 42 does nothing, while assigning null over 42 is reported and
                // stored.
                if (_ActivityId != value)
                {
                    ReportPropertyChanging("ActivityId");
                    // The Nullable<Int64> overload of SetValidValue accepts null, so no exception
                    // is possible here.
                    _ActivityId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ActivityId");
                }
            }
        }

        /// <summary>
        /// Null until assigned; the factory always replaces it with a value.
        /// </summary>
        private Nullable<global::System.Int64> _ActivityId;

        #endregion



    }
}
