/*
 * Defines an Entity Framework entity whose only key is the non-nullable string InternalKey,
 * alongside twelve nullable scalar columns and two single-valued links to
 * AddListOfProductsToCartInput and AddShoppingCartItemAndQuestionnaireInput. Every scalar setter
 * runs the same sequence: skip if the value is unchanged, call the Changing partial hook, report
 * the pending change, validate and store the value, report the completed change, then call the
 * Changed hook. The links are not stored in fields; each is read and written through the inherited
 * relationship manager by relationship name and target role. CreateCartItemQuestionnaire builds an
 * instance by running every one of those setters in turn.
 */
using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CartItemQuestionnaire")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class CartItemQuestionnaire : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new CartItemQuestionnaire object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="WebShoppingCartItemId">Initial value of the WebShoppingCartItemId property.</param>
        public static CartItemQuestionnaire CreateCartItemQuestionnaire(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 ApplicationQuestionId, global::System.Int64 WebShoppingCartItemId, global::System.Int32 QuestionResponseSeq, global::System.Int64 ProductId, global::System.String QuestionText, global::System.String AnswerText, global::System.String AnswerSubcode, global::System.DateTime AnswerDate, global::System.DateTime CustomerResponseDate, global::System.Int64 UniqueId, global::System.String RateStructure)
        {
            // A fresh instance starts with every backing field null, so each assignment below
            // passes its setter's inequality check unless the argument is itself null.
            CartItemQuestionnaire cartItemQuestionnaire = new CartItemQuestionnaire();
            // Going through the setter rather than the field applies the non-null check on the
            // key, except in one case: passing null here compares null with null, finds them equal
            // and returns early, so the key stays null without any exception.
            cartItemQuestionnaire.InternalKey = InternalKey;
            cartItemQuestionnaire.NavigationKey = NavigationKey;
            // The Int64 argument converts implicitly to Int64?, so the factory can never leave
            // this or the other numeric columns null; callers who need a null must assign it
            // afterwards.
            cartItemQuestionnaire.ApplicationQuestionId = ApplicationQuestionId;
            cartItemQuestionnaire.WebShoppingCartItemId = WebShoppingCartItemId;
            cartItemQuestionnaire.QuestionResponseSeq = QuestionResponseSeq;
            cartItemQuestionnaire.ProductId = ProductId;
            cartItemQuestionnaire.QuestionText = QuestionText;
            cartItemQuestionnaire.AnswerText = AnswerText;
            cartItemQuestionnaire.AnswerSubcode = AnswerSubcode;
            // A DateTime argument likewise becomes a non-null DateTime?, so passing
            // default(DateTime) stores that value rather than leaving the column empty.
            cartItemQuestionnaire.AnswerDate = AnswerDate;
            cartItemQuestionnaire.CustomerResponseDate = CustomerResponseDate;
            cartItemQuestionnaire.UniqueId = UniqueId;
            cartItemQuestionnaire.RateStructure = RateStructure;
            // The returned object is only constructed and populated; nothing here attaches it to a
            // context or sets either relationship.
            return cartItemQuestionnaire;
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
            // Returns the backing field directly, with no loading or conversion.
            get
            {
                return _InternalKey;
            }
            set
            {
                // String inequality is ordinal and case-sensitive: changing "k1" to "K1" runs the
                // full sequence, while reassigning "k1" returns at once and raises no
                // notifications.
                if (_InternalKey != value)
                {
                    // This hook runs before any notification or assignment, so an implementation
                    // sees the incoming value while the field still holds the old one.
                    OnInternalKeyChanging(value);
                    // The change tracker is told before the field changes so it can keep the
                    // original value; because this is the key property, the tracker may refuse the
                    // change once the entity is tracked by a context.
                    ReportPropertyChanging("InternalKey");
                    // Passing false marks the column non-nullable, so SetValidValue throws a
                    // ConstraintException on null instead of storing it.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // Raised only after the new value is stored, so handlers reading InternalKey
                    // see the updated value.
                    ReportPropertyChanged("InternalKey");
                    // The final hook runs once both notifications are done.
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Holds the entity key; it stays null until a non-null value is assigned through the
        /// setter.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// A partial method with no implementing declaration elsewhere in the class makes its calls
        /// do nothing, so these hooks cost nothing unless implemented.
        /// </summary>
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
                // Same guard as the key setter; no notifications fire when the value is unchanged.
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Passing true allows null, so clearing this column is accepted without an
                    // exception.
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
        public Nullable<global::System.Int64> ApplicationQuestionId
        {
            get
            {
                return _ApplicationQuestionId;
            }
            set
            {
                // Nullable comparison is lifted: null versus null counts as equal and skips the
                // update, while null versus 0 counts as different, so setting 0 on a new instance
                // does fire notifications.
                if (_ApplicationQuestionId != value)
                {
                    OnApplicationQuestionIdChanging(value);
                    ReportPropertyChanging("ApplicationQuestionId");
                    // For a nullable value type there is no null rule to enforce, so the value is
                    // stored as given.
                    _ApplicationQuestionId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ApplicationQuestionId");
                    OnApplicationQuestionIdChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _ApplicationQuestionId;
        partial void OnApplicationQuestionIdChanging(Nullable<global::System.Int64> value);
        partial void OnApplicationQuestionIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> WebShoppingCartItemId
        {
            get
            {
                return _WebShoppingCartItemId;
            }
            set
            {
                // Follows the same skip, report, store and report order as ApplicationQuestionId.
                if (_WebShoppingCartItemId != value)
                {
                    OnWebShoppingCartItemIdChanging(value);
                    ReportPropertyChanging("WebShoppingCartItemId");
                    _WebShoppingCartItemId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("WebShoppingCartItemId");
                    OnWebShoppingCartItemIdChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _WebShoppingCartItemId;
        partial void OnWebShoppingCartItemIdChanging(Nullable<global::System.Int64> value);
        partial void OnWebShoppingCartItemIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> QuestionResponseSeq
        {
            get
            {
                return _QuestionResponseSeq;
            }
            set
            {
                // An Int32 column; the lifted comparison treats 1 and null as different, so
                // clearing a set sequence number is reported.
                if (_QuestionResponseSeq != value)
                {
                    OnQuestionResponseSeqChanging(value);
                    ReportPropertyChanging("QuestionResponseSeq");
                    _QuestionResponseSeq = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("QuestionResponseSeq");
                    OnQuestionResponseSeqChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _QuestionResponseSeq;
        partial void OnQuestionResponseSeqChanging(Nullable<global::System.Int32> value);
        partial void OnQuestionResponseSeqChanged();
    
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
                // Same nullable Int64 pattern; a repeated value is ignored.
                if (_ProductId != value)
                {
                    OnProductIdChanging(value);
                    ReportPropertyChanging("ProductId");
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
        public global::System.String QuestionText
        {
            get
            {
                return _QuestionText;
            }
            set
            {
                // Ordinal comparison, so a change that only alters letter case or trailing spaces
                // still counts as a change.
                if (_QuestionText != value)
                {
                    OnQuestionTextChanging(value);
                    ReportPropertyChanging("QuestionText");
                    // Nullable text column, so SetValidValue accepts null here.
                    _QuestionText = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("QuestionText");
                    OnQuestionTextChanged();
                }
            }
        }
        private global::System.String _QuestionText;
        partial void OnQuestionTextChanging(global::System.String value);
        partial void OnQuestionTextChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String AnswerText
        {
            get
            {
                return _AnswerText;
            }
            set
            {
                // The answer text follows the nullable string pattern, and assigning an identical
                // string raises nothing.
                if (_AnswerText != value)
                {
                    OnAnswerTextChanging(value);
                    ReportPropertyChanging("AnswerText");
                    _AnswerText = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AnswerText");
                    OnAnswerTextChanged();
                }
            }
        }
        private global::System.String _AnswerText;
        partial void OnAnswerTextChanging(global::System.String value);
        partial void OnAnswerTextChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String AnswerSubcode
        {
            get
            {
                return _AnswerSubcode;
            }
            set
            {
                if (_AnswerSubcode != value)
                {
                    OnAnswerSubcodeChanging(value);
                    ReportPropertyChanging("AnswerSubcode");
                    // Null is accepted as well, like the other nullable text columns.
                    _AnswerSubcode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AnswerSubcode");
                    OnAnswerSubcodeChanged();
                }
            }
        }
        private global::System.String _AnswerSubcode;
        partial void OnAnswerSubcodeChanging(global::System.String value);
        partial void OnAnswerSubcodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> AnswerDate
        {
            get
            {
                return _AnswerDate;
            }
            set
            {
                // DateTime equality compares ticks only, so a value with the same ticks but a
                // different Kind counts as equal and is not stored.
                if (_AnswerDate != value)
                {
                    OnAnswerDateChanging(value);
                    ReportPropertyChanging("AnswerDate");
                    // Stored as given; no time zone conversion takes place.
                    _AnswerDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AnswerDate");
                    OnAnswerDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _AnswerDate;
        partial void OnAnswerDateChanging(Nullable<global::System.DateTime> value);
        partial void OnAnswerDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> CustomerResponseDate
        {
            get
            {
                return _CustomerResponseDate;
            }
            set
            {
                // Same tick-based comparison as AnswerDate, so both dates behave alike.
                if (_CustomerResponseDate != value)
                {
                    OnCustomerResponseDateChanging(value);
                    ReportPropertyChanging("CustomerResponseDate");
                    _CustomerResponseDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CustomerResponseDate");
                    OnCustomerResponseDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _CustomerResponseDate;
        partial void OnCustomerResponseDateChanging(Nullable<global::System.DateTime> value);
        partial void OnCustomerResponseDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> UniqueId
        {
            get
            {
                return _UniqueId;
            }
            set
            {
                // Despite its name this column is not part of the entity key; only InternalKey
                // carries EntityKeyProperty=true, and UniqueId may be null or repeated.
                if (_UniqueId != value)
                {
                    OnUniqueIdChanging(value);
                    ReportPropertyChanging("UniqueId");
                    // No uniqueness check happens here; the value is stored as given.
                    _UniqueId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UniqueId");
                    OnUniqueIdChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _UniqueId;
        partial void OnUniqueIdChanging(Nullable<global::System.Int64> value);
        partial void OnUniqueIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String RateStructure
        {
            get
            {
                return _RateStructure;
            }
            set
            {
                // Same nullable string pattern as the other text columns.
                if (_RateStructure != value)
                {
                    OnRateStructureChanging(value);
                    ReportPropertyChanging("RateStructure");
                    // The final scalar setter; null is allowed.
                    _RateStructure = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateStructure");
                    OnRateStructureChanged();
                }
            }
        }
        private global::System.String _RateStructure;
        partial void OnRateStructureChanging(global::System.String value);
        partial void OnRateStructureChanged();

        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "AddListOfProductsToCartInputProductCartItemQuestionnaireToCartItemQuestionnaire", "AddListOfProductsToCartInput")]
        public AddListOfProductsToCartInput ProductCartItemQuestionnaire
        {
            // Reads the related entity by looking up the reference by relationship name and the
            // "AddListOfProductsToCartInput" role, then returning its Value; no field caches the
            // result.
            get
            {
                // The relationship name and role must match the
                // EdmRelationshipNavigationPropertyAttribute above and the model, or the lookup
                // fails at run time.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AddListOfProductsToCartInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AddListOfProductsToCartInputProductCartItemQuestionnaireToCartItemQuestionnaire", "AddListOfProductsToCartInput").Value;
            }
            // Assigning Value sets or replaces the single related entity through the relationship
            // manager; assigning null removes the link.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AddListOfProductsToCartInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AddListOfProductsToCartInputProductCartItemQuestionnaireToCartItemQuestionnaire", "AddListOfProductsToCartInput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<AddListOfProductsToCartInput> ProductCartItemQuestionnaireReference
        {
            // Returns the EntityReference itself rather than the entity, giving callers access to
            // members such as Load and EntityKey for this link.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AddListOfProductsToCartInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AddListOfProductsToCartInputProductCartItemQuestionnaireToCartItemQuestionnaire", "AddListOfProductsToCartInput");
            }
            set
            {
                // A null argument is ignored, so assigning null here leaves the existing reference
                // untouched rather than clearing it.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<AddListOfProductsToCartInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AddListOfProductsToCartInputProductCartItemQuestionnaireToCartItemQuestionnaire", "AddListOfProductsToCartInput", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "AddShoppingCartItemAndQuestionnaireInputShoppingCartItemQuestionnairesToCartItemQuestionnaire", "AddShoppingCartItemAndQuestionnaireInput")]
        public AddShoppingCartItemAndQuestionnaireInput ShoppingCartItemQuestionnaires
        {
            // The second link works the same way but uses the
            // "AddShoppingCartItemAndQuestionnaireInput" role of its own relationship, so the two
            // links are independent of each other.
            get
            {
                // The relationship name string differs from the first link's; copying a line
                // between the two properties without updating it would read the wrong
                // relationship.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AddShoppingCartItemAndQuestionnaireInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AddShoppingCartItemAndQuestionnaireInputShoppingCartItemQuestionnairesToCartItemQuestionnaire", "AddShoppingCartItemAndQuestionnaireInput").Value;
            }
            // Setting Value here changes only this relationship and leaves
            // ProductCartItemQuestionnaire as it is.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AddShoppingCartItemAndQuestionnaireInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AddShoppingCartItemAndQuestionnaireInputShoppingCartItemQuestionnairesToCartItemQuestionnaire", "AddShoppingCartItemAndQuestionnaireInput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<AddShoppingCartItemAndQuestionnaireInput> ShoppingCartItemQuestionnairesReference
        {
            get
            {
                // Returns the same EntityReference instance that the
                // ShoppingCartItemQuestionnaires property reads and writes.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AddShoppingCartItemAndQuestionnaireInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AddShoppingCartItemAndQuestionnaireInputShoppingCartItemQuestionnairesToCartItemQuestionnaire", "AddShoppingCartItemAndQuestionnaireInput");
            }
            set
            {
                // As with the first reference setter, null is skipped and only a non-null
                // reference is passed to InitializeRelatedReference.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<AddShoppingCartItemAndQuestionnaireInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AddShoppingCartItemAndQuestionnaireInputShoppingCartItemQuestionnairesToCartItemQuestionnaire", "AddShoppingCartItemAndQuestionnaireInput", value);
                }
            }
        }
        #endregion

    }
}
