/*
 * Defines three Entity Framework entity types that carry data for shopping-cart deletion and
 * donation history: a request that owns a collection of item entries, a result record, and one
 * order line that points back to its parent history result. Every scalar property writes through
 * the same steps: skip the write if the value is unchanged, call the partial Changing hook, report
 * the change to the base type's tracking, store the value through StructuralObject.SetValidValue,
 * report completion, then call the partial Changed hook. The static Create methods build an
 * instance by running those same setters, so hooks and notifications also fire during
 * construction. Navigation properties have no fields of their own; they read and write through the
 * RelationshipManager under fixed relationship and role names that must match the model
 * attributes.
 */
using System;
using System.ComponentModel;
using System.Data.EntityClient;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="DeleteWebShoppingCartItemsInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class DeleteWebShoppingCartItemsInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new DeleteWebShoppingCartItemsInput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="masterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="subCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="addModOperMasterCustomerId">Initial value of the AddModOperMasterCustomerId property.</param>
        /// <param name="anonymousUserId">Initial value of the AnonymousUserId property.</param>
        public static DeleteWebShoppingCartItemsInput CreateDeleteWebShoppingCartItemsInput(global::System.String internalKey, global::System.String navigationKey, global::System.String masterCustomerId, global::System.Int32 subCustomerId, global::System.String addModOperMasterCustomerId, global::System.String anonymousUserId)
        {
            // Starts from a default instance and assigns through the public setters rather than
            // the fields, so every assignment that differs from the default runs the change hooks
            // and notifications. SubCustomerId takes a plain Int32 here, so an object built by
            // this method always has a value there; only a later setter call can make it null.
            DeleteWebShoppingCartItemsInput deleteWebShoppingCartItemsInput = new DeleteWebShoppingCartItemsInput();
            // InternalKey is set first and is passed to SetValidValue with isNullable false, so a
            // null internalKey makes this method throw before any other property is assigned.
            deleteWebShoppingCartItemsInput.InternalKey = internalKey;
            deleteWebShoppingCartItemsInput.NavigationKey = navigationKey;
            deleteWebShoppingCartItemsInput.MasterCustomerId = masterCustomerId;
            deleteWebShoppingCartItemsInput.SubCustomerId = subCustomerId;
            deleteWebShoppingCartItemsInput.AddModOperMasterCustomerId = addModOperMasterCustomerId;
            deleteWebShoppingCartItemsInput.AnonymousUserId = anonymousUserId;
            // Items is not a parameter, so the returned object has whatever collection the
            // RelationshipManager supplies, and this method adds no item entries to it.
            return deleteWebShoppingCartItemsInput;
        }
        #endregion
        #region Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                // Returns the stored field directly; reading does not touch change tracking.
                return _InternalKey;
            }
            set
            {
                // String != compares by value, so assigning an equal string is a no-op: no hook
                // runs and no change is reported to tracking.
                if (_InternalKey != value)
                {
                    // The Changing hook sees the incoming value while the field still holds the
                    // old one, so an implementation can compare the two or throw to reject the
                    // value before anything is stored.
                    OninternalKeyChanging(value);
                    // For a key property such as this one, the tracking base throws here when the
                    // entity is attached to a context in an unchanged or modified state, before
                    // the field is touched.
                    ReportPropertyChanging("InternalKey");
                    // With isNullable false, SetValidValue throws on null, so the key can never be
                    // cleared through this setter; any non-null string is stored as given.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // Reported only after the field holds the new value, so listeners that read
                    // InternalKey during the changed notification see the update.
                    ReportPropertyChanged("InternalKey");
                    // The Changed hook runs last, after tracking has recorded the change, so an
                    // implementation reads the final stored value.
                    OninternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Backing field that starts as null, which the key setter would refuse, so a new instance
        /// has no valid key until InternalKey is assigned; the factory assigns it first.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// A partial method with no body anywhere is an empty call, so validation for InternalKey
        /// can be added by giving these hooks a body in another part of this partial class.
        /// </summary>
        partial void OninternalKeyChanging(global::System.String value);
        partial void OninternalKeyChanged();
    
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
                    // Unlike InternalKey, this value is passed with isNullable true, so null is
                    // stored and reported like any other value; setting null when the field is
                    // already null does nothing.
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
                // No rule ties this value to SubCustomerId or AnonymousUserId, so any combination
                // is accepted, including all of them null.
                if (_MasterCustomerId != value)
                {
                    OnMasterCustomerIdChanging(value);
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
                // Lifted comparison on Nullable<Int32>: null versus null counts as equal and skips
                // the update, while null versus 0 counts as different, so setting 0 on a fresh
                // object reports a change.
                if (_SubCustomerId != value)
                {
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    // The Nullable overload of SetValidValue takes no nullability flag and stores
                    // null unchanged, in line with IsNullable=true on the attribute.
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        /// <summary>
        /// Null on a new instance; the factory always replaces it with a number.
        /// </summary>
        private Nullable<global::System.Int32> _SubCustomerId;
        partial void OnSubCustomerIdChanging(Nullable<global::System.Int32> value);
        partial void OnSubCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String AddModOperMasterCustomerId
        {
            get
            {
                return _AddModOperMasterCustomerId;
            }
            set
            {
                if (_AddModOperMasterCustomerId != value)
                {
                    // The hook runs before the tracking report, so if the Changing hook throws,
                    // neither the field nor the tracking state has changed.
                    OnAddModOperMasterCustomerIdChanging(value);
                    ReportPropertyChanging("AddModOperMasterCustomerId");
                    _AddModOperMasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddModOperMasterCustomerId");
                    OnAddModOperMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _AddModOperMasterCustomerId;
        partial void OnAddModOperMasterCustomerIdChanging(global::System.String value);
        partial void OnAddModOperMasterCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String AnonymousUserId
        {
            get
            {
                return _AnonymousUserId;
            }
            set
            {
                if (_AnonymousUserId != value)
                {
                    OnAnonymousUserIdChanging(value);
                    ReportPropertyChanging("AnonymousUserId");
                    // Stored regardless of whether MasterCustomerId is also set; this class does
                    // not choose between the two identities.
                    _AnonymousUserId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AnonymousUserId");
                    OnAnonymousUserIdChanged();
                }
            }
        }
        private global::System.String _AnonymousUserId;
        partial void OnAnonymousUserIdChanging(global::System.String value);
        partial void OnAnonymousUserIdChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("Items")]
        [XmlArrayItem(ElementName="DeleteWebShoppingCartItemInput", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.DeleteWebShoppingCartItemInput))]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "DeleteWebShoppingCartItemsInputItemsToDeleteWebShoppingCartItemInput", "DeleteWebShoppingCartItemInput")]
        [SoapIgnore()]
        public EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.DeleteWebShoppingCartItemInput> Items
        {
            // In XML output the collection is written as an Items element with one
            // DeleteWebShoppingCartItemInput child per entry, while SoapIgnore leaves it out of
            // SOAP-encoded output.
            get
            {
                // Returns the EntityCollection that the RelationshipManager holds for this
                // relationship and target role; repeated reads return that same collection, so
                // entries added to it stay attached to this request. The relationship and role
                // names must match the EdmRelationshipNavigationPropertyAttribute and the model,
                // or the lookup fails at run time.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.DeleteWebShoppingCartItemInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.DeleteWebShoppingCartItemsInputItemsToDeleteWebShoppingCartItemInput", "DeleteWebShoppingCartItemInput");
            }
            set
            {
                // A null assignment is ignored and leaves the existing collection in place. A
                // non-null collection goes to InitializeRelatedCollection, which lets a serializer
                // hand over a collection it built; EF throws if the collection is already
                // initialized or this entity's relationship manager is attached to a context.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.DeleteWebShoppingCartItemInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.DeleteWebShoppingCartItemsInputItemsToDeleteWebShoppingCartItemInput", "DeleteWebShoppingCartItemInput", value);
                }
            }
        }
        #endregion
    }
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="DeleteWebShoppingCartItemsOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class DeleteWebShoppingCartItemsOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new DeleteWebShoppingCartItemsOutput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="success">Initial value of the Success property.</param>
        /// <param name="message">Initial value of the Message property.</param>
        /// <param name="workflowId">Initial value of the WorkflowId property.</param>
        /// <param name="parentCartItemId">Initial value of the ParentCartItemId property.</param>
        /// <param name="productId">Initial value of the ProductId property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static DeleteWebShoppingCartItemsOutput CreateDeleteWebShoppingCartItemsOutput(global::System.String internalKey, global::System.String navigationKey, global::System.Boolean success, global::System.String message, global::System.String workflowId, global::System.Int64 parentCartItemId, global::System.Int64 productId, global::System.Boolean operationResult)
        {
            // Every parameter is non-nullable, so an object built here has values for
            // ParentCartItemId, ProductId and operationResult even though those properties accept
            // null. Success, Message and operationResult are set independently, and nothing here
            // keeps them consistent with each other.
            DeleteWebShoppingCartItemsOutput deleteWebShoppingCartItemsOutput = new DeleteWebShoppingCartItemsOutput();
            deleteWebShoppingCartItemsOutput.InternalKey = internalKey;
            deleteWebShoppingCartItemsOutput.NavigationKey = navigationKey;
            deleteWebShoppingCartItemsOutput.Success = success;
            deleteWebShoppingCartItemsOutput.Message = message;
            deleteWebShoppingCartItemsOutput.WorkflowId = workflowId;
            deleteWebShoppingCartItemsOutput.ParentCartItemId = parentCartItemId;
            deleteWebShoppingCartItemsOutput.ProductId = productId;
            // The assignment goes through the setter of the lower-case operationResult property,
            // so passing false still differs from the initial null and is reported as a change.
            deleteWebShoppingCartItemsOutput.operationResult = operationResult;
            return deleteWebShoppingCartItemsOutput;
        }
        #endregion
        #region Properties
        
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
                    OninternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // Same non-null rule as the other entity keys in this namespace: a null key
                    // throws here, and the earlier Changing hook has already run by then.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OninternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void OninternalKeyChanging(global::System.String value);
        partial void OninternalKeyChanged();
    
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
                    // Accepts null, so a result can be returned without a navigation key.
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
        public global::System.Boolean Success
        {
            get
            {
                return _Success;
            }
            set
            {
                // Both sides are plain bools, so on a new object assigning false matches the
                // default field and reports nothing, while assigning true reports a change.
                if (_Success != value)
                {
                    OnSuccessChanging(value);
                    ReportPropertyChanging("Success");
                    // The Boolean overload returns the value it is given; a bool has no invalid
                    // state to check.
                    _Success = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Success");
                    OnSuccessChanged();
                }
            }
        }
        private global::System.Boolean _Success;
        partial void OnSuccessChanging(global::System.Boolean value);
        partial void OnSuccessChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Message
        {
            get
            {
                return _Message;
            }
            set
            {
                if (_Message != value)
                {
                    OnMessageChanging(value);
                    ReportPropertyChanging("Message");
                    // isNullable true lets a null message through unchanged.
                    _Message = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Message");
                    OnMessageChanged();
                }
            }
        }
        private global::System.String _Message;
        partial void OnMessageChanging(global::System.String value);
        partial void OnMessageChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String WorkflowId
        {
            get
            {
                return _WorkflowId;
            }
            set
            {
                // The workflow id is stored as an uninterpreted string, with no parsing or format
                // check.
                if (_WorkflowId != value)
                {
                    OnWorkflowIdChanging(value);
                    ReportPropertyChanging("WorkflowId");
                    _WorkflowId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("WorkflowId");
                    OnWorkflowIdChanged();
                }
            }
        }
        private global::System.String _WorkflowId;
        partial void OnWorkflowIdChanging(global::System.String value);
        partial void OnWorkflowIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> ParentCartItemId
        {
            get
            {
                return _ParentCartItemId;
            }
            set
            {
                // Nullable<Int64> compares by value: 42 replaced by 42 is skipped, null replaced
                // by 42 is reported, and 42 replaced by null is reported.
                if (_ParentCartItemId != value)
                {
                    OnParentCartItemIdChanging(value);
                    ReportPropertyChanging("ParentCartItemId");
                    _ParentCartItemId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ParentCartItemId");
                    OnParentCartItemIdChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _ParentCartItemId;
        partial void OnParentCartItemIdChanging(Nullable<global::System.Int64> value);
        partial void OnParentCartItemIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> ProductId
        {
            get
            {
                return _ProductId;
            }
            set
            {
                if (_ProductId != value)
                {
                    OnProductIdChanging(value);
                    ReportPropertyChanging("ProductId");
                    // This ProductId is a nullable Int64, while
                    // DonationHistoryOrderDetail.ProductId is a plain Int64 that cannot hold null,
                    // so copying from this property to that one needs a null check.
                    _ProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductId");
                    OnProductIdChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _ProductId;
        partial void OnProductIdChanging(Nullable<global::System.Int64> value);
        partial void OnProductIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // Has three states: null on a new instance, then true or false. A change from null
                // to false counts as a change and is reported.
                if (_operationResult != value)
                {
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        /// <summary>
        /// Starts null; only the factory or an explicit assignment gives it a value.
        /// </summary>
        private Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();
        #endregion
    
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="DonationHistoryOrderDetail")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class DonationHistoryOrderDetail : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new DonationHistoryOrderDetail object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="orderNumber">Initial value of the OrderNumber property.</param>
        /// <param name="orderLineNumber">Initial value of the OrderLineNumber property.</param>
        /// <param name="productId">Initial value of the ProductId property.</param>
        /// <param name="orderDate">Initial value of the OrderDate property.</param>
        /// <param name="productTypeCode">Initial value of the ProductTypeCode property.</param>
        /// <param name="baseTotalAmount">Initial value of the BaseTotalAmount property.</param>
        /// <param name="amountPaid">Initial value of the AmountPaid property.</param>
        /// <param name="currentBalanceDue">Initial value of the CurrentBalanceDue property.</param>
        /// <param name="totalBalanceDue">Initial value of the TotalBalanceDue property.</param>
        /// <param name="currencyCode">Initial value of the CurrencyCode property.</param>
        /// <param name="currencySymbol">Initial value of the CurrencySymbol property.</param>
        /// <param name="donationDescription">Initial value of the DonationDescription property.</param>
        public static DonationHistoryOrderDetail CreateDonationHistoryOrderDetail(global::System.String internalKey, global::System.String navigationKey, global::System.String orderNumber, global::System.Int32 orderLineNumber, global::System.Int64 productId, global::System.DateTime orderDate, global::System.String productTypeCode, global::System.Decimal baseTotalAmount, global::System.Decimal amountPaid, global::System.Decimal currentBalanceDue, global::System.Decimal totalBalanceDue, global::System.String currencyCode, global::System.String currencySymbol, global::System.String donationDescription)
        {
            // Takes fourteen parameters, one per scalar property, and sets them in declaration
            // order through their setters. Nullable properties such as OrderDate and the four
            // amounts always receive non-null values here. The parent reference
            // DonationHistoryOrderDetails is not a parameter and is left for the caller to set.
            DonationHistoryOrderDetail donationHistoryOrderDetail = new DonationHistoryOrderDetail();
            donationHistoryOrderDetail.InternalKey = internalKey;
            donationHistoryOrderDetail.NavigationKey = navigationKey;
            donationHistoryOrderDetail.OrderNumber = orderNumber;
            // OrderLineNumber and ProductId are plain value types: passing 0 matches the default
            // field, so no change is reported, while any other number is reported.
            donationHistoryOrderDetail.OrderLineNumber = orderLineNumber;
            donationHistoryOrderDetail.ProductId = productId;
            // A DateTime converts implicitly to Nullable<DateTime>, so OrderDate always receives a
            // value from this method.
            donationHistoryOrderDetail.OrderDate = orderDate;
            donationHistoryOrderDetail.ProductTypeCode = productTypeCode;
            // The four amounts are stored independently and nothing here ties them together, so
            // for example a base of 100, 40 paid and a current balance of 70 is accepted as given.
            donationHistoryOrderDetail.BaseTotalAmount = baseTotalAmount;
            donationHistoryOrderDetail.AmountPaid = amountPaid;
            donationHistoryOrderDetail.CurrentBalanceDue = currentBalanceDue;
            donationHistoryOrderDetail.TotalBalanceDue = totalBalanceDue;
            donationHistoryOrderDetail.CurrencyCode = currencyCode;
            donationHistoryOrderDetail.CurrencySymbol = currencySymbol;
            donationHistoryOrderDetail.DonationDescription = donationDescription;
            return donationHistoryOrderDetail;
        }
        #endregion
        #region Properties
        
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
                    OninternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // A null key throws inside SetValidValue, after the Changing hook and the
                    // tracking report have already run.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OninternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void OninternalKeyChanging(global::System.String value);
        partial void OninternalKeyChanged();
    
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
                    // Null is accepted for the navigation key on order lines as well.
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
        public global::System.String OrderNumber
        {
            get
            {
                return _OrderNumber;
            }
            set
            {
                // Compared and stored as a string, so leading zeros and spacing are kept exactly
                // as assigned; "0012" and "12" are different values, and switching between them
                // reports a change.
                if (_OrderNumber != value)
                {
                    OnOrderNumberChanging(value);
                    ReportPropertyChanging("OrderNumber");
                    _OrderNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderNumber");
                    OnOrderNumberChanged();
                }
            }
        }
        private global::System.String _OrderNumber;
        partial void OnOrderNumberChanging(global::System.String value);
        partial void OnOrderNumberChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int32 OrderLineNumber
        {
            get
            {
                return _OrderLineNumber;
            }
            set
            {
                // Int32 equality: reassigning the current line number does nothing. There is no
                // range check, so 0 or a negative number is stored.
                if (_OrderLineNumber != value)
                {
                    OnOrderLineNumberChanging(value);
                    ReportPropertyChanging("OrderLineNumber");
                    _OrderLineNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderLineNumber");
                    OnOrderLineNumberChanged();
                }
            }
        }
        private global::System.Int32 _OrderLineNumber;
        partial void OnOrderLineNumberChanging(global::System.Int32 value);
        partial void OnOrderLineNumberChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int64 ProductId
        {
            get
            {
                return _ProductId;
            }
            set
            {
                if (_ProductId != value)
                {
                    OnProductIdChanging(value);
                    ReportPropertyChanging("ProductId");
                    // The non-nullable Int64 overload returns its argument unchanged.
                    _ProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductId");
                    OnProductIdChanged();
                }
            }
        }
        private global::System.Int64 _ProductId;
        partial void OnProductIdChanging(global::System.Int64 value);
        partial void OnProductIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> OrderDate
        {
            get
            {
                return _OrderDate;
            }
            set
            {
                // DateTime equality compares ticks only, so a new value that differs only in Kind
                // (local versus UTC with the same ticks) is treated as unchanged, and the old Kind
                // stays stored.
                if (_OrderDate != value)
                {
                    OnOrderDateChanging(value);
                    ReportPropertyChanging("OrderDate");
                    _OrderDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderDate");
                    OnOrderDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _OrderDate;
        partial void OnOrderDateChanging(Nullable<global::System.DateTime> value);
        partial void OnOrderDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ProductTypeCode
        {
            get
            {
                return _ProductTypeCode;
            }
            set
            {
                if (_ProductTypeCode != value)
                {
                    OnProductTypeCodeChanging(value);
                    ReportPropertyChanging("ProductTypeCode");
                    // Stored verbatim; no lookup against known type codes happens here.
                    _ProductTypeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductTypeCode");
                    OnProductTypeCodeChanged();
                }
            }
        }
        private global::System.String _ProductTypeCode;
        partial void OnProductTypeCodeChanging(global::System.String value);
        partial void OnProductTypeCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> BaseTotalAmount
        {
            get
            {
                return _BaseTotalAmount;
            }
            set
            {
                // Decimal comparison is by numeric value, so replacing 10.0 with 10.00 is treated
                // as unchanged and the stored scale stays 10.0, while replacing 10.00 with 10.01
                // is reported.
                if (_BaseTotalAmount != value)
                {
                    OnBaseTotalAmountChanging(value);
                    ReportPropertyChanging("BaseTotalAmount");
                    _BaseTotalAmount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BaseTotalAmount");
                    OnBaseTotalAmountChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _BaseTotalAmount;
        partial void OnBaseTotalAmountChanging(Nullable<global::System.Decimal> value);
        partial void OnBaseTotalAmountChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> AmountPaid
        {
            get
            {
                return _AmountPaid;
            }
            set
            {
                if (_AmountPaid != value)
                {
                    OnAmountPaidChanging(value);
                    ReportPropertyChanging("AmountPaid");
                    // A nullable decimal passes through SetValidValue unchanged, and null is a
                    // distinct state from 0: changing null to 0 is reported.
                    _AmountPaid = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AmountPaid");
                    OnAmountPaidChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _AmountPaid;
        partial void OnAmountPaidChanging(Nullable<global::System.Decimal> value);
        partial void OnAmountPaidChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> CurrentBalanceDue
        {
            get
            {
                return _CurrentBalanceDue;
            }
            set
            {
                if (_CurrentBalanceDue != value)
                {
                    OnCurrentBalanceDueChanging(value);
                    ReportPropertyChanging("CurrentBalanceDue");
                    // No rounding or sign check is applied, so a negative balance is stored as
                    // given.
                    _CurrentBalanceDue = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CurrentBalanceDue");
                    OnCurrentBalanceDueChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _CurrentBalanceDue;
        partial void OnCurrentBalanceDueChanging(Nullable<global::System.Decimal> value);
        partial void OnCurrentBalanceDueChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> TotalBalanceDue
        {
            get
            {
                return _TotalBalanceDue;
            }
            set
            {
                if (_TotalBalanceDue != value)
                {
                    OnTotalBalanceDueChanging(value);
                    ReportPropertyChanging("TotalBalanceDue");
                    // Compared only against its own previous value, so equal current and total
                    // balances are allowed.
                    _TotalBalanceDue = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalBalanceDue");
                    OnTotalBalanceDueChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _TotalBalanceDue;
        partial void OnTotalBalanceDueChanging(Nullable<global::System.Decimal> value);
        partial void OnTotalBalanceDueChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CurrencyCode
        {
            get
            {
                return _CurrencyCode;
            }
            set
            {
                if (_CurrencyCode != value)
                {
                    OnCurrencyCodeChanging(value);
                    ReportPropertyChanging("CurrencyCode");
                    // Code and symbol are separate strings with no check that they agree; both are
                    // stored as given.
                    _CurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCode");
                    OnCurrencyCodeChanged();
                }
            }
        }
        private global::System.String _CurrencyCode;
        partial void OnCurrencyCodeChanging(global::System.String value);
        partial void OnCurrencyCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CurrencySymbol
        {
            get
            {
                return _CurrencySymbol;
            }
            set
            {
                if (_CurrencySymbol != value)
                {
                    OnCurrencySymbolChanging(value);
                    ReportPropertyChanging("CurrencySymbol");
                    // Stored verbatim, with no normalisation of the symbol text.
                    _CurrencySymbol = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencySymbol");
                    OnCurrencySymbolChanged();
                }
            }
        }
        private global::System.String _CurrencySymbol;
        partial void OnCurrencySymbolChanging(global::System.String value);
        partial void OnCurrencySymbolChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String DonationDescription
        {
            get
            {
                return _DonationDescription;
            }
            set
            {
                if (_DonationDescription != value)
                {
                    OnDonationDescriptionChanging(value);
                    ReportPropertyChanging("DonationDescription");
                    // Free text that may be null, stored without trimming; SetValidValue applies
                    // no length limit here.
                    _DonationDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DonationDescription");
                    OnDonationDescriptionChanged();
                }
            }
        }
        private global::System.String _DonationDescription;
        partial void OnDonationDescriptionChanging(global::System.String value);
        partial void OnDonationDescriptionChanged();
        #endregion
    
        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetCusDonationHistoryOutputDonationHistoryOrderDetailsToDonationHistoryOrderDetail", "GetCusDonationHistoryOutput")]
        public global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetCusDonationHistoryOutput DonationHistoryOrderDetails
        {
            // XmlIgnore keeps this back-reference out of XML output, where a parent listing its
            // details and each detail pointing back to the parent would loop. DataMember keeps it
            // in DataContract serialization, where IsReference=true writes the repeated parent as
            // a reference instead of a copy.
            get
            {
                // Returns the Value of the EntityReference whose target role is
                // GetCusDonationHistoryOutput. The result is null when no parent is related, or
                // when a tracked entity's reference has not been loaded.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetCusDonationHistoryOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetCusDonationHistoryOutputDonationHistoryOrderDetailsToDonationHistoryOrderDetail", "GetCusDonationHistoryOutput").Value;
            }
            // Assigning sets the reference's Value, which adds or replaces the relationship to
            // that parent; assigning null removes it. The RelationshipManager updates the parent's
            // side of the association, so no code here touches the parent.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetCusDonationHistoryOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetCusDonationHistoryOutputDonationHistoryOrderDetailsToDonationHistoryOrderDetail", "GetCusDonationHistoryOutput").Value = value;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        /// <remarks>
        /// This EntityReference can be used to enable more efficient serialization of the
        /// object graphs in certain scenarios.
        /// </remarks>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetCusDonationHistoryOutput> DonationHistoryOrderDetailsReference
        {
            get
            {
                // Returns the EntityReference itself rather than its Value, so callers can check
                // IsLoaded, call Load or read EntityKey without fetching the parent.
                // BrowsableAttribute(false) hides it from property grids.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetCusDonationHistoryOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetCusDonationHistoryOutputDonationHistoryOrderDetailsToDonationHistoryOrderDetail", "GetCusDonationHistoryOutput");
            }
            set
            {
                // Null is ignored. A non-null reference goes to InitializeRelatedReference when a
                // deserialized reference is attached, and EF throws if a reference for this
                // relationship is already initialized or this entity's relationship manager is
                // attached to a context.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetCusDonationHistoryOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetCusDonationHistoryOutputDonationHistoryOrderDetailsToDonationHistoryOrderDetail", "GetCusDonationHistoryOutput", value);
                }
            }
        }
        #endregion
    }
    #endregion
}
