/*
 * Defines four Entity Framework entity classes: a product relation, the input and output records
 * of a product relations request, and a name and content metadata item. Every scalar property
 * stores its value through a setter that ignores unchanged values. Otherwise the setter reports
 * the change before and after writing, and passes the value through
 * StructuralObject.SetValidValue. Navigation properties keep no fields; they read and write
 * through the entity's RelationshipManager, keyed by a relationship name and a target role name
 * that must match the model. ProductRelationsOutput and ProductRelation are the two ends of one
 * relationship, so a relation added to an output's collection is the same link seen from the
 * relation's reference.
 */
using System;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ProductRelation")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class ProductRelation : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {		
        #region Factory Method
        
        /// <summary>
        /// Create a new ProductRelation object.
		/// No Metadata Documentation available.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="RelatedProductId">Initial value of the RelatedProductId property.</param>
        /// <param name="RelationType">Initial value of the RelationType property.</param>
        /// <param name="ExpirationDate">Initial value of the ExpirationDate property.</param>
        /// <param name="StartDate">Initial value of the StartDate property.</param>
        /// <param name="ShortDescr">Initial value of the ShortDescr property.</param>
        public static ProductRelation CreateProductRelation(string InternalKey, string NavigationKey, global::System.Int64 RelatedProductId, string RelationType, global::System.DateTime ExpirationDate, global::System.DateTime StartDate, string ShortDescr)
        {
            // The factory assigns through the public setters rather than the fields, so each value
            // gets the same null check and change reporting as a later assignment. InternalKey is
            // assigned first, so a null key throws before any other property is set.
            ProductRelation productRelation = new ProductRelation();
            productRelation.InternalKey = InternalKey;
            productRelation.NavigationKey = NavigationKey;
            // The Int64 argument is lifted to Nullable<Int64>, so an object built here always
            // starts with a related product id, although the property accepts null afterwards;
            // passing 42 stores 42 with HasValue true.
            productRelation.RelatedProductId = RelatedProductId;
            productRelation.RelationType = RelationType;
            // Both dates are lifted from DateTime and so begin non-null. The factory does not
            // compare them, so an ExpirationDate earlier than StartDate is stored exactly as
            // given.
            productRelation.ExpirationDate = ExpirationDate;
            productRelation.StartDate = StartDate;
            // ShortDescr, like the other string arguments apart from InternalKey, may be null
            // because its setter passes true for nullability.
            productRelation.ShortDescr = ShortDescr;
            return productRelation;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// Backing field for the entity key. Writes go through InternalKey so that the null check
        /// and change reporting run.
        /// </summary>
        private string _InternalKey;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string InternalKey
        {
            // Plain read of the backing field; no tracking work happens on reads.
            get
            {
                return _InternalKey;
            }
            set
            {
                // The string != operator compares contents, so assigning "A1" over an existing
                // "A1" raises no change events and leaves the entity unmodified.
                if (_InternalKey != value)
                {
                    // The changing notice must come before the field is overwritten so the change
                    // tracker can still see the old value. Moving it after the assignment would
                    // lose the original.
                    ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue reject null with a ConstraintException,
                    // matching IsNullable=false on the key. When it throws, the field keeps its
                    // old value, but the changing notice above has already been sent.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    // The changed notice follows the write so anything reacting to it reads the
                    // new value. The string passed is the property's own name.
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        
        /// <summary>
        /// Join key field. Unlike InternalKey it is not part of the entity key and may hold null.
        /// </summary>
        private string _NavigationKey;
        /// <summary>
        /// 
        ///        NavigationKey - Join Key
        ///        
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string NavigationKey
        {
            // Returns the stored join key, which is null until assigned.
            get
            {
                return _NavigationKey;
            }
            set
            {
                // Same value-based string comparison as the key, so re-assigning an equal join key
                // is silent.
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // Passing true lets null through, in line with IsNullable=true. Clearing the
                    // join key to null is accepted and reported like any other change.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        
        /// <summary>
        /// Nullable, so a relation can lack a related product id even though the factory always
        /// supplies one.
        /// </summary>
        private Nullable<global::System.Int64> _RelatedProductId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int64> RelatedProductId
        {
            get
            {
                return _RelatedProductId;
            }
            set
            {
                // The lifted != treats two nulls as equal and null versus a value as different.
                // Setting null over 7 is reported; setting null over null is not.
                if (_RelatedProductId != value)
                {
                    ReportPropertyChanging("RelatedProductId");
                    // The Nullable overload of SetValidValue has no nullability flag and returns
                    // the value unchanged.
                    _RelatedProductId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RelatedProductId");
                }
            }
        }
        
        /// <summary>
        /// Relation type text. Nothing here restricts it to a fixed set of values.
        /// </summary>
        private string _RelationType;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string RelationType
        {
            get
            {
                return _RelationType;
            }
            set
            {
                // Comparison is ordinal and case-sensitive, so changing only letter case counts as
                // a change and is reported.
                if (_RelationType != value)
                {
                    ReportPropertyChanging("RelationType");
                    // Null is permitted, so a relation can be stored with no type.
                    _RelationType = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RelationType");
                }
            }
        }
        
        /// <summary>
        /// Nullable end date. The factory fills it, but later code may clear it.
        /// </summary>
        private Nullable<global::System.DateTime> _ExpirationDate;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.DateTime> ExpirationDate
        {
            get
            {
                return _ExpirationDate;
            }
            set
            {
                // DateTime equality compares ticks only, so two values with the same ticks but a
                // different Kind count as equal, and changing only the Kind is not reported or
                // stored.
                if (_ExpirationDate != value)
                {
                    ReportPropertyChanging("ExpirationDate");
                    // No range or ordering check runs here; any DateTime, including MinValue, is
                    // stored.
                    _ExpirationDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ExpirationDate");
                }
            }
        }
        
        /// <summary>
        /// Nullable start date, independent of ExpirationDate; the setter never looks at the other
        /// date.
        /// </summary>
        private Nullable<global::System.DateTime> _StartDate;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.DateTime> StartDate
        {
            get
            {
                return _StartDate;
            }
            set
            {
                // As with ExpirationDate, only a different tick count or a switch between null and
                // a value triggers the notices.
                if (_StartDate != value)
                {
                    ReportPropertyChanging("StartDate");
                    // The notices are wrapped around the write in the same order as every other
                    // setter, changing before and changed after.
                    _StartDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("StartDate");
                }
            }
        }
        
        /// <summary>
        /// Short description text, nullable like the other non-key strings.
        /// </summary>
        private string _ShortDescr;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string ShortDescr
        {
            get
            {
                return _ShortDescr;
            }
            set
            {
                // An empty string and null are different values here, so replacing null with "" is
                // reported as a change.
                if (_ShortDescr != value)
                {
                    ReportPropertyChanging("ShortDescr");
                    // Null is allowed; no length limit is applied in this setter.
                    _ShortDescr = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShortDescr");
                }
            }
        }

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MtgRegCustomerProductListOutputRelatedProductListToProductRelation", "MtgRegCustomerProductListOutput")]
        public MtgRegCustomerProductListOutput RelatedProductList
        {
            // Reads the parent through the manager's EntityReference for the
            // MtgRegCustomerProductListOutput role. Value is null when no parent is attached or
            // loaded.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerProductListOutputRelatedProductListToProductRelation", "MtgRegCustomerProductListOutput").Value;
            }
            // Assigning Value links this relation to the given parent, or unlinks it when null,
            // and the relationship manager keeps the other end of the relationship in step.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerProductListOutputRelatedProductListToProductRelation", "MtgRegCustomerProductListOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.ComponentModel.Browsable(false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerProductListOutput> RelatedProductListReference
        {
            // Exposes the EntityReference object itself rather than its target, which gives
            // callers access to operations such as Load and the parent's EntityKey.
            get
            {
                // Uses the same relationship and role strings as RelatedProductList, so both
                // properties see one shared reference.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerProductListOutputRelatedProductListToProductRelation", "MtgRegCustomerProductListOutput");
            }
            set
            {
                // A null assignment is skipped instead of clearing anything, so the getter keeps
                // returning the manager's own reference. Only a non-null reference is handed to
                // InitializeRelatedReference for this relationship and role.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerProductListOutputRelatedProductListToProductRelation", "MtgRegCustomerProductListOutput", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlArrayAttribute("ProductDetails")]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName = "ProductRelatedDetails", Type = typeof(Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelatedDetails))]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ProductRelationProductDetailsToProductRelatedDetails", "ProductRelatedDetails")]
        public global::System.Data.Objects.DataClasses.EntityCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelatedDetails> ProductDetails
        {
            // The collection of detail children is not stored on the entity; each read asks the
            // relationship manager for it.
            get
            {
                // GetRelatedCollection returns the manager's collection for this role, which is
                // empty rather than null when there are no details.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelatedDetails>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelationProductDetailsToProductRelatedDetails", "ProductRelatedDetails");
            }
            set
            {
                // Null is ignored, so the collection can never be replaced by null. A non-null
                // collection is passed to InitializeRelatedCollection under the same relationship
                // and role names as the getter.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelatedDetails>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelationProductDetailsToProductRelatedDetails", "ProductRelatedDetails", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ProductRelationsOutputRelatedProductsToProductRelation", "ProductRelationsOutput")]
        public Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelationsOutput RelatedProducts
        {
            // Parent output for this relation. The relationship name matches the one used by
            // ProductRelationsOutput.RelatedProducts, making this the single-valued end of that
            // link.
            get
            {
                // Returns null when the relation has not been added to any output's
                // RelatedProducts collection.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelationsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelationsOutputRelatedProductsToProductRelation", "ProductRelationsOutput").Value;
            }
            // Setting an output here adds this relation to that output's RelatedProducts
            // collection. Setting null removes it from the current one.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelationsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelationsOutputRelatedProductsToProductRelation", "ProductRelationsOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.ComponentModel.Browsable(false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelationsOutput> RelatedProductsReference
        {
            // Gives the underlying EntityReference for the same link that RelatedProducts reads
            // through its Value.
            get
            {
                // The relationship and role strings must stay identical to those in
                // RelatedProducts, or the two properties would refer to different ends.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelationsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelationsOutputRelatedProductsToProductRelation", "ProductRelationsOutput");
            }
            set
            {
                // As with the other reference setters, null leaves the existing reference in
                // place.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelationsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelationsOutputRelatedProductsToProductRelation", "ProductRelationsOutput", value);
                }
            }
        }

        #endregion

    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ProductRelationsInput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class ProductRelationsInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {		
        #region Factory Method
        
        /// <summary>
        /// Create a new ProductRelationsInput object.
		/// No Metadata Documentation available.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ProductId">Initial value of the ProductId property.</param>
        /// <param name="RateStructures">Initial value of the RateStructures property.</param>
        /// <param name="BaseCurrency">Initial value of the BaseCurrency property.</param>
        public static ProductRelationsInput CreateProductRelationsInput(string InternalKey, string NavigationKey, global::System.Int64 ProductId, string RateStructures, string BaseCurrency)
        {
            // Same pattern as the ProductRelation factory. Properties are set through their
            // setters, with the non-nullable key first.
            ProductRelationsInput productRelationsInput = new ProductRelationsInput();
            productRelationsInput.InternalKey = InternalKey;
            productRelationsInput.NavigationKey = NavigationKey;
            // The Int64 argument becomes a non-null Nullable<Int64>, so a new input always names a
            // product; passing 1001 stores 1001.
            productRelationsInput.ProductId = ProductId;
            // RateStructures is kept as a single string. Nothing in this class splits or checks
            // its contents.
            productRelationsInput.RateStructures = RateStructures;
            // BaseCurrency is stored as given, with no check of format or length.
            productRelationsInput.BaseCurrency = BaseCurrency;
            return productRelationsInput;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// Entity key of the input record; it may not be null.
        /// </summary>
        private string _InternalKey;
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
                // Equal strings are skipped, so assigning the same key twice raises only one pair
                // of notices, on the first assignment.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // Rejects null with a ConstraintException, as the key is declared
                    // non-nullable.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        
        /// <summary>
        /// Join key of the input record, nullable like the others.
        /// </summary>
        private string _NavigationKey;
        /// <summary>
        /// 
        ///        NavigationKey - Join Key
        ///        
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
                    ReportPropertyChanging("NavigationKey");
                    // Null is accepted, so an input can exist without a join key.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        
        /// <summary>
        /// Nullable product id. The factory always supplies a value, but later code may clear it to
        /// null.
        /// </summary>
        private Nullable<global::System.Int64> _ProductId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int64> ProductId
        {
            get
            {
                return _ProductId;
            }
            set
            {
                // A change from 1001 to 1002 is reported, while re-assigning 1001 is not.
                if (_ProductId != value)
                {
                    ReportPropertyChanging("ProductId");
                    // The value is stored unchanged; no range check applies, so zero and negative
                    // ids are accepted.
                    _ProductId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductId");
                }
            }
        }
        
        /// <summary>
        /// Backing field for RateStructures, nullable like the other non-key strings.
        /// </summary>
        private string _RateStructures;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string RateStructures
        {
            get
            {
                return _RateStructures;
            }
            set
            {
                // The comparison is on the whole string, so any change in its contents, including
                // whitespace, counts as a change.
                if (_RateStructures != value)
                {
                    ReportPropertyChanging("RateStructures");
                    // Null is allowed, so an input may carry no rate structures at all.
                    _RateStructures = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateStructures");
                }
            }
        }
        
        /// <summary>
        /// Backing field for BaseCurrency.
        /// </summary>
        private string _BaseCurrency;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string BaseCurrency
        {
            get
            {
                return _BaseCurrency;
            }
            set
            {
                // Case matters in this comparison, so "usd" replacing "USD" is reported as a
                // change.
                if (_BaseCurrency != value)
                {
                    ReportPropertyChanging("BaseCurrency");
                    // Null is permitted; the class does no currency lookup or validation.
                    _BaseCurrency = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BaseCurrency");
                }
            }
        }

        #endregion

    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ProductRelationsOutput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class ProductRelationsOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {		
        #region Factory Method
        
        /// <summary>
        /// Create a new ProductRelationsOutput object.
		/// No Metadata Documentation available.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ProductId">Initial value of the ProductId property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static ProductRelationsOutput CreateProductRelationsOutput(string InternalKey, string NavigationKey, global::System.Int64 ProductId, bool operationResult)
        {
            // Builds an output record through the setters; InternalKey must be non-null or the
            // build throws at the first assignment.
            ProductRelationsOutput productRelationsOutput = new ProductRelationsOutput();
            productRelationsOutput.InternalKey = InternalKey;
            productRelationsOutput.NavigationKey = NavigationKey;
            // ProductId is lifted from Int64 and so starts non-null.
            productRelationsOutput.ProductId = ProductId;
            // operationResult is lifted from bool, so a newly built output always holds true or
            // false; null appears only if it is set to null afterwards.
            productRelationsOutput.operationResult = operationResult;
            return productRelationsOutput;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// Entity key of the output record.
        /// </summary>
        private string _InternalKey;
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
                // Unchanged keys are skipped before any tracking call.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // A null key throws here, so the output cannot hold a null key set through
                    // this property.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        
        /// <summary>
        /// Join key of the output record.
        /// </summary>
        private string _NavigationKey;
        /// <summary>
        /// 
        ///        NavigationKey - Join Key
        ///        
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
                    ReportPropertyChanging("NavigationKey");
                    // Accepts null, matching IsNullable=true.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        
        /// <summary>
        /// Product id of the output. Nothing here ties it to the ids of the relations in
        /// RelatedProducts.
        /// </summary>
        private Nullable<global::System.Int64> _ProductId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int64> ProductId
        {
            get
            {
                return _ProductId;
            }
            set
            {
                // Only a different value, or a switch between null and a value, gets past this
                // check.
                if (_ProductId != value)
                {
                    ReportPropertyChanging("ProductId");
                    _ProductId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductId");
                }
            }
        }
        
        /// <summary>
        /// Three-state flag: null, false and true are all distinct stored values.
        /// </summary>
        private Nullable<bool> _operationResult;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<bool> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // Moving from null to false is a change and is reported, and so is false to null;
                // false over false is silent.
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    // The value is stored exactly as given, with no defaulting of null to false.
                    _operationResult = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlArrayAttribute("RelatedProducts")]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName = "ProductRelation", Type = typeof(Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelation))]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ProductRelationsOutputRelatedProductsToProductRelation", "ProductRelation")]
        public global::System.Data.Objects.DataClasses.EntityCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelation> RelatedProducts
        {
            // Child relations of this output. XML serialization writes them under a
            // RelatedProducts element, one ProductRelation element each, while each child's
            // reference back to this output is marked XmlIgnore.
            get
            {
                // The relationship and role names are the same ones
                // ProductRelation.RelatedProducts uses. Adding a relation here makes that
                // relation's RelatedProducts return this output, and removing it clears that
                // reference.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelation>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelationsOutputRelatedProductsToProductRelation", "ProductRelation");
            }
            set
            {
                // A null assignment is ignored, so the getter keeps returning the manager's
                // collection, which is empty when there are no children.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelation>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelationsOutputRelatedProductsToProductRelation", "ProductRelation", value);
                }
            }
        }

        #endregion

    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ProductSEOAdditionalMetadataItem")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class ProductSEOAdditionalMetadataItem : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {		
        #region Factory Method
        
        /// <summary>
        /// Create a new ProductSEOAdditionalMetadataItem object.
		/// No Metadata Documentation available.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Name">Initial value of the Name property.</param>
        /// <param name="Content">Initial value of the Content property.</param>
        public static ProductSEOAdditionalMetadataItem CreateProductSEOAdditionalMetadataItem(string InternalKey, string NavigationKey, string Name, string Content)
        {
            // Builds a metadata item through its setters; only InternalKey refuses null.
            ProductSEOAdditionalMetadataItem productSEOAdditionalMetadataItem = new ProductSEOAdditionalMetadataItem();
            productSEOAdditionalMetadataItem.InternalKey = InternalKey;
            productSEOAdditionalMetadataItem.NavigationKey = NavigationKey;
            // Name and Content are both nullable, so an item can be built with either missing.
            productSEOAdditionalMetadataItem.Name = Name;
            productSEOAdditionalMetadataItem.Content = Content;
            return productSEOAdditionalMetadataItem;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// Entity key of the metadata item.
        /// </summary>
        private string _InternalKey;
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
                // Equal keys are skipped, so no change is recorded for a repeated assignment.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // Null is rejected with a ConstraintException, as for every key in this file.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        
        /// <summary>
        /// Join key of the metadata item.
        /// </summary>
        private string _NavigationKey;
        /// <summary>
        /// 
        ///        NavigationKey - Join Key
        ///        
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
                    ReportPropertyChanging("NavigationKey");
                    // Null is accepted for the join key.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        
        /// <summary>
        /// Name half of the name and content pair.
        /// </summary>
        private string _Name;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string Name
        {
            get
            {
                return _Name;
            }
            set
            {
                // Names compare case-sensitively, so "Keywords" and "keywords" are different
                // values.
                if (_Name != value)
                {
                    ReportPropertyChanging("Name");
                    // Null and empty names are both accepted; the setter does not check for
                    // duplicates among items.
                    _Name = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Name");
                }
            }
        }
        
        /// <summary>
        /// Content half of the pair, stored as a plain string.
        /// </summary>
        private string _Content;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string Content
        {
            get
            {
                return _Content;
            }
            set
            {
                // Any difference in text, however small, is reported as a change.
                if (_Content != value)
                {
                    ReportPropertyChanging("Content");
                    // Null is allowed, so an item may have a name with no content.
                    _Content = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Content");
                }
            }
        }

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingDetailOutputMeetingSEOAdditionalMetadataToProductSEOAdditionalMetadataItem", "GetMeetingDetailOutput")]
        public Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutput MeetingSEOAdditionalMetadata
        {
            // First of two independent parent links. This one points to a GetMeetingDetailOutput
            // through its own relationship name.
            get
            {
                // Value is null when the item is not linked to a meeting detail output.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutputMeetingSEOAdditionalMetadataToProductSEOAdditionalMetadataItem", "GetMeetingDetailOutput").Value;
            }
            // The setter does not look at ProductSEOAdditionalMetadata, so an item may be linked
            // to a meeting output, a product listing output, both, or neither.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutputMeetingSEOAdditionalMetadataToProductSEOAdditionalMetadataItem", "GetMeetingDetailOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.ComponentModel.Browsable(false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutput> MeetingSEOAdditionalMetadataReference
        {
            // Returns the EntityReference for the meeting detail link, for access to Load and the
            // parent's key.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutputMeetingSEOAdditionalMetadataToProductSEOAdditionalMetadataItem", "GetMeetingDetailOutput");
            }
            set
            {
                // Null is skipped, keeping the manager's existing reference.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutputMeetingSEOAdditionalMetadataToProductSEOAdditionalMetadataItem", "GetMeetingDetailOutput", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ProductListingDetailOutputProductSEOAdditionalMetadataToProductSEOAdditionalMetadataItem", "ProductListingDetailOutput")]
        public Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutput ProductSEOAdditionalMetadata
        {
            // Second parent link, to a ProductListingDetailOutput. It uses a different
            // relationship name from MeetingSEOAdditionalMetadata, so the two links never share
            // state.
            get
            {
                // Null when the item is not linked to a product listing output.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputProductSEOAdditionalMetadataToProductSEOAdditionalMetadataItem", "ProductListingDetailOutput").Value;
            }
            // Assigning here changes only the product listing link; the meeting detail link stays
            // as it was.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputProductSEOAdditionalMetadataToProductSEOAdditionalMetadataItem", "ProductListingDetailOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.ComponentModel.Browsable(false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutput> ProductSEOAdditionalMetadataReference
        {
            // Returns the EntityReference for the product listing link.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputProductSEOAdditionalMetadataToProductSEOAdditionalMetadataItem", "ProductListingDetailOutput");
            }
            set
            {
                // As with every reference setter in this file, a null value is ignored rather than
                // clearing the link.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputProductSEOAdditionalMetadataToProductSEOAdditionalMetadataItem", "ProductListingDetailOutput", value);
                }
            }
        }

        #endregion

    }

    #endregion

}
