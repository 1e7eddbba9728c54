#pragma warning disable 1591
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="AddShoppingCartItemAndQuestionnaireInput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class AddShoppingCartItemAndQuestionnaireInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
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
            // The object comes from the parameterless constructor and then receives its values
            // through the public setters, not the backing fields. Each assignment below therefore
            // runs the same compare, report and validate steps as any later edit. The two
            // collection properties are not set here; they are reached on demand through the
            // relationship manager.
            AddShoppingCartItemAndQuestionnaireInput addShoppingCartItemAndQuestionnaireInput = new AddShoppingCartItemAndQuestionnaireInput();
            // InternalKey is assigned first. Its setter validates with the non-nullable flag, so a
            // null first argument makes StructuralObject.SetValidValue throw, and the factory
            // returns nothing.
            addShoppingCartItemAndQuestionnaireInput.InternalKey = InternalKey;
            // NavigationKey accepts null. A null argument equals the field's initial null, so the
            // setter's inequality check fails and no change notifications are raised for it at
            // all.
            addShoppingCartItemAndQuestionnaireInput.NavigationKey = NavigationKey;
            // OrderNumber is stored exactly as passed, with no trimming, length or format check
            // applied in this class.
            addShoppingCartItemAndQuestionnaireInput.OrderNumber = OrderNumber;
            // PreferredCurrency is copied through the same way, without any check against a list
            // of currency codes.
            addShoppingCartItemAndQuestionnaireInput.PreferredCurrency = PreferredCurrency;
            // The caller receives the filled object; nothing in this factory adds it to any
            // context or store.
            return addShoppingCartItemAndQuestionnaireInput;
        }

        #endregion Factory Method
        #region Primitive Properties
    
        /// <summary>
        /// Gets or sets the value of the InternalKey property.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                // The getter only returns the field, so reading the key before any assignment
                // yields null.
                return this._InternalKey;
            }
            set
            {
                // String inequality here compares text, not references. Setting "A1" over an
                // existing "A1" skips both notifications and the validation call entirely, so
                // repeated identical assignments are cheap and silent.
                if (this._InternalKey != value)
                {
                    // The changing report must come before the field is written, so the change
                    // tracker can see the old value. The order changing, assign, changed has to be
                    // kept, and both calls must use the same property name.
                    this.ReportPropertyChanging("InternalKey");
                    // With false as the flag, SetValidValue throws on null. Because this happens
                    // after the changing report but before the assignment, the field keeps its
                    // previous value when null is rejected.
                    this._InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    // The changed report follows the store, and its name string must match the
                    // property name exactly, including case, for the notification to refer to this
                    // property.
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing field for the entity key; it stays null until a setter or the factory assigns
        /// it.
        /// </summary>
        private global::System.String _InternalKey;
    
        /// <summary>
        /// Gets or sets the value of the NavigationKey property.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String NavigationKey
        {
            get
            {
                return this._NavigationKey;
            }
            set
            {
                if (this._NavigationKey != value)
                {
                    this.ReportPropertyChanging("NavigationKey");
                    // Passing true lets NavigationKey hold null, in line with its IsNullable=true
                    // attribute, so a null passes SetValidValue unchanged.
                    this._NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        /// <summary>
        /// Backing field for NavigationKey; null is a valid stored state.
        /// </summary>
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// Gets or sets the value of the OrderNumber property.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String OrderNumber
        {
            get
            {
                return this._OrderNumber;
            }
            set
            {
                // Changing OrderNumber from "1001" to "1002" passes this check and raises one
                // changing and one changed report. Assigning "1002" a second time raises neither.
                if (this._OrderNumber != value)
                {
                    this.ReportPropertyChanging("OrderNumber");
                    // The nullable flag means OrderNumber can be cleared to null after having had
                    // a value, and the clearing is reported like any other change.
                    this._OrderNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("OrderNumber");
                }
            }
        }
        /// <summary>
        /// Backing field for OrderNumber.
        /// </summary>
        private global::System.String _OrderNumber;
    
        /// <summary>
        /// Gets or sets the value of the PreferredCurrency property.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String PreferredCurrency
        {
            get
            {
                return this._PreferredCurrency;
            }
            set
            {
                // A change in letter case alone, such as "usd" to "USD", counts as a difference
                // because the string comparison is case-sensitive.
                if (this._PreferredCurrency != value)
                {
                    this.ReportPropertyChanging("PreferredCurrency");
                    // PreferredCurrency accepts null through the true flag, so clearing the
                    // preference is allowed.
                    this._PreferredCurrency = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("PreferredCurrency");
                }
            }
        }
        /// <summary>
        /// Backing field for PreferredCurrency.
        /// </summary>
        private global::System.String _PreferredCurrency;

        #endregion Primitive Properties
        #region Collection Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.SoapIgnore()]
        [global::System.Xml.Serialization.XmlArray("ShoppingCartItems")]
        [global::System.Xml.Serialization.XmlArrayItem("CartItemData", typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.CartItemData))]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "AddShoppingCartItemAndQuestionnaireInputShoppingCartItemsToCartItemData", "CartItemData")]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.CartItemData> ShoppingCartItems
        {
            get
            {
                // No field backs this collection. Every read asks the relationship manager for the
                // collection under the full relationship name (the namespace, a dot, then the
                // relationship name from the attribute) and the target role CartItemData. These
                // names and the attribute's must stay identical.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.CartItemData>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AddShoppingCartItemAndQuestionnaireInputShoppingCartItemsToCartItemData", "CartItemData");
            }
            // A setter lets a serializer supply the whole collection. The XmlArray and
            // XmlArrayItem attributes make XmlSerializer write a ShoppingCartItems wrapper with
            // CartItemData elements, while SoapIgnore keeps the collection out of SOAP-encoded
            // output.
            set
            {
                // Assigning null is ignored and keeps the current collection. A non-null
                // collection goes to InitializeRelatedCollection, which binds it to this entity
                // under the same relationship and role names the getter uses.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.CartItemData>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AddShoppingCartItemAndQuestionnaireInputShoppingCartItemsToCartItemData", "CartItemData", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.SoapIgnore()]
        [global::System.Xml.Serialization.XmlArray("ShoppingCartItemQuestionnaires")]
        [global::System.Xml.Serialization.XmlArrayItem("CartItemQuestionnaire", typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.CartItemQuestionnaire))]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "AddShoppingCartItemAndQuestionnaireInputShoppingCartItemQuestionnairesToCartI" +
            "temQuestionnaire", "CartItemQuestionnaire")]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.CartItemQuestionnaire> ShoppingCartItemQuestionnaires
        {
            get
            {
                // The relationship name is split into two literals joined with +. The joined text,
                // not either half, must equal the relationship named in the attribute; the break
                // inside CartItemQuestionnaire is only a line split.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.CartItemQuestionnaire>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AddShoppingCartItemAndQuestionnaireInputShoppingCartItemQuestionnairesToCartI" +
                        "temQuestionnaire", "CartItemQuestionnaire");
            }
            // The XmlArray attributes name the wrapper ShoppingCartItemQuestionnaires and each
            // element CartItemQuestionnaire when XmlSerializer writes or reads this collection.
            set
            {
                // As with the cart items, null is dropped and a non-null collection is attached
                // through InitializeRelatedCollection under the joined relationship name and the
                // CartItemQuestionnaire role.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.CartItemQuestionnaire>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AddShoppingCartItemAndQuestionnaireInputShoppingCartItemQuestionnairesToCartI" +
                            "temQuestionnaire", "CartItemQuestionnaire", value);
                }
            }
        }

        #endregion Collection Properties
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="AddShoppingCartItemAndQuestionnaireOutput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class AddShoppingCartItemAndQuestionnaireOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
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
            // All six arguments go through their setters in order, so a null InternalKey throws
            // before Message or any later value is stored.
            AddShoppingCartItemAndQuestionnaireOutput addShoppingCartItemAndQuestionnaireOutput = new AddShoppingCartItemAndQuestionnaireOutput();
            addShoppingCartItemAndQuestionnaireOutput.InternalKey = InternalKey;
            addShoppingCartItemAndQuestionnaireOutput.NavigationKey = NavigationKey;
            // Message takes null or any text; no length or content check is applied here.
            addShoppingCartItemAndQuestionnaireOutput.Message = Message;
            // The factory parameter is a plain Boolean while the property is Nullable<bool>, so an
            // object built here always has Result set to true or false. One made with new starts
            // with Result null.
            addShoppingCartItemAndQuestionnaireOutput.Result = Result;
            // The Int64 argument converts to the nullable property, so a factory-built output
            // always carries an item id, for example 42, rather than null.
            addShoppingCartItemAndQuestionnaireOutput.WebShoppingCartItemId = WebShoppingCartItemId;
            // operationResult is kept apart from Result; nothing in this class derives one from
            // the other or checks that they agree.
            addShoppingCartItemAndQuestionnaireOutput.operationResult = operationResult;
            // Returns the filled output object; only scalar values are set, since this class has
            // no relationships.
            return addShoppingCartItemAndQuestionnaireOutput;
        }

        #endregion Factory Method
        #region Primitive Properties
    
        /// <summary>
        /// Gets or sets the value of the InternalKey property.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                return this._InternalKey;
            }
            set
            {
                // Same key rule as in the input class: equal strings skip notification, and the
                // non-nullable flag below rejects null.
                if (this._InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    // A null key throws here after the changing report, leaving the previous key
                    // in the field.
                    this._InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
        /// <summary>
        /// Gets or sets the value of the NavigationKey property.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String NavigationKey
        {
            get
            {
                return this._NavigationKey;
            }
            set
            {
                if (this._NavigationKey != value)
                {
                    this.ReportPropertyChanging("NavigationKey");
                    // NavigationKey may be null on the output as well.
                    this._NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// Gets or sets the value of the Message property.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Message
        {
            get
            {
                return this._Message;
            }
            set
            {
                // Message uses the text comparison too, so rewriting the same message raises no
                // change reports.
                if (this._Message != value)
                {
                    this.ReportPropertyChanging("Message");
                    // The true flag lets Message be null, which is also its starting value.
                    this._Message = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Message");
                }
            }
        }
        private global::System.String _Message;
    
        /// <summary>
        /// Gets or sets the value of the Result property.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> Result
        {
            get
            {
                return this._Result;
            }
            set
            {
                // This is the lifted nullable inequality. Null to false counts as a change, false
                // to false does not, and null to null does not, so the first assignment of false
                // on a new object is always reported.
                if (this._Result != value)
                {
                    this.ReportPropertyChanging("Result");
                    // The single-argument SetValidValue overload for nullable values applies no
                    // null restriction, so null, true and false are all stored as given.
                    this._Result = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("Result");
                }
            }
        }
        /// <summary>
        /// Starts as null until the factory or a setter assigns it.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _Result;
    
        /// <summary>
        /// Gets or sets the value of the WebShoppingCartItemId property.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> WebShoppingCartItemId
        {
            get
            {
                return this._WebShoppingCartItemId;
            }
            set
            {
                // For the nullable Int64, 42 to 43 is a change, 42 to 42 is not, and 42 to null is
                // a change.
                if (this._WebShoppingCartItemId != value)
                {
                    this.ReportPropertyChanging("WebShoppingCartItemId");
                    // The value is stored without any range check, so zero or a negative id is
                    // kept as passed.
                    this._WebShoppingCartItemId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("WebShoppingCartItemId");
                }
            }
        }
        /// <summary>
        /// Backing field for the item id; null means no id has been assigned.
        /// </summary>
        private global::System.Nullable<global::System.Int64> _WebShoppingCartItemId;
    
        /// <summary>
        /// Gets or sets the value of the operationResult property.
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
                // Comparison follows the same nullable rules as Result, independent of Result's
                // own value.
                if (this._operationResult != value)
                {
                    this.ReportPropertyChanging("operationResult");
                    // The name string passed to the change reports keeps the lower-case first
                    // letter of the property, operationResult, and must match it exactly.
                    this._operationResult = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("operationResult");
                }
            }
        }
        /// <summary>
        /// Backing field for operationResult, null until assigned.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _operationResult;

        #endregion Primitive Properties
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="AddUpdateSocialEngagementDataInput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class AddUpdateSocialEngagementDataInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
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
            // Fourteen arguments are applied in declaration order through their setters; a null
            // InternalKey throws before the remaining thirteen are stored.
            AddUpdateSocialEngagementDataInput addUpdateSocialEngagementDataInput = new AddUpdateSocialEngagementDataInput();
            addUpdateSocialEngagementDataInput.InternalKey = InternalKey;
            addUpdateSocialEngagementDataInput.NavigationKey = NavigationKey;
            // CusSocialScoreId is a non-nullable Int64 in the factory but a nullable property, so
            // a factory-built object always has an id, even 0.
            addUpdateSocialEngagementDataInput.CusSocialScoreId = CusSocialScoreId;
            addUpdateSocialEngagementDataInput.MasterCustomerId = MasterCustomerId;
            // SubCustomerId is a plain Int32 both here and on the property, so it never holds
            // null.
            addUpdateSocialEngagementDataInput.SubCustomerId = SubCustomerId;
            addUpdateSocialEngagementDataInput.SocialScoreTypeCode = SocialScoreTypeCode;
            addUpdateSocialEngagementDataInput.SocialScoreTypeSubCode = SocialScoreTypeSubCode;
            addUpdateSocialEngagementDataInput.SocialScoreDescription = SocialScoreDescription;
            // SocialScore is a string, not a number, so a score such as "7" is stored as text with
            // no parsing or range check.
            addUpdateSocialEngagementDataInput.SocialScore = SocialScore;
            addUpdateSocialEngagementDataInput.Comments = Comments;
            addUpdateSocialEngagementDataInput.AddOper = AddOper;
            // AddDate goes into a nullable DateTime unchanged; its Kind and time zone are neither
            // converted nor checked.
            addUpdateSocialEngagementDataInput.AddDate = AddDate;
            addUpdateSocialEngagementDataInput.ModOper = ModOper;
            // ModDate is handled like AddDate, and nothing here requires it to be on or after
            // AddDate.
            addUpdateSocialEngagementDataInput.ModDate = ModDate;
            // Returns the filled input object without adding it to any context.
            return addUpdateSocialEngagementDataInput;
        }

        #endregion Factory Method
        #region Primitive Properties
    
        /// <summary>
        /// Gets or sets the value of the InternalKey property.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                return this._InternalKey;
            }
            set
            {
                if (this._InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    // The key setter uses the non-nullable flag, so null is rejected just as in
                    // the other classes.
                    this._InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
        /// <summary>
        /// Gets or sets the value of the NavigationKey property.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String NavigationKey
        {
            get
            {
                return this._NavigationKey;
            }
            set
            {
                if (this._NavigationKey != value)
                {
                    this.ReportPropertyChanging("NavigationKey");
                    // NavigationKey may be null here too.
                    this._NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// Gets or sets the value of the CusSocialScoreId property.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> CusSocialScoreId
        {
            get
            {
                return this._CusSocialScoreId;
            }
            set
            {
                // Nullable Int64 comparison: changing 5 to null, or null to 5, is reported;
                // setting 5 over 5 is not.
                if (this._CusSocialScoreId != value)
                {
                    this.ReportPropertyChanging("CusSocialScoreId");
                    // Stored as given, so 0 and negative ids pass unchanged.
                    this._CusSocialScoreId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("CusSocialScoreId");
                }
            }
        }
        /// <summary>
        /// Null until assigned; the factory always supplies a value.
        /// </summary>
        private global::System.Nullable<global::System.Int64> _CusSocialScoreId;
    
        /// <summary>
        /// Gets or sets the value of the MasterCustomerId property.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String MasterCustomerId
        {
            get
            {
                return this._MasterCustomerId;
            }
            set
            {
                // Text comparison decides whether a change is reported, so only a different
                // customer id string triggers notifications.
                if (this._MasterCustomerId != value)
                {
                    this.ReportPropertyChanging("MasterCustomerId");
                    this._MasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        private global::System.String _MasterCustomerId;
    
        /// <summary>
        /// Gets or sets the value of the SubCustomerId property.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Int32 SubCustomerId
        {
            get
            {
                return this._SubCustomerId;
            }
            set
            {
                // Plain integer comparison: 3 to 4 is reported, while 0 over the default 0 raises
                // nothing.
                if (this._SubCustomerId != value)
                {
                    this.ReportPropertyChanging("SubCustomerId");
                    // The Int32 overload of SetValidValue returns the value as is, with no range
                    // check.
                    this._SubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        /// <summary>
        /// An Int32 field starts at 0, so an object built with new instead of the factory reports
        /// SubCustomerId as 0, not null.
        /// </summary>
        private global::System.Int32 _SubCustomerId;
    
        /// <summary>
        /// Gets or sets the value of the SocialScoreTypeCode property.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SocialScoreTypeCode
        {
            get
            {
                return this._SocialScoreTypeCode;
            }
            set
            {
                if (this._SocialScoreTypeCode != value)
                {
                    this.ReportPropertyChanging("SocialScoreTypeCode");
                    // The type code text is stored without any check against a list of known
                    // codes.
                    this._SocialScoreTypeCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("SocialScoreTypeCode");
                }
            }
        }
        private global::System.String _SocialScoreTypeCode;
    
        /// <summary>
        /// Gets or sets the value of the SocialScoreTypeSubCode property.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SocialScoreTypeSubCode
        {
            get
            {
                return this._SocialScoreTypeSubCode;
            }
            set
            {
                if (this._SocialScoreTypeSubCode != value)
                {
                    this.ReportPropertyChanging("SocialScoreTypeSubCode");
                    // The sub-code is stored independently of the type code; no pairing between
                    // the two is checked here.
                    this._SocialScoreTypeSubCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("SocialScoreTypeSubCode");
                }
            }
        }
        private global::System.String _SocialScoreTypeSubCode;
    
        /// <summary>
        /// Gets or sets the value of the SocialScoreDescription property.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SocialScoreDescription
        {
            get
            {
                return this._SocialScoreDescription;
            }
            set
            {
                if (this._SocialScoreDescription != value)
                {
                    this.ReportPropertyChanging("SocialScoreDescription");
                    // The description accepts null through the true flag.
                    this._SocialScoreDescription = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("SocialScoreDescription");
                }
            }
        }
        private global::System.String _SocialScoreDescription;
    
        /// <summary>
        /// Gets or sets the value of the SocialScore property.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SocialScore
        {
            get
            {
                return this._SocialScore;
            }
            set
            {
                // The score text is compared case-sensitively and ordinally, so "07" and "7" count
                // as different values.
                if (this._SocialScore != value)
                {
                    this.ReportPropertyChanging("SocialScore");
                    // Null is accepted, so a missing score and a score of "0" stay distinct.
                    this._SocialScore = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("SocialScore");
                }
            }
        }
        private global::System.String _SocialScore;
    
        /// <summary>
        /// Gets or sets the value of the Comments property.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Comments
        {
            get
            {
                return this._Comments;
            }
            set
            {
                if (this._Comments != value)
                {
                    this.ReportPropertyChanging("Comments");
                    // Comments accept null or any text, with no length limit applied in this
                    // class.
                    this._Comments = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Comments");
                }
            }
        }
        private global::System.String _Comments;
    
        /// <summary>
        /// Gets or sets the value of the AddOper property.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String AddOper
        {
            get
            {
                return this._AddOper;
            }
            set
            {
                if (this._AddOper != value)
                {
                    this.ReportPropertyChanging("AddOper");
                    // AddOper is stored as plain text; nothing here fills it in automatically.
                    this._AddOper = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("AddOper");
                }
            }
        }
        private global::System.String _AddOper;
    
        /// <summary>
        /// Gets or sets the value of the AddDate property.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> AddDate
        {
            get
            {
                return this._AddDate;
            }
            set
            {
                // DateTime equality compares ticks only and ignores Kind. Assigning the same
                // instant with a different Kind counts as no change, so the stored Kind stays the
                // old one.
                if (this._AddDate != value)
                {
                    this.ReportPropertyChanging("AddDate");
                    // The nullable DateTime overload stores the value without any range or Kind
                    // check.
                    this._AddDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("AddDate");
                }
            }
        }
        /// <summary>
        /// Null until assigned; the factory always supplies a date.
        /// </summary>
        private global::System.Nullable<global::System.DateTime> _AddDate;
    
        /// <summary>
        /// Gets or sets the value of the ModOper property.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ModOper
        {
            get
            {
                return this._ModOper;
            }
            set
            {
                if (this._ModOper != value)
                {
                    this.ReportPropertyChanging("ModOper");
                    // ModOper is stored as plain text, like AddOper.
                    this._ModOper = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ModOper");
                }
            }
        }
        private global::System.String _ModOper;
    
        /// <summary>
        /// Gets or sets the value of the ModDate property.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> ModDate
        {
            get
            {
                return this._ModDate;
            }
            set
            {
                // The same tick-only comparison applies to ModDate, so a value that differs only
                // in Kind is not stored.
                if (this._ModDate != value)
                {
                    this.ReportPropertyChanging("ModDate");
                    // ModDate is stored unchanged, with no ordering check against AddDate.
                    this._ModDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ModDate");
                }
            }
        }
        /// <summary>
        /// Null until assigned.
        /// </summary>
        private global::System.Nullable<global::System.DateTime> _ModDate;

        #endregion Primitive Properties
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="AddWebShoppingCartItemOutput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class AddWebShoppingCartItemOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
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
            // Nine arguments are applied through the setters in order, starting with the
            // non-nullable key. The parent reference is not set here.
            AddWebShoppingCartItemOutput addWebShoppingCartItemOutput = new AddWebShoppingCartItemOutput();
            addWebShoppingCartItemOutput.InternalKey = InternalKey;
            addWebShoppingCartItemOutput.NavigationKey = NavigationKey;
            addWebShoppingCartItemOutput.WebShoppingCartItemId = WebShoppingCartItemId;
            // RelatedWebShoppingCartItem is a numeric id, not an object; a factory-built output
            // always has one because the argument is a plain Int64.
            addWebShoppingCartItemOutput.RelatedWebShoppingCartItem = RelatedWebShoppingCartItem;
            addWebShoppingCartItemOutput.MasterCustomerId = MasterCustomerId;
            // Here SubCustomerId is nullable, unlike in AddUpdateSocialEngagementDataInput, but
            // the factory still always supplies an Int32 value.
            addWebShoppingCartItemOutput.SubCustomerId = SubCustomerId;
            // AnonymousUserId sits alongside MasterCustomerId with no rule here tying the two, so
            // both, either or neither may be set.
            addWebShoppingCartItemOutput.AnonymousUserId = AnonymousUserId;
            addWebShoppingCartItemOutput.WorkflowId = WorkflowId;
            addWebShoppingCartItemOutput.WorkflowName = WorkflowName;
            // Returns the filled output; the WebShoppingCartItems link stays empty until it is
            // assigned.
            return addWebShoppingCartItemOutput;
        }

        #endregion Factory Method
        #region Primitive Properties
    
        /// <summary>
        /// Gets or sets the value of the InternalKey property.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                return this._InternalKey;
            }
            set
            {
                if (this._InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    // Null is rejected for the key, as in the other classes.
                    this._InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
        /// <summary>
        /// Gets or sets the value of the NavigationKey property.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String NavigationKey
        {
            get
            {
                return this._NavigationKey;
            }
            set
            {
                if (this._NavigationKey != value)
                {
                    this.ReportPropertyChanging("NavigationKey");
                    this._NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// Gets or sets the value of the WebShoppingCartItemId property.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> WebShoppingCartItemId
        {
            get
            {
                return this._WebShoppingCartItemId;
            }
            set
            {
                // Nullable Int64 comparison decides reporting; a change from 10 to null is
                // reported.
                if (this._WebShoppingCartItemId != value)
                {
                    this.ReportPropertyChanging("WebShoppingCartItemId");
                    // Any Int64 value, including 0, is stored unchanged.
                    this._WebShoppingCartItemId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("WebShoppingCartItemId");
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _WebShoppingCartItemId;
    
        /// <summary>
        /// Gets or sets the value of the RelatedWebShoppingCartItem property.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> RelatedWebShoppingCartItem
        {
            get
            {
                return this._RelatedWebShoppingCartItem;
            }
            set
            {
                // The related id compares the same way as WebShoppingCartItemId; the two are never
                // checked against each other.
                if (this._RelatedWebShoppingCartItem != value)
                {
                    this.ReportPropertyChanging("RelatedWebShoppingCartItem");
                    // Stored without any check that it names an existing item.
                    this._RelatedWebShoppingCartItem = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("RelatedWebShoppingCartItem");
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _RelatedWebShoppingCartItem;
    
        /// <summary>
        /// Gets or sets the value of the MasterCustomerId property.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String MasterCustomerId
        {
            get
            {
                return this._MasterCustomerId;
            }
            set
            {
                if (this._MasterCustomerId != value)
                {
                    this.ReportPropertyChanging("MasterCustomerId");
                    // MasterCustomerId accepts null here.
                    this._MasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        private global::System.String _MasterCustomerId;
    
        /// <summary>
        /// Gets or sets the value of the SubCustomerId property.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> SubCustomerId
        {
            get
            {
                return this._SubCustomerId;
            }
            set
            {
                // Nullable Int32 comparison: null to 0 counts as a change, and 0 to 0 does not.
                if (this._SubCustomerId != value)
                {
                    this.ReportPropertyChanging("SubCustomerId");
                    // Stored as given, without a range check.
                    this._SubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        /// <summary>
        /// Null on objects made with new; the factory always sets a value.
        /// </summary>
        private global::System.Nullable<global::System.Int32> _SubCustomerId;
    
        /// <summary>
        /// Gets or sets the value of the AnonymousUserId property.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String AnonymousUserId
        {
            get
            {
                return this._AnonymousUserId;
            }
            set
            {
                if (this._AnonymousUserId != value)
                {
                    this.ReportPropertyChanging("AnonymousUserId");
                    this._AnonymousUserId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("AnonymousUserId");
                }
            }
        }
        private global::System.String _AnonymousUserId;
    
        /// <summary>
        /// Gets or sets the value of the WorkflowId property.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String WorkflowId
        {
            get
            {
                return this._WorkflowId;
            }
            set
            {
                if (this._WorkflowId != value)
                {
                    this.ReportPropertyChanging("WorkflowId");
                    // WorkflowId is kept as text with no format check, so ids that are numeric in
                    // form are still compared as strings.
                    this._WorkflowId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("WorkflowId");
                }
            }
        }
        private global::System.String _WorkflowId;
    
        /// <summary>
        /// Gets or sets the value of the WorkflowName property.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String WorkflowName
        {
            get
            {
                return this._WorkflowName;
            }
            set
            {
                if (this._WorkflowName != value)
                {
                    this.ReportPropertyChanging("WorkflowName");
                    // WorkflowName is stored independently of WorkflowId; nothing keeps the two
                    // consistent.
                    this._WorkflowName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("WorkflowName");
                }
            }
        }
        /// <summary>
        /// Backing field for WorkflowName.
        /// </summary>
        private global::System.String _WorkflowName;

        #endregion Primitive Properties
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlIgnore()]
        [global::System.Xml.Serialization.SoapIgnore()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "AddListOfProductsToCartOutputWebShoppingCartItemsToAddWebShoppingCartItemOutput" +
            "", "AddListOfProductsToCartOutput")]
        public global::Milerel.DataServices.EF.Model.OBNORA.DataModel.AddListOfProductsToCartOutput WebShoppingCartItems
        {
            get
            {
                // Returns the single related AddListOfProductsToCartOutput through the reference's
                // Value, or null when no parent is linked. The relationship name joins two
                // literals, the second of them empty.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.AddListOfProductsToCartOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AddListOfProductsToCartOutputWebShoppingCartItemsToAddWebShoppingCartItemOutput" +
                        "", "AddListOfProductsToCartOutput").Value;
            }
            // Assigning Value links this output to the given parent, and assigning null removes
            // the link. XmlIgnore keeps the parent out of XmlSerializer output, while the
            // DataMember attribute leaves it in DataContractSerializer output.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.AddListOfProductsToCartOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AddListOfProductsToCartOutputWebShoppingCartItemsToAddWebShoppingCartItemOutput" +
                        "", "AddListOfProductsToCartOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.ComponentModel.Browsable(false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.AddListOfProductsToCartOutput> WebShoppingCartItemsReference
        {
            get
            {
                // Exposes the EntityReference itself, so callers can inspect or load the link
                // without going through Value. Browsable(false) hides this property from designer
                // property grids.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.AddListOfProductsToCartOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AddListOfProductsToCartOutputWebShoppingCartItemsToAddWebShoppingCartItemOutput" +
                        "", "AddListOfProductsToCartOutput");
            }
            set
            {
                // A null assignment is ignored. A non-null reference goes to
                // InitializeRelatedReference under the same relationship and role names as the
                // getter, which lets a deserialized reference be bound to this entity.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.AddListOfProductsToCartOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AddListOfProductsToCartOutputWebShoppingCartItemsToAddWebShoppingCartItemOutput" +
                            "", "AddListOfProductsToCartOutput", value);
                }
            }
        }

        #endregion Navigation Properties
    }
}
#pragma warning restore 1591
