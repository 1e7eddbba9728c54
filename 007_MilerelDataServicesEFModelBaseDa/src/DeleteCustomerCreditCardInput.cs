/*
 * Holds the arguments of a request to delete a customer credit card profile, as an Entity
 * Framework entity keyed by InternalKey. It names the customer by a MasterCustomerId string plus a
 * SubCustomerId integer, names the profile by an Int64 id and carries AddedOrModifiedBy. The
 * factory routes each argument through the matching setter. Each setter runs only when the value
 * actually changes and brackets the store with a partial Changing hook, a Changing report, a
 * Changed report and a partial Changed hook, in that order.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="DeleteCustomerCreditCardInput")]
    [DataContractAttribute(IsReference=true)]
    [Serializable()]
    public partial class DeleteCustomerCreditCardInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new DeleteCustomerCreditCardInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="CustomerCreditCardProfileId">Initial value of the CustomerCreditCardProfileId property.</param>
        /// <param name="AddedOrModifiedBy">Initial value of the AddedOrModifiedBy property.</param>
        public static DeleteCustomerCreditCardInput CreateDeleteCustomerCreditCardInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.Int64 CustomerCreditCardProfileId, global::System.String AddedOrModifiedBy)
        {
            // A fresh instance holds null in every string and 0 in both numbers, so factory
            // arguments equal to those defaults trigger no setter work at all.
            DeleteCustomerCreditCardInput deleteCustomerCreditCardInput = new DeleteCustomerCreditCardInput();
            // If InternalKey is null here, no exception follows, because the guard finds it equal
            // to the null field and never calls SetValidValue.
            deleteCustomerCreditCardInput.InternalKey = InternalKey;
            deleteCustomerCreditCardInput.NavigationKey = NavigationKey;
            deleteCustomerCreditCardInput.MasterCustomerId = MasterCustomerId;
            deleteCustomerCreditCardInput.SubCustomerId = SubCustomerId;
            deleteCustomerCreditCardInput.CustomerCreditCardProfileId = CustomerCreditCardProfileId;
            deleteCustomerCreditCardInput.AddedOrModifiedBy = AddedOrModifiedBy;
            return deleteCustomerCreditCardInput;
        }
        #endregion
        #region Primitive Properties
        /// <summary>
        /// InternalKey is the entity key and is marked non-nullable in the model; the DataMember
        /// attribute makes it part of the data contract.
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
                // Strings are compared by content, so setting the same text again does nothing.
                if (_InternalKey != value)
                {
                    // The hook sees the proposed value while the old one is still stored; throwing
                    // from an implementation aborts the change before any report.
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // A false flag makes SetValidValue raise a ConstraintException for null, so
                    // once a key is set it cannot be replaced with null through this property.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // The Changed report comes after the store so that observers read the new key.
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Writes to this field that skip the property also skip the hooks and reports.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// These hook declarations have no body here; without a body elsewhere in the partial
        /// class, they and their calls vanish.
        /// </summary>
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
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
                    // Null is allowed because the flag is true.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();
    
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
                if (_MasterCustomerId != value)
                {
                    OnMasterCustomerIdChanging(value);
                    ReportPropertyChanging("MasterCustomerId");
                    // A true flag means a null MasterCustomerId is stored rather than rejected,
                    // unlike InternalKey.
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                    OnMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _MasterCustomerId;
        partial void OnMasterCustomerIdChanging(global::System.String value);
        partial void OnMasterCustomerIdChanged();
    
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
                if (_SubCustomerId != value)
                {
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    // SubCustomerId uses the value-type overload, which has no null case; an Int32
                    // of any sign is stored as given.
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
        /// Declared non-nullable in the model and typed as a plain Int64, so this property can
        /// never be null.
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
                // Starting from 0, an assignment of 0 is skipped; any other id, such as 5, runs
                // the full sequence once.
                if (_CustomerCreditCardProfileId != value)
                {
                    OnCustomerCreditCardProfileIdChanging(value);
                    ReportPropertyChanging("CustomerCreditCardProfileId");
                    _CustomerCreditCardProfileId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CustomerCreditCardProfileId");
                    OnCustomerCreditCardProfileIdChanged();
                }
            }
        }
        private global::System.Int64 _CustomerCreditCardProfileId;
        partial void OnCustomerCreditCardProfileIdChanging(global::System.Int64 value);
        partial void OnCustomerCreditCardProfileIdChanged();
    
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
                    // AddedOrModifiedBy accepts null, since its flag is true.
                    _AddedOrModifiedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedOrModifiedBy");
                    OnAddedOrModifiedByChanged();
                }
            }
        }
        private global::System.String _AddedOrModifiedBy;
        partial void OnAddedOrModifiedByChanging(global::System.String value);
        partial void OnAddedOrModifiedByChanged();

        #endregion

    }
}
