/*
 * Defines DeleteCusRelatedDocumentInput, a serializable entity-model type that holds a string
 * entity key, an optional navigation key, a string master customer id, an int sub-customer id, a
 * long related-document id and a string naming who added or modified it.
 * CreateDeleteCusRelatedDocumentInput fills a new instance through the property setters, so its
 * arguments get the same equality guard, validation and before/after change reports as any later
 * assignment. Every setter runs its changing hook, ReportPropertyChanging, SetValidValue with the
 * store, ReportPropertyChanged and its changed hook, in that order. No state is shared between
 * instances.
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
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="DeleteCusRelatedDocumentInput")]
    public partial class DeleteCusRelatedDocumentInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new DeleteCusRelatedDocumentInput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="masterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="subCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="cusRelatedDocumentId">Initial value of the CusRelatedDocumentId property.</param>
        /// <param name="addedOrModifiedBy">Initial value of the AddedOrModifiedBy property.</param>
        public static DeleteCusRelatedDocumentInput CreateDeleteCusRelatedDocumentInput(global::System.String internalKey, global::System.String navigationKey, global::System.String masterCustomerId, global::System.Int32 subCustomerId, global::System.Int64 cusRelatedDocumentId, global::System.String addedOrModifiedBy)
        {
            // Strings start at null and numbers at 0, and any argument equal to that default
            // leaves its setter silent.
            DeleteCusRelatedDocumentInput deleteCusRelatedDocumentInput = new DeleteCusRelatedDocumentInput();
            // A null key equals the starting null, so no ConstraintException is raised here, and
            // only a later non-null-to-null assignment reaches the null check.
            deleteCusRelatedDocumentInput.InternalKey = internalKey;
            deleteCusRelatedDocumentInput.NavigationKey = navigationKey;
            deleteCusRelatedDocumentInput.MasterCustomerId = masterCustomerId;
            // Example: a subCustomerId of 0 matches the default, so no hooks run and nothing is
            // reported, while 7 is stored with both reports.
            deleteCusRelatedDocumentInput.SubCustomerId = subCustomerId;
            // Same rule for the long id: 0 is skipped and any other value is stored.
            deleteCusRelatedDocumentInput.CusRelatedDocumentId = cusRelatedDocumentId;
            // Null is skipped as equal to the default, and a non-null name goes through the
            // setter's normal path.
            deleteCusRelatedDocumentInput.AddedOrModifiedBy = addedOrModifiedBy;
            return deleteCusRelatedDocumentInput;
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
                // The guard compares string contents, so the same key text held in a different
                // string instance is not treated as a change.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // The false flag rejects null with ConstraintException, in line with the
                    // entity-key flag and IsNullable=false on this property.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // Reported only after the store, so anything reacting to it reads the new key.
                    ReportPropertyChanged("InternalKey");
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
                    // The true flag accepts null, matching IsNullable=true on NavigationKey.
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
                if (_MasterCustomerId != value)
                {
                    OnMasterCustomerIdChanging(value);
                    // The string must equal the property name exactly, because it is the only
                    // thing tying this report to MasterCustomerId.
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
                // Plain int comparison, so assigning the current number, including 0 on a fresh
                // instance, is not a change.
                if (_SubCustomerId != value)
                {
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    // The value-type overload does no checking and returns the int unchanged, so
                    // any Int32, negative or zero, is accepted.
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
        public global::System.Int64 CusRelatedDocumentId
        {
            get
            {
                return _CusRelatedDocumentId;
            }
            set
            {
                if (_CusRelatedDocumentId != value)
                {
                    OnCusRelatedDocumentIdChanging(value);
                    ReportPropertyChanging("CusRelatedDocumentId");
                    // Any Int64 is stored as given, because this class has no range check on the
                    // id.
                    _CusRelatedDocumentId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CusRelatedDocumentId");
                    OnCusRelatedDocumentIdChanged();
                }
            }
        }
        private global::System.Int64 _CusRelatedDocumentId;
        partial void OnCusRelatedDocumentIdChanging(global::System.Int64 value);
        partial void OnCusRelatedDocumentIdChanged();
    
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
                    // The hook sees the incoming name while the field still holds the previous
                    // one.
                    OnAddedOrModifiedByChanging(value);
                    ReportPropertyChanging("AddedOrModifiedBy");
                    // Null is accepted here, so a name set earlier can be cleared by assigning
                    // null.
                    _AddedOrModifiedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedOrModifiedBy");
                    OnAddedOrModifiedByChanged();
                }
            }
        }
        private global::System.String _AddedOrModifiedBy;
        /// <summary>
        /// Changing and changed hooks for AddedOrModifiedBy, and like every hook pair in this class
        /// they have no body here, so their calls are dropped.
        /// </summary>
        partial void OnAddedOrModifiedByChanging(global::System.String value);
        partial void OnAddedOrModifiedByChanged();

        #endregion
    
    
    }

    #endregion
    
}
