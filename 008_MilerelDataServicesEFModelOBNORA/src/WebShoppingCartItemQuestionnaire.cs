/*
 * Holds one question-and-answer row for a cart item as an Entity Framework entity, identified by
 * the pair of ApplicationQuestionId and WebShoppingCartItemId. Besides the two key parts, it keeps
 * optional audit names and dates, the answer's text, subcode and date, a customer response date, a
 * concurrency string, a product id, a response sequence number, the question text, a rate
 * structure string and a further numeric id. The factory assigns each value through the public
 * setters. Each setter compares the new value with the stored one, skips equal values, and wraps
 * the store in the inherited changing and changed reports.
 */
using System;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;


namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="WebShoppingCartItemQuestionnaire")]
    public class WebShoppingCartItemQuestionnaire : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new WebShoppingCartItemQuestionnaire object.
        /// </summary>
        /// <param name="EntityGUID">Initial value of the EntityGUID property.</param>
        /// <param name="ApplicationQuestionId">Initial value of the ApplicationQuestionId property.</param>
        /// <param name="WebShoppingCartItemId">Initial value of the WebShoppingCartItemId property.</param>
        /// <param name="AddedBy">Initial value of the AddedBy property.</param>
        /// <param name="ChangedBy">Initial value of the ChangedBy property.</param>
        /// <param name="AddedOn">Initial value of the AddedOn property.</param>
        /// <param name="AnswerDate">Initial value of the AnswerDate property.</param>
        /// <param name="AnswerSubcode">Initial value of the AnswerSubcode property.</param>
        /// <param name="AnswerText">Initial value of the AnswerText property.</param>
        /// <param name="ChangedOn">Initial value of the ChangedOn property.</param>
        /// <param name="ConcurrencyId">Initial value of the ConcurrencyId property.</param> 
        /// <param name="CustomerResponseDate">Initial value of the CustomerResponseDate property.</param>
        /// <param name="ProductId">Initial value of the ProductId property.</param>
        /// <param name="QuestionResponseSeq">Initial value of the QuestionResponseSeq property.</param>
        /// <param name="QuestionText">Initial value of the QuestionText property.</param>
        /// <param name="RateStructureString">Initial value of the RateStructureString property.</param>
        /// <param name="UniqueId">Initial value of the UniqueId property.</param>
        public static WebShoppingCartItemQuestionnaire CreateWebShoppingCartItemQuestionnaire(global::System.String EntityGUID, global::System.Int64 ApplicationQuestionId, global::System.Int64 WebShoppingCartItemId, global::System.String AddedBy, global::System.String ChangedBy, global::System.DateTime AddedOn, global::System.DateTime AnswerDate, global::System.String AnswerSubcode, global::System.String AnswerText, global::System.DateTime ChangedOn, global::System.String ConcurrencyId, global::System.DateTime CustomerResponseDate, global::System.Int64 ProductId, global::System.Int32 QuestionResponseSeq, global::System.String QuestionText, global::System.String RateStructureString, global::System.Int64 UniqueId)
        {
            // Several factory parameters are non-nullable DateTime, Int64 or Int32 even though the
            // matching properties are nullable. An instance built here therefore always has
            // AddedOn, AnswerDate, ChangedOn, CustomerResponseDate, ProductId, QuestionResponseSeq
            // and UniqueId filled in. Leaving any of them null requires assigning the property
            // after the factory returns.
            WebShoppingCartItemQuestionnaire webShoppingCartItemQuestionnaire = new WebShoppingCartItemQuestionnaire();
            webShoppingCartItemQuestionnaire.EntityGUID = EntityGUID;
            // Both key parts are assigned here, before any context tracks the object. On a fresh
            // instance a 0 argument equals the default and triggers no notification, so a key of
            // (0, 0) looks the same as one that was never set.
            webShoppingCartItemQuestionnaire.ApplicationQuestionId = ApplicationQuestionId;
            webShoppingCartItemQuestionnaire.WebShoppingCartItemId = WebShoppingCartItemId;
            webShoppingCartItemQuestionnaire.AddedBy = AddedBy;
            webShoppingCartItemQuestionnaire.ChangedBy = ChangedBy;
            // Each DateTime argument converts to Nullable<DateTime>. Since the field starts null,
            // any date, even DateTime.MinValue, counts as a change and fires the notifications.
            webShoppingCartItemQuestionnaire.AddedOn = AddedOn;
            webShoppingCartItemQuestionnaire.AnswerDate = AnswerDate;
            webShoppingCartItemQuestionnaire.AnswerSubcode = AnswerSubcode;
            webShoppingCartItemQuestionnaire.AnswerText = AnswerText;
            webShoppingCartItemQuestionnaire.ChangedOn = ChangedOn;
            // ConcurrencyId is copied like any other string; nothing in this class generates it,
            // compares it or changes it on save.
            webShoppingCartItemQuestionnaire.ConcurrencyId = ConcurrencyId;
            webShoppingCartItemQuestionnaire.CustomerResponseDate = CustomerResponseDate;
            webShoppingCartItemQuestionnaire.ProductId = ProductId;
            webShoppingCartItemQuestionnaire.QuestionResponseSeq = QuestionResponseSeq;
            webShoppingCartItemQuestionnaire.QuestionText = QuestionText;
            webShoppingCartItemQuestionnaire.RateStructureString = RateStructureString;
            webShoppingCartItemQuestionnaire.UniqueId = UniqueId;
            // Returns an instance this method never attaches to a context; attaching or adding it
            // is the caller's job.
            return webShoppingCartItemQuestionnaire;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String EntityGUID
        {
            get
            {
                // Returns null until a value is set; no default is supplied.
                return _EntityGUID;
            }
            set
            {
                // String inequality compares contents, so reassigning an equal string produces no
                // change report for this property.
                if (_EntityGUID != value)
                {
                    ReportPropertyChanging("EntityGUID");
                    // True as the second argument accepts null, matching IsNullable=true on the
                    // attribute above.
                    _EntityGUID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EntityGUID");
                }
            }
        }
        private global::System.String _EntityGUID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int64 ApplicationQuestionId
        {
            get
            {
                // Returns the first part of the composite key, 0 until assigned.
                return _ApplicationQuestionId;
            }
            set
            {
                // ApplicationQuestionId and WebShoppingCartItemId both carry
                // EntityKeyProperty=true, so identity is the pair. For example, (5, 10) and (5,
                // 11) are separate entities, and two objects with (5, 10) are the same one.
                if (_ApplicationQuestionId != value)
                {
                    // A change reported on a key part is where Entity Framework refuses key edits
                    // on an entity it already tracks in a state other than Added.
                    ReportPropertyChanging("ApplicationQuestionId");
                    _ApplicationQuestionId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ApplicationQuestionId");
                }
            }
        }
        private global::System.Int64 _ApplicationQuestionId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int64 WebShoppingCartItemId
        {
            get
            {
                return _WebShoppingCartItemId;
            }
            set
            {
                // This id is a non-nullable Int64 because it is part of the key, unlike the badge
                // entity's optional link of the same name.
                if (_WebShoppingCartItemId != value)
                {
                    ReportPropertyChanging("WebShoppingCartItemId");
                    // The value-type SetValidValue overload stores any Int64 as given.
                    _WebShoppingCartItemId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("WebShoppingCartItemId");
                }
            }
        }
        private global::System.Int64 _WebShoppingCartItemId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String AddedBy
        {
            get
            {
                return _AddedBy;
            }
            set
            {
                if (_AddedBy != value)
                {
                    ReportPropertyChanging("AddedBy");
                    _AddedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedBy");
                }
            }
        }
        private global::System.String _AddedBy;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ChangedBy
        {
            get
            {
                return _ChangedBy;
            }
            set
            {
                if (_ChangedBy != value)
                {
                    ReportPropertyChanging("ChangedBy");
                    // The audit name fields are plain nullable strings; nothing in this class
                    // stamps them with the current user.
                    _ChangedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ChangedBy");
                }
            }
        }
        private global::System.String _ChangedBy;



        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> AddedOn
        {
            get
            {
                return _AddedOn;
            }
            set
            {
                // Lifted DateTime equality compares ticks and ignores DateTimeKind. Assigning the
                // same instant with only a different Kind counts as equal, is not reported, and
                // leaves the old Kind in place.
                if (_AddedOn != value)
                {
                    ReportPropertyChanging("AddedOn");
                    // Null clears the date. This class enforces no date range.
                    _AddedOn = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AddedOn");
                }
            }
        }
        private Nullable<global::System.DateTime> _AddedOn;
    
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
                if (_AnswerDate != value)
                {
                    ReportPropertyChanging("AnswerDate");
                    // AnswerDate goes through the same nullable comparison as AddedOn: null to a
                    // date, or one date to another, is reported, while null to null is skipped.
                    _AnswerDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AnswerDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _AnswerDate;
    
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
                    ReportPropertyChanging("AnswerSubcode");
                    // The subcode is free text; this setter does not check it against any set of
                    // answers.
                    _AnswerSubcode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AnswerSubcode");
                }
            }
        }
        private global::System.String _AnswerSubcode;
    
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
                if (_AnswerText != value)
                {
                    ReportPropertyChanging("AnswerText");
                    // The answer text is stored as given, with no trimming, so values differing
                    // only in whitespace count as a change.
                    _AnswerText = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AnswerText");
                }
            }
        }
        private global::System.String _AnswerText;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> ChangedOn
        {
            get
            {
                return _ChangedOn;
            }
            set
            {
                if (_ChangedOn != value)
                {
                    ReportPropertyChanging("ChangedOn");
                    // ChangedOn is not updated automatically when other properties change; it
                    // holds whatever the caller last assigned.
                    _ChangedOn = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ChangedOn");
                }
            }
        }
        private Nullable<global::System.DateTime> _ChangedOn;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ConcurrencyId
        {
            get
            {
                return _ConcurrencyId;
            }
            set
            {
                if (_ConcurrencyId != value)
                {
                    ReportPropertyChanging("ConcurrencyId");
                    // The concurrency string is tracked like any other property. Changing it is
                    // reported as a modification, just as for the text fields.
                    _ConcurrencyId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ConcurrencyId");
                }
            }
        }
        private global::System.String _ConcurrencyId;
    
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
                if (_CustomerResponseDate != value)
                {
                    ReportPropertyChanging("CustomerResponseDate");
                    // The customer response date is kept separately from AnswerDate; nothing here
                    // keeps the two consistent.
                    _CustomerResponseDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CustomerResponseDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _CustomerResponseDate;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> ProductId
        {
            get
            {
                // Returns null when no product id is recorded. An instance from the factory always
                // has one, because that argument is a plain Int64.
                return _ProductId;
            }
            set
            {
                if (_ProductId != value)
                {
                    ReportPropertyChanging("ProductId");
                    _ProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductId");
                }
            }
        }
        private Nullable<global::System.Int64> _ProductId;
    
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
                // The lifted Int32 comparison makes null to 0 a reported change, and 0 to 0 a
                // skipped one.
                if (_QuestionResponseSeq != value)
                {
                    ReportPropertyChanging("QuestionResponseSeq");
                    // Any Int32 is stored, including negatives; no ordering or uniqueness of
                    // sequence numbers is checked here.
                    _QuestionResponseSeq = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("QuestionResponseSeq");
                }
            }
        }
        private Nullable<global::System.Int32> _QuestionResponseSeq;
    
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
                if (_QuestionText != value)
                {
                    ReportPropertyChanging("QuestionText");
                    // The question text is stored on each row, so every answer keeps its own copy
                    // of the wording as assigned.
                    _QuestionText = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("QuestionText");
                }
            }
        }
        private global::System.String _QuestionText;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String RateStructureString
        {
            get
            {
                return _RateStructureString;
            }
            set
            {
                if (_RateStructureString != value)
                {
                    ReportPropertyChanging("RateStructureString");
                    // The rate structure string is kept as opaque text; this class neither parses
                    // nor validates it.
                    _RateStructureString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateStructureString");
                }
            }
        }
        private global::System.String _RateStructureString;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> UniqueId
        {
            get
            {
                // Returns null when unset; the factory always sets it because its parameter is a
                // plain Int64.
                return _UniqueId;
            }
            set
            {
                // UniqueId is marked EntityKeyProperty=false, so it plays no part in identity. Two
                // rows with the same key pair but different UniqueId values are still one entity,
                // and two different key pairs may share a UniqueId.
                if (_UniqueId != value)
                {
                    ReportPropertyChanging("UniqueId");
                    // The nullable overload of SetValidValue lets null clear this value.
                    _UniqueId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UniqueId");
                }
            }
        }
        /// <summary>
        /// Like every backing field in this class, this is written only through its setter, which
        /// keeps change reporting complete.
        /// </summary>
        private Nullable<global::System.Int64> _UniqueId;
        #endregion

        #region Complex Properties
        #endregion

        #region Navigation Properties
        #endregion

    }
}
