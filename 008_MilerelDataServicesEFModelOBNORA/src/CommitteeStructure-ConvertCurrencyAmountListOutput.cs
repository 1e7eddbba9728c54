/*
 * Defines four serializable Entity Framework entity classes: a committee position record, a single
 * currency amount to convert, a list that wraps such amounts, and a list result that carries a
 * success flag plus converted amounts. Each class has a static factory that fills every scalar
 * property through its setter, so new objects get the same validation and change reporting as
 * later edits. Every scalar setter runs in one order: compare, report changing, validate and
 * store, report changed. Navigation properties keep no fields of their own. They read and write
 * through the entity's relationship manager, keyed by relationship and role name strings that must
 * match the model exactly.
 */
using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CommitteeStructure")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class CommitteeStructure : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Static Creation Methods
    
        /// <summary>
        /// Create a new CommitteeStructure object.
        /// </summary>
        /// <param name="InternalKey">Initial value of InternalKey.</param>
        /// <param name="NavigationKey">Initial value of NavigationKey.</param>
        /// <param name="PositionCode">Initial value of PositionCode.</param>
        /// <param name="NoOfMembers">Initial value of NoOfMembers.</param>
        /// <param name="VotingStatus">Initial value of VotingStatus.</param>
        /// <param name="TermCode">Initial value of TermCode.</param>
        /// <param name="PositionSubCode">Initial value of PositionSubCode.</param>
        /// <param name="CommitteeMasterCustomerId">Initial value of CommitteeMasterCustomerId.</param>
        /// <param name="CommitteeSubCustomerId">Initial value of CommitteeSubCustomerId.</param>
        /// <param name="BeginDate">Initial value of BeginDate.</param>
        /// <param name="EndDate">Initial value of EndDate.</param>
        public static CommitteeStructure CreateCommitteeStructure(global::System.String InternalKey, global::System.String NavigationKey, global::System.String PositionCode, global::System.Int32 NoOfMembers, global::System.String VotingStatus, global::System.Int32 TermCode, global::System.String PositionSubCode, global::System.String CommitteeMasterCustomerId, global::System.Int32 CommitteeSubCustomerId, global::System.DateTime BeginDate, global::System.DateTime EndDate)
        {
            // Builds the entity through its property setters rather than by writing fields. The
            // value-type arguments are non-nullable, so a factory-built CommitteeStructure always
            // has NoOfMembers, TermCode, CommitteeSubCustomerId, BeginDate and EndDate set, even
            // though those properties accept null. For example, passing NoOfMembers 7 yields
            // NoOfMembers.HasValue true with Value 7. Only the string arguments can arrive as
            // null.
            CommitteeStructure committeeStructure = new CommitteeStructure();
            // A null InternalKey here does not throw. The setter's comparison sees the field
            // already null and skips validation, so the object is returned with no key.
            committeeStructure.InternalKey = InternalKey;
            committeeStructure.NavigationKey = NavigationKey;
            committeeStructure.PositionCode = PositionCode;
            committeeStructure.NoOfMembers = NoOfMembers;
            committeeStructure.VotingStatus = VotingStatus;
            committeeStructure.TermCode = TermCode;
            committeeStructure.PositionSubCode = PositionSubCode;
            committeeStructure.CommitteeMasterCustomerId = CommitteeMasterCustomerId;
            committeeStructure.CommitteeSubCustomerId = CommitteeSubCustomerId;
            committeeStructure.BeginDate = BeginDate;
            committeeStructure.EndDate = EndDate;
            return committeeStructure;
        }

        #endregion Static Creation Methods
    
        #region Scalar Properties
    
        /// <summary>
        /// Backing field for the entity key (EntityKeyProperty true, not nullable). It stays null
        /// on a new object until a setter stores a non-null string.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// Gets or sets the InternalKey Property
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty = true, IsNullable = false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get { return _InternalKey; }
            set 
            {
                // The string != operator compares by value, ordinally. Assigning an equal but
                // separate string instance therefore raises no reports and stores nothing.
                if (_InternalKey != value)
                {
                    // The changing report runs while the field still holds the old value, so
                    // anything reacting to it sees the value before the edit. The matching changed
                    // report follows the store.
                    ReportPropertyChanging("InternalKey");
                    // The false flag marks the key as not nullable, so
                    // StructuralObject.SetValidValue throws a ConstraintException when given null.
                    // Once a key has been set, assigning null throws before the store. The old key
                    // is kept, and only the changing report has run.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
    
        private global::System.String _NavigationKey;
        /// <summary>
        /// Gets or sets the NavigationKey Property
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        public global::System.String NavigationKey
        {
            get { return _NavigationKey; }
            set 
            {
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // The true flag allows null, so this call returns the string as given.
                    // Clearing NavigationKey back to null is accepted and reported like any other
                    // change.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
    
        private global::System.String _PositionCode;
        /// <summary>
        /// Gets or sets the PositionCode Property
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public global::System.String PositionCode
        {
            get { return _PositionCode; }
            set 
            {
                if (_PositionCode != value)
                {
                    ReportPropertyChanging("PositionCode");
                    // Nullable string, so the call returns the value unchanged. No length or
                    // format rule is applied to position codes here.
                    _PositionCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PositionCode");
                }
            }
        }
    
        /// <summary>
        /// Nullable backing field. The setter's lifted != treats null to null as no change, but
        /// null to 0 as a change that raises both reports.
        /// </summary>
        private Nullable<global::System.Int32> _NoOfMembers;
        /// <summary>
        /// Gets or sets the NoOfMembers Property
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        public Nullable<global::System.Int32> NoOfMembers
        {
            get { return _NoOfMembers; }
            set 
            {
                if (_NoOfMembers != value)
                {
                    ReportPropertyChanging("NoOfMembers");
                    // The Nullable overload of SetValidValue takes no nullability flag and returns
                    // the value as passed, null included, so the property can be cleared.
                    _NoOfMembers = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NoOfMembers");
                }
            }
        }
    
        private global::System.String _VotingStatus;
        /// <summary>
        /// Gets or sets the VotingStatus Property
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public global::System.String VotingStatus
        {
            get { return _VotingStatus; }
            set 
            {
                if (_VotingStatus != value)
                {
                    ReportPropertyChanging("VotingStatus");
                    _VotingStatus = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("VotingStatus");
                }
            }
        }
    
        private Nullable<global::System.Int32> _TermCode;
        /// <summary>
        /// Gets or sets the TermCode Property
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        public Nullable<global::System.Int32> TermCode
        {
            get { return _TermCode; }
            set 
            {
                if (_TermCode != value)
                {
                    ReportPropertyChanging("TermCode");
                    // TermCode is stored as passed; no range is enforced, so 0 or negative values
                    // are kept.
                    _TermCode = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TermCode");
                }
            }
        }
    
        private global::System.String _PositionSubCode;
        /// <summary>
        /// Gets or sets the PositionSubCode Property
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public global::System.String PositionSubCode
        {
            get { return _PositionSubCode; }
            set 
            {
                if (_PositionSubCode != value)
                {
                    ReportPropertyChanging("PositionSubCode");
                    _PositionSubCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PositionSubCode");
                }
            }
        }
    
        private global::System.String _CommitteeMasterCustomerId;
        /// <summary>
        /// Gets or sets the CommitteeMasterCustomerId Property
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        public global::System.String CommitteeMasterCustomerId
        {
            get { return _CommitteeMasterCustomerId; }
            set 
            {
                if (_CommitteeMasterCustomerId != value)
                {
                    ReportPropertyChanging("CommitteeMasterCustomerId");
                    // CommitteeMasterCustomerId is a string while CommitteeSubCustomerId is an
                    // int. The two are set separately, and nothing here checks them against each
                    // other.
                    _CommitteeMasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CommitteeMasterCustomerId");
                }
            }
        }
    
        private Nullable<global::System.Int32> _CommitteeSubCustomerId;
        /// <summary>
        /// Gets or sets the CommitteeSubCustomerId Property
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        public Nullable<global::System.Int32> CommitteeSubCustomerId
        {
            get { return _CommitteeSubCustomerId; }
            set 
            {
                // The lifted comparison means 5 over 5 raises nothing, while 5 over null raises
                // both reports.
                if (_CommitteeSubCustomerId != value)
                {
                    ReportPropertyChanging("CommitteeSubCustomerId");
                    _CommitteeSubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CommitteeSubCustomerId");
                }
            }
        }
    
        private Nullable<global::System.DateTime> _BeginDate;
        /// <summary>
        /// Gets or sets the BeginDate Property
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> BeginDate
        {
            get { return _BeginDate; }
            set 
            {
                // DateTime equality compares ticks only and ignores Kind. Assigning the same
                // instant with a different DateTimeKind counts as no change, and the stored Kind
                // stays as it was.
                if (_BeginDate != value)
                {
                    ReportPropertyChanging("BeginDate");
                    // Each date setter checks only its own value. Nothing here compares BeginDate
                    // with EndDate, so any pair of dates is stored.
                    _BeginDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BeginDate");
                }
            }
        }
    
        private Nullable<global::System.DateTime> _EndDate;
        /// <summary>
        /// Gets or sets the EndDate Property
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> EndDate
        {
            get { return _EndDate; }
            set 
            {
                if (_EndDate != value)
                {
                    ReportPropertyChanging("EndDate");
                    // Returns the nullable date unchanged, so EndDate may be cleared to null
                    // independently of BeginDate.
                    _EndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EndDate");
                }
            }
        }

        #endregion Scalar Properties
    
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetCommitteeDefaultsOutputStructureListToCommitteeStructure", "GetCommitteeDefaultsOutput")]
        public GetCommitteeDefaultsOutput StructureList
        {
            // The getter casts to IEntityWithRelationships because the relationship manager is
            // reached through that interface. It then asks for the reference end whose role is
            // GetCommitteeDefaultsOutput. XmlIgnore keeps XmlSerializer from writing this
            // child-to-parent link.
            get
            {
                // Value is null when no related GetCommitteeDefaultsOutput is attached or loaded,
                // so callers must handle a missing parent.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetCommitteeDefaultsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetCommitteeDefaultsOutputStructureListToCommitteeStructure", "GetCommitteeDefaultsOutput").Value;
            }
            // Assigning Value links this entity to the given GetCommitteeDefaultsOutput, replacing
            // any earlier link. Assigning null removes the link. The relationship manager keeps
            // the other end of the association in step.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetCommitteeDefaultsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetCommitteeDefaultsOutputStructureListToCommitteeStructure", "GetCommitteeDefaultsOutput").Value = value;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [BrowsableAttribute(false)]
        public EntityReference<GetCommitteeDefaultsOutput> StructureListReference
        {
            get
            {
                // Returns the EntityReference object rather than the related entity. It uses the
                // same relationship and role strings as StructureList, so both properties view one
                // end of one association and always agree.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetCommitteeDefaultsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetCommitteeDefaultsOutputStructureListToCommitteeStructure", "GetCommitteeDefaultsOutput");
            }
            set
            {
                // A null assignment is ignored and leaves the reference the manager already holds.
                // A non-null reference is handed to InitializeRelatedReference to become this
                // entity's end of the relationship.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetCommitteeDefaultsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetCommitteeDefaultsOutputStructureListToCommitteeStructure", "GetCommitteeDefaultsOutput", value);
                }
            }
        }

        #endregion Navigation Properties
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ConvertCurrencyAmountInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class ConvertCurrencyAmountInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Static Creation Methods
    
        /// <summary>
        /// Create a new ConvertCurrencyAmountInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of InternalKey.</param>
        /// <param name="NavigationKey">Initial value of NavigationKey.</param>
        /// <param name="AmountValue">Initial value of AmountValue.</param>
        /// <param name="BaseCurrencyCode">Initial value of BaseCurrencyCode.</param>
        /// <param name="CurrencyCode">Initial value of CurrencyCode.</param>
        public static ConvertCurrencyAmountInput CreateConvertCurrencyAmountInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Decimal AmountValue, global::System.String BaseCurrencyCode, global::System.String CurrencyCode)
        {
            // Same setter-based construction as the other factories. AmountValue arrives as a
            // plain decimal, so passing 12.50m yields AmountValue.HasValue true. Both currency
            // codes pass through with only the nullability rule, so null or empty codes are stored
            // as given.
            ConvertCurrencyAmountInput convertCurrencyAmountInput = new ConvertCurrencyAmountInput();
            convertCurrencyAmountInput.InternalKey = InternalKey;
            convertCurrencyAmountInput.NavigationKey = NavigationKey;
            convertCurrencyAmountInput.AmountValue = AmountValue;
            convertCurrencyAmountInput.BaseCurrencyCode = BaseCurrencyCode;
            convertCurrencyAmountInput.CurrencyCode = CurrencyCode;
            return convertCurrencyAmountInput;
        }

        #endregion Static Creation Methods
    
        #region Scalar Properties
    
        /// <summary>
        /// Entity key of a single amount item. The same null rule applies as on the other classes:
        /// null is skipped on a new object and throws once a key exists.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// Gets or sets the InternalKey Property
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty = true, IsNullable = false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get { return _InternalKey; }
            set 
            {
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // Throws a ConstraintException on null, and the original key survives because
                    // the throw comes before the assignment.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
    
        private global::System.String _NavigationKey;
        /// <summary>
        /// Gets or sets the NavigationKey Property
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        public global::System.String NavigationKey
        {
            get { return _NavigationKey; }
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
        /// Decimal equality ignores trailing zeros, so 12.5m and 12.50m compare equal. Setting
        /// 12.50m over a stored 12.5m raises no reports and keeps the stored 12.5 with its original
        /// scale.
        /// </summary>
        private Nullable<global::System.Decimal> _AmountValue;
        /// <summary>
        /// Gets or sets the AmountValue Property
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        public Nullable<global::System.Decimal> AmountValue
        {
            get { return _AmountValue; }
            set 
            {
                if (_AmountValue != value)
                {
                    ReportPropertyChanging("AmountValue");
                    // Stored as passed. Zero, negative and null amounts are all accepted, and no
                    // rounding is applied here.
                    _AmountValue = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AmountValue");
                }
            }
        }
    
        private global::System.String _BaseCurrencyCode;
        /// <summary>
        /// Gets or sets the BaseCurrencyCode Property
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public global::System.String BaseCurrencyCode
        {
            get { return _BaseCurrencyCode; }
            set 
            {
                // The comparison is ordinal and case-sensitive, so "abc" replacing "ABC" counts as
                // a change and raises both reports.
                if (_BaseCurrencyCode != value)
                {
                    ReportPropertyChanging("BaseCurrencyCode");
                    _BaseCurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BaseCurrencyCode");
                }
            }
        }
    
        private global::System.String _CurrencyCode;
        /// <summary>
        /// Gets or sets the CurrencyCode Property
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        public global::System.String CurrencyCode
        {
            get { return _CurrencyCode; }
            set 
            {
                // Nothing here checks CurrencyCode against BaseCurrencyCode. An input whose two
                // codes are equal is stored like any other.
                if (_CurrencyCode != value)
                {
                    ReportPropertyChanging("CurrencyCode");
                    _CurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCode");
                }
            }
        }

        #endregion Scalar Properties
    
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ConvertCurrencyAmountListInputAmountListToConvertCurrencyAmountInput", "ConvertCurrencyAmountListInput")]
        public ConvertCurrencyAmountListInput AmountList
        {
            get
            {
                // Reads the owning ConvertCurrencyAmountListInput. This reference and that class's
                // AmountList collection share one relationship name with opposite roles, so they
                // are the two ends of one association. Value is null until the item is added to a
                // list or the link is loaded.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ConvertCurrencyAmountListInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ConvertCurrencyAmountListInputAmountListToConvertCurrencyAmountInput", "ConvertCurrencyAmountListInput").Value;
            }
            // Setting a list here also puts this item into that list's AmountList collection.
            // Setting null removes the item from the collection it was in.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ConvertCurrencyAmountListInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ConvertCurrencyAmountListInputAmountListToConvertCurrencyAmountInput", "ConvertCurrencyAmountListInput").Value = value;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [BrowsableAttribute(false)]
        public EntityReference<ConvertCurrencyAmountListInput> AmountListReference
        {
            get
            {
                // Exposes the EntityReference itself, under the same relationship and role strings
                // as AmountList, so the two always describe the same parent.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ConvertCurrencyAmountListInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ConvertCurrencyAmountListInputAmountListToConvertCurrencyAmountInput", "ConvertCurrencyAmountListInput");
            }
            set
            {
                // Null is ignored, so a serializer writing a null reference cannot detach the
                // existing one. A non-null reference is installed through
                // InitializeRelatedReference.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<ConvertCurrencyAmountListInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ConvertCurrencyAmountListInputAmountListToConvertCurrencyAmountInput", "ConvertCurrencyAmountListInput", value);
                }
            }
        }

        #endregion Navigation Properties
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ConvertCurrencyAmountListInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class ConvertCurrencyAmountListInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Static Creation Methods
    
        /// <summary>
        /// Create a new ConvertCurrencyAmountListInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of InternalKey.</param>
        /// <param name="NavigationKey">Initial value of NavigationKey.</param>
        public static ConvertCurrencyAmountListInput CreateConvertCurrencyAmountListInput(global::System.String InternalKey, global::System.String NavigationKey)
        {
            // Sets only the two keys. The AmountList collection is not touched and stays empty
            // until items are added or loaded.
            ConvertCurrencyAmountListInput convertCurrencyAmountListInput = new ConvertCurrencyAmountListInput();
            convertCurrencyAmountListInput.InternalKey = InternalKey;
            convertCurrencyAmountListInput.NavigationKey = NavigationKey;
            return convertCurrencyAmountListInput;
        }

        #endregion Static Creation Methods
    
        #region Scalar Properties
    
        /// <summary>
        /// Entity key of the list wrapper. It follows the same non-nullable rule as the item keys.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// Gets or sets the InternalKey Property
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty = true, IsNullable = false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get { return _InternalKey; }
            set 
            {
                if (_InternalKey != value)
                {
                    // Runs before SetValidValue, so a null key reports a change that then throws.
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
    
        private global::System.String _NavigationKey;
        /// <summary>
        /// Gets or sets the NavigationKey Property
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        public global::System.String NavigationKey
        {
            get { return _NavigationKey; }
            set 
            {
                if (_NavigationKey != value)
                {
                    // Nullable key string, so null is stored and reported normally.
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }

        #endregion Scalar Properties
    
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArrayItemAttribute(ElementName="ConvertCurrencyAmountInput", Type=typeof(ConvertCurrencyAmountInput))]
        [XmlArrayAttribute("AmountList")]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ConvertCurrencyAmountListInputAmountListToConvertCurrencyAmountInput", "ConvertCurrencyAmountInput")]
        public EntityCollection<ConvertCurrencyAmountInput> AmountList
        {
            get
            {
                // Returns the relationship manager's collection for the input-list association.
                // Each ConvertCurrencyAmountInput added to it gets its own AmountList reference
                // pointed at this list. XmlArray and XmlArrayItem serialize it as an AmountList
                // element with one ConvertCurrencyAmountInput element per item.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ConvertCurrencyAmountInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ConvertCurrencyAmountListInputAmountListToConvertCurrencyAmountInput", "ConvertCurrencyAmountInput");
            }
            set
            {
                // A null collection is ignored. A non-null one is handed to
                // InitializeRelatedCollection to become this entity's end of the association.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ConvertCurrencyAmountInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ConvertCurrencyAmountListInputAmountListToConvertCurrencyAmountInput", "ConvertCurrencyAmountInput", value);
                }
            }
        }

        #endregion Navigation Properties
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ConvertCurrencyAmountListOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class ConvertCurrencyAmountListOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Static Creation Methods
    
        /// <summary>
        /// Create a new ConvertCurrencyAmountListOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of InternalKey.</param>
        /// <param name="NavigationKey">Initial value of NavigationKey.</param>
        /// <param name="operationResult">Initial value of operationResult.</param>
        public static ConvertCurrencyAmountListOutput CreateConvertCurrencyAmountListOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean operationResult)
        {
            // operationResult arrives as a plain bool, so a factory-built result always has a
            // value. For example, false gives HasValue true and Value false, unlike a null left on
            // an object built another way.
            ConvertCurrencyAmountListOutput convertCurrencyAmountListOutput = new ConvertCurrencyAmountListOutput();
            convertCurrencyAmountListOutput.InternalKey = InternalKey;
            convertCurrencyAmountListOutput.NavigationKey = NavigationKey;
            convertCurrencyAmountListOutput.operationResult = operationResult;
            return convertCurrencyAmountListOutput;
        }

        #endregion Static Creation Methods
    
        #region Scalar Properties
    
        /// <summary>
        /// Entity key of the output list. A null here is skipped on a new object, and once a key is
        /// set it can no longer be cleared.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// Gets or sets the InternalKey Property
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty = true, IsNullable = false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get { return _InternalKey; }
            set 
            {
                if (_InternalKey != value)
                {
                    // Reported before validation, so a rejected null key still raises the changing
                    // report.
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
    
        private global::System.String _NavigationKey;
        /// <summary>
        /// Gets or sets the NavigationKey Property
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        public global::System.String NavigationKey
        {
            get { return _NavigationKey; }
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
        /// Three-state flag: null, true or false. Moving from null to false is a change that raises
        /// both reports, while false to false raises none.
        /// </summary>
        private Nullable<global::System.Boolean> _operationResult;
        /// <summary>
        /// Gets or sets the operationResult Property
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        public Nullable<global::System.Boolean> operationResult
        {
            get { return _operationResult; }
            set 
            {
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    // Returned as passed, so the flag can be cleared back to null.
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }

        #endregion Scalar Properties
    
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArrayAttribute("AmountList")]
        [XmlArrayItemAttribute(ElementName="ConvertCurrencyAmountOutput", Type=typeof(ConvertCurrencyAmountOutput))]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ConvertCurrencyAmountListOutputAmountListToConvertCurrencyAmountOutput", "ConvertCurrencyAmountOutput")]
        public EntityCollection<ConvertCurrencyAmountOutput> AmountList
        {
            get
            {
                // Collection end of a different relationship from the input list, holding
                // ConvertCurrencyAmountOutput items. Outputs and inputs therefore never share an
                // association. It serializes as an AmountList element with one
                // ConvertCurrencyAmountOutput element per item.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ConvertCurrencyAmountOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ConvertCurrencyAmountListOutputAmountListToConvertCurrencyAmountOutput", "ConvertCurrencyAmountOutput");
            }
            set
            {
                // Null is ignored. A non-null collection is installed through
                // InitializeRelatedCollection under the same relationship and role strings as the
                // getter, which must match for both to see the same items.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ConvertCurrencyAmountOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ConvertCurrencyAmountListOutputAmountListToConvertCurrencyAmountOutput", "ConvertCurrencyAmountOutput", value);
                }
            }
        }

        #endregion Navigation Properties
    }

    #endregion Entities
}
