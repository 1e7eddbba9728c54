/*
 * Holds one donation order summary line as an Entity Framework entity. It carries a string key,
 * customer and order identity, fund, campaign and tribute text, gift amounts and flags, and two
 * related collections: payment details and validation issues. The static factory builds an
 * instance by sending each argument through the public setters, so construction gets the same
 * change check and notifications as later edits. Each scalar setter compares the new value with
 * its backing field. Only when they differ does it raise a changing report, store the value
 * through StructuralObject.SetValidValue, and raise a changed report. The two collection
 * properties have no fields; they read and set related collections on the relationship manager by
 * relationship name and role.
 */
using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="DonationOrderSummaryOutput")]
        [Serializable()]
        [DataContractAttribute(IsReference=true)]
        public class DonationOrderSummaryOutput : BusinessEntity
        {
            #region Factory Method
    
            /// <summary>
            /// Create a new DonationOrderSummaryOutput object.
            /// </summary>
            /// <param name="InternalKey">Initial value of the InternalKey property.</param>
            /// <param name="OrderNumber">Initial value of the OrderNumber property.</param>
            /// <param name="OrderLineNumber">Initial value of the OrderLineNumber property.</param>
            public static DonationOrderSummaryOutput CreateDonationOrderSummaryOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String CustomerFirstName, global::System.String CustomerLabelName, global::System.String TaxID, global::System.String OrderNumber, global::System.Int32 OrderLineNumber, global::System.String CustomerBillingAddress, long ProductId, global::System.String ProductTypeCode, global::System.String FundDescription, global::System.String FundCode, global::System.String CampaignCode, global::System.String CampaignDescription, global::System.String TributeTypeCode, global::System.String TributeTypeDescription, global::System.String InTributeToDesc, decimal GiftAmount, global::System.Boolean RecurringGiftFlag, global::System.Boolean AnonymousFlag, global::System.String ListDonorAs, global::System.String FundThankYouMessage, global::System.String GiftFrequencyCode, global::System.Int32 PledgePeriods, global::System.String CurrencyCode, global::System.String MatchingGiftEmployer, global::System.String MatchingGiftEmployee, global::System.String DonorPremiumProducts, decimal TotalMarketFairValue, global::System.String Description, global::System.Boolean operationResult)
            {
                // The new object starts with each backing field at its default: null for strings
                // and nullable types, 0 for the order line number. Because every setter skips a
                // value equal to the current one, an argument that matches its default raises no
                // change reports. A null string or an OrderLineNumber of 0 are examples.
                DonationOrderSummaryOutput donationOrderSummaryOutput = new DonationOrderSummaryOutput();
                // A null InternalKey equals the null default, so the setter skips its whole body,
                // including the non-null check, and the key stays null. Any non-null string goes
                // through that check and is stored.
                donationOrderSummaryOutput.InternalKey = InternalKey;
                donationOrderSummaryOutput.NavigationKey = NavigationKey;
                donationOrderSummaryOutput.CustomerFirstName = CustomerFirstName;
                donationOrderSummaryOutput.CustomerLabelName = CustomerLabelName;
                donationOrderSummaryOutput.TaxID = TaxID;
                donationOrderSummaryOutput.OrderNumber = OrderNumber;
                // OrderLineNumber is a plain int on both sides. Passing 0 matches the field
                // default and raises nothing, while passing 3 raises one changing and one changed
                // report and stores 3.
                donationOrderSummaryOutput.OrderLineNumber = OrderLineNumber;
                donationOrderSummaryOutput.CustomerBillingAddress = CustomerBillingAddress;
                // ProductId, GiftAmount, both flags, PledgePeriods, TotalMarketFairValue and
                // operationResult arrive as plain value types and are widened to their Nullable
                // properties. An object built here therefore never holds null in them. For
                // example, ProductId 0 differs from the null default, so it raises both reports
                // and is stored as a Nullable<long> holding 0.
                donationOrderSummaryOutput.ProductId = ProductId;
                donationOrderSummaryOutput.ProductTypeCode = ProductTypeCode;
                donationOrderSummaryOutput.FundDescription = FundDescription;
                donationOrderSummaryOutput.FundCode = FundCode;
                donationOrderSummaryOutput.CampaignCode = CampaignCode;
                donationOrderSummaryOutput.CampaignDescription = CampaignDescription;
                donationOrderSummaryOutput.TributeTypeCode = TributeTypeCode;
                donationOrderSummaryOutput.TributeTypeDescription = TributeTypeDescription;
                donationOrderSummaryOutput.InTributeToDesc = InTributeToDesc;
                donationOrderSummaryOutput.GiftAmount = GiftAmount;
                donationOrderSummaryOutput.RecurringGiftFlag = RecurringGiftFlag;
                // Passing false is still a change, because false differs from null in a lifted
                // comparison, so the flag ends up holding false rather than staying unset.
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
                donationOrderSummaryOutput.operationResult = operationResult;
                // Nothing here adds the object to a context or fills its PaymentDetails or
                // DonationOrderSummaryVI collections; the caller does that after creation.
                return donationOrderSummaryOutput;
            }

            /// <summary>
            /// Backing field of the entity key. It is written only through the InternalKey setter,
            /// whose non-null check runs only for values that differ from the current one.
            /// </summary>
            private string _InternalKey;
            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [EdmScalarPropertyAttribute(EntityKeyProperty = true, IsNullable = false)]
            [DataMemberAttribute()]
            public global::System.String InternalKey
            {
                get
                {
                    return _InternalKey;
                }
                set
                {
                    // String inequality compares by value, so assigning the same text again skips
                    // the reports and the store entirely. An unchanged assignment costs nothing
                    // and notifies no one.
                    if (_InternalKey != value)
                    {
                        // The two reports bracket the write. The changing report is raised while
                        // the field still holds the old value, and the changed report follows once
                        // the new value is stored. Keep this order when editing any setter.
                        ReportPropertyChanging("InternalKey");
                        // With false as the nullability flag, SetValidValue throws a
                        // ConstraintException on null. A key that holds text can be changed to
                        // another string but not back to null. When it throws, the changing report
                        // has already been raised and the field keeps its old value.
                        _InternalKey = StructuralObject.SetValidValue(value, false);
                        // Reached only when the store above succeeded, so a rejected null produces
                        // a changing report without a matching changed report.
                        ReportPropertyChanged("InternalKey");
                    }
                }
            }
            #endregion

            #region Navigation Properties
        
            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [DataMemberAttribute()]
            [SoapIgnore]
            [XmlArray("PaymentDetails")]
            [XmlArrayItem(ElementName="OrderPaymentDetail", Type=typeof(OrderPaymentDetail))]
            [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "DonationOrderSummaryOutputPaymentDetailsToOrderPaymentDetail", "OrderPaymentDetail")]
            public EntityCollection<OrderPaymentDetail> PaymentDetails
            {
                // There is no backing field. Each read asks the relationship manager for the
                // collection under the namespace-qualified relationship name and the
                // OrderPaymentDetail role.
                get
                {
                    // The first argument is the attribute's namespace and relationship name joined
                    // with a dot, and the second is the attribute's target role. Renaming either
                    // the attribute or these strings alone splits metadata from lookup.
                    return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<OrderPaymentDetail>("Milerel.DataServices.EF.Model.Base.DataModel.DonationOrderSummaryOutputPaymentDetailsToOrderPaymentDetail", "OrderPaymentDetail");
                }
                set
                {
                    // A null assignment is ignored and leaves the current collection in place.
                    // Only a non-null collection is handed to InitializeRelatedCollection, so
                    // setting the property to null never clears payment details.
                    if ((value != null))
                    {
                        ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<OrderPaymentDetail>("Milerel.DataServices.EF.Model.Base.DataModel.DonationOrderSummaryOutputPaymentDetailsToOrderPaymentDetail", "OrderPaymentDetail", value);
                    }
                }
            }
    
            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [DataMemberAttribute()]
            [SoapIgnore]
            [XmlArray("DonationOrderSummaryVI")]
            [XmlArrayItem(ElementName="ValidationIssue", Type=typeof(ValidationIssue))]
            [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "DonationOrderSummaryOutputDonationOrderSummaryVIToValidationIssue", "ValidationIssue")]
            public EntityCollection<ValidationIssue> DonationOrderSummaryVI
            {
                get
                {
                    // Validation issues for this summary are reached the same way as payment
                    // details, through the relationship manager under their own relationship and
                    // the ValidationIssue role. The XML form lists them under
                    // DonationOrderSummaryVI with one ValidationIssue element each, and SOAP
                    // serialization leaves them out.
                    return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ValidationIssue>("Milerel.DataServices.EF.Model.Base.DataModel.DonationOrderSummaryOutputDonationOrderSummaryVIToValidationIssue", "ValidationIssue");
                }
                set
                {
                    // As with PaymentDetails, assigning null does nothing. Only a real collection
                    // reaches InitializeRelatedCollection.
                    if ((value != null))
                    {
                        ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ValidationIssue>("Milerel.DataServices.EF.Model.Base.DataModel.DonationOrderSummaryOutputDonationOrderSummaryVIToValidationIssue", "ValidationIssue", value);
                    }
                }
            }
            #endregion

            /// <summary>
            /// Backing fields for the remaining scalar properties, each written only through its
            /// setter. Value-type columns other than OrderLineNumber are held as Nullable, so an
            /// unset value reads back as null rather than 0 or false.
            /// </summary>
            private string _NavigationKey;
            private string _CustomerFirstName;
            private string _CustomerLabelName;
            private string _TaxID;
            private string _OrderNumber;
            /// <summary>
            /// The one non-nullable value-type field, so OrderLineNumber reads 0 until it is set
            /// and can never be null.
            /// </summary>
            private int _OrderLineNumber;
            private string _CustomerBillingAddress;
            private Nullable<long> _ProductId;
            private string _ProductTypeCode;
            private string _FundDescription;
            private string _FundCode;
            private string _CampaignCode;
            private string _CampaignDescription;
            private string _TributeTypeCode;
            private string _TributeTypeDescription;
            private string _InTributeToDesc;
            /// <summary>
            /// GiftAmount and TotalMarketFairValue use decimal, which holds base-10 amounts such as
            /// 0.10 exactly, without binary rounding.
            /// </summary>
            private Nullable<decimal> _GiftAmount;
            private Nullable<bool> _RecurringGiftFlag;
            private Nullable<bool> _AnonymousFlag;
            private string _ListDonorAs;
            private string _FundThankYouMessage;
            private string _GiftFrequencyCode;
            private Nullable<int> _PledgePeriods;
            private string _CurrencyCode;
            private string _MatchingGiftEmployer;
            private string _MatchingGiftEmployee;
            private string _DonorPremiumProducts;
            private Nullable<decimal> _TotalMarketFairValue;
            private string _Description;
            /// <summary>
            /// The lower-case name is kept as it stands, and the property and its reports use the
            /// same spelling.
            /// </summary>
            private Nullable<bool> _operationResult;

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
                    // Same three steps as the key setter, but no non-null rule applies here.
                    if (_NavigationKey != value)
                    {
                        ReportPropertyChanging("NavigationKey");
                        // The true flag lets null through. Clearing a NavigationKey that holds
                        // text stores null and raises both reports, unlike InternalKey above.
                        _NavigationKey = StructuralObject.SetValidValue(value, true);
                        ReportPropertyChanged("NavigationKey");
                    }
                }
            }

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
                    // An empty string and null count as different values. Replacing null with ""
                    // raises both reports and stores the empty string, and replacing "" with null
                    // does the same.
                    if (_CustomerFirstName != value)
                    {
                        ReportPropertyChanging("CustomerFirstName");
                        _CustomerFirstName = StructuralObject.SetValidValue(value, true);
                        ReportPropertyChanged("CustomerFirstName");
                    }
                }
            }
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
                        // Each setter reports under its own property name. Copying this block for
                        // a new property means changing the field and both name strings together.
                        ReportPropertyChanging("CustomerLabelName");
                        _CustomerLabelName = StructuralObject.SetValidValue(value, true);
                        ReportPropertyChanged("CustomerLabelName");
                    }
                }
            }
        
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
                    // The value is stored exactly as given. No format or length is checked before
                    // it is written.
                    if (_TaxID != value)
                    {
                        ReportPropertyChanging("TaxID");
                        _TaxID = StructuralObject.SetValidValue(value, true);
                        ReportPropertyChanged("TaxID");
                    }
                }
            }
        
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
                    // No trimming or normalisation happens, so "A1" and "A1 " count as different
                    // values and each is stored as given.
                    if (_OrderNumber != value)
                    {
                        ReportPropertyChanging("OrderNumber");
                        _OrderNumber = StructuralObject.SetValidValue(value, true);
                        ReportPropertyChanged("OrderNumber");
                    }
                }
            }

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
                    // Plain int comparison. Because the field starts at 0, setting 0 on a fresh
                    // object raises nothing, while setting 1 raises both reports.
                    if (_OrderLineNumber != value)
                    {
                        ReportPropertyChanging("OrderLineNumber");
                        // The int overload of SetValidValue takes no nullability flag and returns
                        // its argument, so any int, zero or negative included, is stored.
                        _OrderLineNumber = StructuralObject.SetValidValue(value);
                        ReportPropertyChanged("OrderLineNumber");
                    }
                }
            }
        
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
                    // The whole address is one string, so changing any character in it counts as a
                    // change and raises both reports.
                    if (_CustomerBillingAddress != value)
                    {
                        ReportPropertyChanging("CustomerBillingAddress");
                        _CustomerBillingAddress = StructuralObject.SetValidValue(value, true);
                        ReportPropertyChanged("CustomerBillingAddress");
                    }
                }
            }
        
            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            [DataMemberAttribute()]
            public Nullable<long> ProductId
            {
                get
                {
                    return _ProductId;
                }
                set
                {
                    // Lifted comparison on Nullable<long>. Null against 5 is a change and null
                    // against null is not, so setting null on an unset ProductId raises no
                    // reports.
                    if (_ProductId != value)
                    {
                        ReportPropertyChanging("ProductId");
                        // The Nullable overload of SetValidValue has no nullability flag and
                        // returns the value it receives, so null and any long are both stored.
                        _ProductId = StructuralObject.SetValidValue(value);
                        ReportPropertyChanged("ProductId");
                    }
                }
            }
        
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
                    // Nothing ties this code to ProductId; the two setters run independently and
                    // can be called in either order.
                    if (_ProductTypeCode != value)
                    {
                        ReportPropertyChanging("ProductTypeCode");
                        _ProductTypeCode = StructuralObject.SetValidValue(value, true);
                        ReportPropertyChanged("ProductTypeCode");
                    }
                }
            }
        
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
                    // FundDescription and FundCode are separate fields with separate reports.
                    // Setting one never updates the other.
                    if (_FundDescription != value)
                    {
                        ReportPropertyChanging("FundDescription");
                        _FundDescription = StructuralObject.SetValidValue(value, true);
                        ReportPropertyChanged("FundDescription");
                    }
                }
            }
        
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
                    // Campaign code and description follow the same rule as the fund pair: each is
                    // compared and stored on its own.
                    if (_CampaignCode != value)
                    {
                        ReportPropertyChanging("CampaignCode");
                        _CampaignCode = StructuralObject.SetValidValue(value, true);
                        ReportPropertyChanged("CampaignCode");
                    }
                }
            }
        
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
                    // TributeTypeCode, TributeTypeDescription and InTributeToDesc are independent.
                    // Setting the code to null leaves both description fields as they were.
                    if (_TributeTypeCode != value)
                    {
                        ReportPropertyChanging("TributeTypeCode");
                        _TributeTypeCode = StructuralObject.SetValidValue(value, true);
                        ReportPropertyChanged("TributeTypeCode");
                    }
                }
            }
        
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
                    // Null is accepted here as in the other optional strings, so clearing this
                    // text raises both reports and stores null.
                    if (_InTributeToDesc != value)
                    {
                        ReportPropertyChanging("InTributeToDesc");
                        _InTributeToDesc = StructuralObject.SetValidValue(value, true);
                        ReportPropertyChanged("InTributeToDesc");
                    }
                }
            }
        
            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            [DataMemberAttribute()]
            public Nullable<decimal> GiftAmount
            {
                get
                {
                    return _GiftAmount;
                }
                set
                {
                    // Decimal equality compares numeric value, not scale. Setting 25.00m when the
                    // field holds 25.0m is not a change, so the stored value keeps its scale of
                    // one digit.
                    if (_GiftAmount != value)
                    {
                        ReportPropertyChanging("GiftAmount");
                        // SetValidValue keeps the decimal as passed, with no rounding, so 10.005m
                        // is stored as 10.005.
                        _GiftAmount = StructuralObject.SetValidValue(value);
                        ReportPropertyChanged("GiftAmount");
                    }
                }
            }
        
            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            [DataMemberAttribute()]
            public Nullable<bool> RecurringGiftFlag
            {
                get
                {
                    return _RecurringGiftFlag;
                }
                set
                {
                    // The flag has three states: null, false and true. Moving from null to false
                    // is a change and raises both reports, while false to false is not.
                    if (_RecurringGiftFlag != value)
                    {
                        ReportPropertyChanging("RecurringGiftFlag");
                        _RecurringGiftFlag = StructuralObject.SetValidValue(value);
                        ReportPropertyChanged("RecurringGiftFlag");
                    }
                }
            }
        
            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            [DataMemberAttribute()]
            public Nullable<bool> AnonymousFlag
            {
                get
                {
                    return _AnonymousFlag;
                }
                set
                {
                    // This flag and ListDonorAs are stored separately. Neither setter reads or
                    // changes the other.
                    if (_AnonymousFlag != value)
                    {
                        ReportPropertyChanging("AnonymousFlag");
                        _AnonymousFlag = StructuralObject.SetValidValue(value);
                        ReportPropertyChanged("AnonymousFlag");
                    }
                }
            }
        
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
                    // The listing text is stored as given, with null accepted, whatever
                    // AnonymousFlag holds.
                    if (_ListDonorAs != value)
                    {
                        ReportPropertyChanging("ListDonorAs");
                        _ListDonorAs = StructuralObject.SetValidValue(value, true);
                        ReportPropertyChanged("ListDonorAs");
                    }
                }
            }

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
                    // Null, empty and any text are each accepted and compared by value before
                    // storing.
                    if (_FundThankYouMessage != value)
                    {
                        ReportPropertyChanging("FundThankYouMessage");
                        _FundThankYouMessage = StructuralObject.SetValidValue(value, true);
                        ReportPropertyChanged("FundThankYouMessage");
                    }
                }
            }
        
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
                    // GiftFrequencyCode, PledgePeriods and RecurringGiftFlag are stored
                    // independently. No setter checks that they agree with one another.
                    if (_GiftFrequencyCode != value)
                    {
                        ReportPropertyChanging("GiftFrequencyCode");
                        _GiftFrequencyCode = StructuralObject.SetValidValue(value, true);
                        ReportPropertyChanged("GiftFrequencyCode");
                    }
                }
            }
        
            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            [DataMemberAttribute()]
            public Nullable<int> PledgePeriods
            {
                get
                {
                    return _PledgePeriods;
                }
                set
                {
                    // Any int is accepted, including 0 or a negative count, and null clears the
                    // value. Only equality with the current value is checked before the reports.
                    if (_PledgePeriods != value)
                    {
                        ReportPropertyChanging("PledgePeriods");
                        _PledgePeriods = StructuralObject.SetValidValue(value);
                        ReportPropertyChanged("PledgePeriods");
                    }
                }
            }
        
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
                    // String comparison is ordinal and case-sensitive, so changing "usd" to "USD"
                    // counts as a change and raises both reports.
                    if (_CurrencyCode != value)
                    {
                        ReportPropertyChanging("CurrencyCode");
                        _CurrencyCode = StructuralObject.SetValidValue(value, true);
                        ReportPropertyChanged("CurrencyCode");
                    }
                }
            }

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
                    // Employer and employee text for matching gifts are separate fields. Setting
                    // one leaves the other untouched.
                    if (_MatchingGiftEmployer != value)
                    {
                        ReportPropertyChanging("MatchingGiftEmployer");
                        _MatchingGiftEmployer = StructuralObject.SetValidValue(value, true);
                        ReportPropertyChanged("MatchingGiftEmployer");
                    }
                }
            }
        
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
                    // Premium products are held as one string, so the comparison and the change
                    // reports cover the whole text at once.
                    if (_DonorPremiumProducts != value)
                    {
                        ReportPropertyChanging("DonorPremiumProducts");
                        _DonorPremiumProducts = StructuralObject.SetValidValue(value, true);
                        ReportPropertyChanged("DonorPremiumProducts");
                    }
                }
            }
        
            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            [DataMemberAttribute()]
            public Nullable<decimal> TotalMarketFairValue
            {
                get
                {
                    return _TotalMarketFairValue;
                }
                set
                {
                    // Comparison is by numeric value, so 0m and 0.00m are equal. Setting 0 on an
                    // unset field still counts as a change, because the field starts as null.
                    if (_TotalMarketFairValue != value)
                    {
                        ReportPropertyChanging("TotalMarketFairValue");
                        _TotalMarketFairValue = StructuralObject.SetValidValue(value);
                        ReportPropertyChanged("TotalMarketFairValue");
                    }
                }
            }
        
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
                    // Optional text like the other descriptions, with null accepted and compared
                    // by value.
                    if (_Description != value)
                    {
                        ReportPropertyChanging("Description");
                        _Description = StructuralObject.SetValidValue(value, true);
                        ReportPropertyChanged("Description");
                    }
                }
            }

            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            [DataMemberAttribute()]
            public Nullable<bool> operationResult
            {
                get
                {
                    return _operationResult;
                }
                set
                {
                    // Lifted comparison on Nullable<bool>. Setting true over false, or false over
                    // null, runs the reports and the store, while repeating the current value does
                    // nothing.
                    if (_operationResult != value)
                    {
                        ReportPropertyChanging("operationResult");
                        // The Nullable<bool> overload of SetValidValue returns the value
                        // unchanged, so null, false and true are all stored.
                        _operationResult = StructuralObject.SetValidValue(value);
                        ReportPropertyChanged("operationResult");
                    }
                }
            }
        }
    }
