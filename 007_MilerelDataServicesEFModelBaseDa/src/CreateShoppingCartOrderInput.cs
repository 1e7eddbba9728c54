/*
 * Represents, as an Entity Framework entity, one request to turn a shopping cart into an order. It
 * carries customer and anonymous-user identifiers, workflow identifiers, segment qualifiers, an
 * order session state key and several optional flags. Each scalar setter compares the new value
 * with its field and acts only when they differ: it notifies the change tracker, stores the value
 * after passing it through StructuralObject.SetValidValue, then notifies again. Related
 * ValidationIssueResponse entities are not held in a field but are reached through the
 * relationship manager. The static factory builds an instance by running every value through these
 * same setters.
 */
using System;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using System.Data.Objects.DataClasses;
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// Serializable allows binary serialization. DataContract with IsReference=true makes
    /// DataContractSerializer write each instance once and refer back to it by id, so an object
    /// reached more than once through the navigation collection is not duplicated. EdmEntityType
    /// binds the class to the model entity type of that name. The members below rely on the base
    /// type supplying ReportPropertyChanging, ReportPropertyChanged and an IEntityWithRelationships
    /// implementation.
    /// </summary>
    [Serializable()]
    [DataContract(IsReference=true)]
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="CreateShoppingCartOrderInput")]
    public class CreateShoppingCartOrderInput: Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Primitive Properties
        /// <summary>
        /// The entity key: the context identifies the instance by this value, so two instances with
        /// the same InternalKey cannot both be tracked by one context, and the model declares it
        /// non-nullable.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public string InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // String inequality compares content, so assigning an equal string fires no
                // notifications and leaves the tracked state untouched; a change in letter case
                // alone still counts as a difference.
                if (_InternalKey != value)
                {
                    // The changing notification must come while the old value is still in the
                    // field, and the changed notification after the new one is stored; dropping
                    // either call or swapping them leaves the context with a wrong picture of the
                    // edit.
                    ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue throw a ConstraintException on null, so a
                    // null key never reaches the field and the previous key remains.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private string _InternalKey;
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string NavigationKey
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
                    // Passing true lets null through, so this value can be cleared; the same holds
                    // for every other string property here that passes true.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private string _NavigationKey;
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string MasterCustomerID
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
        private string _MasterCustomerID;
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<short> SubCustomerID
        {
            get
            {
                return _SubCustomerID;
            }
            set
            {
                // Nullable comparison is lifted: null against null counts as equal and fires
                // nothing, while null against 0 counts as a change, so setting SubCustomerID from
                // null to 0 fires both notifications.
                if (_SubCustomerID != value)
                {
                    ReportPropertyChanging("SubCustomerID");
                    // The overload for nullable value types makes no null check and hands the
                    // value back for storage.
                    _SubCustomerID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerID");
                }
            }
        }
        private Nullable<short> _SubCustomerID;
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string AnonymousUserID
        {
            get
            {
                return _AnonymousUserID;
            }
            set
            {
                if (_AnonymousUserID != value)
                {
                    ReportPropertyChanging("AnonymousUserID");
                    _AnonymousUserID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AnonymousUserID");
                }
            }
        }
        private string _AnonymousUserID;
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string WorkflowID
        {
            get
            {
                return _WorkflowID;
            }
            set
            {
                if (_WorkflowID != value)
                {
                    ReportPropertyChanging("WorkflowID");
                    _WorkflowID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("WorkflowID");
                }
            }
        }
        private string _WorkflowID;
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string WorkflowName
        {
            get
            {
                return _WorkflowName;
            }
            set
            {
                if (_WorkflowName != value)
                {
                    ReportPropertyChanging("WorkflowName");
                    _WorkflowName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("WorkflowName");
                }
            }
        }
        private string _WorkflowName;
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string SegmentQualifier1
        {
            get
            {
                return _SegmentQualifier1;
            }
            set
            {
                if (_SegmentQualifier1 != value)
                {
                    ReportPropertyChanging("SegmentQualifier1");
                    _SegmentQualifier1 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentQualifier1");
                }
            }
        }
        private string _SegmentQualifier1;
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string SegmentQualifier2
        {
            get
            {
                return _SegmentQualifier2;
            }
            set
            {
                if (_SegmentQualifier2 != value)
                {
                    ReportPropertyChanging("SegmentQualifier2");
                    _SegmentQualifier2 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentQualifier2");
                }
            }
        }
        private string _SegmentQualifier2;
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=false)]
        [DataMember()]
        public string OrderSessionStateKey
        {
            get
            {
                return _OrderSessionStateKey;
            }
            set
            {
                if (_OrderSessionStateKey != value)
                {
                    ReportPropertyChanging("OrderSessionStateKey");
                    _OrderSessionStateKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderSessionStateKey");
                }
            }
        }
        private string _OrderSessionStateKey;
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<bool> FinalizeOrderIfPaymentNotRequired
        {
            get
            {
                return _FinalizeOrderIfPaymentNotRequired;
            }
            set
            {
                // Like SubCustomerID, this and the other two flag properties are three-state: null
                // on a freshly constructed instance, true or false once set; the factory only ever
                // supplies true or false.
                if (_FinalizeOrderIfPaymentNotRequired != value)
                {
                    ReportPropertyChanging("FinalizeOrderIfPaymentNotRequired");
                    _FinalizeOrderIfPaymentNotRequired = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("FinalizeOrderIfPaymentNotRequired");
                }
            }
        }
        private Nullable<bool> _FinalizeOrderIfPaymentNotRequired;
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string AddedOrModifiedBy
        {
            get
            {
                return _AddedOrModifiedBy;
            }
            set
            {
                if (_AddedOrModifiedBy != value)
                {
                    ReportPropertyChanging("AddedOrModifiedBy");
                    _AddedOrModifiedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedOrModifiedBy");
                }
            }
        }
        private string _AddedOrModifiedBy;
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<bool> OrderCreationOnlyForWorkflow
        {
            get
            {
                return _OrderCreationOnlyForWorkflow;
            }
            set
            {
                if (_OrderCreationOnlyForWorkflow != value)
                {
                    ReportPropertyChanging("OrderCreationOnlyForWorkflow");
                    _OrderCreationOnlyForWorkflow = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderCreationOnlyForWorkflow");
                }
            }
        }
        private Nullable<bool> _OrderCreationOnlyForWorkflow;
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<bool> UseBPAAudit
        {
            get
            {
                return _UseBPAAudit;
            }
            set
            {
                if (_UseBPAAudit != value)
                {
                    ReportPropertyChanging("UseBPAAudit");
                    _UseBPAAudit = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UseBPAAudit");
                }
            }
        }
        private Nullable<bool> _UseBPAAudit;
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string ExcludedChapters
        {
            get
            {
                return _ExcludedChapters;
            }
            set
            {
                if (_ExcludedChapters != value)
                {
                    ReportPropertyChanging("ExcludedChapters");
                    _ExcludedChapters = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ExcludedChapters");
                }
            }
        }
        private string _ExcludedChapters;

        #endregion

        #region Navigation Properties

        /// <summary>
        /// Navigation to the linked ValidationIssueResponse entities. It is a data contract member,
        /// is written to XML as a CreateShoppingCartOrderVIResponses wrapper with one
        /// ValidationIssueResponse element per item, and is left out of SOAP encoding.
        /// </summary>
        [DataMember()]
        [SoapIgnore()]
        [XmlArray("CreateShoppingCartOrderVIResponses")]
        [XmlArrayItem(ElementName="ValidationIssueResponse", Type=typeof(Milerel.DataServices.EF.Model.Base.DataModel.ValidationIssueResponse))]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.Base.DataModel", "CreateShoppingCartOrderInputCreateShoppingCartOrderVIResponsesToValidationIssueResponse", "ValidationIssueResponse")]
        public EntityCollection<Milerel.DataServices.EF.Model.Base.DataModel.ValidationIssueResponse> CreateShoppingCartOrderVIResponses
        {
            get
            {
                // The collection is looked up by the fully qualified association name and the
                // target role name, both of which must match the model exactly; if the association
                // is renamed in only one place, this lookup fails at run time.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<Milerel.DataServices.EF.Model.Base.DataModel.ValidationIssueResponse>("Milerel.DataServices.EF.Model.Base.DataModel.CreateShoppingCartOrderInputCreateShoppingCartOrderVIResponsesToValidationIssueResponse", "ValidationIssueResponse");
            }
            set
            {
                // Null is ignored, so a serializer that writes null leaves the existing collection
                // in place. A non-null collection goes to InitializeRelatedCollection, which
                // expects a collection created with the default constructor and not yet tied to
                // another entity.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<Milerel.DataServices.EF.Model.Base.DataModel.ValidationIssueResponse>("Milerel.DataServices.EF.Model.Base.DataModel.CreateShoppingCartOrderInputCreateShoppingCartOrderVIResponsesToValidationIssueResponse", "ValidationIssueResponse", value);
                }
            }
        }

        #endregion

        #region Factory Method
        /// <summary>
        /// Create a new CreateShoppingCartOrderInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="OrderSessionStateKey">Initial value of the OrderSessionStateKey property.</param>
        public static CreateShoppingCartOrderInput CreateCreateShoppingCartOrderInput(string InternalKey, string NavigationKey, string MasterCustomerID, short SubCustomerID, string AnonymousUserID, string WorkflowID, string WorkflowName, string SegmentQualifier1, string SegmentQualifier2, string OrderSessionStateKey, bool FinalizeOrderIfPaymentNotRequired, string AddedOrModifiedBy, bool OrderCreationOnlyForWorkflow, bool UseBPAAudit, string ExcludedChapters)
        {
            // Every argument goes through its property setter rather than the backing field, so
            // the same null checks and change notifications apply as for any other assignment.
            CreateShoppingCartOrderInput createShoppingCartOrderInput = new CreateShoppingCartOrderInput();
            // The key is assigned first, so a null InternalKey throws a ConstraintException before
            // any other property is set, and no object is returned.
            createShoppingCartOrderInput.InternalKey = InternalKey;
            createShoppingCartOrderInput.NavigationKey = NavigationKey;
            createShoppingCartOrderInput.MasterCustomerID = MasterCustomerID;
            // The plain short and bool arguments widen to the nullable properties, so an instance
            // built here always has SubCustomerID and the three flags set; for example, passing 0
            // yields SubCustomerID.HasValue true with Value 0, not null.
            createShoppingCartOrderInput.SubCustomerID = SubCustomerID;
            createShoppingCartOrderInput.AnonymousUserID = AnonymousUserID;
            createShoppingCartOrderInput.WorkflowID = WorkflowID;
            createShoppingCartOrderInput.WorkflowName = WorkflowName;
            createShoppingCartOrderInput.SegmentQualifier1 = SegmentQualifier1;
            createShoppingCartOrderInput.SegmentQualifier2 = SegmentQualifier2;
            createShoppingCartOrderInput.OrderSessionStateKey = OrderSessionStateKey;
            createShoppingCartOrderInput.FinalizeOrderIfPaymentNotRequired = FinalizeOrderIfPaymentNotRequired;
            createShoppingCartOrderInput.AddedOrModifiedBy = AddedOrModifiedBy;
            createShoppingCartOrderInput.OrderCreationOnlyForWorkflow = OrderCreationOnlyForWorkflow;
            createShoppingCartOrderInput.UseBPAAudit = UseBPAAudit;
            createShoppingCartOrderInput.ExcludedChapters = ExcludedChapters;
            // No relationships are set up here, so the returned object starts with no related
            // ValidationIssueResponse entities.
            return createShoppingCartOrderInput;
        }
        #endregion

    }
}
