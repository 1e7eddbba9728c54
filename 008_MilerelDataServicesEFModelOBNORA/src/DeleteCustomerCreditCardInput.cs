/*
 * Defines DeleteCustomerCreditCardInput, a serializable entity-model type with a string entity
 * key, an optional navigation key, a string master customer id, an int sub-customer id, a long
 * credit-card profile id and a string for who added or modified it.
 * CreateDeleteCustomerCreditCardInput creates an empty instance and sets every field through its
 * public property, so creation uses the same path as later edits: equality guard, changing hook,
 * ReportPropertyChanging, SetValidValue, store, ReportPropertyChanged, changed hook. A value equal
 * to the field's current content skips that whole path. No field is shared across instances.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Contexts
    
    using System;
    using System.Data.EntityClient;
    using System.Data.Objects;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="DeleteCustomerCreditCardInput")]
    public partial class DeleteCustomerCreditCardInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new DeleteCustomerCreditCardInput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="masterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="subCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="customerCreditCardProfileId">Initial value of the CustomerCreditCardProfileId property.</param>
        /// <param name="addedOrModifiedBy">Initial value of the AddedOrModifiedBy property.</param>
        public static DeleteCustomerCreditCardInput CreateDeleteCustomerCreditCardInput(global::System.String internalKey, global::System.String navigationKey, global::System.String masterCustomerId, global::System.Int32 subCustomerId, global::System.Int64 customerCreditCardProfileId, global::System.String addedOrModifiedBy)
        {
            // New instance: every string is null and both numbers are 0 before the assignments
            // below.
            DeleteCustomerCreditCardInput deleteCustomerCreditCardInput = new DeleteCustomerCreditCardInput();
            // Passing null leaves the key null without an exception, because the guard sees no
            // change and never calls SetValidValue.
            deleteCustomerCreditCardInput.InternalKey = internalKey;
            deleteCustomerCreditCardInput.NavigationKey = navigationKey;
            // Goes through the MasterCustomerId setter, so its hooks and reports run when the id
            // is not null.
            deleteCustomerCreditCardInput.MasterCustomerId = masterCustomerId;
            // Zero matches the default and is skipped, while a value such as 3 is stored and
            // reported.
            deleteCustomerCreditCardInput.SubCustomerId = subCustomerId;
            // A profile id of 0 is likewise a no-op, and any other long is stored.
            deleteCustomerCreditCardInput.CustomerCreditCardProfileId = customerCreditCardProfileId;
            // Last assignment, and no step depends on the order of these calls because each setter
            // touches only its own field.
            deleteCustomerCreditCardInput.AddedOrModifiedBy = addedOrModifiedBy;
            return deleteCustomerCreditCardInput;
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
                // Content comparison, so only a different key text causes hooks, reports and
                // validation to run.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // A false flag means a null key throws ConstraintException and the previous
                    // key stays in place.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    // Runs after ReportPropertyChanged, so an implementation sees the key already
                    // stored.
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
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
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // True flag: null is a legal navigation key.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                // The guard treats an equal id string as unchanged, so repeated assignment of the
                // same value is silent.
                if (_MasterCustomerId != value)
                {
                    OnMasterCustomerIdChanging(value);
                    // The name passed must match the property name exactly, because reports are
                    // matched to properties by this string.
                    ReportPropertyChanging("MasterCustomerId");
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                    OnMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _MasterCustomerId;
        partial void OnMasterCustomerIdChanging(global::System.String value);
        partial void OnMasterCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int32 SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // Numeric comparison, so the guard only passes a different int.
                if (_SubCustomerId != value)
                {
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    // The int overload returns its input unchecked, so no range is enforced on
                    // SubCustomerId.
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        private global::System.Int32 _SubCustomerId;
        partial void OnSubCustomerIdChanging(global::System.Int32 value);
        partial void OnSubCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int64 CustomerCreditCardProfileId
        {
            get
            {
                return _CustomerCreditCardProfileId;
            }
            set
            {
                // A long compare, where assigning the current profile id, including 0 on a fresh
                // instance, changes nothing.
                if (_CustomerCreditCardProfileId != value)
                {
                    OnCustomerCreditCardProfileIdChanging(value);
                    ReportPropertyChanging("CustomerCreditCardProfileId");
                    // Stored as given, with no check for zero or negative ids in this class.
                    _CustomerCreditCardProfileId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CustomerCreditCardProfileId");
                    OnCustomerCreditCardProfileIdChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for the profile id, 0 until a different value is assigned.
        /// </summary>
        private global::System.Int64 _CustomerCreditCardProfileId;
        partial void OnCustomerCreditCardProfileIdChanging(global::System.Int64 value);
        partial void OnCustomerCreditCardProfileIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String AddedOrModifiedBy
        {
            get
            {
                return _AddedOrModifiedBy;
            }
            set
            {
                if (_AddedOrModifiedBy != value)
                {
                    OnAddedOrModifiedByChanging(value);
                    ReportPropertyChanging("AddedOrModifiedBy");
                    // True flag, so the name can be set back to null after holding text.
                    _AddedOrModifiedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedOrModifiedBy");
                    OnAddedOrModifiedByChanged();
                }
            }
        }
        private global::System.String _AddedOrModifiedBy;
        partial void OnAddedOrModifiedByChanging(global::System.String value);
        /// <summary>
        /// Bodiless hook pair, so both calls in the setter above are dropped.
        /// </summary>
        partial void OnAddedOrModifiedByChanged();

        #endregion
    
    
    }

    #endregion
    
}
