/*
 * OrderQuestionnaireItem holds one answered question tied to an order: question and product ids,
 * order and line numbers, a response sequence, question and answer text, an answer subcode, two
 * dates, a unique id and a rate structure. InternalKey is the entity key and the only property
 * marked not nullable. CreateOrderQuestionnaireItem pushes every argument through the matching
 * property setter, so validation and change reports run the same way as for later edits. Each
 * scalar setter compares with the stored value, reports the coming change, stores the value
 * returned by SetValidValue and then reports the completed change under its own property name.
 * OrderQuestionnaires and OrderQuestionnairesReference both resolve one UpdateRenewalOrderInput
 * through the relationship manager using identical relationship and role strings.
 */
using System.Data.Objects.DataClasses;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="OrderQuestionnaireItem")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class OrderQuestionnaireItem : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new OrderQuestionnaireItem object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ApplicationQuestionId">Initial value of the ApplicationQuestionId property.</param>
        /// <param name="OrderNumber">Initial value of the OrderNumber property.</param>
        /// <param name="OrderLineNumber">Initial value of the OrderLineNumber property.</param>
        /// <param name="QuestionResponseSeq">Initial value of the QuestionResponseSeq property.</param>
        /// <param name="ProductId">Initial value of the ProductId property.</param>
        /// <param name="QuestionText">Initial value of the QuestionText property.</param>
        /// <param name="AnswerText">Initial value of the AnswerText property.</param>
        /// <param name="AnswerSubcode">Initial value of the AnswerSubcode property.</param>
        /// <param name="AnswerDate">Initial value of the AnswerDate property.</param>
        /// <param name="CustomerResponseDate">Initial value of the CustomerResponseDate property.</param>
        /// <param name="UniqueId">Initial value of the UniqueId property.</param>
        /// <param name="RateStructure">Initial value of the RateStructure property.</param>
        public static OrderQuestionnaireItem CreateOrderQuestionnaireItem(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 ApplicationQuestionId, global::System.String OrderNumber, global::System.Int32 OrderLineNumber, global::System.Int32 QuestionResponseSeq, global::System.Int64 ProductId, global::System.String QuestionText, global::System.String AnswerText, global::System.String AnswerSubcode, global::System.DateTime AnswerDate, global::System.DateTime CustomerResponseDate, global::System.Int64 UniqueId, global::System.String RateStructure)
        {
            // Every backing field starts null, so a setter handed null at this point sees no
            // difference and does nothing.
            OrderQuestionnaireItem orderQuestionnaireItem = new OrderQuestionnaireItem();
            // For a null InternalKey this means SetValidValue never runs and the key stays null; a
            // non-null key is checked with null disallowed.
            orderQuestionnaireItem.InternalKey = InternalKey;
            orderQuestionnaireItem.NavigationKey = NavigationKey;
            // The long and int arguments become long? and int? on assignment, so
            // ApplicationQuestionId, OrderLineNumber, QuestionResponseSeq, ProductId and UniqueId
            // all start with values when the factory is used.
            orderQuestionnaireItem.ApplicationQuestionId = ApplicationQuestionId;
            orderQuestionnaireItem.OrderNumber = OrderNumber;
            orderQuestionnaireItem.OrderLineNumber = OrderLineNumber;
            orderQuestionnaireItem.QuestionResponseSeq = QuestionResponseSeq;
            orderQuestionnaireItem.ProductId = ProductId;
            // String arguments are stored as passed, null included, because their setters allow
            // null.
            orderQuestionnaireItem.QuestionText = QuestionText;
            orderQuestionnaireItem.AnswerText = AnswerText;
            orderQuestionnaireItem.AnswerSubcode = AnswerSubcode;
            // Both DateTime arguments are non-nullable, so the factory always sets AnswerDate and
            // CustomerResponseDate; passing default(DateTime) stores DateTime.MinValue, not null.
            orderQuestionnaireItem.AnswerDate = AnswerDate;
            orderQuestionnaireItem.CustomerResponseDate = CustomerResponseDate;
            orderQuestionnaireItem.UniqueId = UniqueId;
            orderQuestionnaireItem.RateStructure = RateStructure;
            // The setters are independent of each other, so the order of the assignments above
            // does not affect the returned object.
            return orderQuestionnaireItem;
        }

        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// Backing field for the entity key; only the attribute on InternalKey marks it as the key.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // String != compares text, so reassigning the same key raises no reports.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // false makes SetValidValue refuse null, matching IsNullable=false on the
                    // attribute.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }

        private global::System.String _NavigationKey;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    // true lets NavigationKey be cleared to null, matching its IsNullable=true
                    // attribute.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }

        /// <summary>
        /// Stored as long? so the id can be absent on objects built without the factory.
        /// </summary>
        private global::System.Nullable<global::System.Int64> _ApplicationQuestionId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> ApplicationQuestionId
        {
            get
            {
                return _ApplicationQuestionId;
            }
            set
            {
                // Lifted comparison: 0 and null are different, so setting 0 on a fresh object is
                // stored and reported, while null over null is skipped.
                if (_ApplicationQuestionId != value)
                {
                    ReportPropertyChanging("ApplicationQuestionId");
                    // The nullable-value overload stores the value as given, with no nullability
                    // flag to check.
                    _ApplicationQuestionId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ApplicationQuestionId");
                }
            }
        }

        private global::System.String _OrderNumber;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    // Plain nullable text; within this class OrderNumber takes part in no
                    // relationship lookup, only the OrderQuestionnaires link does.
                    _OrderNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderNumber");
                }
            }
        }

        private global::System.Nullable<global::System.Int32> _OrderLineNumber;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> OrderLineNumber
        {
            get
            {
                return _OrderLineNumber;
            }
            set
            {
                // int? comparison: changing from 1 to 2 reports, while assigning 1 over 1 does
                // nothing.
                if (_OrderLineNumber != value)
                {
                    ReportPropertyChanging("OrderLineNumber");
                    _OrderLineNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderLineNumber");
                }
            }
        }

        private global::System.Nullable<global::System.Int32> _QuestionResponseSeq;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> QuestionResponseSeq
        {
            get
            {
                return _QuestionResponseSeq;
            }
            set
            {
                if (_QuestionResponseSeq != value)
                {
                    ReportPropertyChanging("QuestionResponseSeq");
                    // Same nullable-int handling as OrderLineNumber; the value is stored without
                    // any range or ordering check.
                    _QuestionResponseSeq = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("QuestionResponseSeq");
                }
            }
        }

        private global::System.Nullable<global::System.Int64> _ProductId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> ProductId
        {
            get
            {
                return _ProductId;
            }
            set
            {
                // Same pattern as ApplicationQuestionId, reported under the name "ProductId".
                if (_ProductId != value)
                {
                    ReportPropertyChanging("ProductId");
                    _ProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductId");
                }
            }
        }

        private global::System.String _QuestionText;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String QuestionText
        {
            get
            {
                return _QuestionText;
            }
            set
            {
                if (_QuestionText != value)
                {
                    ReportPropertyChanging("QuestionText");
                    // Question text accepts null and any string; no length check happens at this
                    // point.
                    _QuestionText = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("QuestionText");
                }
            }
        }

        private global::System.String _AnswerText;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String AnswerText
        {
            get
            {
                return _AnswerText;
            }
            set
            {
                if (_AnswerText != value)
                {
                    ReportPropertyChanging("AnswerText");
                    // Answer text follows the same nullable string rule as QuestionText.
                    _AnswerText = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AnswerText");
                }
            }
        }

        private global::System.String _AnswerSubcode;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    ReportPropertyChanging("AnswerSubcode");
                    // The subcode is nullable text with no format check, stored as passed when it
                    // differs from the current value.
                    _AnswerSubcode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AnswerSubcode");
                }
            }
        }

        private global::System.Nullable<global::System.DateTime> _AnswerDate;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> AnswerDate
        {
            get
            {
                return _AnswerDate;
            }
            set
            {
                // DateTime comparison uses ticks only, so a value differing only in Kind counts as
                // equal and is not stored or reported.
                if (_AnswerDate != value)
                {
                    ReportPropertyChanging("AnswerDate");
                    _AnswerDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AnswerDate");
                }
            }
        }

        private global::System.Nullable<global::System.DateTime> _CustomerResponseDate;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> CustomerResponseDate
        {
            get
            {
                return _CustomerResponseDate;
            }
            set
            {
                if (_CustomerResponseDate != value)
                {
                    ReportPropertyChanging("CustomerResponseDate");
                    // Tracked separately from AnswerDate; changing one date never reports a change
                    // for the other.
                    _CustomerResponseDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CustomerResponseDate");
                }
            }
        }

        /// <summary>
        /// Despite its name, UniqueId is not an entity key here: its attribute has
        /// EntityKeyProperty=false and IsNullable=true, so nothing in this class enforces
        /// uniqueness.
        /// </summary>
        private global::System.Nullable<global::System.Int64> _UniqueId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> UniqueId
        {
            get
            {
                return _UniqueId;
            }
            set
            {
                if (_UniqueId != value)
                {
                    ReportPropertyChanging("UniqueId");
                    // The nullable-value overload stores the value as given, null included.
                    _UniqueId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UniqueId");
                }
            }
        }

        private global::System.String _RateStructure;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String RateStructure
        {
            get
            {
                return _RateStructure;
            }
            set
            {
                if (_RateStructure != value)
                {
                    ReportPropertyChanging("RateStructure");
                    // RateStructure is nullable text and, as the last factory assignment, is set
                    // after all other fields, though the order has no effect.
                    _RateStructure = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateStructure");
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
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "UpdateRenewalOrderInputOrderQuestionnairesToOrderQuestionnaireItem", "UpdateRenewalOrderInput")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalOrderInput OrderQuestionnaires
        {
            // XmlIgnore and SoapIgnore leave this back link out of XML and SOAP output, while
            // DataMember keeps it in data contract output, where IsReference=true on the class
            // allows the resulting cycle.
            get
            {
                // Returns the Value of the EntityReference, which is null when no
                // UpdateRenewalOrderInput is attached or loaded.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalOrderInput>("Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalOrderInputOrderQuestionnairesToOrderQuestionnaireItem", "UpdateRenewalOrderInput").Value;
            }
            // The value goes straight to the reference's Value, so null is accepted here and
            // removes the link.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalOrderInput>("Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalOrderInputOrderQuestionnairesToOrderQuestionnaireItem", "UpdateRenewalOrderInput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.BrowsableAttribute(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<global::Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalOrderInput> OrderQuestionnairesReference
        {
            get
            {
                // Returns the EntityReference itself, using the same relationship name and role as
                // OrderQuestionnaires, so both properties always see the same link.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalOrderInput>("Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalOrderInputOrderQuestionnairesToOrderQuestionnaireItem", "UpdateRenewalOrderInput");
            }
            set
            {
                // A null reference object is ignored; a non-null one is installed by
                // InitializeRelatedReference under the same relationship name and role.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalOrderInput>("Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalOrderInputOrderQuestionnairesToOrderQuestionnaireItem", "UpdateRenewalOrderInput", value);
                }
            }
        }

        #endregion
    }
}
