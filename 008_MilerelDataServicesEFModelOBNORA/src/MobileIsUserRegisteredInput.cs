/*
 * Holds five values as an Entity Framework entity that is also a data contract: a non-nullable
 * string key, a navigation string, a 64-bit product number, a master customer string and a 32-bit
 * sub-customer number. The static factory fills all five through the public setters. Each setter
 * compares the incoming value with its backing field. Only a real difference triggers a changing
 * report, a store through StructuralObject.SetValidValue and a changed report. Setting the
 * properties one by one gives the same notifications, so no call order is required.
 */
using System;
using System.Collections.Generic;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileIsUserRegisteredInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class MobileIsUserRegisteredInput : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new MobileIsUserRegisteredInput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="productID">Initial value of the ProductID property.</param>
        /// <param name="masterCustomerID">Initial value of the MasterCustomerID property.</param>
        /// <param name="subCustomerID">Initial value of the SubCustomerID property.</param>
        public static MobileIsUserRegisteredInput CreateMobileIsUserRegisteredInput(global::System.String internalKey, global::System.String navigationKey, global::System.Int64 productID, global::System.String masterCustomerID, global::System.Int32 subCustomerID)
        {
            // Each argument goes through its public setter rather than the field, so construction
            // is change-reported like any later edit. Because the numeric parameters are
            // non-nullable, a factory-built instance always has ProductID and SubCustomerID set:
            // passing 0 stores 0, not null.
            MobileIsUserRegisteredInput mobileIsUserRegisteredInput = new MobileIsUserRegisteredInput();
            // On a new instance the key field starts as null. A null internalKey therefore matches
            // it, the setter finds no change, and SetValidValue is never reached, so the key stays
            // null without complaint.
            mobileIsUserRegisteredInput.InternalKey = internalKey;
            mobileIsUserRegisteredInput.NavigationKey = navigationKey;
            mobileIsUserRegisteredInput.ProductID = productID;
            mobileIsUserRegisteredInput.MasterCustomerID = masterCustomerID;
            mobileIsUserRegisteredInput.SubCustomerID = subCustomerID;
            return mobileIsUserRegisteredInput;
        }

        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// BusinessEntity Primary Key - Property wrapper for _InternalKey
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
                // Strings compare by content here, so assigning equal text raises no
                // notifications. A different value, or a change to or from null, goes on to the
                // report and store steps.
                if (_InternalKey != value)
                {
                    // The changing report comes before the field write and the changed report
                    // after it, so anything watching the pair sees the old value first and the new
                    // value second. Moving the write outside the pair breaks that order.
                    ReportPropertyChanging("InternalKey");
                    // false marks the key as non-nullable, matching IsNullable=false on the
                    // attribute. A null that replaces an existing key is refused by SetValidValue
                    // instead of being stored.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
        /// <summary>
        /// BusinessEntity Column for Navigation - Property wrapper for _NavigationKey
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
                    // true lets SetValidValue accept null, matching IsNullable=true, so the
                    // navigation string can be cleared.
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
        public Nullable<global::System.Int64> ProductID
        {
            get
            {
                return _ProductID;
            }
            set
            {
                global::System.Int64? sourceValue = value;
                global::System.Int64? destinationValue = _ProductID;
                // A change is counted when the numbers differ or when only one side has a value.
                // For null to 0, GetValueOrDefault gives 0 == 0 but HasValue is false against
                // true, so it is reported. For 7 to 7 both parts match, so nothing is reported or
                // written.
                if (!(sourceValue.GetValueOrDefault() == destinationValue.GetValueOrDefault() && sourceValue.HasValue == destinationValue.HasValue))
                {
                    ReportPropertyChanging("ProductID");
                    _ProductID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductID");
                }
            }
        }
        /// <summary>
        /// Null until assigned; by the setter's HasValue check, null and 0 are distinct states.
        /// </summary>
        private Nullable<global::System.Int64> _ProductID;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String MasterCustomerID
        {
            get
            {
                return _MasterCustomerID;
            }
            set
            {
                if (_MasterCustomerID != value)
                {
                    ReportPropertyChanging("MasterCustomerID");
                    _MasterCustomerID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerID");
                }
            }
        }
        private global::System.String _MasterCustomerID;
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
                global::System.Int32? sourceValue = value;
                global::System.Int32? destinationValue = _SubCustomerID;
                // Same two-part test as ProductID on a 32-bit value. Going from 3 to null differs
                // on HasValue and is reported; null to null is skipped.
                if (!(sourceValue.GetValueOrDefault() == destinationValue.GetValueOrDefault() && sourceValue.HasValue == destinationValue.HasValue))
                {
                    ReportPropertyChanging("SubCustomerID");
                    _SubCustomerID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerID");
                }
            }
        }
        private Nullable<global::System.Int32> _SubCustomerID;

        #endregion
    }
    
    #endregion
    
}
