/*
 * Holds one keyed result record, made of paging counts, a nullable success flag and two related
 * item collections, as an Entity Framework entity type exposed to DataContract and XML
 * serialization. The factory fills only the scalars. The two collections are reached through the
 * relationship manager that the entity exposes via IEntityWithRelationships. Scalar setters raise
 * change notices only when the value differs and pass it through StructuralObject.SetValidValue;
 * InternalKey is the one non-nullable scalar. PurchaseList and SubSystemList each map to their own
 * named relationship and target role, and their getters return the collection the relationship
 * manager holds for that pair.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Contexts

    #endregion

    #region Entities

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileGetPurchaseHistoryOutput")]
    [global::System.Serializable()]
    public class MobileGetPurchaseHistoryOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileGetPurchaseHistoryOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="StartIndex">Initial value of the StartIndex property.</param>
        /// <param name="PageSize">Initial value of the PageSize property.</param>
        /// <param name="TotalResults">Initial value of the TotalResults property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static MobileGetPurchaseHistoryOutput CreateMobileGetPurchaseHistoryOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int32 StartIndex, global::System.Int32 PageSize, global::System.Int32 TotalResults, global::System.Boolean operationResult)
        {
            // Only the six scalars are set here. PurchaseList and SubSystemList are left
            // untouched, so any result items must be added to those collections after creation.
            MobileGetPurchaseHistoryOutput mobileGetPurchaseHistoryOutput = new MobileGetPurchaseHistoryOutput();
            mobileGetPurchaseHistoryOutput.InternalKey = InternalKey;
            mobileGetPurchaseHistoryOutput.NavigationKey = NavigationKey;
            mobileGetPurchaseHistoryOutput.StartIndex = StartIndex;
            mobileGetPurchaseHistoryOutput.PageSize = PageSize;
            mobileGetPurchaseHistoryOutput.TotalResults = TotalResults;
            // The bool argument converts to bool?, so a factory-built object always has
            // operationResult set to true or false. Null appears only if the property is later set
            // to null.
            mobileGetPurchaseHistoryOutput.operationResult = operationResult;
            return mobileGetPurchaseHistoryOutput;
        }
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public string InternalKey
        {
            // The getter does no null check. An instance made with new and never given a key
            // returns null here.
            get
            {
                return this._InternalKey;
            }
            set
            {
                if (this._InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    // Passing false forbids null. Assigning null throws after
                    // ReportPropertyChanging has already run, and the old key stays in place.
                    this._InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        private string _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string NavigationKey
        {
            get
            {
                return this._NavigationKey;
            }
            set
            {
                // Equal string content skips the whole block, so an assignment that changes
                // nothing fires no notifications.
                if (this._NavigationKey != value)
                {
                    this.ReportPropertyChanging("NavigationKey");
                    this._NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private string _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> StartIndex
        {
            get
            {
                return this._StartIndex;
            }
            set
            {
                // Example: with StartIndex null, assigning 0 is a change, because null != 0 is
                // true, and it is reported. With StartIndex at 0, assigning 0 again is skipped.
                if (this._StartIndex != value)
                {
                    this.ReportPropertyChanging("StartIndex");
                    this._StartIndex = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("StartIndex");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _StartIndex;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> PageSize
        {
            get
            {
                return this._PageSize;
            }
            set
            {
                // PageSize is stored on its own. Nothing here keeps it consistent with
                // TotalResults or with the number of items in PurchaseList.
                if (this._PageSize != value)
                {
                    this.ReportPropertyChanging("PageSize");
                    this._PageSize = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("PageSize");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _PageSize;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> TotalResults
        {
            get
            {
                return this._TotalResults;
            }
            set
            {
                // TotalResults accepts any int or null, including a value smaller than the number
                // of items returned. The setter checks only for change.
                if (this._TotalResults != value)
                {
                    this.ReportPropertyChanging("TotalResults");
                    this._TotalResults = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("TotalResults");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _TotalResults;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return this._operationResult;
            }
            set
            {
                // The flag has three states: true, false and null. Lifted != treats null and false
                // as different, so moving from false to null is reported.
                if (this._operationResult != value)
                {
                    this.ReportPropertyChanging("operationResult");
                    // The nullable SetValidValue overload applies no null check, so null is stored
                    // as null.
                    this._operationResult = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("operationResult");
                }
            }
        }
        /// <summary>
        /// Backing field for the flag, the only bool-typed member of the class.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _operationResult;
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetPurchaseHistoryOutputPurchaseListToMobilePurchaseItem", "MobilePurchaseItem")]
        [global::System.Xml.Serialization.XmlArrayAttribute("PurchaseList")]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName="MobilePurchaseItem", Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.MobilePurchaseItem))]
        [global::System.Xml.Serialization.SoapIgnore]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobilePurchaseItem> PurchaseList
        {
            // Each read asks the relationship manager for the collection bound to this
            // relationship name and the MobilePurchaseItem role. The items live with that manager,
            // not in a field of this class.
            get
            {
                // The relationship name here is the namespace-qualified form of the name in the
                // EdmRelationshipNavigationProperty attribute, and the role matches that
                // attribute's third argument. Both strings must stay in step with the attribute,
                // or the lookup targets a different relationship.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobilePurchaseItem>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetPurchaseHistoryOutputPurchaseListToMobilePurchaseItem", "MobilePurchaseItem");
            }
            // Assigning hands the supplied collection to InitializeRelatedCollection under the
            // same relationship and role, so later reads of PurchaseList go through that binding.
            set
            {
                // A null value is ignored. Setting PurchaseList to null neither clears nor
                // replaces the items already related.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobilePurchaseItem>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetPurchaseHistoryOutputPurchaseListToMobilePurchaseItem", "MobilePurchaseItem", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetPurchaseHistoryOutputSubSystemListToMobileSubSystems", "MobileSubSystems")]
        [global::System.Xml.Serialization.XmlArrayAttribute("SubSystemList")]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName="MobileSubSystems", Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.MobileSubSystems))]
        [global::System.Xml.Serialization.SoapIgnore]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileSubSystems> SubSystemList
        {
            // SubSystemList follows the same pattern as PurchaseList but uses its own relationship
            // name and the MobileSubSystems role, so the manager keeps the two collections apart.
            get
            {
                // The relationship name and role must match the attribute on this property.
                // Changing one without the other makes the getter look up a different
                // relationship.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileSubSystems>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetPurchaseHistoryOutputSubSystemListToMobileSubSystems", "MobileSubSystems");
            }
            // Assigning binds the given collection through InitializeRelatedCollection, under the
            // same relationship and role the getter reads.
            set
            {
                // A null assignment does nothing here, so the current MobileSubSystems items
                // remain related.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileSubSystems>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetPurchaseHistoryOutputSubSystemListToMobileSubSystems", "MobileSubSystems", value);
                }
            }
        }
    
        #endregion
    
    }

    #endregion

    #region ComplexTypes

    #endregion
    
    #region Enums

    #endregion
}
