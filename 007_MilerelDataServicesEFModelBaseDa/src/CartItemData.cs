// Entity class that this model names; it was declared only in the OBNORA model, from which it is taken.
using System;
using System.ComponentModel;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Xml.Serialization;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// Entity type bound by name to the conceptual-model type CartItemData in the given namespace,
    /// so the NamespaceName and Name strings must match the model exactly. Serializable allows
    /// binary serialization, and DataContract with IsReference=true makes the data-contract
    /// serializer write each instance once and refer back to it afterwards. That lets an object
    /// graph in which this item and its ShoppingCartItems parent point at each other be serialized
    /// without looping.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="CartItemData")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class CartItemData : BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new CartItemData object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="productId">Initial value of the ProductId property.</param>
        /// <param name="shipMasterCustomerId">Initial value of the ShipMasterCustomerId property.</param>
        /// <param name="shipSubCustomerId">Initial value of the ShipSubCustomerId property.</param>
        /// <param name="rateStructure">Initial value of the RateStructure property.</param>
        /// <param name="rateCode">Initial value of the RateCode property.</param>
        /// <param name="quantity">Initial value of the Quantity property.</param>
        /// <param name="subsystem">Initial value of the Subsystem property.</param>
        /// <param name="amount">Initial value of the Amount property.</param>
        /// <param name="umbrellaProductId">Initial value of the UmbrellaProductId property.</param>
        /// <param name="qualifiedRateStructures">Initial value of the QualifiedRateStructures property.</param>
        /// <param name="alwaysRenewFlag">Initial value of the AlwaysRenewFlag property.</param>
        /// <param name="deliveryMethodCode">Initial value of the DeliveryMethodCode property.</param>
        /// <param name="optedOutFlag">Initial value of the OptedOutFlag property.</param>
        /// <param name="membershipStartDate">Initial value of the MembershipStartDate property.</param>
        /// <param name="membershipEndDate">Initial value of the MembershipEndDate property.</param>
        /// <param name="anonymousUserId">Initial value of the AnonymousUserId property.</param>
        /// <param name="uniqueID">Initial value of the UniqueID property.</param>
        /// <param name="shipLabelName">Initial value of the ShipLabelName property.</param>
        /// <param name="orderLineNumber">Initial value of the OrderLineNumber property.</param>
        /// <param name="directPriceUpdateFlag">Initial value of the DirectPriceUpdateFlag property.</param>
        /// <param name="workflowId">Initial value of the WorkflowId property.</param>
        /// <param name="workflowName">Initial value of the WorkflowName property.</param>
        /// <param name="awardNomineeNominationId">Initial value of the AwardNomineeNominationId property.</param>
        /// <param name="marketCode">Initial value of the MarketCode property.</param>
        /// <param name="wishListFlag">Initial value of the WishListFlag property.</param>
        /// <param name="umbrellaOptionProductId">Initial value of the UmbrellaOptionProductId property.</param>
        /// <param name="anonymousFlag">Initial value of the AnonymousFlag property.</param>
        /// <param name="appealCode">Initial value of the AppealCode property.</param>
        /// <param name="inTributeToDescription">Initial value of the InTributeToDescription property.</param>
        /// <param name="listDonorAs">Initial value of the ListDonorAs property.</param>
        /// <param name="matchingGiftCompanyName">Initial value of the MatchingGiftCompanyName property.</param>
        /// <param name="matchingGiftEmployeeName">Initial value of the MatchingGiftEmployeeName property.</param>
        /// <param name="pledgePeriods">Initial value of the PledgePeriods property.</param>
        /// <param name="recurringGiftFlag">Initial value of the RecurringGiftFlag property.</param>
        /// <param name="tributeTypeCode">Initial value of the TributeTypeCode property.</param>
        /// <param name="payFrequencyCode">Initial value of the PayFrequencyCode property.</param>
        /// <param name="isFundraisingProduct">Initial value of the IsFundraisingProduct property.</param>
        /// <param name="pledgeFrequency">Initial value of the PledgeFrequency property.</param>
        public static CartItemData CreateCartItemData(global::System.String internalKey, global::System.String navigationKey, global::System.Int64 productId, global::System.String shipMasterCustomerId, global::System.Int32 shipSubCustomerId, global::System.String rateStructure, global::System.String rateCode, global::System.Int32 quantity, global::System.String subsystem, global::System.Decimal amount, global::System.Int64 umbrellaProductId, global::System.String qualifiedRateStructures, global::System.Boolean alwaysRenewFlag, global::System.String deliveryMethodCode, global::System.Boolean optedOutFlag, global::System.DateTime membershipStartDate, global::System.DateTime membershipEndDate, global::System.String anonymousUserId, global::System.Int64 uniqueID, global::System.String shipLabelName, global::System.Int32 orderLineNumber, global::System.Boolean directPriceUpdateFlag, global::System.String workflowId, global::System.String workflowName, global::System.Int64 awardNomineeNominationId, global::System.String marketCode, global::System.Boolean wishListFlag, global::System.Int64 umbrellaOptionProductId, global::System.Boolean anonymousFlag, global::System.String appealCode, global::System.String inTributeToDescription, global::System.String listDonorAs, global::System.String matchingGiftCompanyName, global::System.String matchingGiftEmployeeName, global::System.Int32 pledgePeriods, global::System.Boolean recurringGiftFlag, global::System.String tributeTypeCode, global::System.String payFrequencyCode, global::System.Boolean isFundraisingProduct, global::System.String pledgeFrequency)
        {
            // Builds the entity with the parameterless constructor and then assigns every value
            // through the public setters rather than the backing fields. Each assignment therefore
            // passes the equality guard, SetValidValue and the change-notification calls, just as
            // a later edit would. The object is not added to or attached to any context here, so
            // the caller must do that before it can be saved or take part in relationships.
            CartItemData cartItemData = new CartItemData();
            // The key goes first, but order has no effect on the result because no setter reads
            // another property. _InternalKey starts null, so a null internalKey equals the field,
            // fails the guard, and never reaches SetValidValue's null check. The check fires only
            // when a non-null key is later replaced with null.
            cartItemData.InternalKey = internalKey;
            cartItemData.NavigationKey = navigationKey;
            // _ProductId starts at 0, so passing 0 fails the guard and raises no notifications,
            // but the value read back is 0 either way.
            cartItemData.ProductId = productId;
            cartItemData.ShipMasterCustomerId = shipMasterCustomerId;
            // The parameter is a plain int assigned to an int? property, so the factory can never
            // leave ShipSubCustomerId null. Passing 0 stores 0, because the lifted comparison
            // treats the initial null and 0 as different. To get null, set the property after
            // creation.
            cartItemData.ShipSubCustomerId = shipSubCustomerId;
            cartItemData.RateStructure = rateStructure;
            cartItemData.RateCode = rateCode;
            // Same widening as above: quantity 0 is stored as 0, not null, and no range check
            // applies, so negative quantities are accepted unchanged.
            cartItemData.Quantity = quantity;
            cartItemData.Subsystem = subsystem;
            // A decimal widened to decimal?. The factory always stores a number here, for example
            // 0m for a zero amount, and never a null amount.
            cartItemData.Amount = amount;
            cartItemData.UmbrellaProductId = umbrellaProductId;
            cartItemData.QualifiedRateStructures = qualifiedRateStructures;
            // Every Boolean flag parameter is non-nullable while its property is bool?, so an item
            // built here always has true or false in each flag and never the third, null state.
            cartItemData.AlwaysRenewFlag = alwaysRenewFlag;
            cartItemData.DeliveryMethodCode = deliveryMethodCode;
            cartItemData.OptedOutFlag = optedOutFlag;
            // The DateTime parameters cannot be null. A caller with no date has to pass something
            // such as DateTime.MinValue, which is then stored as a real value instead of leaving
            // the column empty.
            cartItemData.MembershipStartDate = membershipStartDate;
            // Nothing compares this with MembershipStartDate, so an end date earlier than the
            // start date is accepted.
            cartItemData.MembershipEndDate = membershipEndDate;
            cartItemData.AnonymousUserId = anonymousUserId;
            // Widened from long to long?, so UniqueID is always set by the factory, with 0 stored
            // when 0 is passed.
            cartItemData.UniqueID = uniqueID;
            cartItemData.ShipLabelName = shipLabelName;
            cartItemData.OrderLineNumber = orderLineNumber;
            cartItemData.DirectPriceUpdateFlag = directPriceUpdateFlag;
            cartItemData.WorkflowId = workflowId;
            cartItemData.WorkflowName = workflowName;
            // Like the other Int64 identifiers in this list (UmbrellaProductId,
            // UmbrellaOptionProductId), the value is only stored. Nothing checks that it refers to
            // an existing row.
            cartItemData.AwardNomineeNominationId = awardNomineeNominationId;
            cartItemData.MarketCode = marketCode;
            cartItemData.WishListFlag = wishListFlag;
            cartItemData.UmbrellaOptionProductId = umbrellaOptionProductId;
            cartItemData.AnonymousFlag = anonymousFlag;
            cartItemData.AppealCode = appealCode;
            cartItemData.InTributeToDescription = inTributeToDescription;
            cartItemData.ListDonorAs = listDonorAs;
            cartItemData.MatchingGiftCompanyName = matchingGiftCompanyName;
            cartItemData.MatchingGiftEmployeeName = matchingGiftEmployeeName;
            // PledgePeriods is widened to int? with no range check, so 0 or negative counts are
            // stored as given.
            cartItemData.PledgePeriods = pledgePeriods;
            cartItemData.RecurringGiftFlag = recurringGiftFlag;
            cartItemData.TributeTypeCode = tributeTypeCode;
            cartItemData.PayFrequencyCode = payFrequencyCode;
            cartItemData.IsFundraisingProduct = isFundraisingProduct;
            cartItemData.PledgeFrequency = pledgeFrequency;
            // The returned object is detached, and every property has been assigned, including the
            // nullable ones, which hold the passed values rather than null.
            return cartItemData;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// EntityKeyProperty=true makes InternalKey the entity key in the model, and
        /// IsNullable=false marks it required there. It is the only scalar property here flagged as
        /// a key.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // String inequality compares contents ordinally and case-sensitively. Assigning an
                // equal string therefore raises nothing, while "abc" to "ABC" counts as a change.
                // Two nulls compare equal.
                if (_InternalKey != value)
                {
                    // Announcing the change before the field is overwritten and again after it is
                    // written lets anything listening through the base class see the old value
                    // first and the new one second. Both calls sit inside the guard, so an
                    // unchanged assignment is silent.
                    ReportPropertyChanging("InternalKey");
                    // The false argument makes SetValidValue throw (a ConstraintException) when
                    // value is null. This is the only string setter in the class that passes
                    // false; every other string setter accepts null.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Holds the key value. It is null on a fresh instance until a setter or the factory
        /// assigns it.
        /// </summary>
        private global::System.String _InternalKey;
        
        /// <summary>
        /// An optional string: IsNullable=true in the model, and the setter below passes true, so
        /// null is stored without error.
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
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // With true as the second argument, SetValidValue returns the string
                    // unchanged, null included, so this call performs no check for nullable
                    // strings.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        /// <summary>
        /// Null until assigned. Empty and null are different values here, and switching between
        /// them passes the guard.
        /// </summary>
        private global::System.String _NavigationKey;
        
        /// <summary>
        /// The only required non-key value-type property: Int64, not nullable, with
        /// IsNullable=false in the model.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int64 ProductId
        {
            get
            {
                return _ProductId;
            }
            set
            {
                // Plain long comparison: any numeric difference raises notifications, and
                // re-assigning the current value does not.
                if (_ProductId != value)
                {
                    ReportPropertyChanging("ProductId");
                    // For a non-nullable value type, SetValidValue does no null check and hands
                    // back the value as given.
                    _ProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductId");
                }
            }
        }
        /// <summary>
        /// Defaults to 0 on a new instance, so an entity never assigned a product has ProductId 0.
        /// </summary>
        private global::System.Int64 _ProductId;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ShipMasterCustomerId
        {
            get
            {
                return _ShipMasterCustomerId;
            }
            set
            {
                if (_ShipMasterCustomerId != value)
                {
                    ReportPropertyChanging("ShipMasterCustomerId");
                    _ShipMasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipMasterCustomerId");
                }
            }
        }
        private global::System.String _ShipMasterCustomerId;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Int32? ShipSubCustomerId
        {
            get
            {
                return _ShipSubCustomerId;
            }
            set
            {
                // The lifted != on int? treats null and any number as different and two nulls as
                // equal. Clearing from 3 to null therefore raises both notifications, while
                // assigning null to a null field raises none.
                if (_ShipSubCustomerId != value)
                {
                    ReportPropertyChanging("ShipSubCustomerId");
                    // SetValidValue for int? returns its argument, null included, so null is a
                    // legal stored value.
                    _ShipSubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShipSubCustomerId");
                }
            }
        }
        private global::System.Int32? _ShipSubCustomerId;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String RateStructure
        {
            get
            {
                return _RateStructure;
            }
            set
            {
                // Same ordinal, case-sensitive guard as the other string properties, so whitespace
                // or case differences count as a change.
                if (_RateStructure != value)
                {
                    ReportPropertyChanging("RateStructure");
                    _RateStructure = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateStructure");
                }
            }
        }
        private global::System.String _RateStructure;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    // Null is accepted and stored. The setter does no format or length check on
                    // the code.
                    _RateCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateCode");
                }
            }
        }
        private global::System.String _RateCode;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Int32? Quantity
        {
            get
            {
                return _Quantity;
            }
            set
            {
                // Going from null to 0 passes the guard because the lifted comparison sees null
                // and 0 as different, so even a zero quantity on a fresh instance is reported as a
                // change.
                if (_Quantity != value)
                {
                    ReportPropertyChanging("Quantity");
                    // No clamping or sign check is applied. A value such as -2 is stored and
                    // reported like any other.
                    _Quantity = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Quantity");
                }
            }
        }
        private global::System.Int32? _Quantity;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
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
                    // Only the change notifications and SetValidValue run here. Any meaning of the
                    // subsystem value is left to callers.
                    _Subsystem = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Subsystem");
                }
            }
        }
        private global::System.String _Subsystem;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Decimal? Amount
        {
            get
            {
                return _Amount;
            }
            set
            {
                // Decimal equality ignores scale. If 1.0m is stored and 1.00m is assigned, the
                // values compare equal, the guard is false, nothing is reported, and the field
                // keeps the 1.0m representation with its original scale.
                if (_Amount != value)
                {
                    ReportPropertyChanging("Amount");
                    // SetValidValue returns the decimal unchanged, so no rounding happens here.
                    // Any rounding to the column's precision happens outside this class.
                    _Amount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Amount");
                }
            }
        }
        /// <summary>
        /// Null on a new instance that was not created through the factory.
        /// </summary>
        private global::System.Decimal? _Amount;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Int64? UmbrellaProductId
        {
            get
            {
                return _UmbrellaProductId;
            }
            set
            {
                // The same lifted comparison as the other nullable numbers: null and 0 differ, and
                // two nulls are equal.
                if (_UmbrellaProductId != value)
                {
                    ReportPropertyChanging("UmbrellaProductId");
                    _UmbrellaProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UmbrellaProductId");
                }
            }
        }
        private global::System.Int64? _UmbrellaProductId;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String QualifiedRateStructures
        {
            get
            {
                return _QualifiedRateStructures;
            }
            set
            {
                if (_QualifiedRateStructures != value)
                {
                    ReportPropertyChanging("QualifiedRateStructures");
                    // The string is stored whole. Nothing in this class splits or checks its
                    // contents.
                    _QualifiedRateStructures = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("QualifiedRateStructures");
                }
            }
        }
        private global::System.String _QualifiedRateStructures;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Boolean? AlwaysRenewFlag
        {
            get
            {
                return _AlwaysRenewFlag;
            }
            set
            {
                // Lifted bool? comparison: false to null is a change and null to null is not, so
                // clearing a false flag raises notifications.
                if (_AlwaysRenewFlag != value)
                {
                    ReportPropertyChanging("AlwaysRenewFlag");
                    _AlwaysRenewFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AlwaysRenewFlag");
                }
            }
        }
        private global::System.Boolean? _AlwaysRenewFlag;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String DeliveryMethodCode
        {
            get
            {
                return _DeliveryMethodCode;
            }
            set
            {
                if (_DeliveryMethodCode != value)
                {
                    ReportPropertyChanging("DeliveryMethodCode");
                    _DeliveryMethodCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DeliveryMethodCode");
                }
            }
        }
        private global::System.String _DeliveryMethodCode;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Boolean? OptedOutFlag
        {
            get
            {
                return _OptedOutFlag;
            }
            set
            {
                // The same three-state comparison as AlwaysRenewFlag: assigning null over false
                // passes the guard.
                if (_OptedOutFlag != value)
                {
                    ReportPropertyChanging("OptedOutFlag");
                    _OptedOutFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OptedOutFlag");
                }
            }
        }
        private global::System.Boolean? _OptedOutFlag;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.DateTime? MembershipStartDate
        {
            get
            {
                return _MembershipStartDate;
            }
            set
            {
                // DateTime equality compares only the tick count and ignores Kind. A Utc value
                // replaced by a Local value with the same ticks fails this guard, so the new Kind
                // is neither stored nor reported.
                if (_MembershipStartDate != value)
                {
                    ReportPropertyChanging("MembershipStartDate");
                    // SetValidValue returns the DateTime as given. No range or Kind conversion is
                    // applied here.
                    _MembershipStartDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MembershipStartDate");
                }
            }
        }
        private global::System.DateTime? _MembershipStartDate;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.DateTime? MembershipEndDate
        {
            get
            {
                return _MembershipEndDate;
            }
            set
            {
                // Same tick-only comparison as MembershipStartDate. The setter does not check this
                // date against the start date.
                if (_MembershipEndDate != value)
                {
                    ReportPropertyChanging("MembershipEndDate");
                    _MembershipEndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MembershipEndDate");
                }
            }
        }
        /// <summary>
        /// Null until assigned, which stands apart from DateTime.MinValue; the factory always
        /// replaces it with a concrete date.
        /// </summary>
        private global::System.DateTime? _MembershipEndDate;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String AnonymousUserId
        {
            get
            {
                return _AnonymousUserId;
            }
            set
            {
                if (_AnonymousUserId != value)
                {
                    ReportPropertyChanging("AnonymousUserId");
                    // Null is accepted, and the value is stored exactly as given with no trimming
                    // or normalising.
                    _AnonymousUserId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AnonymousUserId");
                }
            }
        }
        private global::System.String _AnonymousUserId;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Int64? UniqueID
        {
            get
            {
                return _UniqueID;
            }
            set
            {
                // The lifted long? comparison means 0 and null are different, so a fresh instance
                // that receives 0 reports a change.
                if (_UniqueID != value)
                {
                    ReportPropertyChanging("UniqueID");
                    _UniqueID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UniqueID");
                }
            }
        }
        private global::System.Int64? _UniqueID;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ShipLabelName
        {
            get
            {
                return _ShipLabelName;
            }
            set
            {
                if (_ShipLabelName != value)
                {
                    ReportPropertyChanging("ShipLabelName");
                    _ShipLabelName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipLabelName");
                }
            }
        }
        private global::System.String _ShipLabelName;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Int32? OrderLineNumber
        {
            get
            {
                return _OrderLineNumber;
            }
            set
            {
                // A plain nullable int comparison. No sequencing or uniqueness of line numbers is
                // checked here.
                if (_OrderLineNumber != value)
                {
                    ReportPropertyChanging("OrderLineNumber");
                    _OrderLineNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderLineNumber");
                }
            }
        }
        private global::System.Int32? _OrderLineNumber;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Boolean? DirectPriceUpdateFlag
        {
            get
            {
                return _DirectPriceUpdateFlag;
            }
            set
            {
                // The same three-state lifted comparison as the other flags.
                if (_DirectPriceUpdateFlag != value)
                {
                    ReportPropertyChanging("DirectPriceUpdateFlag");
                    _DirectPriceUpdateFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DirectPriceUpdateFlag");
                }
            }
        }
        private global::System.Boolean? _DirectPriceUpdateFlag;
        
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
                // Ordinal, case-sensitive string guard: changing only the case of the identifier
                // is still reported as a change.
                if (_WorkflowId != value)
                {
                    ReportPropertyChanging("WorkflowId");
                    _WorkflowId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("WorkflowId");
                }
            }
        }
        private global::System.String _WorkflowId;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String WorkflowName
        {
            get
            {
                return _WorkflowName;
            }
            set
            {
                if (_WorkflowName != value)
                {
                    ReportPropertyChanging("WorkflowName");
                    // Stored independently of WorkflowId. Nothing here keeps the two consistent.
                    _WorkflowName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("WorkflowName");
                }
            }
        }
        private global::System.String _WorkflowName;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Int64? AwardNomineeNominationId
        {
            get
            {
                return _AwardNomineeNominationId;
            }
            set
            {
                // Lifted comparison on long?: null to 0 is a change, 0 to 0 is not.
                if (_AwardNomineeNominationId != value)
                {
                    ReportPropertyChanging("AwardNomineeNominationId");
                    _AwardNomineeNominationId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AwardNomineeNominationId");
                }
            }
        }
        private global::System.Int64? _AwardNomineeNominationId;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String MarketCode
        {
            get
            {
                return _MarketCode;
            }
            set
            {
                if (_MarketCode != value)
                {
                    ReportPropertyChanging("MarketCode");
                    // Ordinal, case-sensitive guard, the same as the other codes.
                    _MarketCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MarketCode");
                }
            }
        }
        private global::System.String _MarketCode;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Boolean? WishListFlag
        {
            get
            {
                return _WishListFlag;
            }
            set
            {
                if (_WishListFlag != value)
                {
                    ReportPropertyChanging("WishListFlag");
                    // A three-state flag with the same null-versus-false behaviour as the other
                    // bool? properties.
                    _WishListFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("WishListFlag");
                }
            }
        }
        private global::System.Boolean? _WishListFlag;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Int64? UmbrellaOptionProductId
        {
            get
            {
                return _UmbrellaOptionProductId;
            }
            set
            {
                if (_UmbrellaOptionProductId != value)
                {
                    ReportPropertyChanging("UmbrellaOptionProductId");
                    // The value is stored as given, with no link checked against
                    // UmbrellaProductId.
                    _UmbrellaOptionProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UmbrellaOptionProductId");
                }
            }
        }
        private global::System.Int64? _UmbrellaOptionProductId;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Boolean? AnonymousFlag
        {
            get
            {
                return _AnonymousFlag;
            }
            set
            {
                if (_AnonymousFlag != value)
                {
                    ReportPropertyChanging("AnonymousFlag");
                    // Null, false and true are each stored distinctly, and clearing to null passes
                    // the guard.
                    _AnonymousFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AnonymousFlag");
                }
            }
        }
        private global::System.Boolean? _AnonymousFlag;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String AppealCode
        {
            get
            {
                return _AppealCode;
            }
            set
            {
                if (_AppealCode != value)
                {
                    ReportPropertyChanging("AppealCode");
                    // Null is allowed, and the code is stored verbatim.
                    _AppealCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AppealCode");
                }
            }
        }
        private global::System.String _AppealCode;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String InTributeToDescription
        {
            get
            {
                return _InTributeToDescription;
            }
            set
            {
                if (_InTributeToDescription != value)
                {
                    ReportPropertyChanging("InTributeToDescription");
                    // A free-text value stored exactly as given. No length limit is applied in
                    // this setter.
                    _InTributeToDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("InTributeToDescription");
                }
            }
        }
        private global::System.String _InTributeToDescription;
        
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
                    // Null is accepted. The setter does not trim or normalise the text.
                    _ListDonorAs = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ListDonorAs");
                }
            }
        }
        private global::System.String _ListDonorAs;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String MatchingGiftCompanyName
        {
            get
            {
                return _MatchingGiftCompanyName;
            }
            set
            {
                if (_MatchingGiftCompanyName != value)
                {
                    ReportPropertyChanging("MatchingGiftCompanyName");
                    // Stored without checks, and independent of MatchingGiftEmployeeName.
                    _MatchingGiftCompanyName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MatchingGiftCompanyName");
                }
            }
        }
        private global::System.String _MatchingGiftCompanyName;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String MatchingGiftEmployeeName
        {
            get
            {
                return _MatchingGiftEmployeeName;
            }
            set
            {
                if (_MatchingGiftEmployeeName != value)
                {
                    ReportPropertyChanging("MatchingGiftEmployeeName");
                    // Null is accepted; like the company name, the value is not validated.
                    _MatchingGiftEmployeeName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MatchingGiftEmployeeName");
                }
            }
        }
        private global::System.String _MatchingGiftEmployeeName;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Int32? PledgePeriods
        {
            get
            {
                return _PledgePeriods;
            }
            set
            {
                // Lifted int? guard: going from null to 0 is reported, and negative counts are not
                // rejected.
                if (_PledgePeriods != value)
                {
                    ReportPropertyChanging("PledgePeriods");
                    _PledgePeriods = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PledgePeriods");
                }
            }
        }
        private global::System.Int32? _PledgePeriods;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Boolean? RecurringGiftFlag
        {
            get
            {
                return _RecurringGiftFlag;
            }
            set
            {
                // The same three-state comparison as the other flags, with no tie to PledgePeriods
                // or PayFrequencyCode.
                if (_RecurringGiftFlag != value)
                {
                    ReportPropertyChanging("RecurringGiftFlag");
                    _RecurringGiftFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RecurringGiftFlag");
                }
            }
        }
        private global::System.Boolean? _RecurringGiftFlag;
        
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
                    // Null is accepted, and the code is stored as given.
                    _TributeTypeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TributeTypeCode");
                }
            }
        }
        private global::System.String _TributeTypeCode;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String PayFrequencyCode
        {
            get
            {
                return _PayFrequencyCode;
            }
            set
            {
                if (_PayFrequencyCode != value)
                {
                    ReportPropertyChanging("PayFrequencyCode");
                    // The string is stored with no cross-check against PledgeFrequency.
                    _PayFrequencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PayFrequencyCode");
                }
            }
        }
        private global::System.String _PayFrequencyCode;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Boolean? IsFundraisingProduct
        {
            get
            {
                return _IsFundraisingProduct;
            }
            set
            {
                // The three-state flag guard: false to null and null to true are both changes.
                if (_IsFundraisingProduct != value)
                {
                    ReportPropertyChanging("IsFundraisingProduct");
                    _IsFundraisingProduct = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsFundraisingProduct");
                }
            }
        }
        private global::System.Boolean? _IsFundraisingProduct;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String PledgeFrequency
        {
            get
            {
                return _PledgeFrequency;
            }
            set
            {
                if (_PledgeFrequency != value)
                {
                    ReportPropertyChanging("PledgeFrequency");
                    // The last scalar setter. Like the other optional strings it passes true, so
                    // null is stored without error.
                    _PledgeFrequency = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PledgeFrequency");
                }
            }
        }
        /// <summary>
        /// Null until assigned. The factory always sets it, possibly to null when null is passed.
        /// </summary>
        private global::System.String _PledgeFrequency;
        #endregion
    
        #region Navigation Properties
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "AddShoppingCartItemAndQuestionnaireInputShoppingCartItemsToCartItemData", "AddShoppingCartItemAndQuestionnaireInput")]
        public AddShoppingCartItemAndQuestionnaireInput ShoppingCartItems
        {
            // XmlIgnore and SoapIgnore keep this back-reference out of XML and SOAP output, so
            // that serialization does not chase the cycle to the parent. DataMember keeps it in
            // data-contract output, where IsReference=true handles the cycle. The getter looks up
            // the EntityReference for the named relationship and target role, then returns its
            // Value: the related AddShoppingCartItemAndQuestionnaireInput, or null when the
            // reference holds no entity.
            get
            {
                // Both strings must match the relationship's full name and the role name in the
                // model exactly. The same pair is repeated in the setter and in
                // ShoppingCartItemsReference, so renaming one copy alone makes the lookup fail.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AddShoppingCartItemAndQuestionnaireInput>("Milerel.DataServices.EF.Model.Base.DataModel.AddShoppingCartItemAndQuestionnaireInputShoppingCartItemsToCartItemData", "AddShoppingCartItemAndQuestionnaireInput").Value;
            }
            // Assigning Value sets the relationship to the given entity, and assigning null
            // removes it. The relationship manager updates the related end on the other entity, so
            // callers do not set both sides.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AddShoppingCartItemAndQuestionnaireInput>("Milerel.DataServices.EF.Model.Base.DataModel.AddShoppingCartItemAndQuestionnaireInputShoppingCartItemsToCartItemData", "AddShoppingCartItemAndQuestionnaireInput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute]
        [BrowsableAttribute(false)]
        public EntityReference<AddShoppingCartItemAndQuestionnaireInput> ShoppingCartItemsReference
        {
            // Exposes the EntityReference itself rather than the related entity, so callers can
            // inspect or work with the relationship without going through the Value getter.
            // Browsable(false) hides it from designer property grids.
            get
            {
                // Uses the same relationship and role strings as ShoppingCartItems, so both
                // properties share one EntityReference instance for this entity.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AddShoppingCartItemAndQuestionnaireInput>("Milerel.DataServices.EF.Model.Base.DataModel.AddShoppingCartItemAndQuestionnaireInputShoppingCartItemsToCartItemData", "AddShoppingCartItemAndQuestionnaireInput");
            }
            set
            {
                // A null assignment is ignored rather than clearing anything, which matters during
                // deserialization when the member is absent. A non-null reference is bound to this
                // entity's relationship manager through InitializeRelatedReference instead of
                // being stored in a field.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<AddShoppingCartItemAndQuestionnaireInput>("Milerel.DataServices.EF.Model.Base.DataModel.AddShoppingCartItemAndQuestionnaireInputShoppingCartItemsToCartItemData", "AddShoppingCartItemAndQuestionnaireInput", value);
                }
            }
        }
        #endregion
    }
}
