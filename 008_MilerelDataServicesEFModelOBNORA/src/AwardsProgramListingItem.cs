/*
 * Maps one awards program listing row as an Entity Framework entity: a non-nullable string key,
 * nullable scalar values for the award, its nomination dates, prices, flags and image, and
 * navigation properties to four child collections plus a reference back to a
 * GetAwardsProgramListingOutput. The static factory fills a new instance through the property
 * setters. Each scalar setter skips equal values; otherwise it reports the change as starting,
 * stores the value through StructuralObject.SetValidValue, then reports it as finished, so change
 * tracking sees both steps. Navigation properties keep no fields and go through the
 * RelationshipManager by relationship and role name.
 */
using System;
using System.Xml.Serialization;
using System.Runtime.Serialization;
using System.ComponentModel;
using System.ComponentModel.DataAnnotations;
using System.Data.Objects;
using System.Data.Objects.DataClasses;


namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// The attributes expose the class in three ways. Serializable allows binary serialization. The
    /// data contract sets IsReference, so shared or circular references, such as an item pointing
    /// back to its parent output, are written once and referred to afterwards. The EDM attribute
    /// names the namespace and type that must match the conceptual model for the runtime to bind
    /// this class. ReportPropertyChanging and ReportPropertyChanged, used by every setter below,
    /// are inherited from the BusinessEntity base type.
    /// </summary>
    [Serializable()]
    [DataContract(IsReference = true)]
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="AwardsProgramListingItem")]
    public class AwardsProgramListingItem : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new AwardsProgramListingItem object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="AwardId">Initial value of the AwardId property.</param>
        /// <param name="AwardProductId">Initial value of the AwardProductId property.</param>
        /// <param name="AwardCode">Initial value of the AwardCode property.</param>
        /// <param name="AwardName">Initial value of the AwardName property.</param>
        /// <param name="ProgramTypeCode">Initial value of the ProgramTypeCode property.</param>
        /// <param name="ProgramCategoryCode">Initial value of the ProgramCategoryCode property.</param>
        /// <param name="ProgramCategorySubcode">Initial value of the ProgramCategorySubcode property.</param>
        /// <param name="AwardDescription">Initial value of the AwardDescription property.</param>
        /// <param name="AwardShortDescription">Initial value of the AwardShortDescription property.</param>
        /// <param name="AwardLongDescription">Initial value of the AwardLongDescription property.</param>
        /// <param name="ConditionHeader">Initial value of the ConditionHeader property.</param>
        /// <param name="MaxNomineesCount">Initial value of the MaxNomineesCount property.</param>
        /// <param name="NomineesCount">Initial value of the NomineesCount property.</param>
        /// <param name="NominationBeginDate">Initial value of the NominationBeginDate property.</param>
        /// <param name="NominationEndDate">Initial value of the NominationEndDate property.</param>
        /// <param name="NextNominationBeginDate">Initial value of the NextNominationBeginDate property.</param>
        /// <param name="ListPrice">Initial value of the ListPrice property.</param>
        /// <param name="ListComparisonPrice">Initial value of the ListComparisonPrice property.</param>
        /// <param name="MemberPrice">Initial value of the MemberPrice property.</param>
        /// <param name="MemberComparisonPrice">Initial value of the MemberComparisonPrice property.</param>
        /// <param name="YourPrice">Initial value of the YourPrice property.</param>
        /// <param name="YourComparisonPrice">Initial value of the YourComparisonPrice property.</param>
        /// <param name="MembersOnlyFlag">Initial value of the MembersOnlyFlag property.</param>
        /// <param name="CurrencyCode">Initial value of the CurrencyCode property.</param>
        /// <param name="PaymentRequired">Initial value of the PaymentRequired property.</param>
        /// <param name="CanSelfNominate">Initial value of the CanSelfNominate property.</param>
        /// <param name="MustBeMember">Initial value of the MustBeMember property.</param>
        /// <param name="UsePointOfContact">Initial value of the UsePointOfContact property.</param>
        /// <param name="NominatorInstructions">Initial value of the NominatorInstructions property.</param>
        /// <param name="NominatorDraftInstructions">Initial value of the NominatorDraftInstructions property.</param>
        /// <param name="AttachmentsRequired">Initial value of the AttachmentsRequired property.</param>
        /// <param name="QuestionsRequired">Initial value of the QuestionsRequired property.</param>
        /// <param name="ImageResourceId">Initial value of the ImageResourceId property.</param>
        /// <param name="ImageFileName">Initial value of the ImageFileName property.</param>
        /// <param name="ImageSubFolder">Initial value of the ImageSubFolder property.</param>
        /// <param name="ImageDescription">Initial value of the ImageDescription property.</param>
        /// <param name="WinnerTypeCode">Initial value of the WinnerTypeCode property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static AwardsProgramListingItem CreateAwardsProgramListingItem(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 AwardId, global::System.Int64 AwardProductId, global::System.String AwardCode, global::System.String AwardName, global::System.String ProgramTypeCode, global::System.String ProgramCategoryCode, global::System.String ProgramCategorySubcode, global::System.String AwardDescription, global::System.String AwardShortDescription, global::System.String AwardLongDescription, global::System.String ConditionHeader, global::System.Int32 MaxNomineesCount, global::System.Int32 NomineesCount, global::System.DateTime NominationBeginDate, global::System.DateTime NominationEndDate, global::System.DateTime NextNominationBeginDate, global::System.Decimal ListPrice, global::System.Decimal ListComparisonPrice, global::System.Decimal MemberPrice, global::System.Decimal MemberComparisonPrice, global::System.Decimal YourPrice, global::System.Decimal YourComparisonPrice, global::System.Boolean MembersOnlyFlag, global::System.String CurrencyCode, global::System.Boolean PaymentRequired, global::System.Boolean CanSelfNominate, global::System.Boolean MustBeMember, global::System.Boolean UsePointOfContact, global::System.String NominatorInstructions, global::System.String NominatorDraftInstructions, global::System.Boolean AttachmentsRequired, global::System.Boolean QuestionsRequired, global::System.Int64 ImageResourceId, global::System.String ImageFileName, global::System.String ImageSubFolder, global::System.String ImageDescription, global::System.String WinnerTypeCode, global::System.Boolean operationResult)
        {
            // The numeric, date and Boolean parameters are non-nullable, so an instance built here
            // never leaves those properties null. A default such as AwardId 0 or DateTime.MinValue
            // is stored as a real value, distinct from the null that a bare new instance holds.
            AwardsProgramListingItem awardsProgramListingItem = new AwardsProgramListingItem();
            // Each assignment goes through the property setter rather than the field, so
            // notifications and SetValidValue run for every value. A new object's string fields
            // start as null, so passing null for a string, InternalKey included, makes the
            // setter's inequality test false. The setter body is then skipped, and the
            // non-nullable check on InternalKey is never reached from this factory.
            awardsProgramListingItem.InternalKey = InternalKey;
            awardsProgramListingItem.NavigationKey = NavigationKey;
            // The Int64 argument is widened to Int64? on assignment; because the field starts
            // null, even a value of 0 counts as a change and is stored.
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
            // Both counts are copied as given. Nothing here compares NomineesCount with
            // MaxNomineesCount, so a count above the maximum is stored unchanged.
            awardsProgramListingItem.MaxNomineesCount = MaxNomineesCount;
            awardsProgramListingItem.NomineesCount = NomineesCount;
            // The three dates are taken as given; no order between begin, end and next begin is
            // enforced here or in the setters.
            awardsProgramListingItem.NominationBeginDate = NominationBeginDate;
            awardsProgramListingItem.NominationEndDate = NominationEndDate;
            awardsProgramListingItem.NextNominationBeginDate = NextNominationBeginDate;
            // All six prices keep the decimal scale they were passed with; no rounding or
            // conversion is applied, and CurrencyCode is stored separately as plain text.
            awardsProgramListingItem.ListPrice = ListPrice;
            awardsProgramListingItem.ListComparisonPrice = ListComparisonPrice;
            awardsProgramListingItem.MemberPrice = MemberPrice;
            awardsProgramListingItem.MemberComparisonPrice = MemberComparisonPrice;
            awardsProgramListingItem.YourPrice = YourPrice;
            awardsProgramListingItem.YourComparisonPrice = YourComparisonPrice;
            // Flags passed here are always true or false, so the null state these properties allow
            // can only be reached by assigning null afterwards.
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
            // The object is returned without being added to any context by this method; it takes
            // part in tracking only once a caller attaches or adds it.
            return awardsProgramListingItem;
        }

        #endregion

        #region Primitive Properties
    
        /// <summary>
        /// EntityKeyProperty=true makes InternalKey the entity key that a context uses to tell
        /// instances apart, and IsNullable=false marks it required. It is the only key member and
        /// the only non-nullable scalar in this type.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // String inequality compares content ordinally and case-sensitively. Assigning an
                // equal string is therefore a no-op that raises no notifications, while changing
                // "abc" to "ABC" counts as a change.
                if (_InternalKey != value)
                {
                    // The change is reported before the field is written so the change tracker can
                    // capture the old value; moving this call after the assignment would record
                    // the new value as the original.
                    ReportPropertyChanging("InternalKey");
                    // Passing false declares the string non-nullable. Assigning null over a key
                    // that already holds a value throws here, before the field changes, so
                    // ReportPropertyChanged below is never reached in that case.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // Closes the notification pair opened above. Both calls use the literal
                    // property name, which must stay equal to the property's actual name.
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing field for the key; it stays null until the factory or the setter writes a value.
        /// </summary>
        private global::System.String _InternalKey;
    
        /// <summary>
        /// Unlike InternalKey, this string is an ordinary nullable column and is not part of the
        /// entity key.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    // Passing true for isNullable lets null through SetValidValue, so
                    // NavigationKey can be cleared to null; every other string property below
                    // follows the same rule.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// AwardId is an ordinary nullable Int64 and takes no part in the entity key, which is
        /// InternalKey alone.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int64> AwardId
        {
            get
            {
                return _AwardId;
            }
            set
            {
                // The lifted != on Int64? treats null and a number as different and two nulls as
                // equal. A change from null to 0 raises notifications, while null to null does
                // not.
                if (_AwardId != value)
                {
                    ReportPropertyChanging("AwardId");
                    // The overload for nullable value types takes no nullability flag and accepts
                    // any value, null included.
                    _AwardId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AwardId");
                }
            }
        }
        private Nullable<global::System.Int64> _AwardId;
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int64> AwardProductId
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
        private Nullable<global::System.Int64> _AwardProductId;
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
        /// Program and category codes are stored as free text; no lookup or format check is made
        /// when they are set.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
        /// Stored independently of ProgramCategoryCode; the setter does not check that the subcode
        /// belongs to the current category.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
        /// No length limit is applied to AwardDescription, AwardShortDescription or
        /// AwardLongDescription in this class; each is an independent nullable string.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
        /// ConditionHeader is a single string held on the item itself, separate from the Conditions
        /// collection reached through the relationship near the end of this class.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
        /// A null maximum and a maximum of 0 are distinct stored states, so code reading this
        /// property must check HasValue before using the number.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int32> MaxNomineesCount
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
        private Nullable<global::System.Int32> _MaxNomineesCount;
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int32> NomineesCount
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
        private Nullable<global::System.Int32> _NomineesCount;
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.DateTime> NominationBeginDate
        {
            get
            {
                return _NominationBeginDate;
            }
            set
            {
                // DateTime equality compares ticks and ignores Kind. Replacing a Local value with
                // a Utc value that has the same ticks counts as unchanged, so the stored Kind is
                // kept and no notification is raised.
                if (_NominationBeginDate != value)
                {
                    ReportPropertyChanging("NominationBeginDate");
                    _NominationBeginDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NominationBeginDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _NominationBeginDate;
    
        /// <summary>
        /// Stored independently of NominationBeginDate; an end date earlier than the begin date is
        /// accepted.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.DateTime> NominationEndDate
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
        private Nullable<global::System.DateTime> _NominationEndDate;
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.DateTime> NextNominationBeginDate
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
        private Nullable<global::System.DateTime> _NextNominationBeginDate;
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Decimal> ListPrice
        {
            get
            {
                return _ListPrice;
            }
            set
            {
                // Decimal equality ignores trailing zeros, so 10.0m and 10.00m compare equal.
                // Assigning 10.00m over a stored 10.0m is skipped, and the stored value keeps its
                // scale of one decimal place.
                if (_ListPrice != value)
                {
                    ReportPropertyChanging("ListPrice");
                    _ListPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ListPrice");
                }
            }
        }
        private Nullable<global::System.Decimal> _ListPrice;
    
        /// <summary>
        /// Each price has a paired comparison price. The pair is stored as two independent nullable
        /// values, and nothing here requires one to be set when the other is.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Decimal> ListComparisonPrice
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
        private Nullable<global::System.Decimal> _ListComparisonPrice;
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Decimal> MemberPrice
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
        private Nullable<global::System.Decimal> _MemberPrice;
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Decimal> MemberComparisonPrice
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
        private Nullable<global::System.Decimal> _MemberComparisonPrice;
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Decimal> YourPrice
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
                    // SetValidValue does no range check on decimals, so zero or negative amounts
                    // are stored as given.
                    _YourPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("YourPrice");
                }
            }
        }
        private Nullable<global::System.Decimal> _YourPrice;
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Decimal> YourComparisonPrice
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
        private Nullable<global::System.Decimal> _YourComparisonPrice;
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Boolean> MembersOnlyFlag
        {
            get
            {
                return _MembersOnlyFlag;
            }
            set
            {
                // A Boolean? has three states. Going from null to false counts as a change and
                // raises notifications, because the lifted != treats null and false as different.
                if (_MembersOnlyFlag != value)
                {
                    ReportPropertyChanging("MembersOnlyFlag");
                    _MembersOnlyFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MembersOnlyFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _MembersOnlyFlag;
    
        /// <summary>
        /// CurrencyCode is not tied to the price values by any setter; changing a price leaves the
        /// currency as it was.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
        /// A null flag is kept as null, not defaulted to true or false, so readers must handle the
        /// missing state themselves.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Boolean> PaymentRequired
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
        private Nullable<global::System.Boolean> _PaymentRequired;
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Boolean> CanSelfNominate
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
        private Nullable<global::System.Boolean> _CanSelfNominate;
    
        /// <summary>
        /// MustBeMember and MembersOnlyFlag are separate flags with no consistency check between
        /// them.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Boolean> MustBeMember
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
        private Nullable<global::System.Boolean> _MustBeMember;
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Boolean> UsePointOfContact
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
        private Nullable<global::System.Boolean> _UsePointOfContact;
    
        /// <summary>
        /// NominatorInstructions and NominatorDraftInstructions are two separate texts; setting one
        /// never changes the other.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
        /// This flag is not linked in code to the RelatedFiles collection; adding or removing files
        /// does not change it.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Boolean> AttachmentsRequired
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
        private Nullable<global::System.Boolean> _AttachmentsRequired;
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Boolean> QuestionsRequired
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
        private Nullable<global::System.Boolean> _QuestionsRequired;
    
        /// <summary>
        /// ImageResourceId, ImageFileName, ImageSubFolder and ImageDescription are set one by one,
        /// so a partial update can leave them out of step. Nothing here combines the folder and
        /// file name into a path.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int64> ImageResourceId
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
        private Nullable<global::System.Int64> _ImageResourceId;
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
        /// Stored and tracked like the other scalars. The lower-case name appears as the property
        /// name, in both notification strings and as the factory parameter, so a rename has to
        /// update all of them together.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
        private Nullable<global::System.Boolean> _operationResult;

        #endregion

        #region Navigation Methods

        /// <summary>
        /// XmlArray and XmlArrayItem make XmlSerializer write this as a Sponsors element with one
        /// AwardsProgramSponsorItem element per entry. SoapIgnore drops it from SOAP-encoded
        /// output, and DataMember keeps it in data contract serialization.
        /// </summary>
        [XmlArray(ElementName="Sponsors")]
        [XmlArrayItem(ElementName="AwardsProgramSponsorItem", Type=typeof(AwardsProgramSponsorItem))]
        [SoapIgnore()]
        [DataMember()]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "AwardsProgramListingItemSponsorsToAwardsProgramSponsorItem", "AwardsProgramSponsorItem")]
        public EntityCollection<AwardsProgramSponsorItem> Sponsors
        {
            get
            {
                // No field backs the collection; the getter returns the collection the
                // RelationshipManager holds for this relationship and target role, so adding to
                // the result changes the entity's relationships. The first string is the
                // attribute's namespace joined to its relationship name, and both must match the
                // model.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<AwardsProgramSponsorItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AwardsProgramListingItemSponsorsToAwardsProgramSponsorItem", "AwardsProgramSponsorItem");
            }
            set
            {
                // A null assignment is ignored, so this setter cannot clear the collection; to
                // empty it, remove entries from the collection the getter returns. A non-null
                // value, such as one produced by a deserializer, is handed to
                // InitializeRelatedCollection.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<AwardsProgramSponsorItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AwardsProgramListingItemSponsorsToAwardsProgramSponsorItem", "AwardsProgramSponsorItem", value);
                }
            }
        }
        
        /// <summary>
        /// Conditions uses the same serialization layout as Sponsors: a Conditions element whose
        /// entries are named AwardsProgramConditionItem.
        /// </summary>
        [XmlArray(ElementName="Conditions")]
        [XmlArrayItem(ElementName="AwardsProgramConditionItem", Type=typeof(AwardsProgramConditionItem))]
        [SoapIgnore()]
        [DataMember()]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "AwardsProgramListingItemConditionsToAwardsProgramConditionItem", "AwardsProgramConditionItem")]
        public EntityCollection<AwardsProgramConditionItem> Conditions
        {
            get
            {
                // The relationship and role names are plain strings. A mistyped name fails at run
                // time when the getter is called, not at compile time.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<AwardsProgramConditionItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AwardsProgramListingItemConditionsToAwardsProgramConditionItem", "AwardsProgramConditionItem");
            }
            set
            {
                // As with Sponsors, assigning null leaves the current Conditions collection in
                // place.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<AwardsProgramConditionItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AwardsProgramListingItemConditionsToAwardsProgramConditionItem", "AwardsProgramConditionItem", value);
                }
            }
        }

        /// <summary>
        /// RelatedLinks follows the same XML shape, with one AwardsProgramRelatedLinkItem element
        /// per link inside a RelatedLinks element.
        /// </summary>
        [XmlArray(ElementName="RelatedLinks")]
        [XmlArrayItem(ElementName="AwardsProgramRelatedLinkItem", Type=typeof(AwardsProgramRelatedLinkItem))]
        [SoapIgnore()]
        [DataMember()]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "AwardsProgramListingItemRelatedLinksToAwardsProgramRelatedLinkItem", "AwardsProgramRelatedLinkItem")]
        public EntityCollection<AwardsProgramRelatedLinkItem> RelatedLinks
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<AwardsProgramRelatedLinkItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AwardsProgramListingItemRelatedLinksToAwardsProgramRelatedLinkItem", "AwardsProgramRelatedLinkItem");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<AwardsProgramRelatedLinkItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AwardsProgramListingItemRelatedLinksToAwardsProgramRelatedLinkItem", "AwardsProgramRelatedLinkItem", value);
                }
            }
        }

        /// <summary>
        /// RelatedFiles is the fourth child collection built on this pattern; its entries serialize
        /// as AwardsProgramRelatedFileItem elements.
        /// </summary>
        [XmlArray(ElementName="RelatedFiles")]
        [XmlArrayItem(ElementName="AwardsProgramRelatedFileItem", Type=typeof(AwardsProgramRelatedFileItem))]
        [SoapIgnore()]
        [DataMember()]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "AwardsProgramListingItemRelatedFilesToAwardsProgramRelatedFileItem", "AwardsProgramRelatedFileItem")]
        public EntityCollection<AwardsProgramRelatedFileItem> RelatedFiles
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<AwardsProgramRelatedFileItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AwardsProgramListingItemRelatedFilesToAwardsProgramRelatedFileItem", "AwardsProgramRelatedFileItem");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<AwardsProgramRelatedFileItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AwardsProgramListingItemRelatedFilesToAwardsProgramRelatedFileItem", "AwardsProgramRelatedFileItem", value);
                }
            }
        }

        /// <summary>
        /// The parent reference is left out of XML and SOAP output but kept in data contracts.
        /// There, IsReference on this class lets an item refer back to an output that already
        /// contains it without endless nesting.
        /// </summary>
        [XmlIgnore()]
        [SoapIgnore()]
        [DataMember()]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetAwardsProgramListingOutputListingItemsToAwardsProgramListingItem", "GetAwardsProgramListingOutput")]
        public GetAwardsProgramListingOutput ListingItems
        {
            get
            {
                // Reads the relationship's EntityReference and returns its Value, which is null
                // when no parent is set or loaded.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetAwardsProgramListingOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetAwardsProgramListingOutputListingItemsToAwardsProgramListingItem", "GetAwardsProgramListingOutput").Value;
            }
            // This setter has no null guard: assigning null reaches Value and removes the link to
            // the parent, unlike the collection setters, which ignore null.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetAwardsProgramListingOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetAwardsProgramListingOutputListingItemsToAwardsProgramListingItem", "GetAwardsProgramListingOutput").Value = value;
            }
        }
        /// <summary>
        /// Browsable(false) hides the raw reference from designer property grids. This property
        /// exposes the EntityReference object itself, while ListingItems gives the parent entity.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMember()]
        public EntityReference<GetAwardsProgramListingOutput> ListingItemsReference
        {
            get
            {
                // Returns the same reference that ListingItems reads Value from; both calls use
                // identical relationship and role strings.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetAwardsProgramListingOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetAwardsProgramListingOutputListingItemsToAwardsProgramListingItem", "GetAwardsProgramListingOutput");
            }
            set
            {
                // Null is ignored; a non-null reference, such as a deserialized one, is attached
                // through InitializeRelatedReference.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetAwardsProgramListingOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetAwardsProgramListingOutputListingItemsToAwardsProgramListingItem", "GetAwardsProgramListingOutput", value);
                }
            }
        }

        #endregion

    }
}
