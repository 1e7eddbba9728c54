// Entity class that this model names; it was declared only in the OBNORA model, from which it is taken.


namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="ProductListingOutput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public partial class ProductListingOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity // : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Entity Framework entity with a required string key (InternalKey), three optional scalar
        /// values and a collection of ProductListingItem entities reached through a named
        /// relationship. Each scalar value lives in a private field and changes only through its
        /// setter. The setter does nothing when the new value equals the stored one. Otherwise it
        /// runs the changing hook, reports the change as starting, validates and stores the value,
        /// reports the change as finished and runs the changed hook. The collection has no backing
        /// field and is looked up on the relationship manager on every access.
        /// CreateProductListingOutput fills a new instance through these same setters, so hooks and
        /// notifications fire during construction too.
        /// </summary>
        private string _InternalKey;
        private string _NavigationKey;
        private global::System.Nullable<int> _TotalCount;
        private global::System.Nullable<bool> _operationResult;
    
        /// <summary>
        /// Create a new ProductListingOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="TotalCount">Initial value of the TotalCount property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static ProductListingOutput CreateProductListingOutput(string InternalKey, string NavigationKey, int TotalCount, bool operationResult)
        {
            // TotalCount and operationResult are taken as plain int and bool, so an instance built
            // here has a value in both nullable properties. The two strings may be null. On a
            // fresh instance every field is null, so a null InternalKey equals the stored value.
            // The setter's inequality test is then false, and the key stays null without
            // SetValidValue ever checking it.
            ProductListingOutput productListingOutput = new ProductListingOutput();
            productListingOutput.InternalKey = InternalKey;
            productListingOutput.NavigationKey = NavigationKey;
            productListingOutput.TotalCount = TotalCount;
            productListingOutput.operationResult = operationResult;
            return productListingOutput;
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // Nothing runs unless the value differs by string equality: assigning "A" over "A"
                // raises no hooks or reports. ReportPropertyChanging comes before the field is
                // overwritten and ReportPropertyChanged after it, so change tracking sees the old
                // value first and the new one second.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // Passing false declares the key non-nullable, so SetValidValue throws a
                    // ConstraintException for null. Because it runs after ReportPropertyChanging,
                    // a rejected null has already been reported as starting when the exception
                    // leaves the setter.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// These partial methods have no body here. If no other part of the class implements them,
        /// the compiler removes each call along with its argument evaluation, which makes the hooks
        /// free when unused.
        /// </summary>
        partial void OnInternalKeyChanging(string value);
        partial void OnInternalKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Passing true marks this string nullable, so null is stored as given.
                    // Clearing a non-null NavigationKey to null counts as a change and fires every
                    // step.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        partial void OnNavigationKeyChanging(string value);
        partial void OnNavigationKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<int> TotalCount
        {
            get
            {
                return _TotalCount;
            }
            set
            {
                // The lifted != on Nullable<int> treats null and 0 as different. Setting 0 on a
                // fresh instance therefore fires the hooks, while setting null again does not.
                if (_TotalCount != value)
                {
                    OnTotalCountChanging(value);
                    ReportPropertyChanging("TotalCount");
                    _TotalCount = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalCount");
                    OnTotalCountChanged();
                }
            }
        }
        partial void OnTotalCountChanging(global::System.Nullable<int> value);
        partial void OnTotalCountChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<bool> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                if (_operationResult != value)
                {
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    _operationResult = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        partial void OnoperationResultChanging(global::System.Nullable<bool> value);
        partial void OnoperationResultChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.SoapIgnore()]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName="ProductListingItem", Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.ProductListingItem))]
        [global::System.Xml.Serialization.XmlArrayAttribute("ListingItems")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ProductListingOutputListingItemsToProductListingItem", "ProductListingItem")]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ProductListingItem> ListingItems
        {
            get
            {
                // The cast requires the entity to implement IEntityWithRelationships. The
                // relationship name and the target role "ProductListingItem" must match the model
                // exactly, and the setter must use the same pair. For XmlSerializer, the
                // attributes write this as a ListingItems element holding ProductListingItem
                // elements, and SoapIgnore leaves it out of SOAP-encoded output.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ProductListingItem>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingOutputListingItemsToProductListingItem", "ProductListingItem");
            }
            set
            {
				// A null value is ignored, so assigning null leaves the current collection in
				// place rather than clearing it. A non-null collection goes to
				// InitializeRelatedCollection under the same relationship name and role that the
				// getter reads.
				if ((value != null))
				{
					((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ProductListingItem>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingOutputListingItemsToProductListingItem", "ProductListingItem", value);
				}
            }
        }
    }
}
