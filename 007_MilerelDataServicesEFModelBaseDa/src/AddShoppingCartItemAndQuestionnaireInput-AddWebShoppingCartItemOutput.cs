/*
 * Defines four Entity Framework entity classes that carry the inputs and outputs of cart-item,
 * questionnaire and social-engagement operations, each deriving from BusinessEntity and marked for
 * DataContract, XML and [Serializable] serialization. Each class has a static factory that creates
 * an empty instance and assigns every argument through the public setters, so construction runs
 * the same guards and change notifications as later edits. Every scalar setter compares against
 * the stored value, reports the pending change, stores the value through
 * StructuralObject.SetValidValue and then reports completion. Navigation properties keep no fields
 * of their own; they read and write related entities through the RelationshipManager by
 * relationship name and role name.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    using System;
    using System.ComponentModel;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    using Milerel.DataServices.Common.Interfaces;
    
    #region Entities
    
    /// <summary>
    /// Request entity made of four string scalars plus two related collections, CartItemData and
    /// CartItemQuestionnaire. IsReference=true makes DataContractSerializer write object ids, so an
    /// instance reached twice, or through a cycle across the relationship ends, is written once and
    /// referenced afterwards instead of being duplicated.
    /// </summary>
    [DataContract(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="AddShoppingCartItemAndQuestionnaireInput")]
    [SerializableAttribute()]
    public class AddShoppingCartItemAndQuestionnaireInput : BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new AddShoppingCartItemAndQuestionnaireInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="OrderNumber">Initial value of the OrderNumber property.</param>
        /// <param name="PreferredCurrency">Initial value of the PreferredCurrency property.</param>
        public static AddShoppingCartItemAndQuestionnaireInput CreateAddShoppingCartItemAndQuestionnaireInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String OrderNumber, global::System.String PreferredCurrency)
        {
            // Going through the properties rather than the fields means each value passes the
            // setter's guard and SetValidValue. A new instance starts with every string field
            // null, so a null argument fails the inequality check and is skipped; even a null
            // InternalKey then returns an object without an exception and with the key still null.
            // Example: ("K1", null, "A100", "USD") raises three changing/changed pairs, for
            // InternalKey, OrderNumber and PreferredCurrency, and none for NavigationKey.
            AddShoppingCartItemAndQuestionnaireInput addShoppingCartItemAndQuestionnaireInput = new AddShoppingCartItemAndQuestionnaireInput();
            addShoppingCartItemAndQuestionnaireInput.InternalKey = InternalKey;
            addShoppingCartItemAndQuestionnaireInput.NavigationKey = NavigationKey;
            addShoppingCartItemAndQuestionnaireInput.OrderNumber = OrderNumber;
            addShoppingCartItemAndQuestionnaireInput.PreferredCurrency = PreferredCurrency;
            return addShoppingCartItemAndQuestionnaireInput;
        }
        #endregion
        #region Primitive Properties
        /// <summary>
        /// Backing field for the entity key. In this class only the InternalKey setter writes it,
        /// so the check inside that setter is the only gate on its value.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // String != compares contents, not references, so assigning an equal string raises
                // no notifications and does not mark an attached entity's property as modified.
                if (_InternalKey != value)
                {
                    // The order matters: ReportPropertyChanging must run before the field is
                    // written and ReportPropertyChanged after it, because the inherited change
                    // tracking records the old value first and the new one second, and
                    // PropertyChanging/PropertyChanged listeners see the states in that order.
                    ReportPropertyChanging("InternalKey");
                    // SetValidValue with false rejects null by throwing a ConstraintException,
                    // matching IsNullable=false on the attribute. Because the throw comes after
                    // ReportPropertyChanging, the field keeps its old value and
                    // ReportPropertyChanged is not reached.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        
        /// <summary>
        /// Optional string; its setter passes true to SetValidValue, so null is stored as given.
        /// Example: setting "N1" and then null raises two changing/changed pairs and leaves the
        /// field null.
        /// </summary>
        private global::System.String _NavigationKey;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        
        /// <summary>
        /// Optional text; nothing in this class checks its format, so any string, the empty string
        /// included, is stored.
        /// </summary>
        private global::System.String _OrderNumber;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String OrderNumber
        {
            get
            {
                return _OrderNumber;
            }
            set
            {
                if (_OrderNumber != value)
                {
                    ReportPropertyChanging("OrderNumber");
                    _OrderNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderNumber");
                }
            }
        }
        
        private global::System.String _PreferredCurrency;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String PreferredCurrency
        {
            get
            {
                return _PreferredCurrency;
            }
            set
            {
                // Same guard as the other string setters: "USD" followed by another "USD" raises
                // one pair of notifications, not two.
                if (_PreferredCurrency != value)
                {
                    ReportPropertyChanging("PreferredCurrency");
                    _PreferredCurrency = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PreferredCurrency");
                }
            }
        }
        #endregion
        #region Navigation Properties
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("ShoppingCartItems"),
        XmlArrayItem(ElementName="CartItemData", Type=typeof(CartItemData)),
        DataMember()]
        [SoapIgnore()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "AddShoppingCartItemAndQuestionnaireInputShoppingCartItemsToCartItemData", "CartItemData")]
        public EntityCollection<CartItemData> ShoppingCartItems
        {
            // Returns the collection the RelationshipManager keeps for the CartItemData end of the
            // named relationship; the manager creates an empty collection on first use, so callers
            // add items to it rather than replacing it. For XML serialization the attributes above
            // write it as a ShoppingCartItems element holding CartItemData children, and SOAP
            // serialization skips it.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CartItemData>("Milerel.DataServices.EF.Model.Base.DataModel.AddShoppingCartItemAndQuestionnaireInputShoppingCartItemsToCartItemData", "CartItemData");
            }
            set
            {
                // Null is ignored, so assigning null leaves the current collection in place. A
                // non-null collection, as supplied when a serializer restores this DataMember, is
                // attached as this end's collection through InitializeRelatedCollection.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CartItemData>("Milerel.DataServices.EF.Model.Base.DataModel.AddShoppingCartItemAndQuestionnaireInputShoppingCartItemsToCartItemData", "CartItemData", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("ShoppingCartItemQuestionnaires"),
        XmlArrayItem(ElementName="CartItemQuestionnaire", Type=typeof(CartItemQuestionnaire)),
        DataMember()]
        [SoapIgnore()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "AddShoppingCartItemAndQuestionnaireInputShoppingCartItemQuestionnairesToCartIte" +
            "mQuestionnaire", "CartItemQuestionnaire")]
        public EntityCollection<CartItemQuestionnaire> ShoppingCartItemQuestionnaires
        {
            // Works like ShoppingCartItems for CartItemQuestionnaire. The relationship name is
            // split into two literals only to wrap the line; the compile-time concatenation must
            // spell the same name used in the attribute and in the setter, or the
            // RelationshipManager lookup fails.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CartItemQuestionnaire>("Milerel.DataServices.EF.Model.Base.DataModel.AddShoppingCartItemAndQuestionnaireInputShoppingCartItemQuestionnairesToCartIte" +
                        "mQuestionnaire", "CartItemQuestionnaire");
            }
            set
            {
                // As with ShoppingCartItems, null leaves the existing collection untouched and
                // only a non-null value is passed on to InitializeRelatedCollection.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CartItemQuestionnaire>("Milerel.DataServices.EF.Model.Base.DataModel.AddShoppingCartItemAndQuestionnaireInputShoppingCartItemQuestionnairesToCartIte" +
                            "mQuestionnaire", "CartItemQuestionnaire", value);
                }
            }
        }
        #endregion
    }
    
    /// <summary>
    /// Result entity with a message, two boolean flags and the id of a cart item, keyed by
    /// InternalKey like the input class. It has no navigation properties, so every serializer
    /// writes it as a flat record of scalars.
    /// </summary>
    [DataContract(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="AddShoppingCartItemAndQuestionnaireOutput")]
    [SerializableAttribute()]
    public class AddShoppingCartItemAndQuestionnaireOutput : BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new AddShoppingCartItemAndQuestionnaireOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Message">Initial value of the Message property.</param>
        /// <param name="Result">Initial value of the Result property.</param>
        /// <param name="WebShoppingCartItemId">Initial value of the WebShoppingCartItemId property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static AddShoppingCartItemAndQuestionnaireOutput CreateAddShoppingCartItemAndQuestionnaireOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String Message, global::System.Boolean Result, global::System.Int64 WebShoppingCartItemId, global::System.Boolean operationResult)
        {
            // Result, WebShoppingCartItemId and operationResult take non-nullable parameters but
            // the properties are Nullable, so the implicit conversion leaves all three with
            // HasValue true after this call; only a later assignment of null can clear them.
            // Example: ("K1", null, "ok", false, 42, true) stores Result=false,
            // WebShoppingCartItemId=42 and operationResult=true, and NavigationKey stays null.
            AddShoppingCartItemAndQuestionnaireOutput addShoppingCartItemAndQuestionnaireOutput = new AddShoppingCartItemAndQuestionnaireOutput();
            addShoppingCartItemAndQuestionnaireOutput.InternalKey = InternalKey;
            addShoppingCartItemAndQuestionnaireOutput.NavigationKey = NavigationKey;
            addShoppingCartItemAndQuestionnaireOutput.Message = Message;
            addShoppingCartItemAndQuestionnaireOutput.Result = Result;
            addShoppingCartItemAndQuestionnaireOutput.WebShoppingCartItemId = WebShoppingCartItemId;
            addShoppingCartItemAndQuestionnaireOutput.operationResult = operationResult;
            return addShoppingCartItemAndQuestionnaireOutput;
        }
        #endregion
        #region Primitive Properties
        /// <summary>
        /// Entity key of this output; its setter rejects null through SetValidValue(value, false)
        /// in the same way as the input class, apart from the initial null passing the guard.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        
        private global::System.String _NavigationKey;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        
        /// <summary>
        /// Free text; stored as given, null included, with no length or content checks here.
        /// </summary>
        private global::System.String _Message;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("Message");
                    _Message = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Message");
                }
            }
        }
        
        /// <summary>
        /// Nullable, so it has three states: true, false or unset (null).
        /// </summary>
        private Nullable<global::System.Boolean> _Result;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> Result
        {
            get
            {
                return _Result;
            }
            set
            {
                // The lifted != on Nullable<bool> treats two nulls as equal and null against false
                // as unequal, so going from unset to false still raises the changing/changed pair.
                if (_Result != value)
                {
                    ReportPropertyChanging("Result");
                    // The Nullable overload of SetValidValue applies no null check, so assigning
                    // null stores an unset value instead of throwing.
                    _Result = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Result");
                }
            }
        }
        
        /// <summary>
        /// Cart item id; null means no id has been set, which is distinct from 0.
        /// </summary>
        private Nullable<global::System.Int64> _WebShoppingCartItemId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int64> WebShoppingCartItemId
        {
            get
            {
                return _WebShoppingCartItemId;
            }
            set
            {
                // Example: with 42 stored, assigning 42 again is skipped, while assigning null or
                // 43 raises a notification pair.
                if (_WebShoppingCartItemId != value)
                {
                    ReportPropertyChanging("WebShoppingCartItemId");
                    _WebShoppingCartItemId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("WebShoppingCartItemId");
                }
            }
        }
        
        /// <summary>
        /// The lowercase name is also the DataMember name and the EDM property name, since neither
        /// attribute gives another name; renaming the property changes the serialized member name
        /// and the model mapping.
        /// </summary>
        private Nullable<global::System.Boolean> _operationResult;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        #endregion
    }
    
    /// <summary>
    /// Flat request entity of fourteen scalar properties: keys, customer identifiers, score codes
    /// and text, comments, and operator/date pairs for adding and modifying. It has no navigation
    /// properties.
    /// </summary>
    [DataContract(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="AddUpdateSocialEngagementDataInput")]
    [SerializableAttribute()]
    public class AddUpdateSocialEngagementDataInput : BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new AddUpdateSocialEngagementDataInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="CusSocialScoreId">Initial value of the CusSocialScoreId property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="SocialScoreTypeCode">Initial value of the SocialScoreTypeCode property.</param>
        /// <param name="SocialScoreTypeSubCode">Initial value of the SocialScoreTypeSubCode property.</param>
        /// <param name="SocialScoreDescription">Initial value of the SocialScoreDescription property.</param>
        /// <param name="SocialScore">Initial value of the SocialScore property.</param>
        /// <param name="Comments">Initial value of the Comments property.</param>
        /// <param name="AddOper">Initial value of the AddOper property.</param>
        /// <param name="AddDate">Initial value of the AddDate property.</param>
        /// <param name="ModOper">Initial value of the ModOper property.</param>
        /// <param name="ModDate">Initial value of the ModDate property.</param>
        public static AddUpdateSocialEngagementDataInput CreateAddUpdateSocialEngagementDataInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 CusSocialScoreId, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String SocialScoreTypeCode, global::System.String SocialScoreTypeSubCode, global::System.String SocialScoreDescription, global::System.String SocialScore, global::System.String Comments, global::System.String AddOper, global::System.DateTime AddDate, global::System.String ModOper, global::System.DateTime ModDate)
        {
            // CusSocialScoreId, AddDate and ModDate are Nullable properties filled from
            // non-nullable parameters, so each holds a value after this call. SubCustomerId is a
            // plain int that already starts at 0, so passing 0 is skipped by the guard and raises
            // no notification, while passing 0 for CusSocialScoreId moves it from null to 0 and
            // does raise one.
            AddUpdateSocialEngagementDataInput addUpdateSocialEngagementDataInput = new AddUpdateSocialEngagementDataInput();
            addUpdateSocialEngagementDataInput.InternalKey = InternalKey;
            addUpdateSocialEngagementDataInput.NavigationKey = NavigationKey;
            addUpdateSocialEngagementDataInput.CusSocialScoreId = CusSocialScoreId;
            addUpdateSocialEngagementDataInput.MasterCustomerId = MasterCustomerId;
            addUpdateSocialEngagementDataInput.SubCustomerId = SubCustomerId;
            addUpdateSocialEngagementDataInput.SocialScoreTypeCode = SocialScoreTypeCode;
            addUpdateSocialEngagementDataInput.SocialScoreTypeSubCode = SocialScoreTypeSubCode;
            addUpdateSocialEngagementDataInput.SocialScoreDescription = SocialScoreDescription;
            addUpdateSocialEngagementDataInput.SocialScore = SocialScore;
            addUpdateSocialEngagementDataInput.Comments = Comments;
            addUpdateSocialEngagementDataInput.AddOper = AddOper;
            addUpdateSocialEngagementDataInput.AddDate = AddDate;
            addUpdateSocialEngagementDataInput.ModOper = ModOper;
            addUpdateSocialEngagementDataInput.ModDate = ModDate;
            return addUpdateSocialEngagementDataInput;
        }
        #endregion
        #region Primitive Properties
        private global::System.String _InternalKey;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        
        private global::System.String _NavigationKey;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        
        /// <summary>
        /// Nullable id; null means unset, and 0 counts as a real value distinct from null.
        /// </summary>
        private Nullable<global::System.Int64> _CusSocialScoreId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int64> CusSocialScoreId
        {
            get
            {
                return _CusSocialScoreId;
            }
            set
            {
                if (_CusSocialScoreId != value)
                {
                    ReportPropertyChanging("CusSocialScoreId");
                    _CusSocialScoreId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CusSocialScoreId");
                }
            }
        }
        
        private global::System.String _MasterCustomerId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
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
                    ReportPropertyChanging("MasterCustomerId");
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        
        /// <summary>
        /// Plain Int32, unlike the Nullable numeric fields around it, so it cannot express unset: a
        /// new instance holds 0 until assigned.
        /// </summary>
        private global::System.Int32 _SubCustomerId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        public global::System.Int32 SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // Plain integer comparison; only a different number raises the notification pair,
                // for example 0 to 1 but not 1 to 1.
                if (_SubCustomerId != value)
                {
                    ReportPropertyChanging("SubCustomerId");
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        
        private global::System.String _SocialScoreTypeCode;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        public global::System.String SocialScoreTypeCode
        {
            get
            {
                return _SocialScoreTypeCode;
            }
            set
            {
                if (_SocialScoreTypeCode != value)
                {
                    ReportPropertyChanging("SocialScoreTypeCode");
                    _SocialScoreTypeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SocialScoreTypeCode");
                }
            }
        }
        
        private global::System.String _SocialScoreTypeSubCode;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        public global::System.String SocialScoreTypeSubCode
        {
            get
            {
                return _SocialScoreTypeSubCode;
            }
            set
            {
                if (_SocialScoreTypeSubCode != value)
                {
                    ReportPropertyChanging("SocialScoreTypeSubCode");
                    _SocialScoreTypeSubCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SocialScoreTypeSubCode");
                }
            }
        }
        
        private global::System.String _SocialScoreDescription;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String SocialScoreDescription
        {
            get
            {
                return _SocialScoreDescription;
            }
            set
            {
                if (_SocialScoreDescription != value)
                {
                    ReportPropertyChanging("SocialScoreDescription");
                    _SocialScoreDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SocialScoreDescription");
                }
            }
        }
        
        /// <summary>
        /// Kept as text; no numeric parsing or range check is made here, so any string, empty or
        /// null, is stored.
        /// </summary>
        private global::System.String _SocialScore;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String SocialScore
        {
            get
            {
                return _SocialScore;
            }
            set
            {
                if (_SocialScore != value)
                {
                    ReportPropertyChanging("SocialScore");
                    _SocialScore = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SocialScore");
                }
            }
        }
        
        private global::System.String _Comments;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Comments
        {
            get
            {
                return _Comments;
            }
            set
            {
                if (_Comments != value)
                {
                    ReportPropertyChanging("Comments");
                    _Comments = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Comments");
                }
            }
        }
        
        private global::System.String _AddOper;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String AddOper
        {
            get
            {
                return _AddOper;
            }
            set
            {
                if (_AddOper != value)
                {
                    ReportPropertyChanging("AddOper");
                    _AddOper = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddOper");
                }
            }
        }
        
        /// <summary>
        /// Nullable date; SetValidValue stores it as given, and this class does no time-zone or
        /// Kind conversion.
        /// </summary>
        private Nullable<global::System.DateTime> _AddDate;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.DateTime> AddDate
        {
            get
            {
                return _AddDate;
            }
            set
            {
                // DateTime equality compares ticks and ignores Kind, so assigning the same tick
                // count with a different Kind is skipped by this guard and the stored Kind does
                // not change.
                if (_AddDate != value)
                {
                    ReportPropertyChanging("AddDate");
                    _AddDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AddDate");
                }
            }
        }
        
        private global::System.String _ModOper;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ModOper
        {
            get
            {
                return _ModOper;
            }
            set
            {
                if (_ModOper != value)
                {
                    ReportPropertyChanging("ModOper");
                    _ModOper = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ModOper");
                }
            }
        }
        
        private Nullable<global::System.DateTime> _ModDate;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.DateTime> ModDate
        {
            get
            {
                return _ModDate;
            }
            set
            {
                // Same tick-based comparison as AddDate: only a different instant, or a move
                // between null and a value, raises the changing/changed pair.
                if (_ModDate != value)
                {
                    ReportPropertyChanging("ModDate");
                    _ModDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ModDate");
                }
            }
        }
        #endregion
    }
    
    /// <summary>
    /// Result entity for one added cart item: ids of the item and of a related item, customer or
    /// anonymous-user identifiers, and workflow identifiers. Through WebShoppingCartItems each
    /// instance refers to at most one AddListOfProductsToCartOutput.
    /// </summary>
    [DataContract(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="AddWebShoppingCartItemOutput")]
    [SerializableAttribute()]
    public class AddWebShoppingCartItemOutput : BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new AddWebShoppingCartItemOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="WebShoppingCartItemId">Initial value of the WebShoppingCartItemId property.</param>
        /// <param name="RelatedWebShoppingCartItem">Initial value of the RelatedWebShoppingCartItem property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="AnonymousUserId">Initial value of the AnonymousUserId property.</param>
        /// <param name="WorkflowId">Initial value of the WorkflowId property.</param>
        /// <param name="WorkflowName">Initial value of the WorkflowName property.</param>
        public static AddWebShoppingCartItemOutput CreateAddWebShoppingCartItemOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 WebShoppingCartItemId, global::System.Int64 RelatedWebShoppingCartItem, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String AnonymousUserId, global::System.String WorkflowId, global::System.String WorkflowName)
        {
            // SubCustomerId is Nullable in this class, unlike in
            // AddUpdateSocialEngagementDataInput, so an argument of 0 moves it from null to 0 and
            // raises a notification pair. WebShoppingCartItemId and RelatedWebShoppingCartItem
            // also always end up with HasValue true after this call.
            AddWebShoppingCartItemOutput addWebShoppingCartItemOutput = new AddWebShoppingCartItemOutput();
            addWebShoppingCartItemOutput.InternalKey = InternalKey;
            addWebShoppingCartItemOutput.NavigationKey = NavigationKey;
            addWebShoppingCartItemOutput.WebShoppingCartItemId = WebShoppingCartItemId;
            addWebShoppingCartItemOutput.RelatedWebShoppingCartItem = RelatedWebShoppingCartItem;
            addWebShoppingCartItemOutput.MasterCustomerId = MasterCustomerId;
            addWebShoppingCartItemOutput.SubCustomerId = SubCustomerId;
            addWebShoppingCartItemOutput.AnonymousUserId = AnonymousUserId;
            addWebShoppingCartItemOutput.WorkflowId = WorkflowId;
            addWebShoppingCartItemOutput.WorkflowName = WorkflowName;
            return addWebShoppingCartItemOutput;
        }
        #endregion
        #region Primitive Properties
        private global::System.String _InternalKey;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        
        private global::System.String _NavigationKey;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        
        private Nullable<global::System.Int64> _WebShoppingCartItemId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int64> WebShoppingCartItemId
        {
            get
            {
                return _WebShoppingCartItemId;
            }
            set
            {
                if (_WebShoppingCartItemId != value)
                {
                    ReportPropertyChanging("WebShoppingCartItemId");
                    _WebShoppingCartItemId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("WebShoppingCartItemId");
                }
            }
        }
        
        /// <summary>
        /// Holds a numeric id only; this class does not resolve it to an entity or keep a
        /// relationship for it.
        /// </summary>
        private Nullable<global::System.Int64> _RelatedWebShoppingCartItem;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int64> RelatedWebShoppingCartItem
        {
            get
            {
                return _RelatedWebShoppingCartItem;
            }
            set
            {
                if (_RelatedWebShoppingCartItem != value)
                {
                    ReportPropertyChanging("RelatedWebShoppingCartItem");
                    _RelatedWebShoppingCartItem = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RelatedWebShoppingCartItem");
                }
            }
        }
        
        /// <summary>
        /// Nullable string with no format check; its value is independent of AnonymousUserId, and
        /// this class lets both be set at once.
        /// </summary>
        private global::System.String _MasterCustomerId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("MasterCustomerId");
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        
        private Nullable<global::System.Int32> _SubCustomerId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int32> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // Lifted comparison on Nullable<int>: null to 0 counts as a change, 0 to 0 does
                // not.
                if (_SubCustomerId != value)
                {
                    ReportPropertyChanging("SubCustomerId");
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        
        private global::System.String _AnonymousUserId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("AnonymousUserId");
                    _AnonymousUserId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AnonymousUserId");
                }
            }
        }
        
        /// <summary>
        /// Stored as a string, so no numeric or identifier format is enforced here; WorkflowName is
        /// independent and may be set without it.
        /// </summary>
        private global::System.String _WorkflowId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String WorkflowId
        {
            get
            {
                return _WorkflowId;
            }
            set
            {
                if (_WorkflowId != value)
                {
                    ReportPropertyChanging("WorkflowId");
                    _WorkflowId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("WorkflowId");
                }
            }
        }
        
        private global::System.String _WorkflowName;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String WorkflowName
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
        #endregion
        #region Navigation Properties
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore()]
        [SoapIgnore()]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "AddListOfProductsToCartOutputWebShoppingCartItemsToAddWebShoppingCartItemO" +
            "utput", "AddListOfProductsToCartOutput")]
        public AddListOfProductsToCartOutput WebShoppingCartItems
        {
            // Returns the related AddListOfProductsToCartOutput, or null when none is set. It
            // reads the Value of the same EntityReference that WebShoppingCartItemsReference
            // exposes, using identical relationship and role names, so both properties agree. XML
            // and SOAP serialization skip this property; DataContract serialization includes it.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AddListOfProductsToCartOutput>("Milerel.DataServices.EF.Model.Base.DataModel.AddListOfProductsToCartOutputWebShoppingCartItemsToAddWebShoppingCartItemO" +
                        "utput", "AddListOfProductsToCartOutput").Value;
            }
            // Unlike the collection setters, null is not filtered: assigning null sets the
            // reference's Value to null and removes the relationship for this entity.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AddListOfProductsToCartOutput>("Milerel.DataServices.EF.Model.Base.DataModel.AddListOfProductsToCartOutputWebShoppingCartItemsToAddWebShoppingCartItemO" +
                        "utput", "AddListOfProductsToCartOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [Browsable(false)]
        [DataMember()]
        public EntityReference<AddListOfProductsToCartOutput> WebShoppingCartItemsReference
        {
            // Exposes the EntityReference itself, so callers can call Load or read its EntityKey
            // without going through the related entity; Browsable(false) hides it from designers
            // and property grids.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AddListOfProductsToCartOutput>("Milerel.DataServices.EF.Model.Base.DataModel.AddListOfProductsToCartOutputWebShoppingCartItemsToAddWebShoppingCartItemO" +
                        "utput", "AddListOfProductsToCartOutput");
            }
            set
            {
                // Null is ignored and leaves the current reference in place; a non-null reference,
                // such as one restored by a DataContract deserializer, is attached through
                // InitializeRelatedReference under the same relationship name as the getter.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<AddListOfProductsToCartOutput>("Milerel.DataServices.EF.Model.Base.DataModel.AddListOfProductsToCartOutputWebShoppingCartItemsToAddWebShoppingCartItemO" +
                            "utput", "AddListOfProductsToCartOutput", value);
                }
            }
        }
        #endregion
    }
    
    #endregion
    
}
