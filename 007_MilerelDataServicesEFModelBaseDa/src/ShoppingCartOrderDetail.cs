/*
 * Defines an Entity Framework entity type mapped as ShoppingCartOrderDetail: a flat set of
 * nullable scalar columns, one string key, and links to collections of components, DCD files and
 * validation issues, plus one summary output. A static factory builds a populated instance by
 * pushing each argument through the same public setters that later edits use. Every scalar setter
 * compares the incoming value with its private backing field and returns early when they are
 * equal. Otherwise it brackets the write with the changing and changed reports inherited from
 * BusinessEntity, validating the value in between. The navigation members hold no state of their
 * own; they read and write through the relationship manager reached by casting this instance to
 * IEntityWithRelationships, addressed by relationship name and role strings that must match the
 * attributes above them.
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
    /// Three serialization schemes are enabled at once: Serializable for runtime serialization,
    /// DataContract for the data contract serializer, and the Xml attributes on the navigation
    /// members for XmlSerializer. IsReference=true makes the data contract serializer write each
    /// instance once and refer back to it by id. That lets a graph in which this detail and a
    /// related entity point at each other be written without endless recursion. The namespace and
    /// name given to EdmEntityType resolve against the same conceptual model as the relationship
    /// strings further down, so they have to stay in step.
    /// </summary>
    [Serializable]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="ShoppingCartOrderDetail")]
    [DataContract(IsReference=true)]
    public class ShoppingCartOrderDetail : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new ShoppingCartOrderDetail object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="OrderNumber">Initial value of the OrderNumber property.</param>
        /// <param name="OrderLineNumber">Initial value of the OrderLineNumber property.</param>
        /// <param name="RelatedLineNumber">Initial value of the RelatedLineNumber property.</param>
        /// <param name="ShipMasterCustomerID">Initial value of the ShipMasterCustomerID property.</param>
        /// <param name="ShipSubCustomerID">Initial value of the ShipSubCustomerID property.</param>
        /// <param name="ShipCustomerName">Initial value of the ShipCustomerName property.</param>
        /// <param name="ShipAddressID">Initial value of the ShipAddressID property.</param>
        /// <param name="ShipAddressTypeCode">Initial value of the ShipAddressTypeCode property.</param>
        /// <param name="ShipAddressStatusCode">Initial value of the ShipAddressStatusCode property.</param>
        /// <param name="ShipAddress">Initial value of the ShipAddress property.</param>
        /// <param name="ProductID">Initial value of the ProductID property.</param>
        /// <param name="UmbrellaProductID">Initial value of the UmbrellaProductID property.</param>
        /// <param name="Description">Initial value of the Description property.</param>
        /// <param name="Subsystem">Initial value of the Subsystem property.</param>
        /// <param name="Quantity">Initial value of the Quantity property.</param>
        /// <param name="UnitPrice">Initial value of the UnitPrice property.</param>
        /// <param name="TotalAmount">Initial value of the TotalAmount property.</param>
        /// <param name="PackageUnitPrice">Initial value of the PackageUnitPrice property.</param>
        /// <param name="RateCodeDescription">Initial value of the RateCodeDescription property.</param>
        /// <param name="Status">Initial value of the Status property.</param>
        /// <param name="ShoppingCartTag">Initial value of the ShoppingCartTag property.</param>
        /// <param name="BeginDate">Initial value of the BeginDate property.</param>
        /// <param name="EndDate">Initial value of the EndDate property.</param>
        /// <param name="DeliveryMethodCode">Initial value of the DeliveryMethodCode property.</param>
        /// <param name="ShipViaCode">Initial value of the ShipViaCode property.</param>
        /// <param name="ShipViaDescription">Initial value of the ShipViaDescription property.</param>
        /// <param name="SegmentQualifier1">Initial value of the SegmentQualifier1 property.</param>
        /// <param name="SegmentName">Initial value of the SegmentName property.</param>
        /// <param name="UmbrellaOption1">Initial value of the UmbrellaOption1 property.</param>
        /// <param name="UmbrellaOption2">Initial value of the UmbrellaOption2 property.</param>
        /// <param name="OnlineContentURL">Initial value of the OnlineContentURL property.</param>
        /// <param name="AllowHotelReservation">Initial value of the AllowHotelReservation property.</param>
        /// <param name="ShippableItem">Initial value of the ShippableItem property.</param>
        /// <param name="BillMeLater">Initial value of the BillMeLater property.</param>
        /// <param name="TimeZoneId">Initial value of the TimeZoneId property.</param>
        /// <param name="FacilityAddress">Initial value of the FacilityAddress property.</param>
        /// <param name="MeetingLocation">Initial value of the MeetingLocation property.</param>
        /// <param name="ParentProductID">Initial value of the ParentProductID property.</param>
        /// <param name="ProductURL">Initial value of the ProductURL property.</param>
        /// <param name="IsProductWebEnabled">Initial value of the IsProductWebEnabled property.</param>
        /// <param name="NomineeLastFirstName">Initial value of the NomineeLastFirstName property.</param>
        /// <param name="EligibleForFreeShipping">Initial value of the EligibleForFreeShipping property.</param>
        /// <param name="PackageDiscountPct">Initial value of the PackageDiscountPct property.</param>
        /// <param name="ShipAddressShort">Initial value of the ShipAddressShort property.</param>
        /// <param name="TributeTypeCode">Initial value of the TributeTypeCode property.</param>
        /// <param name="InTributeToDesc">Initial value of the InTributeToDesc property.</param>
        /// <param name="PayFrequencyCode">Initial value of the PayFrequencyCode property.</param>
        /// <param name="PledgePeriods">Initial value of the PledgePeriods property.</param>
        /// <param name="RecurringGiftFlag">Initial value of the RecurringGiftFlag property.</param>
        /// <param name="ProductTypeCode">Initial value of the ProductTypeCode property.</param>
        /// <param name="IsDonationProduct">Initial value of the IsDonationProduct property.</param>
        /// <param name="AnonymousFlag">Initial value of the AnonymousFlag property.</param>
        /// <param name="ListDonorAs">Initial value of the ListDonorAs property.</param>
        /// <param name="AppealCode">Initial value of the AppealCode property.</param>
        /// <param name="MatchingGiftEmployer">Initial value of the MatchingGiftEmployer property.</param>
        /// <param name="MatchingGiftEmployee">Initial value of the MatchingGiftEmployee property.</param>
        /// <param name="HidePaypalOption">Initial value of the HidePaypalOption property.</param>
        /// <param name="QuestionnaireExist">Initial value of the QuestionnaireExist property.</param>
        public static ShoppingCartOrderDetail CreateShoppingCartOrderDetail(global::System.String InternalKey, global::System.String NavigationKey, global::System.String OrderNumber, global::System.Int16 OrderLineNumber, global::System.Int16 RelatedLineNumber, global::System.String ShipMasterCustomerID, global::System.Int16 ShipSubCustomerID, global::System.String ShipCustomerName, global::System.Int64 ShipAddressID, global::System.String ShipAddressTypeCode, global::System.String ShipAddressStatusCode, global::System.String ShipAddress, global::System.Int64 ProductID, global::System.Int64 UmbrellaProductID, global::System.String Description, global::System.String Subsystem, global::System.Int16 Quantity, global::System.Decimal UnitPrice, global::System.Decimal TotalAmount, global::System.Decimal PackageUnitPrice, global::System.String RateCodeDescription, global::System.String Status, global::System.String ShoppingCartTag, global::System.DateTime BeginDate, global::System.DateTime EndDate, global::System.String DeliveryMethodCode, global::System.String ShipViaCode, global::System.String ShipViaDescription, global::System.String SegmentQualifier1, global::System.String SegmentName, global::System.String UmbrellaOption1, global::System.String UmbrellaOption2, global::System.String OnlineContentURL, global::System.Boolean AllowHotelReservation, global::System.Boolean ShippableItem, global::System.Boolean BillMeLater, global::System.String TimeZoneId, global::System.String FacilityAddress, global::System.String MeetingLocation, global::System.Int64 ParentProductID, global::System.String ProductURL, global::System.Boolean IsProductWebEnabled, global::System.String NomineeLastFirstName, global::System.Boolean EligibleForFreeShipping, global::System.Decimal PackageDiscountPct, global::System.String ShipAddressShort, global::System.String TributeTypeCode, global::System.String InTributeToDesc, global::System.String PayFrequencyCode, global::System.Int32 PledgePeriods, global::System.Boolean RecurringGiftFlag, global::System.String ProductTypeCode, global::System.Boolean IsDonationProduct, global::System.Boolean AnonymousFlag, global::System.String ListDonorAs, global::System.String AppealCode, global::System.String MatchingGiftEmployer, global::System.String MatchingGiftEmployee, global::System.Boolean HidePaypalOption, global::System.Boolean QuestionnaireExist)
        {
            // A new instance starts with every backing field null, so each value-type argument
            // differs from what is stored and takes the full path of changing report, validation
            // and changed report. Going through the setters means the factory applies the same key
            // check and the same change reporting that any later edit gets.
            ShoppingCartOrderDetail shoppingCartOrderDetail = new ShoppingCartOrderDetail();
            // On a fresh instance _InternalKey is already null, so a null argument is stopped by
            // the setter's equality check before the validation call can reject it. The instance
            // then comes back with a null key and no exception. A non-null key is validated and
            // stored unchanged.
            shoppingCartOrderDetail.InternalKey = InternalKey;
            // String arguments come back exactly as passed: SetValidValue with true accepts null,
            // and an empty string is kept as an empty string rather than turned into null. Since a
            // fresh field is null, a null string argument is skipped entirely and raises no
            // reports.
            shoppingCartOrderDetail.NavigationKey = NavigationKey;
            shoppingCartOrderDetail.OrderNumber = OrderNumber;
            // The plain short argument is implicitly wrapped into a short? holding the same
            // number. Any value in the Int16 range, including zero and negatives, is stored with
            // no further check. This factory can never leave OrderLineNumber null.
            shoppingCartOrderDetail.OrderLineNumber = OrderLineNumber;
            shoppingCartOrderDetail.RelatedLineNumber = RelatedLineNumber;
            shoppingCartOrderDetail.ShipMasterCustomerID = ShipMasterCustomerID;
            shoppingCartOrderDetail.ShipSubCustomerID = ShipSubCustomerID;
            shoppingCartOrderDetail.ShipCustomerName = ShipCustomerName;
            // The long argument is wrapped into a long? just like the short line numbers, so after
            // the factory ShipAddressID always has a value, even when the caller passes 0.
            shoppingCartOrderDetail.ShipAddressID = ShipAddressID;
            shoppingCartOrderDetail.ShipAddressTypeCode = ShipAddressTypeCode;
            shoppingCartOrderDetail.ShipAddressStatusCode = ShipAddressStatusCode;
            shoppingCartOrderDetail.ShipAddress = ShipAddress;
            shoppingCartOrderDetail.ProductID = ProductID;
            shoppingCartOrderDetail.UmbrellaProductID = UmbrellaProductID;
            shoppingCartOrderDetail.Description = Description;
            shoppingCartOrderDetail.Subsystem = Subsystem;
            // Quantity arrives as a plain short, so 0 or -1 is stored as given. Nothing here
            // multiplies it by UnitPrice or compares it with TotalAmount; the three amounts are
            // independent fields.
            shoppingCartOrderDetail.Quantity = Quantity;
            // Decimal arguments keep the scale they were written with: 12.50m is stored as 12.50,
            // not 12.5, because the empty field differs from any value and the assignment is not
            // skipped.
            shoppingCartOrderDetail.UnitPrice = UnitPrice;
            shoppingCartOrderDetail.TotalAmount = TotalAmount;
            shoppingCartOrderDetail.PackageUnitPrice = PackageUnitPrice;
            shoppingCartOrderDetail.RateCodeDescription = RateCodeDescription;
            shoppingCartOrderDetail.Status = Status;
            shoppingCartOrderDetail.ShoppingCartTag = ShoppingCartTag;
            // A DateTime struct cannot be null, so BeginDate and EndDate always hold a value after
            // the factory. default(DateTime) is stored as a real value, and nothing here checks
            // that EndDate is not earlier than BeginDate.
            shoppingCartOrderDetail.BeginDate = BeginDate;
            shoppingCartOrderDetail.EndDate = EndDate;
            shoppingCartOrderDetail.DeliveryMethodCode = DeliveryMethodCode;
            shoppingCartOrderDetail.ShipViaCode = ShipViaCode;
            shoppingCartOrderDetail.ShipViaDescription = ShipViaDescription;
            shoppingCartOrderDetail.SegmentQualifier1 = SegmentQualifier1;
            shoppingCartOrderDetail.SegmentName = SegmentName;
            shoppingCartOrderDetail.UmbrellaOption1 = UmbrellaOption1;
            shoppingCartOrderDetail.UmbrellaOption2 = UmbrellaOption2;
            shoppingCartOrderDetail.OnlineContentURL = OnlineContentURL;
            // A false argument is stored as a non-null false, which differs from the null that a
            // default-constructed instance holds. Code that tests HasValue can therefore tell
            // factory-built instances from ones assigned field by field.
            shoppingCartOrderDetail.AllowHotelReservation = AllowHotelReservation;
            shoppingCartOrderDetail.ShippableItem = ShippableItem;
            shoppingCartOrderDetail.BillMeLater = BillMeLater;
            shoppingCartOrderDetail.TimeZoneId = TimeZoneId;
            shoppingCartOrderDetail.FacilityAddress = FacilityAddress;
            shoppingCartOrderDetail.MeetingLocation = MeetingLocation;
            shoppingCartOrderDetail.ParentProductID = ParentProductID;
            shoppingCartOrderDetail.ProductURL = ProductURL;
            shoppingCartOrderDetail.IsProductWebEnabled = IsProductWebEnabled;
            shoppingCartOrderDetail.NomineeLastFirstName = NomineeLastFirstName;
            shoppingCartOrderDetail.EligibleForFreeShipping = EligibleForFreeShipping;
            shoppingCartOrderDetail.PackageDiscountPct = PackageDiscountPct;
            shoppingCartOrderDetail.ShipAddressShort = ShipAddressShort;
            shoppingCartOrderDetail.TributeTypeCode = TributeTypeCode;
            shoppingCartOrderDetail.InTributeToDesc = InTributeToDesc;
            shoppingCartOrderDetail.PayFrequencyCode = PayFrequencyCode;
            // PledgePeriods is the only Int32 parameter. Like the other numbers, it is wrapped
            // into its nullable property type with no range check, so 0 and negative counts are
            // kept.
            shoppingCartOrderDetail.PledgePeriods = PledgePeriods;
            shoppingCartOrderDetail.RecurringGiftFlag = RecurringGiftFlag;
            shoppingCartOrderDetail.ProductTypeCode = ProductTypeCode;
            shoppingCartOrderDetail.IsDonationProduct = IsDonationProduct;
            shoppingCartOrderDetail.AnonymousFlag = AnonymousFlag;
            shoppingCartOrderDetail.ListDonorAs = ListDonorAs;
            shoppingCartOrderDetail.AppealCode = AppealCode;
            shoppingCartOrderDetail.MatchingGiftEmployer = MatchingGiftEmployer;
            shoppingCartOrderDetail.MatchingGiftEmployee = MatchingGiftEmployee;
            shoppingCartOrderDetail.HidePaypalOption = HidePaypalOption;
            shoppingCartOrderDetail.QuestionnaireExist = QuestionnaireExist;
            // The instance is returned without being added to or attached to any context here. Its
            // change reports so far concern only this object, and the caller decides whether and
            // how it becomes tracked.
            return shoppingCartOrderDetail;
        }
        #endregion

        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember]
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String InternalKey
        {
            // The getter returns the field directly, with no conversion and no lazy work. A
            // default-constructed instance reads null here until something assigns the key.
            get
            {
                return _InternalKey;
            }
            set
            {
                // String inequality compares content ordinally, so assigning an equal string that
                // lives in another object is skipped and raises no reports. Assigning null over
                // null is skipped as well, which means the null rejection in the validation call
                // below never runs for that case.
                if (_InternalKey != value)
                {
                    // The changing report has to precede the write so that anything reading the
                    // property during the report still sees the old key. Swapping this call with
                    // the assignment would expose the new value as if it were the old one.
                    ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue throw a ConstraintException for null,
                    // matching IsNullable=false on the attribute. The throw happens before the
                    // field is written, so the old key survives. By then the changing report has
                    // already gone out, while the changed report never does.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // The changed report runs only once the field holds the accepted value, so a
                    // listener reading InternalKey at this point sees the new key.
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// This field backs the single property marked EntityKeyProperty=true, so it is the value
        /// the model uses to identify the entity. It is the only string field in this class that
        /// the setter protects against null.
        /// </summary>
        private global::System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                // The early return keeps repeated assignments of the same text silent. For
                // example, setting "A" twice in a row raises the changing and changed pair only on
                // the first assignment.
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // The true flag lets null through, matching IsNullable=true. Every string
                    // property after this one uses the same flag, so InternalKey is the only
                    // string that can be rejected.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        /// <summary>
        /// Unlike _InternalKey, this field may legitimately stay null for the life of the object,
        /// and the entity key does not depend on it.
        /// </summary>
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public global::System.String OrderNumber
        {
            get
            {
                return _OrderNumber;
            }
            set
            {
                // Because the comparison is ordinal, a change in letter case alone counts as a
                // change. For example, assigning "abc" over "ABC" replaces the field and raises
                // both reports.
                if (_OrderNumber != value)
                {
                    ReportPropertyChanging("OrderNumber");
                    _OrderNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderNumber");
                }
            }
        }
        /// <summary>
        /// The order number is held as text, so leading zeros and non-digit characters are kept
        /// exactly as assigned.
        /// </summary>
        private global::System.String _OrderNumber;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public Nullable<global::System.Int16> OrderLineNumber
        {
            get
            {
                return _OrderLineNumber;
            }
            set
            {
                // The lifted != on short? treats two nulls as equal and a null against any number
                // as unequal. For example, with the field null, assigning 0 compares unequal, so
                // the field becomes 0 and both reports fire; assigning 0 again is then skipped.
                if (_OrderLineNumber != value)
                {
                    ReportPropertyChanging("OrderLineNumber");
                    // The one-argument SetValidValue overload for nullable values has no
                    // nullability flag, so null is accepted here even though the factory never
                    // produces it.
                    _OrderLineNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderLineNumber");
                }
            }
        }
        /// <summary>
        /// This field stays null on a default-constructed instance; only the factory or an explicit
        /// assignment gives it a number.
        /// </summary>
        private Nullable<global::System.Int16> _OrderLineNumber;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public Nullable<global::System.Int16> RelatedLineNumber
        {
            get
            {
                return _RelatedLineNumber;
            }
            set
            {
                // This value is stored independently of OrderLineNumber. Setting one never changes
                // or checks the other, so nothing here requires the two to refer to existing
                // lines.
                if (_RelatedLineNumber != value)
                {
                    ReportPropertyChanging("RelatedLineNumber");
                    _RelatedLineNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RelatedLineNumber");
                }
            }
        }
        /// <summary>
        /// Like _OrderLineNumber, this field holds a short?, so values are limited to the Int16
        /// range and null means "not assigned".
        /// </summary>
        private Nullable<global::System.Int16> _RelatedLineNumber;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public global::System.String ShipMasterCustomerID
        {
            get
            {
                return _ShipMasterCustomerID;
            }
            set
            {
                // The master customer id is a string while the sub customer id below is a short?,
                // so the two halves are compared by different rules: ordinal text equality here,
                // lifted numeric equality there.
                if (_ShipMasterCustomerID != value)
                {
                    ReportPropertyChanging("ShipMasterCustomerID");
                    _ShipMasterCustomerID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipMasterCustomerID");
                }
            }
        }
        private global::System.String _ShipMasterCustomerID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public Nullable<global::System.Int16> ShipSubCustomerID
        {
            get
            {
                return _ShipSubCustomerID;
            }
            set
            {
                // Because this is a short?, a null sub id next to a non-null ShipMasterCustomerID
                // is a valid combination that the setters accept without complaint.
                if (_ShipSubCustomerID != value)
                {
                    ReportPropertyChanging("ShipSubCustomerID");
                    _ShipSubCustomerID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShipSubCustomerID");
                }
            }
        }
        /// <summary>
        /// This field starts null; the factory always fills it, while field-by-field construction
        /// may leave it null.
        /// </summary>
        private Nullable<global::System.Int16> _ShipSubCustomerID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public global::System.String ShipCustomerName
        {
            get
            {
                return _ShipCustomerName;
            }
            set
            {
                if (_ShipCustomerName != value)
                {
                    ReportPropertyChanging("ShipCustomerName");
                    _ShipCustomerName = StructuralObject.SetValidValue(value, true);
                    // The literal passed to both reports must spell the property name exactly. If
                    // the property is renamed without these strings, the reports would name a
                    // member that no longer exists.
                    ReportPropertyChanged("ShipCustomerName");
                }
            }
        }
        private global::System.String _ShipCustomerName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public Nullable<global::System.Int64> ShipAddressID
        {
            get
            {
                return _ShipAddressID;
            }
            set
            {
                // The comparison is lifted over long, so assigning 5 over a stored 5 is no change,
                // while assigning 5 over null is. The full Int64 range is accepted.
                if (_ShipAddressID != value)
                {
                    ReportPropertyChanging("ShipAddressID");
                    _ShipAddressID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShipAddressID");
                }
            }
        }
        /// <summary>
        /// This field is a long?, wider than the line-number fields; it is held separately from the
        /// address text fields, and nothing here keeps them consistent.
        /// </summary>
        private Nullable<global::System.Int64> _ShipAddressID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public global::System.String ShipAddressTypeCode
        {
            get
            {
                return _ShipAddressTypeCode;
            }
            set
            {
                // A type code is stored as free text; this setter checks no list of allowed codes,
                // and an empty string counts as a change from null.
                if (_ShipAddressTypeCode != value)
                {
                    ReportPropertyChanging("ShipAddressTypeCode");
                    _ShipAddressTypeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipAddressTypeCode");
                }
            }
        }
        private global::System.String _ShipAddressTypeCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public global::System.String ShipAddressStatusCode
        {
            get
            {
                return _ShipAddressStatusCode;
            }
            set
            {
                if (_ShipAddressStatusCode != value)
                {
                    ReportPropertyChanging("ShipAddressStatusCode");
                    // This setter follows the same skip-validate-report order as the other string
                    // setters: equal text is ignored, and null passes validation because of the
                    // true flag.
                    _ShipAddressStatusCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipAddressStatusCode");
                }
            }
        }
        private global::System.String _ShipAddressStatusCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public global::System.String ShipAddress
        {
            get
            {
                return _ShipAddress;
            }
            set
            {
                // The full address and ShipAddressShort further down are separate fields;
                // assigning one never updates the other.
                if (_ShipAddress != value)
                {
                    ReportPropertyChanging("ShipAddress");
                    _ShipAddress = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipAddress");
                }
            }
        }
        private global::System.String _ShipAddress;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public Nullable<global::System.Int64> ProductID
        {
            get
            {
                return _ProductID;
            }
            set
            {
                // A lifted long comparison decides whether to report. Clearing the id by assigning
                // null over a number counts as a change and raises both reports.
                if (_ProductID != value)
                {
                    ReportPropertyChanging("ProductID");
                    _ProductID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductID");
                }
            }
        }
        /// <summary>
        /// This field starts null; the factory always stores a long here, so a factory-built
        /// instance never has a null ProductID.
        /// </summary>
        private Nullable<global::System.Int64> _ProductID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public Nullable<global::System.Int64> UmbrellaProductID
        {
            get
            {
                return _UmbrellaProductID;
            }
            set
            {
                // UmbrellaProductID and ParentProductID below are independent long? fields;
                // neither setter reads ProductID or checks how the ids relate.
                if (_UmbrellaProductID != value)
                {
                    ReportPropertyChanging("UmbrellaProductID");
                    _UmbrellaProductID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UmbrellaProductID");
                }
            }
        }
        private Nullable<global::System.Int64> _UmbrellaProductID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public global::System.String Description
        {
            get
            {
                return _Description;
            }
            set
            {
                // Text assigned here is stored verbatim, including surrounding whitespace, because
                // SetValidValue with true returns the string unchanged.
                if (_Description != value)
                {
                    ReportPropertyChanging("Description");
                    _Description = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                }
            }
        }
        private global::System.String _Description;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public global::System.String Subsystem
        {
            get
            {
                return _Subsystem;
            }
            set
            {
                // As with every nullable string here, assigning the same content again is skipped
                // before any report or validation runs.
                if (_Subsystem != value)
                {
                    ReportPropertyChanging("Subsystem");
                    _Subsystem = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Subsystem");
                }
            }
        }
        private global::System.String _Subsystem;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public Nullable<global::System.Int16> Quantity
        {
            get
            {
                return _Quantity;
            }
            set
            {
                // Quantity uses the same lifted short comparison as the line numbers. For example,
                // stored 2 and assigned 2 is skipped, while stored 2 and assigned 3 fires both
                // reports.
                if (_Quantity != value)
                {
                    ReportPropertyChanging("Quantity");
                    _Quantity = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Quantity");
                }
            }
        }
        /// <summary>
        /// Values are limited to the Int16 range, so counts above 32767 cannot be represented in
        /// this field.
        /// </summary>
        private Nullable<global::System.Int16> _Quantity;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public Nullable<global::System.Decimal> UnitPrice
        {
            get
            {
                return _UnitPrice;
            }
            set
            {
                // Lifted decimal comparison ignores scale: with 10.0 stored, assigning 10.00
                // compares equal, so the assignment is skipped and the field keeps 10.0, with its
                // single decimal place.
                if (_UnitPrice != value)
                {
                    ReportPropertyChanging("UnitPrice");
                    _UnitPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UnitPrice");
                }
            }
        }
        /// <summary>
        /// The value is held as decimal?, so no binary rounding occurs; the value and scale that
        /// are stored are exactly those of the last assignment that passed the equality check.
        /// </summary>
        private Nullable<global::System.Decimal> _UnitPrice;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public Nullable<global::System.Decimal> TotalAmount
        {
            get
            {
                return _TotalAmount;
            }
            set
            {
                // This class never computes TotalAmount from Quantity and UnitPrice; whatever
                // value is assigned is what is kept and reported.
                if (_TotalAmount != value)
                {
                    ReportPropertyChanging("TotalAmount");
                    _TotalAmount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalAmount");
                }
            }
        }
        private Nullable<global::System.Decimal> _TotalAmount;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public Nullable<global::System.Decimal> PackageUnitPrice
        {
            get
            {
                return _PackageUnitPrice;
            }
            set
            {
                // The same scale rule applies here: 5.0 and 5.00 compare equal, so switching
                // between them changes nothing and raises no reports.
                if (_PackageUnitPrice != value)
                {
                    ReportPropertyChanging("PackageUnitPrice");
                    _PackageUnitPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PackageUnitPrice");
                }
            }
        }
        private Nullable<global::System.Decimal> _PackageUnitPrice;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public global::System.String RateCodeDescription
        {
            get
            {
                return _RateCodeDescription;
            }
            set
            {
                // The description text is stored independently of any rate code; this class holds
                // no code field that it could be derived from.
                if (_RateCodeDescription != value)
                {
                    ReportPropertyChanging("RateCodeDescription");
                    _RateCodeDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateCodeDescription");
                }
            }
        }
        private global::System.String _RateCodeDescription;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public global::System.String Status
        {
            get
            {
                return _Status;
            }
            set
            {
                // Status is free text; no transition rules or allowed values are checked, so any
                // string, including an empty one, is accepted.
                if (_Status != value)
                {
                    ReportPropertyChanging("Status");
                    _Status = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Status");
                }
            }
        }
        private global::System.String _Status;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public global::System.String ShoppingCartTag
        {
            get
            {
                return _ShoppingCartTag;
            }
            set
            {
                // Tag text is stored as assigned; the equality check only suppresses repeated
                // identical values.
                if (_ShoppingCartTag != value)
                {
                    ReportPropertyChanging("ShoppingCartTag");
                    _ShoppingCartTag = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShoppingCartTag");
                }
            }
        }
        private global::System.String _ShoppingCartTag;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public Nullable<global::System.DateTime> BeginDate
        {
            get
            {
                return _BeginDate;
            }
            set
            {
                // DateTime equality compares ticks only, so a value with the same ticks but a
                // different Kind, such as Utc versus Local, counts as equal. In that case the
                // assignment is skipped and the stored Kind stays as it was.
                if (_BeginDate != value)
                {
                    ReportPropertyChanging("BeginDate");
                    _BeginDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BeginDate");
                }
            }
        }
        /// <summary>
        /// This field holds null until assigned. The factory always supplies a value, so null
        /// appears only on instances built field by field.
        /// </summary>
        private Nullable<global::System.DateTime> _BeginDate;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public Nullable<global::System.DateTime> EndDate
        {
            get
            {
                return _EndDate;
            }
            set
            {
                // Like BeginDate, this setter ignores Kind when comparing and does not look at
                // BeginDate, so an EndDate earlier than BeginDate is stored as given.
                if (_EndDate != value)
                {
                    ReportPropertyChanging("EndDate");
                    _EndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EndDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _EndDate;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public global::System.String DeliveryMethodCode
        {
            get
            {
                return _DeliveryMethodCode;
            }
            set
            {
                // The delivery method code and the ship-via fields below are separate strings;
                // changing one leaves the others untouched.
                if (_DeliveryMethodCode != value)
                {
                    ReportPropertyChanging("DeliveryMethodCode");
                    _DeliveryMethodCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DeliveryMethodCode");
                }
            }
        }
        private global::System.String _DeliveryMethodCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public global::System.String ShipViaCode
        {
            get
            {
                return _ShipViaCode;
            }
            set
            {
                // The ship-via code is compared ordinally, so "UPS" and "ups" are different values
                // and switching between them raises both reports.
                if (_ShipViaCode != value)
                {
                    ReportPropertyChanging("ShipViaCode");
                    _ShipViaCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipViaCode");
                }
            }
        }
        private global::System.String _ShipViaCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public global::System.String ShipViaDescription
        {
            get
            {
                return _ShipViaDescription;
            }
            set
            {
                // This description is stored separately from ShipViaCode; updating the code does
                // not refresh this text.
                if (_ShipViaDescription != value)
                {
                    ReportPropertyChanging("ShipViaDescription");
                    _ShipViaDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipViaDescription");
                }
            }
        }
        private global::System.String _ShipViaDescription;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public global::System.String SegmentQualifier1
        {
            get
            {
                return _SegmentQualifier1;
            }
            set
            {
                // The qualifier is plain text with the usual null-permitting validation; the
                // numeric suffix is part of the property name and implies no second qualifier
                // field in this class.
                if (_SegmentQualifier1 != value)
                {
                    ReportPropertyChanging("SegmentQualifier1");
                    _SegmentQualifier1 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentQualifier1");
                }
            }
        }
        private global::System.String _SegmentQualifier1;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public global::System.String SegmentName
        {
            get
            {
                return _SegmentName;
            }
            set
            {
                // The segment name is stored apart from SegmentQualifier1, and neither setter
                // reads the other.
                if (_SegmentName != value)
                {
                    ReportPropertyChanging("SegmentName");
                    _SegmentName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentName");
                }
            }
        }
        private global::System.String _SegmentName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public global::System.String UmbrellaOption1
        {
            get
            {
                return _UmbrellaOption1;
            }
            set
            {
                // UmbrellaOption1 and UmbrellaOption2 are independent strings; assigning one never
                // clears or copies into the other.
                if (_UmbrellaOption1 != value)
                {
                    ReportPropertyChanging("UmbrellaOption1");
                    _UmbrellaOption1 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("UmbrellaOption1");
                }
            }
        }
        private global::System.String _UmbrellaOption1;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public global::System.String UmbrellaOption2
        {
            get
            {
                return _UmbrellaOption2;
            }
            set
            {
                // This setter follows the same pattern as UmbrellaOption1: a skip on equal text,
                // then a null-tolerant validation between the two reports.
                if (_UmbrellaOption2 != value)
                {
                    ReportPropertyChanging("UmbrellaOption2");
                    _UmbrellaOption2 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("UmbrellaOption2");
                }
            }
        }
        private global::System.String _UmbrellaOption2;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public global::System.String OnlineContentURL
        {
            get
            {
                return _OnlineContentURL;
            }
            set
            {
                // The URL is kept as a raw string; nothing here parses it or checks its scheme, so
                // malformed text is stored unchanged.
                if (_OnlineContentURL != value)
                {
                    ReportPropertyChanging("OnlineContentURL");
                    _OnlineContentURL = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OnlineContentURL");
                }
            }
        }
        private global::System.String _OnlineContentURL;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public Nullable<global::System.Boolean> AllowHotelReservation
        {
            get
            {
                return _AllowHotelReservation;
            }
            set
            {
                // A nullable bool has three states: null, false and true. For example, false
                // assigned over null is a change and fires both reports, while false over false is
                // skipped.
                if (_AllowHotelReservation != value)
                {
                    ReportPropertyChanging("AllowHotelReservation");
                    _AllowHotelReservation = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AllowHotelReservation");
                }
            }
        }
        /// <summary>
        /// This field starts null, and the factory always replaces it with true or false.
        /// </summary>
        private Nullable<global::System.Boolean> _AllowHotelReservation;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public Nullable<global::System.Boolean> ShippableItem
        {
            get
            {
                return _ShippableItem;
            }
            set
            {
                // The same three-state comparison applies: switching from true to null counts as a
                // change and is reported like any other.
                if (_ShippableItem != value)
                {
                    ReportPropertyChanging("ShippableItem");
                    _ShippableItem = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShippableItem");
                }
            }
        }
        private Nullable<global::System.Boolean> _ShippableItem;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public Nullable<global::System.Boolean> BillMeLater
        {
            get
            {
                return _BillMeLater;
            }
            set
            {
                // This flag is stored as a bool?; nothing here ties it to any payment-related
                // field, so it can be set alone.
                if (_BillMeLater != value)
                {
                    ReportPropertyChanging("BillMeLater");
                    _BillMeLater = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BillMeLater");
                }
            }
        }
        private Nullable<global::System.Boolean> _BillMeLater;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public global::System.String TimeZoneId
        {
            get
            {
                return _TimeZoneId;
            }
            set
            {
                // The zone id is kept as text only; nothing here resolves it to a time zone or
                // applies it to BeginDate or EndDate.
                if (_TimeZoneId != value)
                {
                    ReportPropertyChanging("TimeZoneId");
                    _TimeZoneId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TimeZoneId");
                }
            }
        }
        private global::System.String _TimeZoneId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public global::System.String FacilityAddress
        {
            get
            {
                return _FacilityAddress;
            }
            set
            {
                // The facility address is free text held separately from the ship address fields,
                // and it is compared ordinally like the rest.
                if (_FacilityAddress != value)
                {
                    ReportPropertyChanging("FacilityAddress");
                    _FacilityAddress = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FacilityAddress");
                }
            }
        }
        private global::System.String _FacilityAddress;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public global::System.String MeetingLocation
        {
            get
            {
                return _MeetingLocation;
            }
            set
            {
                // Meeting location text is stored verbatim and is independent of FacilityAddress.
                if (_MeetingLocation != value)
                {
                    ReportPropertyChanging("MeetingLocation");
                    _MeetingLocation = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MeetingLocation");
                }
            }
        }
        private global::System.String _MeetingLocation;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public Nullable<global::System.Int64> ParentProductID
        {
            get
            {
                return _ParentProductID;
            }
            set
            {
                // ParentProductID is a long? compared by value. Assigning the same id as ProductID
                // is accepted, because no setter cross-checks the ids.
                if (_ParentProductID != value)
                {
                    ReportPropertyChanging("ParentProductID");
                    _ParentProductID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ParentProductID");
                }
            }
        }
        private Nullable<global::System.Int64> _ParentProductID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public global::System.String ProductURL
        {
            get
            {
                return _ProductURL;
            }
            set
            {
                // The product URL is stored apart from OnlineContentURL, and neither string is
                // validated as a URL.
                if (_ProductURL != value)
                {
                    ReportPropertyChanging("ProductURL");
                    _ProductURL = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductURL");
                }
            }
        }
        private global::System.String _ProductURL;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public Nullable<global::System.Boolean> IsProductWebEnabled
        {
            get
            {
                return _IsProductWebEnabled;
            }
            set
            {
                // The three-state bool comparison means null and false are distinct here; callers
                // that treat null as false must do so themselves.
                if (_IsProductWebEnabled != value)
                {
                    ReportPropertyChanging("IsProductWebEnabled");
                    _IsProductWebEnabled = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsProductWebEnabled");
                }
            }
        }
        private Nullable<global::System.Boolean> _IsProductWebEnabled;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public global::System.String NomineeLastFirstName
        {
            get
            {
                return _NomineeLastFirstName;
            }
            set
            {
                // The name is stored as a single string; nothing here splits it into parts or
                // reorders them.
                if (_NomineeLastFirstName != value)
                {
                    ReportPropertyChanging("NomineeLastFirstName");
                    _NomineeLastFirstName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NomineeLastFirstName");
                }
            }
        }
        private global::System.String _NomineeLastFirstName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public Nullable<global::System.Boolean> EligibleForFreeShipping
        {
            get
            {
                return _EligibleForFreeShipping;
            }
            set
            {
                // This is another three-state flag: assigning null clears a stored true or false
                // and raises both reports.
                if (_EligibleForFreeShipping != value)
                {
                    ReportPropertyChanging("EligibleForFreeShipping");
                    _EligibleForFreeShipping = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EligibleForFreeShipping");
                }
            }
        }
        private Nullable<global::System.Boolean> _EligibleForFreeShipping;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public Nullable<global::System.Decimal> PackageDiscountPct
        {
            get
            {
                return _PackageDiscountPct;
            }
            set
            {
                // The percentage is stored with no range check, so a value such as 150 or -5 is
                // kept. The code does not fix whether 10 means ten percent or a factor of ten.
                if (_PackageDiscountPct != value)
                {
                    ReportPropertyChanging("PackageDiscountPct");
                    _PackageDiscountPct = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PackageDiscountPct");
                }
            }
        }
        /// <summary>
        /// This field is decimal?, so the same scale-insensitive comparison as UnitPrice applies:
        /// 0.1 and 0.10 are treated as the same value.
        /// </summary>
        private Nullable<global::System.Decimal> _PackageDiscountPct;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public global::System.String ShipAddressShort
        {
            get
            {
                return _ShipAddressShort;
            }
            set
            {
                // The short address is independent of ShipAddress; assigning one never derives or
                // updates the other.
                if (_ShipAddressShort != value)
                {
                    ReportPropertyChanging("ShipAddressShort");
                    _ShipAddressShort = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipAddressShort");
                }
            }
        }
        private global::System.String _ShipAddressShort;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public global::System.String TributeTypeCode
        {
            get
            {
                return _TributeTypeCode;
            }
            set
            {
                // The tribute type code is free text; the validation call only permits null and
                // does nothing else to the string.
                if (_TributeTypeCode != value)
                {
                    ReportPropertyChanging("TributeTypeCode");
                    _TributeTypeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TributeTypeCode");
                }
            }
        }
        private global::System.String _TributeTypeCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public global::System.String InTributeToDesc
        {
            get
            {
                return _InTributeToDesc;
            }
            set
            {
                // This description is stored separately from TributeTypeCode, and neither setter
                // reads the other.
                if (_InTributeToDesc != value)
                {
                    ReportPropertyChanging("InTributeToDesc");
                    _InTributeToDesc = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("InTributeToDesc");
                }
            }
        }
        private global::System.String _InTributeToDesc;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public global::System.String PayFrequencyCode
        {
            get
            {
                return _PayFrequencyCode;
            }
            set
            {
                // The pay frequency code is free text. Nothing here relates it to PledgePeriods or
                // RecurringGiftFlag.
                if (_PayFrequencyCode != value)
                {
                    ReportPropertyChanging("PayFrequencyCode");
                    _PayFrequencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PayFrequencyCode");
                }
            }
        }
        private global::System.String _PayFrequencyCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public Nullable<global::System.Int32> PledgePeriods
        {
            get
            {
                return _PledgePeriods;
            }
            set
            {
                // The lifted int comparison treats null and 0 as different, so assigning 0 to a
                // fresh instance is a reported change.
                if (_PledgePeriods != value)
                {
                    ReportPropertyChanging("PledgePeriods");
                    _PledgePeriods = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PledgePeriods");
                }
            }
        }
        /// <summary>
        /// This is the only Int32 field in the class, so it holds counts beyond the Int16 limit
        /// that applies to the line numbers and Quantity.
        /// </summary>
        private Nullable<global::System.Int32> _PledgePeriods;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public Nullable<global::System.Boolean> RecurringGiftFlag
        {
            get
            {
                return _RecurringGiftFlag;
            }
            set
            {
                // This three-state flag is independent of PayFrequencyCode and PledgePeriods; any
                // combination of the three is stored as assigned.
                if (_RecurringGiftFlag != value)
                {
                    ReportPropertyChanging("RecurringGiftFlag");
                    _RecurringGiftFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RecurringGiftFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _RecurringGiftFlag;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public global::System.String ProductTypeCode
        {
            get
            {
                return _ProductTypeCode;
            }
            set
            {
                // The product type code is stored as text next to the separate IsDonationProduct
                // flag; neither setter updates the other.
                if (_ProductTypeCode != value)
                {
                    ReportPropertyChanging("ProductTypeCode");
                    _ProductTypeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductTypeCode");
                }
            }
        }
        private global::System.String _ProductTypeCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public Nullable<global::System.Boolean> IsDonationProduct
        {
            get
            {
                return _IsDonationProduct;
            }
            set
            {
                // Null, false and true are all accepted, and only an actual change of state raises
                // the report pair.
                if (_IsDonationProduct != value)
                {
                    ReportPropertyChanging("IsDonationProduct");
                    _IsDonationProduct = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsDonationProduct");
                }
            }
        }
        private Nullable<global::System.Boolean> _IsDonationProduct;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public Nullable<global::System.Boolean> AnonymousFlag
        {
            get
            {
                return _AnonymousFlag;
            }
            set
            {
                // This flag is stored independently of ListDonorAs; setting it true does not clear
                // or alter the listing text.
                if (_AnonymousFlag != value)
                {
                    ReportPropertyChanging("AnonymousFlag");
                    _AnonymousFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AnonymousFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _AnonymousFlag;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public global::System.String ListDonorAs
        {
            get
            {
                return _ListDonorAs;
            }
            set
            {
                // The listing text is stored verbatim, and null is allowed.
                if (_ListDonorAs != value)
                {
                    ReportPropertyChanging("ListDonorAs");
                    _ListDonorAs = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ListDonorAs");
                }
            }
        }
        private global::System.String _ListDonorAs;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public global::System.String AppealCode
        {
            get
            {
                return _AppealCode;
            }
            set
            {
                // The appeal code is free text compared ordinally; no lookup or format check
                // happens here.
                if (_AppealCode != value)
                {
                    ReportPropertyChanging("AppealCode");
                    _AppealCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AppealCode");
                }
            }
        }
        private global::System.String _AppealCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public global::System.String MatchingGiftEmployer
        {
            get
            {
                return _MatchingGiftEmployer;
            }
            set
            {
                // The employer and employee strings below are separate fields; either may be null
                // while the other holds text.
                if (_MatchingGiftEmployer != value)
                {
                    ReportPropertyChanging("MatchingGiftEmployer");
                    _MatchingGiftEmployer = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MatchingGiftEmployer");
                }
            }
        }
        private global::System.String _MatchingGiftEmployer;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public global::System.String MatchingGiftEmployee
        {
            get
            {
                return _MatchingGiftEmployee;
            }
            set
            {
                // This setter uses the same skip-on-equal and null-permitting validation as
                // MatchingGiftEmployer, with no link between the two values.
                if (_MatchingGiftEmployee != value)
                {
                    ReportPropertyChanging("MatchingGiftEmployee");
                    _MatchingGiftEmployee = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MatchingGiftEmployee");
                }
            }
        }
        private global::System.String _MatchingGiftEmployee;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public Nullable<global::System.Boolean> HidePaypalOption
        {
            get
            {
                return _HidePaypalOption;
            }
            set
            {
                // This is a three-state flag: a null stored here is distinct from false, and the
                // setter preserves that distinction.
                if (_HidePaypalOption != value)
                {
                    ReportPropertyChanging("HidePaypalOption");
                    _HidePaypalOption = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("HidePaypalOption");
                }
            }
        }
        private Nullable<global::System.Boolean> _HidePaypalOption;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public Nullable<global::System.Boolean> QuestionnaireExist
        {
            get
            {
                return _QuestionnaireExist;
            }
            set
            {
                // Assigning the same state twice is skipped, so the report pair fires only when
                // the value actually moves between null, false and true.
                if (_QuestionnaireExist != value)
                {
                    ReportPropertyChanging("QuestionnaireExist");
                    _QuestionnaireExist = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("QuestionnaireExist");
                }
            }
        }
        /// <summary>
        /// This is the last scalar field; like every scalar field above except _InternalKey, it may
        /// hold null without any setter objecting.
        /// </summary>
        private Nullable<global::System.Boolean> _QuestionnaireExist;

        #endregion

        #region Navigation Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("Components")]
        [XmlArrayItem(typeof(ShoppingCartOrderComponent), ElementName="ShoppingCartOrderComponent")]
        [SoapIgnore]
        [DataMember]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.Base.DataModel", "ShoppingCartOrderDetailComponentsToShoppingCartOrderComponent", "ShoppingCartOrderComponent")]
        public EntityCollection<ShoppingCartOrderComponent> Components
        {
            // Nothing is cached in a field. Each read asks the relationship manager for the
            // collection registered under this relationship and the target role named in the
            // attribute. XmlArray and XmlArrayItem make XmlSerializer write it as a Components
            // element with one ShoppingCartOrderComponent element per item.
            get
            {
                // The first string is the attribute's namespace joined by a dot to its
                // relationship name, and the second is the target role. If either drifts from the
                // attribute, the lookup no longer addresses the relationship the attribute
                // declares.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ShoppingCartOrderComponent>("Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderDetailComponentsToShoppingCartOrderComponent", "ShoppingCartOrderComponent");
            }
            // Assigning null is ignored and leaves the current collection in place. A non-null
            // collection is handed as a whole to InitializeRelatedCollection under the same
            // relationship and role strings as the getter.
            set
            {
                // This check is the only guard; no other condition decides whether the incoming
                // collection is installed.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ShoppingCartOrderComponent>("Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderDetailComponentsToShoppingCartOrderComponent", "ShoppingCartOrderComponent", value);
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("DCDFiles")]
        [XmlArrayItem(typeof(ShoppingCartOrderDCDFile), ElementName="ShoppingCartOrderDCDFile")]
        [SoapIgnore]
        [DataMember]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.Base.DataModel", "ShoppingCartOrderDetailDCDFilesToShoppingCartOrderDCDFile", "ShoppingCartOrderDCDFile")]
        public EntityCollection<ShoppingCartOrderDCDFile> DCDFiles
        {
            // The DCD file collection follows the same pattern: it is read through the
            // relationship manager under its own relationship name. SoapIgnore drops it from
            // SOAP-encoded output, while DataMember keeps it in data contract output.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ShoppingCartOrderDCDFile>("Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderDetailDCDFilesToShoppingCartOrderDCDFile", "ShoppingCartOrderDCDFile");
            }
            // As with Components, a null assignment has no effect, and a non-null collection is
            // installed through InitializeRelatedCollection with the strings the getter uses.
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ShoppingCartOrderDCDFile>("Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderDetailDCDFilesToShoppingCartOrderDCDFile", "ShoppingCartOrderDCDFile", value);
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("ShoppingCartOrderDetailVI")]
        [XmlArrayItem(typeof(ValidationIssue), ElementName="ValidationIssue")]
        [SoapIgnore]
        [DataMember]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.Base.DataModel", "ShoppingCartOrderDetailShoppingCartOrderDetailVIToValidationIssue", "ValidationIssue")]
        public EntityCollection<ValidationIssue> ShoppingCartOrderDetailVI
        {
            // Validation issues are reached through a third relationship. In XML the collection is
            // written under a ShoppingCartOrderDetailVI element with ValidationIssue items,
            // matching the property name rather than the item type.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ValidationIssue>("Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderDetailShoppingCartOrderDetailVIToValidationIssue", "ValidationIssue");
            }
            set
            {
                // A null assignment again leaves the existing collection untouched; only a
                // non-null value reaches the relationship manager.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ValidationIssue>("Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderDetailShoppingCartOrderDetailVIToValidationIssue", "ValidationIssue", value);
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore]
        [SoapIgnore]
        [DataMember]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.Base.DataModel", "ShoppingCartOrderSummaryOutputDetailsToShoppingCartOrderDetail", "ShoppingCartOrderSummaryOutput")]
        public ShoppingCartOrderSummaryOutput Details
        {
            // This single related summary is read through an entity reference rather than a
            // collection. XmlIgnore keeps it out of XML output, while DataMember still includes it
            // for the data contract serializer.
            get
            {
                // Value is null when no related summary is loaded or attached, so a null here does
                // not prove that the stored row has no summary.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ShoppingCartOrderSummaryOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderSummaryOutputDetailsToShoppingCartOrderDetail", "ShoppingCartOrderSummaryOutput").Value;
            }
            // Unlike the collection setters, this one does not skip null: assigning null sets the
            // reference's Value to null, which clears the link, and a non-null summary replaces
            // any current one.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ShoppingCartOrderSummaryOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderSummaryOutputDetailsToShoppingCartOrderDetail", "ShoppingCartOrderSummaryOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [Browsable(false)]
        [DataMember]
        public EntityReference<ShoppingCartOrderSummaryOutput> DetailsReference
        {
            // Exposes the reference object itself, so callers can check IsLoaded or call Load
            // before reading Details. Browsable(false) hides it from property grids.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ShoppingCartOrderSummaryOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderSummaryOutputDetailsToShoppingCartOrderDetail", "ShoppingCartOrderSummaryOutput");
            }
            // This setter uses the same relationship and role strings as Details; if they differ,
            // the two properties would address different relationships.
            set
            {
                // A null reference is ignored, as with the collections, and a non-null one is
                // installed through InitializeRelatedReference rather than by setting Value.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<ShoppingCartOrderSummaryOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderSummaryOutputDetailsToShoppingCartOrderDetail", "ShoppingCartOrderSummaryOutput", value);
                }
            }
        }

        #endregion

    }
}
