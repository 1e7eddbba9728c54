using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entity Types
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ApplicationQuestionAnswer")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class ApplicationQuestionAnswer : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        public static ApplicationQuestionAnswer CreateApplicationQuestionAnswer(global::System.String entityGUID, global::System.Int64 applicationQuestionAnswerId, global::System.String addedBy, global::System.String changedBy, global::System.DateTime answerDate, global::System.String answerSubcode, global::System.String answerText, global::System.Int64 applicationQuestionId, global::System.DateTime addedOn, global::System.DateTime changedOn, global::System.String concurrencyId, global::System.DateTime customerResponseDate, global::System.String masterCustomerId, global::System.Decimal orderLineNumber, global::System.String orderNumber, global::System.Int64 productId, global::System.Int64 questionResponseSeq, global::System.String questionText, global::System.Int32 subCustomerId, global::System.String workflowId, global::System.Int64 productUniqueId, global::System.String rateStructure, global::System.String answerSubcodeDescription)
        {
            ApplicationQuestionAnswer applicationQuestionAnswer = new ApplicationQuestionAnswer();
            applicationQuestionAnswer.EntityGUID = entityGUID;
            applicationQuestionAnswer.ApplicationQuestionAnswerId = applicationQuestionAnswerId;
            applicationQuestionAnswer.AddedBy = addedBy;
            applicationQuestionAnswer.ChangedBy = changedBy;
            applicationQuestionAnswer.AnswerDate = answerDate;
            applicationQuestionAnswer.AnswerSubcode = answerSubcode;
            applicationQuestionAnswer.AnswerText = answerText;
            applicationQuestionAnswer.ApplicationQuestionId = applicationQuestionId;
            applicationQuestionAnswer.AddedOn = addedOn;
            applicationQuestionAnswer.ChangedOn = changedOn;
            applicationQuestionAnswer.ConcurrencyId = concurrencyId;
            applicationQuestionAnswer.CustomerResponseDate = customerResponseDate;
            applicationQuestionAnswer.MasterCustomerId = masterCustomerId;
            applicationQuestionAnswer.OrderLineNumber = orderLineNumber;
            applicationQuestionAnswer.OrderNumber = orderNumber;
            applicationQuestionAnswer.ProductId = productId;
            applicationQuestionAnswer.QuestionResponseSeq = questionResponseSeq;
            applicationQuestionAnswer.QuestionText = questionText;
            applicationQuestionAnswer.SubCustomerId = subCustomerId;
            applicationQuestionAnswer.WorkflowId = workflowId;
            applicationQuestionAnswer.ProductUniqueId = productUniqueId;
            applicationQuestionAnswer.RateStructure = rateStructure;
            applicationQuestionAnswer.AnswerSubcodeDescription = answerSubcodeDescription;
            return applicationQuestionAnswer;
        }
        
        private global::System.String _EntityGUID;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String EntityGUID
        {
            get
            {
                return _EntityGUID;
            }
            set
            {
                if (_EntityGUID != value)
                {
                    ReportPropertyChanging("EntityGUID");
                    _EntityGUID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EntityGUID");
                }
            }
        }
        
        private global::System.Int64 _ApplicationQuestionAnswerId;
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int64 ApplicationQuestionAnswerId
        {
            get
            {
                return _ApplicationQuestionAnswerId;
            }
            set
            {
                if (_ApplicationQuestionAnswerId != value)
                {
                    ReportPropertyChanging("ApplicationQuestionAnswerId");
                    _ApplicationQuestionAnswerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ApplicationQuestionAnswerId");
                }
            }
        }
        
        private global::System.String _AddedBy;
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
        
        private global::System.String _ChangedBy;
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
                    _ChangedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ChangedBy");
                }
            }
        }
        
        private Nullable<global::System.DateTime> _AnswerDate;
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
                    _AnswerDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AnswerDate");
                }
            }
        }
        
        private global::System.String _AnswerSubcode;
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
                    _AnswerSubcode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AnswerSubcode");
                }
            }
        }
        
        private global::System.String _AnswerText;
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
                    _AnswerText = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AnswerText");
                }
            }
        }
        
        private Nullable<global::System.Int64> _ApplicationQuestionId;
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
                if (_ApplicationQuestionId != value)
                {
                    ReportPropertyChanging("ApplicationQuestionId");
                    _ApplicationQuestionId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ApplicationQuestionId");
                }
            }
        }
        
        private Nullable<global::System.DateTime> _AddedOn;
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
                if (_AddedOn != value)
                {
                    ReportPropertyChanging("AddedOn");
                    _AddedOn = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AddedOn");
                }
            }
        }
        
        private Nullable<global::System.DateTime> _ChangedOn;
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
                    _ChangedOn = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ChangedOn");
                }
            }
        }
        
        private global::System.String _ConcurrencyId;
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
                    _ConcurrencyId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ConcurrencyId");
                }
            }
        }
        
        private Nullable<global::System.DateTime> _CustomerResponseDate;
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
                    _CustomerResponseDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CustomerResponseDate");
                }
            }
        }
        
        private global::System.String _MasterCustomerId;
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
                if (_MasterCustomerId != value)
                {
                    ReportPropertyChanging("MasterCustomerId");
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        
        private Nullable<global::System.Decimal> _OrderLineNumber;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> OrderLineNumber
        {
            get
            {
                return _OrderLineNumber;
            }
            set
            {
                if (_OrderLineNumber != value)
                {
                    ReportPropertyChanging("OrderLineNumber");
                    _OrderLineNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderLineNumber");
                }
            }
        }
        
        private global::System.String _OrderNumber;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
        
        private Nullable<global::System.Int64> _ProductId;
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
                    ReportPropertyChanging("ProductId");
                    _ProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductId");
                }
            }
        }
        
        private Nullable<global::System.Int64> _QuestionResponseSeq;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> QuestionResponseSeq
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
                    _QuestionResponseSeq = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("QuestionResponseSeq");
                }
            }
        }
        
        private global::System.String _QuestionText;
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
                    _QuestionText = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("QuestionText");
                }
            }
        }
        
        private Nullable<global::System.Int32> _SubCustomerId;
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
                if (_SubCustomerId != value)
                {
                    ReportPropertyChanging("SubCustomerId");
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        
        private global::System.String _WorkflowId;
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
                if (_WorkflowId != value)
                {
                    ReportPropertyChanging("WorkflowId");
                    _WorkflowId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("WorkflowId");
                }
            }
        }
        
        private Nullable<global::System.Int64> _ProductUniqueId;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> ProductUniqueId
        {
            get
            {
                return _ProductUniqueId;
            }
            set
            {
                if (_ProductUniqueId != value)
                {
                    ReportPropertyChanging("ProductUniqueId");
                    _ProductUniqueId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductUniqueId");
                }
            }
        }
        
        private global::System.String _RateStructure;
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
                if (_RateStructure != value)
                {
                    ReportPropertyChanging("RateStructure");
                    _RateStructure = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateStructure");
                }
            }
        }
        
        private global::System.String _AnswerSubcodeDescription;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String AnswerSubcodeDescription
        {
            get
            {
                return _AnswerSubcodeDescription;
            }
            set
            {
                if (_AnswerSubcodeDescription != value)
                {
                    ReportPropertyChanging("AnswerSubcodeDescription");
                    _AnswerSubcodeDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AnswerSubcodeDescription");
                }
            }
        }
    }
    
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ApplicationSubcode")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class ApplicationSubcode : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        public static ApplicationSubcode CreateApplicationSubcode(global::System.String subsystem, global::System.String type, global::System.String code, global::System.String subcode, global::System.String description, global::System.String option1, global::System.String option2, global::System.String option3, global::System.Int32 displayOrder, global::System.Boolean activeFlag, global::System.Boolean availableToWebFlag)
        {
            ApplicationSubcode applicationSubcode = new ApplicationSubcode();
            applicationSubcode.Subsystem = subsystem;
            applicationSubcode.Type = type;
            applicationSubcode.Code = code;
            applicationSubcode.Subcode = subcode;
            applicationSubcode.Description = description;
            applicationSubcode.Option1 = option1;
            applicationSubcode.Option2 = option2;
            applicationSubcode.Option3 = option3;
            applicationSubcode.DisplayOrder = displayOrder;
            applicationSubcode.ActiveFlag = activeFlag;
            applicationSubcode.AvailableToWebFlag = availableToWebFlag;
            return applicationSubcode;
        }
        
        private global::System.String _Subsystem;
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String Subsystem
        {
            get
            {
                return _Subsystem;
            }
            set
            {
                if (_Subsystem != value)
                {
                    ReportPropertyChanging("Subsystem");
                    _Subsystem = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("Subsystem");
                }
            }
        }
        
        private global::System.String _Type;
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String Type
        {
            get
            {
                return _Type;
            }
            set
            {
                if (_Type != value)
                {
                    ReportPropertyChanging("Type");
                    _Type = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("Type");
                }
            }
        }
        
        private global::System.String _Code;
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String Code
        {
            get
            {
                return _Code;
            }
            set
            {
                if (_Code != value)
                {
                    ReportPropertyChanging("Code");
                    _Code = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("Code");
                }
            }
        }
        
        private global::System.String _Subcode;
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String Subcode
        {
            get
            {
                return _Subcode;
            }
            set
            {
                if (_Subcode != value)
                {
                    ReportPropertyChanging("Subcode");
                    _Subcode = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("Subcode");
                }
            }
        }
        
        private global::System.String _Description;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Description
        {
            get
            {
                return _Description;
            }
            set
            {
                if (_Description != value)
                {
                    ReportPropertyChanging("Description");
                    _Description = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                }
            }
        }
        
        private global::System.String _Option1;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Option1
        {
            get
            {
                return _Option1;
            }
            set
            {
                if (_Option1 != value)
                {
                    ReportPropertyChanging("Option1");
                    _Option1 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Option1");
                }
            }
        }
        
        private global::System.String _Option2;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Option2
        {
            get
            {
                return _Option2;
            }
            set
            {
                if (_Option2 != value)
                {
                    ReportPropertyChanging("Option2");
                    _Option2 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Option2");
                }
            }
        }
        
        private global::System.String _Option3;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Option3
        {
            get
            {
                return _Option3;
            }
            set
            {
                if (_Option3 != value)
                {
                    ReportPropertyChanging("Option3");
                    _Option3 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Option3");
                }
            }
        }
        
        private Nullable<global::System.Int32> _DisplayOrder;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> DisplayOrder
        {
            get
            {
                return _DisplayOrder;
            }
            set
            {
                if (_DisplayOrder != value)
                {
                    ReportPropertyChanging("DisplayOrder");
                    _DisplayOrder = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DisplayOrder");
                }
            }
        }
        
        private Nullable<global::System.Boolean> _ActiveFlag;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> ActiveFlag
        {
            get
            {
                return _ActiveFlag;
            }
            set
            {
                if (_ActiveFlag != value)
                {
                    ReportPropertyChanging("ActiveFlag");
                    _ActiveFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ActiveFlag");
                }
            }
        }
        
        private Nullable<global::System.Boolean> _AvailableToWebFlag;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> AvailableToWebFlag
        {
            get
            {
                return _AvailableToWebFlag;
            }
            set
            {
                if (_AvailableToWebFlag != value)
                {
                    ReportPropertyChanging("AvailableToWebFlag");
                    _AvailableToWebFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AvailableToWebFlag");
                }
            }
        }
    }
    #endregion
}
