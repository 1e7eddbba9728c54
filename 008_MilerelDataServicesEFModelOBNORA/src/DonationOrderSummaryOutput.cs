/*
 * Holds one donation order summary row as an Entity Framework object-layer entity. A static
 * factory fills every scalar property in one call, and each property keeps its value in a private
 * backing field. Each setter wraps the write in the base class's change-tracking notifications, so
 * an object context or bound listener sees both the old and the new value. Two navigation
 * properties expose related payment-detail and validation-issue rows through the relationship
 * manager instead of through fields. The class carries data-contract, runtime and XML
 * serialization attributes, so one instance can be tracked by a context, sent across a service
 * boundary or written as XML.
 */
using System;
using System.ComponentModel;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Interfaces;
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="DonationOrderSummaryOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class DonationOrderSummaryOutput : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new DonationOrderSummaryOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="TaxID">Initial value of the TaxID property.</param>
        /// <param name="OrderNumber">Initial value of the OrderNumber property.</param>
        /// <param name="OrderLineNumber">Initial value of the OrderLineNumber property.</param>
        /// <param name="CustomerBillingAddress">Initial value of the CustomerBillingAddress property.</param>
        /// <param name="ListDonorAs">Initial value of the ListDonorAs property.</param>
        public static DonationOrderSummaryOutput CreateDonationOrderSummaryOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String CustomerFirstName, global::System.String CustomerLabelName, global::System.String TaxID, global::System.String OrderNumber, global::System.Int32 OrderLineNumber, global::System.String CustomerBillingAddress, global::System.Int64 ProductId, global::System.String ProductTypeCode, global::System.String FundDescription, global::System.String FundCode, global::System.String CampaignCode, global::System.String CampaignDescription, global::System.String TributeTypeCode, global::System.String TributeTypeDescription, global::System.String InTributeToDesc, global::System.Decimal GiftAmount, global::System.Boolean RecurringGiftFlag, global::System.Boolean AnonymousFlag, global::System.String ListDonorAs, global::System.String FundThankYouMessage, global::System.String GiftFrequencyCode, global::System.Int32 PledgePeriods, global::System.String CurrencyCode, global::System.String MatchingGiftEmployer, global::System.String MatchingGiftEmployee, global::System.String DonorPremiumProducts, global::System.Decimal TotalMarketFairValue, global::System.String Description, global::System.Boolean operationResult)
        {
            // Uses the parameterless constructor, so every backing field starts at its type's
            // default: null for strings and nullable values, and 0 for OrderLineNumber. Each
            // assignment below goes through the public setter rather than the field. Validation
            // and change notifications therefore fire only for arguments that differ from that
            // default.
            DonationOrderSummaryOutput donationOrderSummaryOutput = new DonationOrderSummaryOutput();
            // InternalKey is the entity key. Its setter validates only when the new value differs
            // from the current one, so passing null to a fresh object leaves the field null
            // without reaching the nullability check.
            donationOrderSummaryOutput.InternalKey = InternalKey;
            donationOrderSummaryOutput.NavigationKey = NavigationKey;
            donationOrderSummaryOutput.CustomerFirstName = CustomerFirstName;
            donationOrderSummaryOutput.CustomerLabelName = CustomerLabelName;
            donationOrderSummaryOutput.TaxID = TaxID;
            donationOrderSummaryOutput.OrderNumber = OrderNumber;
            // The field already holds 0, so passing 0 raises no notifications. Passing 3 raises
            // one changing and one changed notification for OrderLineNumber and stores 3.
            donationOrderSummaryOutput.OrderLineNumber = OrderLineNumber;
            donationOrderSummaryOutput.CustomerBillingAddress = CustomerBillingAddress;
            // The parameter is a plain long while the property is a nullable long, so the implicit
            // conversion means the factory always leaves ProductId with a value. The same holds
            // for GiftAmount, RecurringGiftFlag, AnonymousFlag, PledgePeriods,
            // TotalMarketFairValue and operationResult. Only a later direct assignment can set any
            // of them back to null.
            donationOrderSummaryOutput.ProductId = ProductId;
            donationOrderSummaryOutput.ProductTypeCode = ProductTypeCode;
            donationOrderSummaryOutput.FundDescription = FundDescription;
            donationOrderSummaryOutput.FundCode = FundCode;
            donationOrderSummaryOutput.CampaignCode = CampaignCode;
            donationOrderSummaryOutput.CampaignDescription = CampaignDescription;
            donationOrderSummaryOutput.TributeTypeCode = TributeTypeCode;
            donationOrderSummaryOutput.TributeTypeDescription = TributeTypeDescription;
            donationOrderSummaryOutput.InTributeToDesc = InTributeToDesc;
            // Passing 25.00m: the field is null, and null compared with 25.00m is unequal under
            // lifted comparison, so the setter reports the change and stores 25.00m. Passing 0
            // also stores a value here, unlike OrderLineNumber, because for a nullable, null and 0
            // are different.
            donationOrderSummaryOutput.GiftAmount = GiftAmount;
            donationOrderSummaryOutput.RecurringGiftFlag = RecurringGiftFlag;
            donationOrderSummaryOutput.AnonymousFlag = AnonymousFlag;
            donationOrderSummaryOutput.ListDonorAs = ListDonorAs;
            donationOrderSummaryOutput.FundThankYouMessage = FundThankYouMessage;
            donationOrderSummaryOutput.GiftFrequencyCode = GiftFrequencyCode;
            donationOrderSummaryOutput.PledgePeriods = PledgePeriods;
            donationOrderSummaryOutput.CurrencyCode = CurrencyCode;
            donationOrderSummaryOutput.MatchingGiftEmployer = MatchingGiftEmployer;
            donationOrderSummaryOutput.MatchingGiftEmployee = MatchingGiftEmployee;
            donationOrderSummaryOutput.DonorPremiumProducts = DonorPremiumProducts;
            donationOrderSummaryOutput.TotalMarketFairValue = TotalMarketFairValue;
            donationOrderSummaryOutput.Description = Description;
            // The order of these assignments carries no meaning. Each setter touches only its own
            // field and raises notifications only for its own property name.
            donationOrderSummaryOutput.operationResult = operationResult;
            // The returned object has not been added to or attached to any context. Change
            // tracking by a context starts only after a caller adds or attaches it.
            return donationOrderSummaryOutput;
        }
        #endregion

        #region Simple Properties
        
        /// <summary>
        /// Backing field for the entity key. The setter below is the only code in the class that
        /// writes it, so every change passes through validation and the notification pair.
        /// </summary>
        private System.String _InternalKey;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public System.String InternalKey
        {
            get
            {
                // Reading returns the field directly and raises no notification, so reading never
                // marks the entity as changed.
                return _InternalKey;
            }
            set
            {
                // String inequality compares contents, so assigning an equal string, even a
                // different instance, does nothing and raises no events. This keeps the tracker
                // from treating an unchanged value as a modification.
                if (_InternalKey != value)
                {
                    // Notifying before the write lets the tracker capture the value still in the
                    // field as the original. Moving this call after the assignment would hand it
                    // the new value instead. The string passed must match the property name, as it
                    // does in every setter here, so renaming a property means changing both
                    // literals in its setter.
                    ReportPropertyChanging("InternalKey");
                    // Passing false as the nullability flag makes SetValidValue throw a constraint
                    // exception for a null string. A null key therefore cannot replace a non-null
                    // one, while the other string setters pass true and accept null.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // Raised only after the field holds the new value, so handlers that read
                    // InternalKey in response see the updated key.
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        
        /// <summary>
        /// NavigationKey and the string properties after it accept null. Their setters pass true to
        /// SetValidValue, so null is stored as given.
        /// </summary>
        private global::System.String _NavigationKey;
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
                // Same content comparison as the key setter. Going from null to an empty string
                // counts as a change, because null and an empty string are not equal.
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // No trimming or length check happens here. Whatever string arrives, including
                    // an empty one, is what gets stored.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        
        private global::System.String _CustomerFirstName;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CustomerFirstName
        {
            get
            {
                return _CustomerFirstName;
            }
            set
            {
                if (_CustomerFirstName != value)
                {
                    ReportPropertyChanging("CustomerFirstName");
                    _CustomerFirstName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CustomerFirstName");
                }
            }
        }
        
        private global::System.String _CustomerLabelName;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CustomerLabelName
        {
            get
            {
                return _CustomerLabelName;
            }
            set
            {
                if (_CustomerLabelName != value)
                {
                    ReportPropertyChanging("CustomerLabelName");
                    _CustomerLabelName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CustomerLabelName");
                }
            }
        }
        
        private global::System.String _TaxID;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String TaxID
        {
            get
            {
                return _TaxID;
            }
            set
            {
                if (_TaxID != value)
                {
                    ReportPropertyChanging("TaxID");
                    _TaxID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TaxID");
                }
            }
        }
        
        private global::System.String _OrderNumber;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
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
        
        /// <summary>
        /// OrderLineNumber is the only non-nullable value-type property in the class. Its field
        /// starts at 0 and can never hold null.
        /// </summary>
        private global::System.Int32 _OrderLineNumber;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int32 OrderLineNumber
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
                    // The int overload of SetValidValue takes no nullability flag, because an int
                    // cannot be null. It returns the argument for storage.
                    _OrderLineNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderLineNumber");
                }
            }
        }
        
        private global::System.String _CustomerBillingAddress;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CustomerBillingAddress
        {
            get
            {
                return _CustomerBillingAddress;
            }
            set
            {
                if (_CustomerBillingAddress != value)
                {
                    ReportPropertyChanging("CustomerBillingAddress");
                    _CustomerBillingAddress = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CustomerBillingAddress");
                }
            }
        }
        
        /// <summary>
        /// Nullable backing field. Null means no product id has been set or loaded, which is
        /// distinct from 0.
        /// </summary>
        private global::System.Nullable<global::System.Int64> _ProductId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> ProductId
        {
            get
            {
                return _ProductId;
            }
            set
            {
                // Lifted inequality on nullables works case by case. Null against null is equal
                // and skips the update. Null against 5 differs and updates. 5 against 5 is equal
                // and skips. Clearing an already-null ProductId therefore raises nothing.
                if (_ProductId != value)
                {
                    ReportPropertyChanging("ProductId");
                    // The nullable overload of SetValidValue passes the value through, including
                    // null, so nothing here rejects a missing product id.
                    _ProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductId");
                }
            }
        }
        
        private global::System.String _ProductTypeCode;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ProductTypeCode
        {
            get
            {
                return _ProductTypeCode;
            }
            set
            {
                if (_ProductTypeCode != value)
                {
                    ReportPropertyChanging("ProductTypeCode");
                    _ProductTypeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductTypeCode");
                }
            }
        }
        
        private global::System.String _FundDescription;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String FundDescription
        {
            get
            {
                return _FundDescription;
            }
            set
            {
                if (_FundDescription != value)
                {
                    ReportPropertyChanging("FundDescription");
                    _FundDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FundDescription");
                }
            }
        }
        
        private global::System.String _FundCode;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String FundCode
        {
            get
            {
                return _FundCode;
            }
            set
            {
                if (_FundCode != value)
                {
                    ReportPropertyChanging("FundCode");
                    _FundCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FundCode");
                }
            }
        }
        
        private global::System.String _CampaignCode;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CampaignCode
        {
            get
            {
                return _CampaignCode;
            }
            set
            {
                if (_CampaignCode != value)
                {
                    ReportPropertyChanging("CampaignCode");
                    _CampaignCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CampaignCode");
                }
            }
        }
        
        private global::System.String _CampaignDescription;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CampaignDescription
        {
            get
            {
                return _CampaignDescription;
            }
            set
            {
                if (_CampaignDescription != value)
                {
                    ReportPropertyChanging("CampaignDescription");
                    _CampaignDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CampaignDescription");
                }
            }
        }
        
        private global::System.String _TributeTypeCode;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String TributeTypeCode
        {
            get
            {
                return _TributeTypeCode;
            }
            set
            {
                if (_TributeTypeCode != value)
                {
                    ReportPropertyChanging("TributeTypeCode");
                    _TributeTypeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TributeTypeCode");
                }
            }
        }
        
        private global::System.String _TributeTypeDescription;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String TributeTypeDescription
        {
            get
            {
                return _TributeTypeDescription;
            }
            set
            {
                if (_TributeTypeDescription != value)
                {
                    ReportPropertyChanging("TributeTypeDescription");
                    _TributeTypeDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TributeTypeDescription");
                }
            }
        }
        
        private global::System.String _InTributeToDesc;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String InTributeToDesc
        {
            get
            {
                return _InTributeToDesc;
            }
            set
            {
                if (_InTributeToDesc != value)
                {
                    ReportPropertyChanging("InTributeToDesc");
                    _InTributeToDesc = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("InTributeToDesc");
                }
            }
        }
        
        /// <summary>
        /// Decimal equality is numeric and ignores scale, so 10.0m and 10.00m compare equal.
        /// Assigning one over the other raises no notifications and keeps the old value with its
        /// original scale.
        /// </summary>
        private global::System.Nullable<global::System.Decimal> _GiftAmount;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> GiftAmount
        {
            get
            {
                return _GiftAmount;
            }
            set
            {
                if (_GiftAmount != value)
                {
                    ReportPropertyChanging("GiftAmount");
                    _GiftAmount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("GiftAmount");
                }
            }
        }
        
        /// <summary>
        /// The flag has three states: true, false and null. False and null compare unequal, so
        /// switching between them is reported as a change.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _RecurringGiftFlag;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> RecurringGiftFlag
        {
            get
            {
                return _RecurringGiftFlag;
            }
            set
            {
                if (_RecurringGiftFlag != value)
                {
                    ReportPropertyChanging("RecurringGiftFlag");
                    _RecurringGiftFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RecurringGiftFlag");
                }
            }
        }
        
        private global::System.Nullable<global::System.Boolean> _AnonymousFlag;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> AnonymousFlag
        {
            get
            {
                return _AnonymousFlag;
            }
            set
            {
                // Same three-state comparison as RecurringGiftFlag. Setting false over null stores
                // false and raises both notifications.
                if (_AnonymousFlag != value)
                {
                    ReportPropertyChanging("AnonymousFlag");
                    _AnonymousFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AnonymousFlag");
                }
            }
        }
        
        private global::System.String _ListDonorAs;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ListDonorAs
        {
            get
            {
                return _ListDonorAs;
            }
            set
            {
                if (_ListDonorAs != value)
                {
                    ReportPropertyChanging("ListDonorAs");
                    // Stored exactly as given, with no check against AnonymousFlag or any other
                    // property. Each setter here validates only its own value.
                    _ListDonorAs = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ListDonorAs");
                }
            }
        }
        
        private global::System.String _FundThankYouMessage;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String FundThankYouMessage
        {
            get
            {
                return _FundThankYouMessage;
            }
            set
            {
                if (_FundThankYouMessage != value)
                {
                    ReportPropertyChanging("FundThankYouMessage");
                    _FundThankYouMessage = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FundThankYouMessage");
                }
            }
        }
        
        private global::System.String _GiftFrequencyCode;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String GiftFrequencyCode
        {
            get
            {
                return _GiftFrequencyCode;
            }
            set
            {
                if (_GiftFrequencyCode != value)
                {
                    ReportPropertyChanging("GiftFrequencyCode");
                    _GiftFrequencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("GiftFrequencyCode");
                }
            }
        }
        
        /// <summary>
        /// Nullable count whose setter imposes no range. Zero or negative values are stored exactly
        /// as assigned.
        /// </summary>
        private global::System.Nullable<global::System.Int32> _PledgePeriods;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> PledgePeriods
        {
            get
            {
                return _PledgePeriods;
            }
            set
            {
                if (_PledgePeriods != value)
                {
                    ReportPropertyChanging("PledgePeriods");
                    // The nullable overload passes the value through unchanged, so a value of 0 is
                    // kept and is distinct from null.
                    _PledgePeriods = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PledgePeriods");
                }
            }
        }
        
        private global::System.String _CurrencyCode;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    // No format, case or length check is applied. A lowercase or empty code is
                    // stored exactly as given.
                    _CurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCode");
                }
            }
        }
        
        private global::System.String _MatchingGiftEmployer;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String MatchingGiftEmployer
        {
            get
            {
                return _MatchingGiftEmployer;
            }
            set
            {
                if (_MatchingGiftEmployer != value)
                {
                    ReportPropertyChanging("MatchingGiftEmployer");
                    _MatchingGiftEmployer = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MatchingGiftEmployer");
                }
            }
        }
        
        private global::System.String _MatchingGiftEmployee;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String MatchingGiftEmployee
        {
            get
            {
                return _MatchingGiftEmployee;
            }
            set
            {
                if (_MatchingGiftEmployee != value)
                {
                    ReportPropertyChanging("MatchingGiftEmployee");
                    _MatchingGiftEmployee = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MatchingGiftEmployee");
                }
            }
        }
        
        private global::System.String _DonorPremiumProducts;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String DonorPremiumProducts
        {
            get
            {
                return _DonorPremiumProducts;
            }
            set
            {
                if (_DonorPremiumProducts != value)
                {
                    ReportPropertyChanging("DonorPremiumProducts");
                    _DonorPremiumProducts = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DonorPremiumProducts");
                }
            }
        }
        
        /// <summary>
        /// Nullable decimal using the same numeric comparison as GiftAmount. A value that differs
        /// only in trailing zeros is not treated as a change.
        /// </summary>
        private global::System.Nullable<global::System.Decimal> _TotalMarketFairValue;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> TotalMarketFairValue
        {
            get
            {
                return _TotalMarketFairValue;
            }
            set
            {
                if (_TotalMarketFairValue != value)
                {
                    ReportPropertyChanging("TotalMarketFairValue");
                    // Stored without any comparison to GiftAmount or to DonorPremiumProducts.
                    // Nothing in this class keeps those values consistent with each other.
                    _TotalMarketFairValue = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalMarketFairValue");
                }
            }
        }
        
        private global::System.String _Description;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                    // As with the other string setters, null is accepted and stored. An equal
                    // string raises no notifications.
                    _Description = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                }
            }
        }
        
        /// <summary>
        /// Nullable three-state result, where null means no result has been recorded. The lowercase
        /// name is the property name itself, so it is also the name used in notifications and
        /// serialized member names.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _operationResult;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    // The literal must keep the exact lowercase spelling of the property. Because
                    // the name is passed as a string, a mismatch would not be caught when
                    // compiling.
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }

        #endregion

        #region Navigation Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArrayItemAttribute(ElementName="OrderPaymentDetail", Type=typeof(OrderPaymentDetail))]
        [SoapIgnore()]
        [XmlArray("PaymentDetails")]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "DonationOrderSummaryOutputPaymentDetailsToOrderPaymentDetail", "OrderPaymentDetail")]
        public EntityCollection<OrderPaymentDetail> PaymentDetails
        {
            // No field backs this collection. Each read asks the relationship manager for the
            // OrderPaymentDetail collection at the target end of the named relationship, which the
            // manager creates on first request. Repeated reads share one collection per entity.
            get
            {
                // The relationship name is the namespace-qualified form of the one in the
                // attribute above, and the role name matches the attribute's target role. Both
                // strings must stay in step with the model for the lookup to resolve.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<OrderPaymentDetail>("Milerel.DataServices.EF.Model.OBNORA.DataModel.DonationOrderSummaryOutputPaymentDetailsToOrderPaymentDetail", "OrderPaymentDetail");
            }
            set
            {
                // A null assignment is ignored and leaves the current collection in place. A
                // non-null collection is bound to this entity's relationship through
                // InitializeRelatedCollection, which lets a deserializer that builds the
                // collection itself attach it through this setter.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<OrderPaymentDetail>("Milerel.DataServices.EF.Model.OBNORA.DataModel.DonationOrderSummaryOutputPaymentDetailsToOrderPaymentDetail", "OrderPaymentDetail", value);
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArrayItemAttribute(ElementName="ValidationIssue", Type=typeof(ValidationIssue))]
        [SoapIgnore()]
        [XmlArray("DonationOrderSummaryVI")]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "DonationOrderSummaryOutputDonationOrderSummaryVIToValidationIssue", "ValidationIssue")]
        public EntityCollection<ValidationIssue> DonationOrderSummaryVI
        {
            // Validation issues are read through the same relationship-manager path as payment
            // details, under their own relationship and role names. XML output wraps them in a
            // DonationOrderSummaryVI element, with each item written as ValidationIssue.
            get
            {
                // The qualified relationship name and the ValidationIssue role must match the
                // attribute above. Otherwise the manager cannot find the relationship end to
                // return.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ValidationIssue>("Milerel.DataServices.EF.Model.OBNORA.DataModel.DonationOrderSummaryOutputDonationOrderSummaryVIToValidationIssue", "ValidationIssue");
            }
            set
            {
                // As with PaymentDetails, null is ignored, so assigning null cannot detach or
                // clear existing validation issues. A non-null collection is initialized against
                // this entity's relationship.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ValidationIssue>("Milerel.DataServices.EF.Model.OBNORA.DataModel.DonationOrderSummaryOutputDonationOrderSummaryVIToValidationIssue", "ValidationIssue", value);
                }
            }
        }

        #endregion
    }

    #endregion

    #region ComplexTypes
    #endregion

}
