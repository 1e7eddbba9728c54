/*
 * Carries the result of the customer nominations lookup: an entity key, an optional total count,
 * an optional success flag and a related collection of CustomerNominationItem entities. Scalar
 * properties use the same compare, hook, report and SetValidValue sequence as the input entities.
 * NominationItems has no backing field; it reads and initializes the collection held by the Entity
 * Framework relationship manager under a named relationship and role. The factory sets only the
 * scalars.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel {
    using System;
    using System.ComponentModel.DataAnnotations;
    using System.Data.Objects.DataClasses;
    using System.Diagnostics.CodeAnalysis;
    using System.ServiceModel;
    using System.ServiceModel.Web;
    using System.Xml;
    using System.Xml.Serialization;
    using Milerel.DataServices.Common.Extensions;
    using Milerel.DataServices.Common.Interfaces;

    /// <summary>
    /// ApexOutput for the Get Customer Nominationse Biz Service
    /// </summary>
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetCustomerNominationsOutput")]
    [System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public partial class GetCustomerNominationsOutput : BusinessEntity {
        /// <summary>
        /// Create a new GetCustomerNominationsOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="TotalCount">Initial value of the TotalCount property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetCustomerNominationsOutput CreateGetCustomerNominationsOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int32 TotalCount, global::System.Boolean operationResult) {
            // TotalCount and operationResult are nullable properties but take non-nullable
            // arguments here, so a factory-built instance never has either value null. On a fresh
            // object _TotalCount is null, so passing 0 makes null != 0 true, stores 0 and fires
            // both change reports.
            GetCustomerNominationsOutput getCustomerNominationsOutput = new GetCustomerNominationsOutput();
            getCustomerNominationsOutput.InternalKey = InternalKey;
            getCustomerNominationsOutput.NavigationKey = NavigationKey;
            getCustomerNominationsOutput.TotalCount = TotalCount;
            getCustomerNominationsOutput.operationResult = operationResult;
            return getCustomerNominationsOutput;
        }

        private String _InternalKey;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public String InternalKey {
            get {
                return _InternalKey;
            }
            set {
                if (_InternalKey != value) {
                    OninternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // Same key rule as the input entities: a change to null throws, but a null key
                    // passed to a fresh object is never checked.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OninternalKeyChanged();
                }
            }
        }
        partial void OninternalKeyChanging(String value);
        partial void OninternalKeyChanged();

        private String _NavigationKey;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public String NavigationKey {
            get {
                return _NavigationKey;
            }
            set {
                if (_NavigationKey != value) {
                    OnnavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnnavigationKeyChanged();
                }
            }
        }
        partial void OnnavigationKeyChanging(String value);
        partial void OnnavigationKeyChanged();

        private Nullable<Int32> _TotalCount;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<Int32> TotalCount {
            get {
                return _TotalCount;
            }
            set {
                // A null TotalCount stays distinct from 0; moving between them counts as a change
                // and raises notifications.
                if (_TotalCount != value) {
                    OntotalCountChanging(value);
                    ReportPropertyChanging("TotalCount");
                    _TotalCount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalCount");
                    OntotalCountChanged();
                }
            }
        }
        partial void OntotalCountChanging(Nullable<Int32> value);
        partial void OntotalCountChanged();

        private Nullable<Boolean> _operationResult;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<Boolean> operationResult {
            get {
                return _operationResult;
            }
            set {
                // operationResult uses the lower-case hook names onoperationResultChanging and
                // onoperationResultChanged, and any implementing part must use these exact names.
                // Nothing in this class ties the flag to the items collection.
                if (_operationResult != value) {
                    onoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    onoperationResultChanged();
                }
            }
        }
        partial void onoperationResultChanging(Nullable<Boolean> value);
        partial void onoperationResultChanged();

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("NominationItems")]
        [XmlArrayItem("CustomerNominationItem", Type=typeof(CustomerNominationItem))]
        [global::System.Xml.Serialization.SoapIgnore()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetCustomerNominationsOutputNominationItemsToCustomerNominationItem", "CustomerNominationItem")]
        public EntityCollection<CustomerNominationItem> NominationItems {
            // The XmlArray attributes make XmlSerializer write the items inside a NominationItems
            // element, with one CustomerNominationItem element each. SoapIgnore leaves the
            // property out of SOAP-encoded XML, and DataMember keeps it in data contract
            // serialization.
            get {
                // The getter asks the relationship manager for the collection under the fully
                // qualified relationship name and the CustomerNominationItem role. The explicit
                // cast relies on this entity implementing IEntityWithRelationships, and the
                // strings must match the model exactly for the lookup to resolve.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CustomerNominationItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetCustomerNominationsOutputNominationItemsToCustomerNominationItem", "CustomerNominationItem");
            }
            set {
                // A null assignment is ignored and leaves the current collection in place. A
                // non-null collection is handed to InitializeRelatedCollection under the same
                // relationship name and role as the getter, so the two string pairs must stay
                // identical.
                if ((value != null)) {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CustomerNominationItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetCustomerNominationsOutputNominationItemsToCustomerNominationItem", "CustomerNominationItem", value);
                }
            }
        }

        #endregion
    }
}
