/*
 * Holds the input for adding several products to a cart in one call: market, workflow and segment
 * codes, customer ids, a preferred currency, an anonymous user id, the user making the change, a
 * RemovedChapters string, and two child collections of CartItemProduct and CartItemQuestionnaire
 * entries. CreateAddListOfProductsToCartInput fills all fifteen scalar values by assigning through
 * the property setters in parameter order, so each value passes the same compare, notify and
 * validate steps as a later assignment would. Only InternalKey's setter validates against null;
 * every other string setter lets null through. The two collections are not set by the factory and
 * are reached through the relationship manager.
 */
using System.Data.Objects.DataClasses;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// There are no comments for Milerel.DataServices.EF.Model.Base.DataModel.AddListOfProductsToCartInput in the schema.
    /// </summary>
    /// <KeyProperties>
    /// InternalKey
    /// </KeyProperties>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="AddListOfProductsToCartInput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class AddListOfProductsToCartInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// There are no comments for AddListOfProductsToCartInput in the schema.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MarketCode">Initial value of the MarketCode property.</param>
        /// <param name="WorkflowId">Initial value of the WorkflowId property.</param>
        /// <param name="SegmentRuleCode">Initial value of the SegmentRuleCode property.</param>
        /// <param name="SegmentQualifier1">Initial value of the SegmentQualifier1 property.</param>
        /// <param name="SegmentQualifier2">Initial value of the SegmentQualifier2 property.</param>
        /// <param name="SegmentName">Initial value of the SegmentName property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="PreferredCurrencyCode">Initial value of the PreferredCurrencyCode property.</param>
        /// <param name="WorkflowName">Initial value of the WorkflowName property.</param>
        /// <param name="AnonymousUserId">Initial value of the AnonymousUserId property.</param>
        /// <param name="AddedOrModifiedBy">Initial value of the AddedOrModifiedBy property.</param>
        /// <param name="RemovedChapters">Initial value of the RemovedChapters property.</param>
        public static AddListOfProductsToCartInput CreateAddListOfProductsToCartInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MarketCode, global::System.String WorkflowId, global::System.String SegmentRuleCode, global::System.String SegmentQualifier1, global::System.String SegmentQualifier2, global::System.String SegmentName, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String PreferredCurrencyCode, global::System.String WorkflowName, global::System.String AnonymousUserId, global::System.String AddedOrModifiedBy, global::System.String RemovedChapters)
        {
            // A fresh instance has null in every string field and 0 in SubCustomerId, which is
            // what each setter below compares against.
            AddListOfProductsToCartInput addListOfProductsToCartInput = new AddListOfProductsToCartInput();
            // Worked case: passing "K1" gives null != "K1", so the key setter raises the changing
            // notice, stores the value after the null check and raises the changed notice; passing
            // null finds nothing to change and skips the check altogether.
            addListOfProductsToCartInput.InternalKey = InternalKey;
            // Runs only after the key setter has returned, so if the key assignment throws, no
            // other field is written and the method returns nothing.
            addListOfProductsToCartInput.NavigationKey = NavigationKey;
            addListOfProductsToCartInput.MarketCode = MarketCode;
            // Each assignment is independent: a null WorkflowId alongside a non-null WorkflowName
            // is stored as given, with no check that the two agree.
            addListOfProductsToCartInput.WorkflowId = WorkflowId;
            // The segment rule code and its two qualifiers are stored as separate strings; this
            // class does not check them against each other.
            addListOfProductsToCartInput.SegmentRuleCode = SegmentRuleCode;
            addListOfProductsToCartInput.SegmentQualifier1 = SegmentQualifier1;
            addListOfProductsToCartInput.SegmentQualifier2 = SegmentQualifier2;
            addListOfProductsToCartInput.SegmentName = SegmentName;
            // MasterCustomerId and SubCustomerId sit side by side in the signature but are stored
            // independently; nothing here checks that they belong together.
            addListOfProductsToCartInput.MasterCustomerId = MasterCustomerId;
            // An Int32 0 equals the default field and triggers nothing; 42 would raise both
            // notices and be stored.
            addListOfProductsToCartInput.SubCustomerId = SubCustomerId;
            // The currency code is stored exactly as passed; this class applies no format or
            // length checks to it.
            addListOfProductsToCartInput.PreferredCurrencyCode = PreferredCurrencyCode;
            addListOfProductsToCartInput.WorkflowName = WorkflowName;
            // AnonymousUserId and MasterCustomerId may both be set; this class does not make them
            // exclusive.
            addListOfProductsToCartInput.AnonymousUserId = AnonymousUserId;
            // Its setter accepts null like the other optional strings, so a null user name leaves
            // the field at null with no notices.
            addListOfProductsToCartInput.AddedOrModifiedBy = AddedOrModifiedBy;
            // RemovedChapters is kept as one string; nothing in this class splits or parses it.
            addListOfProductsToCartInput.RemovedChapters = RemovedChapters;
            // Worked count: with "K1" as key, null for every other string and 0 for SubCustomerId,
            // only the key setter fires, giving two notices in total; the ProductList and
            // ProductCartItemQuestionnaire collections are still empty at this point.
            return addListOfProductsToCartInput;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// There are no comments for Milerel.DataServices.EF.Model.Base.DataModel.AddListOfProductsToCartInput.InternalKey in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // String != compares text, so writing the same key again raises no notices and
                // does not mark the entity modified.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // The false argument makes SetValidValue throw a ConstraintException for null,
                    // so a key that has been set can't be cleared.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // The changed notice follows the store so the inherited tracking sees the new
                    // key only after the old one was reported as changing.
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing store of the entity key; writes go through InternalKey so they are always
        /// bracketed by notices.
        /// </summary>
        private global::System.String _InternalKey;
    
        /// <summary>
        /// There are no comments for Milerel.DataServices.EF.Model.Base.DataModel.AddListOfProductsToCartInput.NavigationKey in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                // Null and "" are different values here, so switching between them counts as a
                // change.
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // The true argument lets null through, so assigning null clears the navigation
                    // key.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// There are no comments for Milerel.DataServices.EF.Model.Base.DataModel.AddListOfProductsToCartInput.MarketCode in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String MarketCode
        {
            get
            {
                return _MarketCode;
            }
            set
            {
                // Comparing first means a caller that sets the same market code on every request
                // causes no change notices.
                if (_MarketCode != value)
                {
                    ReportPropertyChanging("MarketCode");
                    // Null is accepted and stored, so an unset market code is represented by null
                    // rather than an exception.
                    _MarketCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MarketCode");
                }
            }
        }
        private global::System.String _MarketCode;
    
        /// <summary>
        /// There are no comments for Milerel.DataServices.EF.Model.Base.DataModel.AddListOfProductsToCartInput.WorkflowId in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String WorkflowId
        {
            get
            {
                return _WorkflowId;
            }
            set
            {
                // Same compare-then-notify step as the other strings; "W1" over "W1" is skipped,
                // "W1" over null is reported.
                if (_WorkflowId != value)
                {
                    ReportPropertyChanging("WorkflowId");
                    // Accepts null like the other optional strings; the value is stored unchanged.
                    _WorkflowId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("WorkflowId");
                }
            }
        }
        private global::System.String _WorkflowId;
    
        /// <summary>
        /// There are no comments for Milerel.DataServices.EF.Model.Base.DataModel.AddListOfProductsToCartInput.SegmentRuleCode in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String SegmentRuleCode
        {
            get
            {
                return _SegmentRuleCode;
            }
            set
            {
                // A rule code equal to the stored one raises nothing, keeping the property out of
                // the modified set.
                if (_SegmentRuleCode != value)
                {
                    ReportPropertyChanging("SegmentRuleCode");
                    // Null is accepted, so the rule code can be cleared independently of the
                    // qualifiers and name below.
                    _SegmentRuleCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentRuleCode");
                }
            }
        }
        private global::System.String _SegmentRuleCode;
    
        /// <summary>
        /// There are no comments for Milerel.DataServices.EF.Model.Base.DataModel.AddListOfProductsToCartInput.SegmentQualifier1 in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String SegmentQualifier1
        {
            get
            {
                return _SegmentQualifier1;
            }
            set
            {
                // Each qualifier has its own comparison, so changing SegmentQualifier1 alone
                // reports only that property.
                if (_SegmentQualifier1 != value)
                {
                    ReportPropertyChanging("SegmentQualifier1");
                    // Stored as given, null included, without any check against SegmentRuleCode.
                    _SegmentQualifier1 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentQualifier1");
                }
            }
        }
        private global::System.String _SegmentQualifier1;
    
        /// <summary>
        /// There are no comments for Milerel.DataServices.EF.Model.Base.DataModel.AddListOfProductsToCartInput.SegmentQualifier2 in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String SegmentQualifier2
        {
            get
            {
                return _SegmentQualifier2;
            }
            set
            {
                // Compared separately from SegmentQualifier1; setting both to the same text still
                // reports two distinct changes if both differed before.
                if (_SegmentQualifier2 != value)
                {
                    ReportPropertyChanging("SegmentQualifier2");
                    // Null passes through unchanged, like the first qualifier.
                    _SegmentQualifier2 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentQualifier2");
                }
            }
        }
        private global::System.String _SegmentQualifier2;
    
        /// <summary>
        /// There are no comments for Milerel.DataServices.EF.Model.Base.DataModel.AddListOfProductsToCartInput.SegmentName in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String SegmentName
        {
            get
            {
                return _SegmentName;
            }
            set
            {
                // Writing an unchanged name is a no-op: no notices, no stored write.
                if (_SegmentName != value)
                {
                    ReportPropertyChanging("SegmentName");
                    // The true argument accepts null, so the segment name can be left unset.
                    _SegmentName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentName");
                }
            }
        }
        private global::System.String _SegmentName;
    
        /// <summary>
        /// There are no comments for Milerel.DataServices.EF.Model.Base.DataModel.AddListOfProductsToCartInput.MasterCustomerId in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        public global::System.String MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                // Text comparison means "C100" over "C100" raises nothing, while "C100" over null
                // raises both notices.
                if (_MasterCustomerId != value)
                {
                    ReportPropertyChanging("MasterCustomerId");
                    // Passes true to SetValidValue, so a null id is stored without a
                    // ConstraintException being raised.
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        private global::System.String _MasterCustomerId;
    
        /// <summary>
        /// There are no comments for Milerel.DataServices.EF.Model.Base.DataModel.AddListOfProductsToCartInput.SubCustomerId in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        public global::System.Int32 SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // Int32 compares numerically; 3 over 3 is skipped, 3 over the default 0 is
                // reported.
                if (_SubCustomerId != value)
                {
                    ReportPropertyChanging("SubCustomerId");
                    // The Int32 overload has no null case to check and returns the number as
                    // given.
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        private global::System.Int32 _SubCustomerId;
    
        /// <summary>
        /// There are no comments for Milerel.DataServices.EF.Model.Base.DataModel.AddListOfProductsToCartInput.PreferredCurrencyCode in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        public global::System.String PreferredCurrencyCode
        {
            get
            {
                return _PreferredCurrencyCode;
            }
            set
            {
                // A currency code equal to the stored one raises no notices, even if it arrives in
                // every request.
                if (_PreferredCurrencyCode != value)
                {
                    ReportPropertyChanging("PreferredCurrencyCode");
                    // Passes true to SetValidValue, so a null currency code is stored rather than
                    // rejected.
                    _PreferredCurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PreferredCurrencyCode");
                }
            }
        }
        private global::System.String _PreferredCurrencyCode;
    
        /// <summary>
        /// There are no comments for Milerel.DataServices.EF.Model.Base.DataModel.AddListOfProductsToCartInput.WorkflowName in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String WorkflowName
        {
            get
            {
                return _WorkflowName;
            }
            set
            {
                // Compared like the other strings; the name is tracked separately from WorkflowId.
                if (_WorkflowName != value)
                {
                    ReportPropertyChanging("WorkflowName");
                    // Null is accepted and stored, so the workflow name is optional at this level.
                    _WorkflowName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("WorkflowName");
                }
            }
        }
        private global::System.String _WorkflowName;
    
        /// <summary>
        /// There are no comments for Milerel.DataServices.EF.Model.Base.DataModel.AddListOfProductsToCartInput.AnonymousUserId in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String AnonymousUserId
        {
            get
            {
                return _AnonymousUserId;
            }
            set
            {
                // Null and "" differ here, so replacing a null anonymous id with "" is reported as
                // a change.
                if (_AnonymousUserId != value)
                {
                    ReportPropertyChanging("AnonymousUserId");
                    // The true argument lets null through, which clears the anonymous id.
                    _AnonymousUserId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AnonymousUserId");
                }
            }
        }
        private global::System.String _AnonymousUserId;

        /// <summary>
        /// There are no comments for AddedOrModifiedBy in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        public global::System.String AddedOrModifiedBy
        {
            get
            {
                return _AddedOrModifiedBy;
            }
            set
            {
                // Setting the same user name again changes nothing and raises no notices.
                if (_AddedOrModifiedBy != value)
                {
                    ReportPropertyChanging("AddedOrModifiedBy");
                    // Null is accepted, matching the nullable flag on this property's attribute.
                    _AddedOrModifiedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedOrModifiedBy");
                }
            }
        }
        private global::System.String _AddedOrModifiedBy;
    
        /// <summary>
        /// There are no comments for Milerel.DataServices.EF.Model.Base.DataModel.AddListOfProductsToCartInput.RemovedChapters in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String RemovedChapters
        {
            get
            {
                return _RemovedChapters;
            }
            set
            {
                // The whole string is compared at once; any difference in its text counts as one
                // change to RemovedChapters.
                if (_RemovedChapters != value)
                {
                    ReportPropertyChanging("RemovedChapters");
                    // Stored as one string, null allowed; its content is not inspected here.
                    _RemovedChapters = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RemovedChapters");
                }
            }
        }
        /// <summary>
        /// Backing store for RemovedChapters, written only through its setter so every change is
        /// reported.
        /// </summary>
        private global::System.String _RemovedChapters;
        #endregion
        #region Navigation Properties
    
        /// <summary>
        /// There are no comments for ProductList in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlArray("ProductList")]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName = "CartItemProduct", Type = typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.CartItemProduct))]
        [global::System.Xml.Serialization.SoapIgnore]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "AddListOfProductsToCartInputProductListToCartItemProduct", "CartItemProduct")]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.CartItemProduct> ProductList
        {
            get
            {
                // The qualified relationship name and CartItemProduct role must match this
                // property's EdmRelationshipNavigationPropertyAttribute; the setter repeats both,
                // so a rename has to change all three places.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.CartItemProduct>("Milerel.DataServices.EF.Model.Base.DataModel.AddListOfProductsToCartInputProductListToCartItemProduct", "CartItemProduct");
            }
            set
            {
                // A null assignment is ignored and keeps the current list; a non-null collection
                // goes to InitializeRelatedCollection and becomes the tracked ProductList rather
                // than being merged into it.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.CartItemProduct>("Milerel.DataServices.EF.Model.Base.DataModel.AddListOfProductsToCartInputProductListToCartItemProduct", "CartItemProduct", value);
                }
            }
        }
    
        /// <summary>
        /// There are no comments for ProductCartItemQuestionnaire in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlArray("ProductCartItemQuestionnaire")]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName = "CartItemQuestionnaire", Type = typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.CartItemQuestionnaire))]
        [global::System.Xml.Serialization.SoapIgnore]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "AddListOfProductsToCartInputProductCartItemQuestionnaireToCartItemQuestionnaire", "CartItemQuestionnaire")]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.CartItemQuestionnaire> ProductCartItemQuestionnaire
        {
            get
            {
                // Uses a separate relationship from ProductList, so questionnaire entries added
                // here do not appear in ProductList and the reverse.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.CartItemQuestionnaire>("Milerel.DataServices.EF.Model.Base.DataModel.AddListOfProductsToCartInputProductCartItemQuestionnaireToCartItemQuestionnaire", "CartItemQuestionnaire");
            }
            set
            {
                // Null is ignored; a non-null collection is handed to InitializeRelatedCollection
                // as the tracked questionnaire collection, with its relationship name and role
                // matching the attribute above.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.CartItemQuestionnaire>("Milerel.DataServices.EF.Model.Base.DataModel.AddListOfProductsToCartInputProductCartItemQuestionnaireToCartItemQuestionnaire", "CartItemQuestionnaire", value);
                }
            }
        }
        #endregion
    }
}
