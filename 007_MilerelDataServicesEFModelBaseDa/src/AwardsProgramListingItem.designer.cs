using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// Representation of the AwardsProgramListingItem class.  
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="AwardsProgramListingItem")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class AwardsProgramListingItem : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        public static AwardsProgramListingItem CreateAwardsProgramListingItem(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 AwardId, global::System.Int64 AwardProductId, global::System.String AwardCode, global::System.String AwardName, global::System.String ProgramTypeCode, global::System.String ProgramCategoryCode, global::System.String ProgramCategorySubcode, global::System.String AwardDescription, global::System.String AwardShortDescription, global::System.String AwardLongDescription, global::System.String ConditionHeader, global::System.Int32 MaxNomineesCount, global::System.Int32 NomineesCount, global::System.DateTime NominationBeginDate, global::System.DateTime NominationEndDate, global::System.DateTime NextNominationBeginDate, global::System.Decimal ListPrice, global::System.Decimal ListComparisonPrice, global::System.Decimal MemberPrice, global::System.Decimal MemberComparisonPrice, global::System.Decimal YourPrice, global::System.Decimal YourComparisonPrice, global::System.Boolean MembersOnlyFlag, global::System.String CurrencyCode, global::System.Boolean PaymentRequired, global::System.Boolean CanSelfNominate, global::System.Boolean MustBeMember, global::System.Boolean UsePointOfContact, global::System.String NominatorInstructions, global::System.String NominatorDraftInstructions, global::System.Boolean AttachmentsRequired, global::System.Boolean QuestionsRequired, global::System.Int64 ImageResourceId, global::System.String ImageFileName, global::System.String ImageSubFolder, global::System.String ImageDescription, global::System.String WinnerTypeCode, global::System.Boolean operationResult)
        {
            AwardsProgramListingItem awardsProgramListingItem = new AwardsProgramListingItem();
            awardsProgramListingItem.InternalKey = InternalKey;
            awardsProgramListingItem.NavigationKey = NavigationKey;
            awardsProgramListingItem.AwardId = AwardId;
            awardsProgramListingItem.AwardProductId = AwardProductId;
            awardsProgramListingItem.AwardCode = AwardCode;
            awardsProgramListingItem.AwardName = AwardName;
            awardsProgramListingItem.ProgramTypeCode = ProgramTypeCode;
            awardsProgramListingItem.ProgramCategoryCode = ProgramCategoryCode;
            awardsProgramListingItem.ProgramCategorySubcode = ProgramCategorySubcode;
            awardsProgramListingItem.AwardDescription = AwardDescription;
            awardsProgramListingItem.AwardShortDescription = AwardShortDescription;
            awardsProgramListingItem.AwardLongDescription = AwardLongDescription;
            awardsProgramListingItem.ConditionHeader = ConditionHeader;
            awardsProgramListingItem.MaxNomineesCount = MaxNomineesCount;
            awardsProgramListingItem.NomineesCount = NomineesCount;
            awardsProgramListingItem.NominationBeginDate = NominationBeginDate;
            awardsProgramListingItem.NominationEndDate = NominationEndDate;
            awardsProgramListingItem.NextNominationBeginDate = NextNominationBeginDate;
            awardsProgramListingItem.ListPrice = ListPrice;
            awardsProgramListingItem.ListComparisonPrice = ListComparisonPrice;
            awardsProgramListingItem.MemberPrice = MemberPrice;
            awardsProgramListingItem.MemberComparisonPrice = MemberComparisonPrice;
            awardsProgramListingItem.YourPrice = YourPrice;
            awardsProgramListingItem.YourComparisonPrice = YourComparisonPrice;
            awardsProgramListingItem.MembersOnlyFlag = MembersOnlyFlag;
            awardsProgramListingItem.CurrencyCode = CurrencyCode;
            awardsProgramListingItem.PaymentRequired = PaymentRequired;
            awardsProgramListingItem.CanSelfNominate = CanSelfNominate;
            awardsProgramListingItem.MustBeMember = MustBeMember;
            awardsProgramListingItem.UsePointOfContact = UsePointOfContact;
            awardsProgramListingItem.NominatorInstructions = NominatorInstructions;
            awardsProgramListingItem.NominatorDraftInstructions = NominatorDraftInstructions;
            awardsProgramListingItem.AttachmentsRequired = AttachmentsRequired;
            awardsProgramListingItem.QuestionsRequired = QuestionsRequired;
            awardsProgramListingItem.ImageResourceId = ImageResourceId;
            awardsProgramListingItem.ImageFileName = ImageFileName;
            awardsProgramListingItem.ImageSubFolder = ImageSubFolder;
            awardsProgramListingItem.ImageDescription = ImageDescription;
            awardsProgramListingItem.WinnerTypeCode = WinnerTypeCode;
            awardsProgramListingItem.operationResult = operationResult;
            return awardsProgramListingItem;
        }

		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[DataMemberAttribute()]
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
		private global::System.String _InternalKey;

		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[DataMemberAttribute()]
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
		private global::System.String _NavigationKey;

		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.Nullable<global::System.Int64> AwardId
		{
			get
			{
				return _AwardId;
			}
			set
			{
				if (_AwardId != value)
				{
					ReportPropertyChanging("AwardId");
					_AwardId = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("AwardId");
				}
			}
		}
		private global::System.Nullable<global::System.Int64> _AwardId;

		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.Nullable<global::System.Int64> AwardProductId
		{
			get
			{
				return _AwardProductId;
			}
			set
			{
				if (_AwardProductId != value)
				{
					ReportPropertyChanging("AwardProductId");
					_AwardProductId = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("AwardProductId");
				}
			}
		}
		private global::System.Nullable<global::System.Int64> _AwardProductId;

		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.String AwardCode
		{
			get
			{
				return _AwardCode;
			}
			set
			{
				if (_AwardCode != value)
				{
					ReportPropertyChanging("AwardCode");
					_AwardCode = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("AwardCode");
				}
			}
		}
		private global::System.String _AwardCode;

		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.String AwardName
		{
			get
			{
				return _AwardName;
			}
			set
			{
				if (_AwardName != value)
				{
					ReportPropertyChanging("AwardName");
					_AwardName = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("AwardName");
				}
			}
		}
		private global::System.String _AwardName;

		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.String ProgramTypeCode
		{
			get
			{
				return _ProgramTypeCode;
			}
			set
			{
				if (_ProgramTypeCode != value)
				{
					ReportPropertyChanging("ProgramTypeCode");
					_ProgramTypeCode = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("ProgramTypeCode");
				}
			}
		}
		private global::System.String _ProgramTypeCode;

		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.String ProgramCategoryCode
		{
			get
			{
				return _ProgramCategoryCode;
			}
			set
			{
				if (_ProgramCategoryCode != value)
				{
					ReportPropertyChanging("ProgramCategoryCode");
					_ProgramCategoryCode = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("ProgramCategoryCode");
				}
			}
		}
		private global::System.String _ProgramCategoryCode;

		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.String ProgramCategorySubcode
		{
			get
			{
				return _ProgramCategorySubcode;
			}
			set
			{
				if (_ProgramCategorySubcode != value)
				{
					ReportPropertyChanging("ProgramCategorySubcode");
					_ProgramCategorySubcode = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("ProgramCategorySubcode");
				}
			}
		}
		private global::System.String _ProgramCategorySubcode;

		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.String AwardDescription
		{
			get
			{
				return _AwardDescription;
			}
			set
			{
				if (_AwardDescription != value)
				{
					ReportPropertyChanging("AwardDescription");
					_AwardDescription = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("AwardDescription");
				}
			}
		}
		private global::System.String _AwardDescription;

		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.String AwardShortDescription
		{
			get
			{
				return _AwardShortDescription;
			}
			set
			{
				if (_AwardShortDescription != value)
				{
					ReportPropertyChanging("AwardShortDescription");
					_AwardShortDescription = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("AwardShortDescription");
				}
			}
		}
		private global::System.String _AwardShortDescription;

		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.String AwardLongDescription
		{
			get
			{
				return _AwardLongDescription;
			}
			set
			{
				if (_AwardLongDescription != value)
				{
					ReportPropertyChanging("AwardLongDescription");
					_AwardLongDescription = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("AwardLongDescription");
				}
			}
		}
		private global::System.String _AwardLongDescription;

		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.String ConditionHeader
		{
			get
			{
				return _ConditionHeader;
			}
			set
			{
				if (_ConditionHeader != value)
				{
					ReportPropertyChanging("ConditionHeader");
					_ConditionHeader = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("ConditionHeader");
				}
			}
		}
		private global::System.String _ConditionHeader;

		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.Nullable<global::System.Int32> MaxNomineesCount
		{
			get
			{
				return _MaxNomineesCount;
			}
			set
			{
				if (_MaxNomineesCount != value)
				{
					ReportPropertyChanging("MaxNomineesCount");
					_MaxNomineesCount = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("MaxNomineesCount");
				}
			}
		}
		private global::System.Nullable<global::System.Int32> _MaxNomineesCount;

		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.Nullable<global::System.Int32> NomineesCount
		{
			get
			{
				return _NomineesCount;
			}
			set
			{
				if (_NomineesCount != value)
				{
					ReportPropertyChanging("NomineesCount");
					_NomineesCount = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("NomineesCount");
				}
			}
		}
		private global::System.Nullable<global::System.Int32> _NomineesCount;

		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.Nullable<global::System.DateTime> NominationBeginDate
		{
			get
			{
				return _NominationBeginDate;
			}
			set
			{
				if (_NominationBeginDate != value)
				{
					ReportPropertyChanging("NominationBeginDate");
					_NominationBeginDate = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("NominationBeginDate");
				}
			}
		}
		private global::System.Nullable<global::System.DateTime> _NominationBeginDate;

		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.Nullable<global::System.DateTime> NominationEndDate
		{
			get
			{
				return _NominationEndDate;
			}
			set
			{
				if (_NominationEndDate != value)
				{
					ReportPropertyChanging("NominationEndDate");
					_NominationEndDate = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("NominationEndDate");
				}
			}
		}
		private global::System.Nullable<global::System.DateTime> _NominationEndDate;

		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.Nullable<global::System.DateTime> NextNominationBeginDate
		{
			get
			{
				return _NextNominationBeginDate;
			}
			set
			{
				if (_NextNominationBeginDate != value)
				{
					ReportPropertyChanging("NextNominationBeginDate");
					_NextNominationBeginDate = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("NextNominationBeginDate");
				}
			}
		}
		private global::System.Nullable<global::System.DateTime> _NextNominationBeginDate;

		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.Nullable<global::System.Decimal> ListPrice
		{
			get
			{
				return _ListPrice;
			}
			set
			{
				if (_ListPrice != value)
				{
					ReportPropertyChanging("ListPrice");
					_ListPrice = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("ListPrice");
				}
			}
		}
		private global::System.Nullable<global::System.Decimal> _ListPrice;

		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.Nullable<global::System.Decimal> ListComparisonPrice
		{
			get
			{
				return _ListComparisonPrice;
			}
			set
			{
				if (_ListComparisonPrice != value)
				{
					ReportPropertyChanging("ListComparisonPrice");
					_ListComparisonPrice = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("ListComparisonPrice");
				}
			}
		}
		private global::System.Nullable<global::System.Decimal> _ListComparisonPrice;

		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.Nullable<global::System.Decimal> MemberPrice
		{
			get
			{
				return _MemberPrice;
			}
			set
			{
				if (_MemberPrice != value)
				{
					ReportPropertyChanging("MemberPrice");
					_MemberPrice = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("MemberPrice");
				}
			}
		}
		private global::System.Nullable<global::System.Decimal> _MemberPrice;

		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.Nullable<global::System.Decimal> MemberComparisonPrice
		{
			get
			{
				return _MemberComparisonPrice;
			}
			set
			{
				if (_MemberComparisonPrice != value)
				{
					ReportPropertyChanging("MemberComparisonPrice");
					_MemberComparisonPrice = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("MemberComparisonPrice");
				}
			}
		}
		private global::System.Nullable<global::System.Decimal> _MemberComparisonPrice;

		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.Nullable<global::System.Decimal> YourPrice
		{
			get
			{
				return _YourPrice;
			}
			set
			{
				if (_YourPrice != value)
				{
					ReportPropertyChanging("YourPrice");
					_YourPrice = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("YourPrice");
				}
			}
		}
		private global::System.Nullable<global::System.Decimal> _YourPrice;

		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.Nullable<global::System.Decimal> YourComparisonPrice
		{
			get
			{
				return _YourComparisonPrice;
			}
			set
			{
				if (_YourComparisonPrice != value)
				{
					ReportPropertyChanging("YourComparisonPrice");
					_YourComparisonPrice = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("YourComparisonPrice");
				}
			}
		}
		private global::System.Nullable<global::System.Decimal> _YourComparisonPrice;

		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.Nullable<global::System.Boolean> MembersOnlyFlag
		{
			get
			{
				return _MembersOnlyFlag;
			}
			set
			{
				if (_MembersOnlyFlag != value)
				{
					ReportPropertyChanging("MembersOnlyFlag");
					_MembersOnlyFlag = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("MembersOnlyFlag");
				}
			}
		}
		private global::System.Nullable<global::System.Boolean> _MembersOnlyFlag;

		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.String CurrencyCode
		{
			get
			{
				return _CurrencyCode;
			}
			set
			{
				if (_CurrencyCode != value)
				{
					ReportPropertyChanging("CurrencyCode");
					_CurrencyCode = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("CurrencyCode");
				}
			}
		}
		private global::System.String _CurrencyCode;

		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.Nullable<global::System.Boolean> PaymentRequired
		{
			get
			{
				return _PaymentRequired;
			}
			set
			{
				if (_PaymentRequired != value)
				{
					ReportPropertyChanging("PaymentRequired");
					_PaymentRequired = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("PaymentRequired");
				}
			}
		}
		private global::System.Nullable<global::System.Boolean> _PaymentRequired;

		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.Nullable<global::System.Boolean> CanSelfNominate
		{
			get
			{
				return _CanSelfNominate;
			}
			set
			{
				if (_CanSelfNominate != value)
				{
					ReportPropertyChanging("CanSelfNominate");
					_CanSelfNominate = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("CanSelfNominate");
				}
			}
		}
		private global::System.Nullable<global::System.Boolean> _CanSelfNominate;

		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.Nullable<global::System.Boolean> MustBeMember
		{
			get
			{
				return _MustBeMember;
			}
			set
			{
				if (_MustBeMember != value)
				{
					ReportPropertyChanging("MustBeMember");
					_MustBeMember = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("MustBeMember");
				}
			}
		}
		private global::System.Nullable<global::System.Boolean> _MustBeMember;

		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.Nullable<global::System.Boolean> UsePointOfContact
		{
			get
			{
				return _UsePointOfContact;
			}
			set
			{
				if (_UsePointOfContact != value)
				{
					ReportPropertyChanging("UsePointOfContact");
					_UsePointOfContact = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("UsePointOfContact");
				}
			}
		}
		private global::System.Nullable<global::System.Boolean> _UsePointOfContact;

		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.String NominatorInstructions
		{
			get
			{
				return _NominatorInstructions;
			}
			set
			{
				if (_NominatorInstructions != value)
				{
					ReportPropertyChanging("NominatorInstructions");
					_NominatorInstructions = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("NominatorInstructions");
				}
			}
		}
		private global::System.String _NominatorInstructions;

		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.String NominatorDraftInstructions
		{
			get
			{
				return _NominatorDraftInstructions;
			}
			set
			{
				if (_NominatorDraftInstructions != value)
				{
					ReportPropertyChanging("NominatorDraftInstructions");
					_NominatorDraftInstructions = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("NominatorDraftInstructions");
				}
			}
		}
		private global::System.String _NominatorDraftInstructions;

		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.Nullable<global::System.Boolean> AttachmentsRequired
		{
			get
			{
				return _AttachmentsRequired;
			}
			set
			{
				if (_AttachmentsRequired != value)
				{
					ReportPropertyChanging("AttachmentsRequired");
					_AttachmentsRequired = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("AttachmentsRequired");
				}
			}
		}
		private global::System.Nullable<global::System.Boolean> _AttachmentsRequired;

		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.Nullable<global::System.Boolean> QuestionsRequired
		{
			get
			{
				return _QuestionsRequired;
			}
			set
			{
				if (_QuestionsRequired != value)
				{
					ReportPropertyChanging("QuestionsRequired");
					_QuestionsRequired = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("QuestionsRequired");
				}
			}
		}
		private global::System.Nullable<global::System.Boolean> _QuestionsRequired;

		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.Nullable<global::System.Int64> ImageResourceId
		{
			get
			{
				return _ImageResourceId;
			}
			set
			{
				if (_ImageResourceId != value)
				{
					ReportPropertyChanging("ImageResourceId");
					_ImageResourceId = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("ImageResourceId");
				}
			}
		}
		private global::System.Nullable<global::System.Int64> _ImageResourceId;

		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.String ImageFileName
		{
			get
			{
				return _ImageFileName;
			}
			set
			{
				if (_ImageFileName != value)
				{
					ReportPropertyChanging("ImageFileName");
					_ImageFileName = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("ImageFileName");
				}
			}
		}
		private global::System.String _ImageFileName;

		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.String ImageSubFolder
		{
			get
			{
				return _ImageSubFolder;
			}
			set
			{
				if (_ImageSubFolder != value)
				{
					ReportPropertyChanging("ImageSubFolder");
					_ImageSubFolder = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("ImageSubFolder");
				}
			}
		}
		private global::System.String _ImageSubFolder;

		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.String ImageDescription
		{
			get
			{
				return _ImageDescription;
			}
			set
			{
				if (_ImageDescription != value)
				{
					ReportPropertyChanging("ImageDescription");
					_ImageDescription = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("ImageDescription");
				}
			}
		}
		private global::System.String _ImageDescription;

		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.String WinnerTypeCode
		{
			get
			{
				return _WinnerTypeCode;
			}
			set
			{
				if (_WinnerTypeCode != value)
				{
					ReportPropertyChanging("WinnerTypeCode");
					_WinnerTypeCode = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("WinnerTypeCode");
				}
			}
		}
		private global::System.String _WinnerTypeCode;

		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.Nullable<global::System.Boolean> operationResult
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
		private global::System.Nullable<global::System.Boolean> _operationResult;

		#region Navigation Properties
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[DataMemberAttribute()]
		[XmlArray("Sponsors")]
		[XmlArrayItem(ElementName="AwardsProgramSponsorItem", Type=typeof(AwardsProgramSponsorItem))]
		[EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "AwardsProgramListingItemSponsorsToAwardsProgramSponsorItem", "AwardsProgramSponsorItem")]
		[SoapIgnore()]
		public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.AwardsProgramSponsorItem> Sponsors
		{
			get
			{
				return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.AwardsProgramSponsorItem>("Milerel.DataServices.EF.Model.Base.DataModel.AwardsProgramListingItemSponsorsToAwardsProgramSponsorItem", "AwardsProgramSponsorItem");
			}
			set
			{
				if ((value != null))
				{
					((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.AwardsProgramSponsorItem>("Milerel.DataServices.EF.Model.Base.DataModel.AwardsProgramListingItemSponsorsToAwardsProgramSponsorItem", "AwardsProgramSponsorItem", value);
				}
			}
		}
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[DataMemberAttribute()]
		[XmlArray("Conditions")]
		[XmlArrayItem(ElementName="AwardsProgramConditionItem", Type=typeof(AwardsProgramConditionItem))]
		[EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "AwardsProgramListingItemConditionsToAwardsProgramConditionItem", "AwardsProgramConditionItem")]
		[SoapIgnore()]
		public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.AwardsProgramConditionItem> Conditions
		{
			get
			{
				return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.AwardsProgramConditionItem>("Milerel.DataServices.EF.Model.Base.DataModel.AwardsProgramListingItemConditionsToAwardsProgramConditionItem", "AwardsProgramConditionItem");
			}
			set
			{
				if ((value != null))
				{
					((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.AwardsProgramConditionItem>("Milerel.DataServices.EF.Model.Base.DataModel.AwardsProgramListingItemConditionsToAwardsProgramConditionItem", "AwardsProgramConditionItem", value);
				}
			}
		}
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[DataMemberAttribute()]
		[XmlArray("RelatedLinks")]
		[XmlArrayItem(ElementName="AwardsProgramRelatedLinkItem", Type=typeof(AwardsProgramRelatedLinkItem))]
		[EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "AwardsProgramListingItemRelatedLinksToAwardsProgramRelatedLinkItem", "AwardsProgramRelatedLinkItem")]
		[SoapIgnore()]
		public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.AwardsProgramRelatedLinkItem> RelatedLinks
		{
			get
			{
				return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.AwardsProgramRelatedLinkItem>("Milerel.DataServices.EF.Model.Base.DataModel.AwardsProgramListingItemRelatedLinksToAwardsProgramRelatedLinkItem", "AwardsProgramRelatedLinkItem");
			}
			set
			{
				if ((value != null))
				{
					((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.AwardsProgramRelatedLinkItem>("Milerel.DataServices.EF.Model.Base.DataModel.AwardsProgramListingItemRelatedLinksToAwardsProgramRelatedLinkItem", "AwardsProgramRelatedLinkItem", value);
				}
			}
		}
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[DataMemberAttribute()]
		[XmlArray("RelatedFiles")]
		[XmlArrayItem(ElementName="AwardsProgramRelatedFileItem", Type=typeof(AwardsProgramRelatedFileItem))]
		[EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "AwardsProgramListingItemRelatedFilesToAwardsProgramRelatedFileItem", "AwardsProgramRelatedFileItem")]
		[SoapIgnore()]
		public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.AwardsProgramRelatedFileItem> RelatedFiles
		{
			get
			{
				return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.AwardsProgramRelatedFileItem>("Milerel.DataServices.EF.Model.Base.DataModel.AwardsProgramListingItemRelatedFilesToAwardsProgramRelatedFileItem", "AwardsProgramRelatedFileItem");
			}
			set
			{
				if ((value != null))
				{
					((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.AwardsProgramRelatedFileItem>("Milerel.DataServices.EF.Model.Base.DataModel.AwardsProgramListingItemRelatedFilesToAwardsProgramRelatedFileItem", "AwardsProgramRelatedFileItem", value);
				}
			}
		}
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[DataMemberAttribute()]
		[XmlIgnore()]
		[EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetAwardsProgramListingOutputListingItemsToAwardsProgramListingItem", "GetAwardsProgramListingOutput")]
		[SoapIgnore()]
		public global::Milerel.DataServices.EF.Model.Base.DataModel.GetAwardsProgramListingOutput ListingItems
		{
			get
			{
				return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.GetAwardsProgramListingOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetAwardsProgramListingOutputListingItemsToAwardsProgramListingItem", "GetAwardsProgramListingOutput").Value;
			}
			set
			{
				((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.GetAwardsProgramListingOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetAwardsProgramListingOutputListingItemsToAwardsProgramListingItem", "GetAwardsProgramListingOutput").Value = value;
			}
		}
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[DataMemberAttribute()]
		[global::System.ComponentModel.BrowsableAttribute(false)]
		public global::System.Data.Objects.DataClasses.EntityReference<global::Milerel.DataServices.EF.Model.Base.DataModel.GetAwardsProgramListingOutput> ListingItemsReference
		{
			get
			{
				return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.GetAwardsProgramListingOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetAwardsProgramListingOutputListingItemsToAwardsProgramListingItem", "GetAwardsProgramListingOutput");
			}
			set
			{
				if ((value != null))
				{
					((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.GetAwardsProgramListingOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetAwardsProgramListingOutputListingItemsToAwardsProgramListingItem", "GetAwardsProgramListingOutput", value);
				}
			}
		}

		#endregion

    }
}
