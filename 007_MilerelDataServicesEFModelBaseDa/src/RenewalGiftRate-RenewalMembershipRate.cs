/*
 * Defines three serializable Entity Framework entity types for a renewal flow: a gift rate linked
 * to one RenewalGift, a flat record of order, currency and session strings, and a membership rate
 * linked to one RenewalNationalMembership that owns a collection of RenewalRateDefaultBenefit
 * items. Each type offers a static factory that fills every scalar through its public setter, so
 * building an object takes the same change-reporting path as later edits. Each scalar setter
 * compares old and new value and, only on a difference, brackets the write with
 * ReportPropertyChanging and ReportPropertyChanged from the inherited base. Navigation members go
 * through the relationship manager, naming each association and role by string.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Serializable()]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="RenewalGiftRate")]
    public class RenewalGiftRate : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new RenewalGiftRate object.
        /// </summary>
        public static RenewalGiftRate CreateRenewalGiftRate(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean IsSelected, global::System.String RateStructure, global::System.String RateCode, global::System.Decimal CurrentAmount, global::System.Decimal PriceFromRate, global::System.String PriceFromRateFormatted, global::System.String CurrentAmountFormatted, global::System.Int32 SortOrder)
        {
            // The factory uses the public setters rather than the fields, so every value gets the
            // same equality check, validation and change notices as a later assignment. Parameters
            // typed bool, decimal and int convert implicitly to the nullable properties, so an
            // object built here never holds null in IsSelected, CurrentAmount, PriceFromRate or
            // SortOrder, while one made with new starts with all four null.
            RenewalGiftRate renewalGiftRate = new RenewalGiftRate();
            // Because _InternalKey starts null, passing null here makes the inequality in the
            // setter false, so neither the notices nor the non-null validation run and the new
            // object keeps a null key.
            renewalGiftRate.InternalKey = InternalKey;
            renewalGiftRate.NavigationKey = NavigationKey;
            // The bool argument becomes a bool? with a value; since the field starts null, even
            // false counts as a change and raises both notices.
            renewalGiftRate.IsSelected = IsSelected;
            renewalGiftRate.RateStructure = RateStructure;
            renewalGiftRate.RateCode = RateCode;
            renewalGiftRate.CurrentAmount = CurrentAmount;
            renewalGiftRate.PriceFromRate = PriceFromRate;
            // The formatted strings are stored as given; nothing here derives them from
            // PriceFromRate or CurrentAmount, so a call with PriceFromRate 10m and
            // PriceFromRateFormatted "9.00" keeps both exactly as passed.
            renewalGiftRate.PriceFromRateFormatted = PriceFromRateFormatted;
            renewalGiftRate.CurrentAmountFormatted = CurrentAmountFormatted;
            renewalGiftRate.SortOrder = SortOrder;
            // The GiftRates link is not set here; the returned rate is related to no RenewalGift
            // until GiftRates or GiftRatesReference is assigned.
            return renewalGiftRate;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String InternalKey
        {
            // InternalKey is the entity key (EntityKeyProperty=true, IsNullable=false); the getter
            // returns the field as stored, which is null until a setter run writes a value.
            get
            {
                return _InternalKey;
            }
            set
            {
                // String != compares ordinal, case-sensitive content, so "ab" to "AB" counts as a
                // change, while assigning an equal string sends no notices and writes nothing.
                if (_InternalKey != value)
                {
                    // Changing is reported before the write so change tracking can read the old
                    // value while it is still in the field; after the write only the new value
                    // would be visible.
                    ReportPropertyChanging("InternalKey");
                    // Passing false for nullability makes SetValidValue throw a
                    // ConstraintException on null, so clearing a key that is already set fails
                    // here; the Changing notice has already gone out, no Changed follows and the
                    // field keeps its old value.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    // Changed is reported only after the field holds the new value, so listeners
                    // reading the property in response see the updated value.
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Only the setter above writes this field, so every change to the key after construction
        /// passes through the comparison and both notices.
        /// </summary>
        private global::System.String _InternalKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    // Passing true lets null through unchanged, so NavigationKey can be cleared;
                    // an empty string differs from null under != and is reported as a change.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> IsSelected
        {
            get
            {
                return _IsSelected;
            }
            set
            {
                // The lifted comparison on bool? treats null to false as a change and false to
                // false as none, so the first assignment after new always reports, even when it
                // sets false.
                if (_IsSelected != value)
                {
                    ReportPropertyChanging("IsSelected");
                    // The overload for value types returns its argument as is; with IsNullable
                    // true there is no null to reject, so this call never throws.
                    _IsSelected = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsSelected");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _IsSelected;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String RateStructure
        {
            // RateStructure and RateCode are independent nullable strings; setting one never
            // touches the other, so any pairing between them rests with the code that assigns
            // them.
            get
            {
                return _RateStructure;
            }
            set
            {
                if (_RateStructure != value)
                {
                    ReportPropertyChanging("RateStructure");
                    _RateStructure = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateStructure");
                }
            }
        }
        private global::System.String _RateStructure;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String RateCode
        {
            get
            {
                return _RateCode;
            }
            set
            {
                if (_RateCode != value)
                {
                    ReportPropertyChanging("RateCode");
                    _RateCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateCode");
                }
            }
        }
        private global::System.String _RateCode;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> CurrentAmount
        {
            get
            {
                return _CurrentAmount;
            }
            set
            {
                // Decimal equality ignores scale, so if the field holds 12.5m, assigning 12.50m
                // compares equal, no notices fire and the stored value keeps one decimal place,
                // which ToString shows as "12.5" rather than "12.50".
                if (_CurrentAmount != value)
                {
                    ReportPropertyChanging("CurrentAmount");
                    _CurrentAmount = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CurrentAmount");
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _CurrentAmount;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Decimal> PriceFromRate
        {
            get
            {
                return _PriceFromRate;
            }
            set
            {
                // A lifted decimal? comparison treats null and 0m as different, so setting a zero
                // price on a fresh object is reported, while 0m over 0m is not.
                if (_PriceFromRate != value)
                {
                    ReportPropertyChanging("PriceFromRate");
                    _PriceFromRate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PriceFromRate");
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _PriceFromRate;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String PriceFromRateFormatted
        {
            // This text sits alongside PriceFromRate with no link in code; after PriceFromRate
            // goes from 5m to 6m, this still returns whatever string was last assigned.
            get
            {
                return _PriceFromRateFormatted;
            }
            set
            {
                if (_PriceFromRateFormatted != value)
                {
                    ReportPropertyChanging("PriceFromRateFormatted");
                    // Passing true lets null through, so the formatted text can be cleared while
                    // PriceFromRate keeps its number, or the reverse.
                    _PriceFromRateFormatted = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PriceFromRateFormatted");
                }
            }
        }
        private global::System.String _PriceFromRateFormatted;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CurrentAmountFormatted
        {
            // CurrentAmountFormatted is likewise separate from CurrentAmount; changing either one
            // raises notices only for the property actually assigned.
            get
            {
                return _CurrentAmountFormatted;
            }
            set
            {
                if (_CurrentAmountFormatted != value)
                {
                    ReportPropertyChanging("CurrentAmountFormatted");
                    _CurrentAmountFormatted = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrentAmountFormatted");
                }
            }
        }
        private global::System.String _CurrentAmountFormatted;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> SortOrder
        {
            // SortOrder is an int? that stays null on objects made with new and never assigned;
            // ordering by it with LINQ to Objects places null before any number, including 0 and
            // negative values.
            get
            {
                return _SortOrder;
            }
            set
            {
                // Setting the same number again, for example 3 over 3, makes this false and skips
                // both notices, so repeated assignments do not mark the entity as modified.
                if (_SortOrder != value)
                {
                    ReportPropertyChanging("SortOrder");
                    _SortOrder = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SortOrder");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _SortOrder;

        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "RenewalGiftGiftRatesToRenewalGiftRate", "RenewalGift")]
        public RenewalGift GiftRates
        {
            // GiftRates holds the single RenewalGift at the "RenewalGift" role; XmlIgnore and
            // SoapIgnore keep it out of XML and SOAP output while DataMember keeps it in
            // data-contract output, where IsReference=true on the class writes the back link as a
            // reference instead of recursing.
            get
            {
                // Value is null when no gift is related or the reference has not been loaded; the
                // explicit cast relies on the inherited base implementing
                // IEntityWithRelationships, and the association and role names are plain strings
                // that the compiler does not check against the model.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<RenewalGift>("Milerel.DataServices.EF.Model.Base.DataModel.RenewalGiftGiftRatesToRenewalGiftRate", "RenewalGift").Value;
            }
            // Assigning Value relates this rate to the given gift and assigning null removes the
            // link; the relationship manager keeps the gift's end of the association in step.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<RenewalGift>("Milerel.DataServices.EF.Model.Base.DataModel.RenewalGiftGiftRatesToRenewalGiftRate", "RenewalGift").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<RenewalGift> GiftRatesReference
        {
            // Returns the EntityReference itself rather than its Value, giving access to Load,
            // IsLoaded and EntityKey; Browsable(false) keeps it out of designer property grids.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<RenewalGift>("Milerel.DataServices.EF.Model.Base.DataModel.RenewalGiftGiftRatesToRenewalGiftRate", "RenewalGift");
            }
            set
            {
                // A non-null reference is adopted as this end through InitializeRelatedReference,
                // as when a serializer rebuilds the graph; null is ignored, so the existing end
                // stays in place.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<RenewalGift>("Milerel.DataServices.EF.Model.Base.DataModel.RenewalGiftGiftRatesToRenewalGiftRate", "RenewalGift", value);
                }
            }
        }
        #endregion

    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Serializable()]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="RenewalInput")]
    public class RenewalInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new RenewalInput object.
        /// </summary>
        public static RenewalInput CreateRenewalInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String OrderNumber, global::System.String CurrencyCode, global::System.String OrderSessionKey)
        {
            // Each of the five strings runs through its setter; as with the other factories, a
            // null InternalKey is not validated because the field already holds null, while the
            // other four accept null since their SetValidValue calls pass true.
            RenewalInput renewalInput = new RenewalInput();
            renewalInput.InternalKey = InternalKey;
            renewalInput.NavigationKey = NavigationKey;
            renewalInput.OrderNumber = OrderNumber;
            renewalInput.CurrencyCode = CurrencyCode;
            renewalInput.OrderSessionKey = OrderSessionKey;
            // RenewalInput has no navigation members, so the returned object is complete with
            // these five scalars and needs no related entities.
            return renewalInput;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String InternalKey
        {
            // InternalKey is the only key member of RenewalInput and uses the same non-null
            // validation as the key of the two rate types.
            get
            {
                return _InternalKey;
            }
            set
            {
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // Once a key is set, assigning null throws here between the Changing and
                    // Changed notices, leaving the previous key in the field.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    // Null passes validation, so NavigationKey can move between null, an empty
                    // string and text, and each of those three states counts as a different value.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String OrderNumber
        {
            // OrderNumber is kept as text, so "00042" keeps its leading zeros and replacing it
            // with "42" is reported as a change.
            get
            {
                return _OrderNumber;
            }
            set
            {
                if (_OrderNumber != value)
                {
                    ReportPropertyChanging("OrderNumber");
                    _OrderNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderNumber");
                }
            }
        }
        private global::System.String _OrderNumber;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CurrencyCode
        {
            // CurrencyCode is compared ordinally, so "usd" and "USD" are different values and
            // switching between them raises both notices.
            get
            {
                return _CurrencyCode;
            }
            set
            {
                if (_CurrencyCode != value)
                {
                    ReportPropertyChanging("CurrencyCode");
                    _CurrencyCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCode");
                }
            }
        }
        private global::System.String _CurrencyCode;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String OrderSessionKey
        {
            // OrderSessionKey has no link in code to InternalKey or OrderNumber; the three are
            // independent strings, each with its own notices.
            get
            {
                return _OrderSessionKey;
            }
            set
            {
                if (_OrderSessionKey != value)
                {
                    // The notice names are literal strings that must match the property name;
                    // renaming the property without changing them would report a member that no
                    // longer exists.
                    ReportPropertyChanging("OrderSessionKey");
                    _OrderSessionKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderSessionKey");
                }
            }
        }
        private global::System.String _OrderSessionKey;

        #endregion

    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Serializable()]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="RenewalMembershipRate")]
    public class RenewalMembershipRate : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new RenewalMembershipRate object.
        /// </summary>
        public static RenewalMembershipRate CreateRenewalMembershipRate(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean IsDefault, global::System.String RateStructure, global::System.String RateCode, global::System.Decimal Price, global::System.Int32 LengthInMonths, global::System.Int32 OrderLineNumber, global::System.Int32 RelatedLineNumber, global::System.String Subsystem, global::System.DateTime CycleEndDate, global::System.String Description, global::System.String PriceFormatted, global::System.Int32 SortOrder)
        {
            // Seven of the fourteen parameters (IsDefault, Price, LengthInMonths, OrderLineNumber,
            // RelatedLineNumber, CycleEndDate and SortOrder) are non-nullable and convert to
            // nullable properties, so a rate built here never holds null in them. The navigation
            // members are not set, so the rate starts with no membership and an empty benefit
            // collection.
            RenewalMembershipRate renewalMembershipRate = new RenewalMembershipRate();
            renewalMembershipRate.InternalKey = InternalKey;
            renewalMembershipRate.NavigationKey = NavigationKey;
            // IsDefault is set from a bool; nothing in this class keeps it unique, so two rates
            // under one membership can both hold true.
            renewalMembershipRate.IsDefault = IsDefault;
            renewalMembershipRate.RateStructure = RateStructure;
            renewalMembershipRate.RateCode = RateCode;
            renewalMembershipRate.Price = Price;
            renewalMembershipRate.LengthInMonths = LengthInMonths;
            renewalMembershipRate.OrderLineNumber = OrderLineNumber;
            // RelatedLineNumber is stored without checking it against any OrderLineNumber; a rate
            // with OrderLineNumber 2 and RelatedLineNumber 7 is accepted as given.
            renewalMembershipRate.RelatedLineNumber = RelatedLineNumber;
            renewalMembershipRate.Subsystem = Subsystem;
            // CycleEndDate keeps whatever DateTimeKind the caller passed, since the setter does
            // not convert between local and UTC time.
            renewalMembershipRate.CycleEndDate = CycleEndDate;
            renewalMembershipRate.Description = Description;
            renewalMembershipRate.PriceFormatted = PriceFormatted;
            renewalMembershipRate.SortOrder = SortOrder;
            return renewalMembershipRate;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String InternalKey
        {
            // This is the entity key for RenewalMembershipRate, non-nullable under SetValidValue
            // with false, the same rule as the other two types.
            get
            {
                return _InternalKey;
            }
            set
            {
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> IsDefault
        {
            get
            {
                return _IsDefault;
            }
            set
            {
                // The lifted bool? comparison treats a change from null to true as a change, so
                // the first assignment always reports, even on an object made with new.
                if (_IsDefault != value)
                {
                    ReportPropertyChanging("IsDefault");
                    _IsDefault = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsDefault");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _IsDefault;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    _RateStructure = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateStructure");
                }
            }
        }
        private global::System.String _RateStructure;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String RateCode
        {
            get
            {
                return _RateCode;
            }
            set
            {
                if (_RateCode != value)
                {
                    ReportPropertyChanging("RateCode");
                    _RateCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateCode");
                }
            }
        }
        private global::System.String _RateCode;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Decimal> Price
        {
            get
            {
                return _Price;
            }
            set
            {
                // Price and PriceFormatted are separate fields; a Price moving from 20m to 25m
                // leaves PriceFormatted as it was until it is assigned too.
                if (_Price != value)
                {
                    ReportPropertyChanging("Price");
                    _Price = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Price");
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _Price;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> LengthInMonths
        {
            // LengthInMonths has no range check here, so 0 or negative values are stored as given;
            // nothing in this class recomputes CycleEndDate from it.
            get
            {
                return _LengthInMonths;
            }
            set
            {
                if (_LengthInMonths != value)
                {
                    ReportPropertyChanging("LengthInMonths");
                    _LengthInMonths = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("LengthInMonths");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _LengthInMonths;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> OrderLineNumber
        {
            // OrderLineNumber is a nullable int set independently of RelatedLineNumber; assigning
            // one raises notices only for that one.
            get
            {
                return _OrderLineNumber;
            }
            set
            {
                if (_OrderLineNumber != value)
                {
                    ReportPropertyChanging("OrderLineNumber");
                    _OrderLineNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderLineNumber");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _OrderLineNumber;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> RelatedLineNumber
        {
            get
            {
                return _RelatedLineNumber;
            }
            set
            {
                // The comparison is lifted over int?, so null to 0 is a change and 0 to 0 is not.
                if (_RelatedLineNumber != value)
                {
                    ReportPropertyChanging("RelatedLineNumber");
                    _RelatedLineNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RelatedLineNumber");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _RelatedLineNumber;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Subsystem
        {
            // Subsystem is a nullable free-text string; the setter accepts any value, including
            // empty or whitespace.
            get
            {
                return _Subsystem;
            }
            set
            {
                if (_Subsystem != value)
                {
                    ReportPropertyChanging("Subsystem");
                    _Subsystem = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Subsystem");
                }
            }
        }
        private global::System.String _Subsystem;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.DateTime> CycleEndDate
        {
            get
            {
                return _CycleEndDate;
            }
            set
            {
                // DateTime equality compares ticks only, so replacing a Local value with a Utc
                // value of the same ticks sends no notices and the field keeps the old Kind.
                if (_CycleEndDate != value)
                {
                    ReportPropertyChanging("CycleEndDate");
                    _CycleEndDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CycleEndDate");
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _CycleEndDate;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Description
        {
            // Description is nullable text with no length or content check in this setter.
            get
            {
                return _Description;
            }
            set
            {
                if (_Description != value)
                {
                    ReportPropertyChanging("Description");
                    _Description = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                }
            }
        }
        private global::System.String _Description;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String PriceFormatted
        {
            get
            {
                return _PriceFormatted;
            }
            set
            {
                // PriceFormatted is compared ordinally, so "$10.00" and "$10" differ and swapping
                // them reports a change even though Price is untouched.
                if (_PriceFormatted != value)
                {
                    ReportPropertyChanging("PriceFormatted");
                    _PriceFormatted = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PriceFormatted");
                }
            }
        }
        private global::System.String _PriceFormatted;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> SortOrder
        {
            get
            {
                return _SortOrder;
            }
            set
            {
                // SortOrder here is separate from the SortOrder on RenewalGiftRate; the two types
                // do not share it or compare it.
                if (_SortOrder != value)
                {
                    ReportPropertyChanging("SortOrder");
                    _SortOrder = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SortOrder");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _SortOrder;

        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// RateDefaultBenefits is the collection end of an association; XmlArray and XmlArrayItem
        /// make XmlSerializer write one RateDefaultBenefits element with a
        /// RenewalRateDefaultBenefit child per item, and because the parent link below is skipped
        /// in XML, output walks down to benefits without looping back.
        /// </summary>
        [global::System.Xml.Serialization.SoapIgnore()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlArrayItem(ElementName = "RenewalRateDefaultBenefit", Type=typeof(RenewalRateDefaultBenefit))]
        [global::System.Xml.Serialization.XmlArray("RateDefaultBenefits")]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "RenewalMembershipRateRateDefaultBenefitsToRenewalRateDefaultBenefit", "RenewalRateDefaultBenefit")]
        public global::System.Data.Objects.DataClasses.EntityCollection<RenewalRateDefaultBenefit> RateDefaultBenefits
        {
            get
            {
                // GetRelatedCollection returns an empty collection rather than null when nothing
                // is related, so callers can enumerate or Add at once; adding a benefit here
                // relates it to this rate.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.RenewalRateDefaultBenefit>("Milerel.DataServices.EF.Model.Base.DataModel.RenewalMembershipRateRateDefaultBenefitsToRenewalRateDefaultBenefit", "RenewalRateDefaultBenefit");
            }
            set
            {
                // A non-null collection is adopted through InitializeRelatedCollection, as when a
                // serializer supplies a rebuilt one; null is ignored, so the current collection
                // stays in place.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.RenewalRateDefaultBenefit>("Milerel.DataServices.EF.Model.Base.DataModel.RenewalMembershipRateRateDefaultBenefitsToRenewalRateDefaultBenefit", "RenewalRateDefaultBenefit", value);
                }
            }
        }
        
        /// <summary>
        /// MembershipRates holds the single RenewalNationalMembership that owns this rate;
        /// XmlIgnore and SoapIgnore leave it out of XML and SOAP output, while DataMember keeps it
        /// in data-contract output as a reference.
        /// </summary>
        [global::System.Xml.Serialization.SoapIgnore()]
        [global::System.Xml.Serialization.XmlIgnore()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "RenewalNationalMembershipMembershipRatesToRenewalMembershipRate", "RenewalNationalMembership")]
        public RenewalNationalMembership MembershipRates
        {
            get
            {
                // Value is null when no membership is related or the reference has not been
                // loaded, so a null test is needed before reading through it.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<RenewalNationalMembership>("Milerel.DataServices.EF.Model.Base.DataModel.RenewalNationalMembershipMembershipRatesToRenewalMembershipRate", "RenewalNationalMembership").Value;
            }
            // Assigning another membership replaces the current link, and assigning null detaches
            // the rate from any membership.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<RenewalNationalMembership>("Milerel.DataServices.EF.Model.Base.DataModel.RenewalNationalMembershipMembershipRatesToRenewalMembershipRate", "RenewalNationalMembership").Value = value;
            }
        }
        /// <summary>
        /// This EntityReference exposes Load, IsLoaded and EntityKey for the membership link;
        /// Browsable(false) hides it from designer property grids.
        /// </summary>
        [global::System.ComponentModel.Browsable(false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<RenewalNationalMembership> MembershipRatesReference
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<RenewalNationalMembership>("Milerel.DataServices.EF.Model.Base.DataModel.RenewalNationalMembershipMembershipRatesToRenewalMembershipRate", "RenewalNationalMembership");
            }
            set
            {
                // Null is ignored and a non-null reference is adopted as this end, the same rule
                // as GiftRatesReference on the gift rate.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<RenewalNationalMembership>("Milerel.DataServices.EF.Model.Base.DataModel.RenewalNationalMembershipMembershipRatesToRenewalMembershipRate", "RenewalNationalMembership", value);
                }
            }
        }
        #endregion

    }
    #endregion
}
