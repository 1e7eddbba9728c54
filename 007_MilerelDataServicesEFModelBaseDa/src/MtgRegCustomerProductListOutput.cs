/*
 * Defines an entity object that carries one record of keys, prices, meeting dates and times,
 * display flags, order details and a result flag, plus several related entity collections. A
 * static factory creates an instance and assigns every scalar through its public setter, so the
 * same validation and change-reporting path runs as for any later assignment. Each scalar setter
 * compares the incoming value with its backing field and skips equal values. Otherwise it calls a
 * Changing hook, reports the change, stores the validated value, reports completion and calls a
 * Changed hook, in that fixed order. The collections have no fields of their own; each is fetched
 * from and registered with the relationship manager under a fixed association name and target
 * role.
 */
#region Using
using System;
using System.Xml.Schema;
using System.Xml.Serialization;
using System.Runtime.Serialization;
using System.ComponentModel.DataAnnotations;
using System.Data.EntityClient;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Data.Common;
using System.Data.SqlClient;
using Milerel.DataServices.Common.Interfaces;

#endregion


namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [DataContract(IsReference = true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MtgRegCustomerProductListOutput")]
    public partial class MtgRegCustomerProductListOutput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MtgRegCustomerProductListOutput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="yourPriceRateStructure">Initial value of the YourPriceRateStructure property.</param>
        /// <param name="yourPriceRateCode">Initial value of the YourPriceRateCode property.</param>
        /// <param name="yourPrice">Initial value of the YourPrice property.</param>
        /// <param name="yourRateCodeDescr">Initial value of the YourRateCodeDescr property.</param>
        /// <param name="yourRateStructureDescr">Initial value of the YourRateStructureDescr property.</param>
        /// <param name="shortDescription">Initial value of the ShortDescription property.</param>
        /// <param name="longDescription">Initial value of the LongDescription property.</param>
        /// <param name="location">Initial value of the Location property.</param>
        /// <param name="productName">Initial value of the ProductName property.</param>
        /// <param name="meetingBeginDate">Initial value of the MeetingBeginDate property.</param>
        /// <param name="meetingEndDate">Initial value of the MeetingEndDate property.</param>
        /// <param name="timeZoneID">Initial value of the TimeZoneID property.</param>
        /// <param name="isDailyProductExists">Initial value of the IsDailyProductExists property.</param>
        /// <param name="groupProductID">Initial value of the GroupProductID property.</param>
        /// <param name="listPrice">Initial value of the ListPrice property.</param>
        /// <param name="memberPrice">Initial value of the MemberPrice property.</param>
        /// <param name="currencySymbol">Initial value of the CurrencySymbol property.</param>
        /// <param name="precision">Initial value of the Precision property.</param>
        /// <param name="qualifiedRateStructures">Initial value of the QualifiedRateStructures property.</param>
        /// <param name="displayBadgePreview">Initial value of the DisplayBadgePreview property.</param>
        /// <param name="badgePreviewFormat">Initial value of the BadgePreviewFormat property.</param>
        /// <param name="meetingBadgeConfigID">Initial value of the MeetingBadgeConfigID property.</param>
        /// <param name="totalFreeBadges">Initial value of the TotalFreeBadges property.</param>
        /// <param name="timeZone">Initial value of the TimeZone property.</param>
        /// <param name="isSimpleMeeting">Initial value of the IsSimpleMeeting property.</param>
        /// <param name="questionaireTitle">Initial value of the QuestionaireTitle property.</param>
        /// <param name="supportedDailyRates">Initial value of the SupportedDailyRates property.</param>
        /// <param name="displaySpecialNeeds">Initial value of the DisplaySpecialNeeds property.</param>
        /// <param name="displayEmergencyContact">Initial value of the DisplayEmergencyContact property.</param>
        /// <param name="displayContactInformation">Initial value of the DisplayContactInformation property.</param>
        /// <param name="isAlreadyRegistered">Initial value of the IsAlreadyRegistered property.</param>
        /// <param name="orderNumber">Initial value of the OrderNumber property.</param>
        /// <param name="orderLineNumber">Initial value of the OrderLineNumber property.</param>
        /// <param name="facilityAddress">Initial value of the FacilityAddress property.</param>
        /// <param name="twitterHashTag">Initial value of the TwitterHashTag property.</param>
        /// <param name="orderCurrencyCode">Initial value of the OrderCurrencyCode property.</param>
        /// <param name="orderAmount">Initial value of the OrderAmount property.</param>
        /// <param name="orderRateCode">Initial value of the OrderRateCode property.</param>
        /// <param name="orderRateStructure">Initial value of the OrderRateStructure property.</param>
        /// <param name="facilityName">Initial value of the FacilityName property.</param>
        /// <param name="registrationEndDate">Initial value of the RegistrationEndDate property.</param>
        /// <param name="membersOnly">Initial value of the MembersOnly property.</param>
        /// <param name="showEmployeesToNonManagersFlag">Initial value of the ShowEmployeesToNonManagersFlag property.</param>
        /// <param name="allowGroupPurchase">Initial value of the AllowGroupPurchase property.</param>
        /// <param name="allowRegistrationOfOthers">Initial value of the AllowRegistrationOfOthers property.</param>
        /// <param name="includedPackage">Initial value of the IncludedPackage property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static MtgRegCustomerProductListOutput CreateMtgRegCustomerProductListOutput(global::System.String internalKey, global::System.String navigationKey, global::System.String yourPriceRateStructure, global::System.String yourPriceRateCode, global::System.Decimal yourPrice, global::System.String yourRateCodeDescr, global::System.String yourRateStructureDescr, global::System.String shortDescription, global::System.String longDescription, global::System.String location, global::System.String productName, global::System.DateTime meetingBeginDate, global::System.DateTime meetingEndDate, global::System.String timeZoneID, global::System.Boolean isDailyProductExists, global::System.Int64 groupProductID, global::System.Decimal listPrice, global::System.Decimal memberPrice, global::System.String currencySymbol, global::System.Int16 precision, global::System.String qualifiedRateStructures, global::System.Boolean displayBadgePreview, global::System.String badgePreviewFormat, global::System.Int64 meetingBadgeConfigID, global::System.Int32 totalFreeBadges, global::System.String timeZone, global::System.Boolean isSimpleMeeting, global::System.String questionaireTitle, global::System.String supportedDailyRates, global::System.Boolean displaySpecialNeeds, global::System.Boolean displayEmergencyContact, global::System.Boolean displayContactInformation, global::System.Boolean isAlreadyRegistered, global::System.String orderNumber, global::System.Int32 orderLineNumber, global::System.String facilityAddress, global::System.String twitterHashTag, global::System.String orderCurrencyCode, global::System.Decimal orderAmount, global::System.String orderRateCode, global::System.String orderRateStructure, global::System.String facilityName, global::System.DateTime registrationEndDate, global::System.Boolean membersOnly, global::System.Boolean showEmployeesToNonManagersFlag, global::System.Boolean allowGroupPurchase, global::System.Boolean allowRegistrationOfOthers, global::System.String includedPackage, global::System.Boolean operationResult)
        {
            // The parameterless constructor leaves every backing field at its default, which is
            // null for strings and for the nullable values. The new object belongs to no context,
            // so the assignments that follow raise change notifications but no tracker records
            // them as modifications.
            MtgRegCustomerProductListOutput mtgRegCustomerProductListOutput = new MtgRegCustomerProductListOutput();
            // InternalKey is assigned first, and its setter is the only string setter here that
            // rejects null. A null internalKey therefore throws inside that setter before any
            // other property is touched, so the factory never returns an instance with a null key.
            mtgRegCustomerProductListOutput.InternalKey = internalKey;
            // A null or empty navigationKey is stored as given. The same holds for null in each
            // later string parameter, because those setters validate with nullability allowed.
            mtgRegCustomerProductListOutput.NavigationKey = navigationKey;
            // YourPriceRateStructure and YourPriceRateCode are set by two separate calls, and each
            // runs its own change sequence. Nothing couples them, so a caller that later changes
            // one must change the other itself if the two belong together.
            mtgRegCustomerProductListOutput.YourPriceRateStructure = yourPriceRateStructure;
            mtgRegCustomerProductListOutput.YourPriceRateCode = yourPriceRateCode;
            // The parameter is a plain decimal and the property a decimal?, so after the implicit
            // conversion YourPrice is never null when the factory returns. The same applies to
            // every date, flag, count, identifier and amount parameter below. A caller who needs
            // null in one of those must assign the property after creation.
            mtgRegCustomerProductListOutput.YourPrice = yourPrice;
            mtgRegCustomerProductListOutput.YourRateCodeDescr = yourRateCodeDescr;
            mtgRegCustomerProductListOutput.YourRateStructureDescr = yourRateStructureDescr;
            // Short and long descriptions pass straight through. Their setters enforce no length,
            // so a string of any size reaches the property.
            mtgRegCustomerProductListOutput.ShortDescription = shortDescription;
            mtgRegCustomerProductListOutput.LongDescription = longDescription;
            mtgRegCustomerProductListOutput.Location = location;
            mtgRegCustomerProductListOutput.ProductName = productName;
            // The two meeting dates are assigned independently and never compared with each other,
            // so an end earlier than the begin is stored exactly as given.
            mtgRegCustomerProductListOutput.MeetingBeginDate = meetingBeginDate;
            mtgRegCustomerProductListOutput.MeetingEndDate = meetingEndDate;
            // TimeZoneID here and TimeZone further down are separate strings with separate
            // setters. Neither is derived from or checked against the other.
            mtgRegCustomerProductListOutput.TimeZoneID = timeZoneID;
            // isDailyProductExists is only a flag. It is not computed from the DailyProducts
            // collection, which is still empty at this point.
            mtgRegCustomerProductListOutput.IsDailyProductExists = isDailyProductExists;
            // The long identifier is copied as is. Zero and negative values are accepted because
            // its setter does no range check.
            mtgRegCustomerProductListOutput.GroupProductID = groupProductID;
            // ListPrice and MemberPrice are independent decimals. For example, a list price of
            // 100.00 and a member price of 120.00 are both stored without complaint, since no
            // relation between them is checked.
            mtgRegCustomerProductListOutput.ListPrice = listPrice;
            mtgRegCustomerProductListOutput.MemberPrice = memberPrice;
            mtgRegCustomerProductListOutput.CurrencySymbol = currencySymbol;
            // Precision is an Int16, so a caller holding an int must narrow it first, for example
            // (short)2. Values outside -32768 to 32767 cannot be passed at all.
            mtgRegCustomerProductListOutput.Precision = precision;
            // QualifiedRateStructures is a single string and is not kept in step with the
            // MtgQualifiedRateList collection. Filling one leaves the other unchanged.
            mtgRegCustomerProductListOutput.QualifiedRateStructures = qualifiedRateStructures;
            mtgRegCustomerProductListOutput.DisplayBadgePreview = displayBadgePreview;
            mtgRegCustomerProductListOutput.BadgePreviewFormat = badgePreviewFormat;
            mtgRegCustomerProductListOutput.MeetingBadgeConfigID = meetingBadgeConfigID;
            // TotalFreeBadges accepts any Int32, including 0 and negative counts, because nothing
            // validates its range.
            mtgRegCustomerProductListOutput.TotalFreeBadges = totalFreeBadges;
            mtgRegCustomerProductListOutput.TimeZone = timeZone;
            mtgRegCustomerProductListOutput.IsSimpleMeeting = isSimpleMeeting;
            // The property name QuestionaireTitle is spelled exactly as it appears. The same
            // spelling is used as the reported property name inside its setter, and the two must
            // stay identical.
            mtgRegCustomerProductListOutput.QuestionaireTitle = questionaireTitle;
            mtgRegCustomerProductListOutput.SupportedDailyRates = supportedDailyRates;
            mtgRegCustomerProductListOutput.DisplaySpecialNeeds = displaySpecialNeeds;
            mtgRegCustomerProductListOutput.DisplayEmergencyContact = displayEmergencyContact;
            mtgRegCustomerProductListOutput.DisplayContactInformation = displayContactInformation;
            mtgRegCustomerProductListOutput.IsAlreadyRegistered = isAlreadyRegistered;
            // OrderNumber is text while OrderLineNumber is an integer, so leading zeros survive
            // only in the first. An order number of "0042" stays "0042", but a line number written
            // as 42 carries no padding.
            mtgRegCustomerProductListOutput.OrderNumber = orderNumber;
            mtgRegCustomerProductListOutput.OrderLineNumber = orderLineNumber;
            mtgRegCustomerProductListOutput.FacilityAddress = facilityAddress;
            mtgRegCustomerProductListOutput.TwitterHashTag = twitterHashTag;
            // OrderCurrencyCode is independent of the CurrencySymbol set earlier. The factory does
            // not check that the two describe the same currency.
            mtgRegCustomerProductListOutput.OrderCurrencyCode = orderCurrencyCode;
            mtgRegCustomerProductListOutput.OrderAmount = orderAmount;
            mtgRegCustomerProductListOutput.OrderRateCode = orderRateCode;
            mtgRegCustomerProductListOutput.OrderRateStructure = orderRateStructure;
            mtgRegCustomerProductListOutput.FacilityName = facilityName;
            // RegistrationEndDate is not compared with the meeting dates, so it may fall before,
            // between or after them.
            mtgRegCustomerProductListOutput.RegistrationEndDate = registrationEndDate;
            mtgRegCustomerProductListOutput.MembersOnly = membersOnly;
            mtgRegCustomerProductListOutput.ShowEmployeesToNonManagersFlag = showEmployeesToNonManagersFlag;
            mtgRegCustomerProductListOutput.AllowGroupPurchase = allowGroupPurchase;
            mtgRegCustomerProductListOutput.AllowRegistrationOfOthers = allowRegistrationOfOthers;
            mtgRegCustomerProductListOutput.IncludedPackage = includedPackage;
            // operationResult keeps its lower-case first letter. The property, its hook names and
            // its reported name all use that exact casing, so anything that binds or reports by
            // name must match it.
            mtgRegCustomerProductListOutput.operationResult = operationResult;
            // Each call returns a new detached instance. Its related collections do not exist yet;
            // each is created the first time its navigation getter is read.
            return mtgRegCustomerProductListOutput;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey
        {
            // Reads return the backing field exactly as stored, with no lookup or conversion on
            // get.
            get
            {
                return _InternalKey;
            }
            set
            {
                // String != compares characters ordinally. Reassigning equal text runs no hooks
                // and reports nothing, while a change of case such as "ab" to "AB" counts as a
                // change and runs the whole sequence.
                if (_InternalKey != value)
                {
                    // This hook receives the incoming value before anything is reported or stored.
                    // An implementing part can inspect it, or throw to stop the change with the
                    // field untouched; if no part implements the hook, the call has no effect.
                    OnInternalKeyChanging(value);
                    // Reporting before the write lets the change tracker capture the old value.
                    // Because this property is the entity key, EF throws here when the object is
                    // already tracked as unchanged or modified, so the key can be changed only
                    // while the object is detached or newly added.
                    ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue throw for null. That happens after the
                    // Changing hook and report have already run, and the field keeps its previous
                    // key.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // Completion is reported only after the field holds the new value, so a
                    // listener that reads InternalKey during the notification sees the new key.
                    ReportPropertyChanged("InternalKey");
                    // This hook runs last, after both reports. An implementing part therefore sees
                    // the committed value, and a throw here cannot undo the stored key.
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// This is the backing field for the key. Writing it directly skips the null check, the
        /// hooks and change reporting, so a tracked object would never learn of the new value.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// Other parts of this partial class may implement these hooks. The Changing hook receives
        /// the proposed value; the Changed hook takes no argument and reads the property if it
        /// needs the value.
        /// </summary>
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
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
                // Null equals null in this comparison, so clearing an already null key does
                // nothing. Replacing "x" with null is a change and is reported.
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Passing true lets null through, matching the nullable scalar attribute on
                    // the property. The string is stored without trimming or any other alteration.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String YourPriceRateStructure
        {
            get
            {
                return _YourPriceRateStructure;
            }
            set
            {
                // Setting this property together with YourPriceRateCode produces two separate
                // notification pairs. A listener may therefore observe a moment where one has
                // changed and the other has not.
                if (_YourPriceRateStructure != value)
                {
                    OnYourPriceRateStructureChanging(value);
                    // The reported name must equal the property name exactly. Renaming the
                    // property without updating this string and the one two lines below breaks the
                    // link between the notification and the property.
                    ReportPropertyChanging("YourPriceRateStructure");
                    _YourPriceRateStructure = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("YourPriceRateStructure");
                    OnYourPriceRateStructureChanged();
                }
            }
        }
        private global::System.String _YourPriceRateStructure;
        partial void OnYourPriceRateStructureChanging(global::System.String value);
        partial void OnYourPriceRateStructureChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String YourPriceRateCode
        {
            get
            {
                return _YourPriceRateCode;
            }
            set
            {
                // The comparison is ordinal, so "A1" and "a1" are different codes to this check,
                // and the second assignment is reported.
                if (_YourPriceRateCode != value)
                {
                    OnYourPriceRateCodeChanging(value);
                    ReportPropertyChanging("YourPriceRateCode");
                    _YourPriceRateCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("YourPriceRateCode");
                    OnYourPriceRateCodeChanged();
                }
            }
        }
        private global::System.String _YourPriceRateCode;
        partial void OnYourPriceRateCodeChanging(global::System.String value);
        partial void OnYourPriceRateCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> YourPrice
        {
            get
            {
                return _YourPrice;
            }
            set
            {
                // The lifted decimal comparison ignores scale. With 10.00 stored, assigning 10.0
                // compares equal, so nothing is reported and the stored value keeps its two
                // decimal places. Going from null to 0 is a change, because null differs from any
                // number.
                if (_YourPrice != value)
                {
                    OnYourPriceChanging(value);
                    ReportPropertyChanging("YourPrice");
                    // For a nullable value type SetValidValue does no null or range check, so both
                    // negative amounts and null are stored.
                    _YourPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("YourPrice");
                    OnYourPriceChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _YourPrice;
        partial void OnYourPriceChanging(Nullable<global::System.Decimal> value);
        partial void OnYourPriceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String YourRateCodeDescr
        {
            get
            {
                return _YourRateCodeDescr;
            }
            set
            {
                // Description text is compared and stored exactly as given, and whitespace counts.
                // "Gold" and "Gold " differ, so the second assignment is reported.
                if (_YourRateCodeDescr != value)
                {
                    OnYourRateCodeDescrChanging(value);
                    ReportPropertyChanging("YourRateCodeDescr");
                    _YourRateCodeDescr = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("YourRateCodeDescr");
                    OnYourRateCodeDescrChanged();
                }
            }
        }
        private global::System.String _YourRateCodeDescr;
        partial void OnYourRateCodeDescrChanging(global::System.String value);
        partial void OnYourRateCodeDescrChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String YourRateStructureDescr
        {
            get
            {
                return _YourRateStructureDescr;
            }
            set
            {
                if (_YourRateStructureDescr != value)
                {
                    OnYourRateStructureDescrChanging(value);
                    ReportPropertyChanging("YourRateStructureDescr");
                    // No link is kept to YourPriceRateStructure. This description can be set
                    // without the structure, and the structure without it.
                    _YourRateStructureDescr = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("YourRateStructureDescr");
                    OnYourRateStructureDescrChanged();
                }
            }
        }
        private global::System.String _YourRateStructureDescr;
        partial void OnYourRateStructureDescrChanging(global::System.String value);
        partial void OnYourRateStructureDescrChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ShortDescription
        {
            get
            {
                return _ShortDescription;
            }
            set
            {
                // Reassigning identical content costs one string comparison and raises no
                // notifications after the first assignment.
                if (_ShortDescription != value)
                {
                    OnShortDescriptionChanging(value);
                    ReportPropertyChanging("ShortDescription");
                    _ShortDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShortDescription");
                    OnShortDescriptionChanged();
                }
            }
        }
        private global::System.String _ShortDescription;
        partial void OnShortDescriptionChanging(global::System.String value);
        partial void OnShortDescriptionChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String LongDescription
        {
            get
            {
                return _LongDescription;
            }
            set
            {
                if (_LongDescription != value)
                {
                    OnLongDescriptionChanging(value);
                    ReportPropertyChanging("LongDescription");
                    _LongDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LongDescription");
                    OnLongDescriptionChanged();
                }
            }
        }
        private global::System.String _LongDescription;
        partial void OnLongDescriptionChanging(global::System.String value);
        partial void OnLongDescriptionChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Location
        {
            get
            {
                return _Location;
            }
            set
            {
                // Location is free text, separate from FacilityName and FacilityAddress. None of
                // the three is derived from another.
                if (_Location != value)
                {
                    OnLocationChanging(value);
                    ReportPropertyChanging("Location");
                    _Location = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Location");
                    OnLocationChanged();
                }
            }
        }
        private global::System.String _Location;
        partial void OnLocationChanging(global::System.String value);
        partial void OnLocationChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ProductName
        {
            get
            {
                return _ProductName;
            }
            set
            {
                if (_ProductName != value)
                {
                    OnProductNameChanging(value);
                    ReportPropertyChanging("ProductName");
                    _ProductName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductName");
                    OnProductNameChanged();
                }
            }
        }
        private global::System.String _ProductName;
        partial void OnProductNameChanging(global::System.String value);
        partial void OnProductNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> MeetingBeginDate
        {
            get
            {
                return _MeetingBeginDate;
            }
            set
            {
                // The lifted DateTime comparison looks at ticks only and ignores Kind. Replacing a
                // local value with a UTC value of the same ticks counts as no change, is not
                // reported, and the old Kind stays stored.
                if (_MeetingBeginDate != value)
                {
                    OnMeetingBeginDateChanging(value);
                    ReportPropertyChanging("MeetingBeginDate");
                    // No time-zone conversion happens here. The value is stored with whatever Kind
                    // the caller gave it, independent of TimeZoneID and TimeZone.
                    _MeetingBeginDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingBeginDate");
                    OnMeetingBeginDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _MeetingBeginDate;
        partial void OnMeetingBeginDateChanging(Nullable<global::System.DateTime> value);
        partial void OnMeetingBeginDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> MeetingEndDate
        {
            get
            {
                return _MeetingEndDate;
            }
            set
            {
                // A null end date compares unequal to any set date, so clearing the end after it
                // was set is a reported change. Two nulls compare equal and are skipped.
                if (_MeetingEndDate != value)
                {
                    OnMeetingEndDateChanging(value);
                    ReportPropertyChanging("MeetingEndDate");
                    _MeetingEndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingEndDate");
                    OnMeetingEndDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _MeetingEndDate;
        partial void OnMeetingEndDateChanging(Nullable<global::System.DateTime> value);
        partial void OnMeetingEndDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String TimeZoneID
        {
            get
            {
                return _TimeZoneID;
            }
            set
            {
                if (_TimeZoneID != value)
                {
                    OnTimeZoneIDChanging(value);
                    ReportPropertyChanging("TimeZoneID");
                    // Any text is accepted here; the setter does not check that it names a known
                    // time zone.
                    _TimeZoneID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TimeZoneID");
                    OnTimeZoneIDChanged();
                }
            }
        }
        private global::System.String _TimeZoneID;
        partial void OnTimeZoneIDChanging(global::System.String value);
        partial void OnTimeZoneIDChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> IsDailyProductExists
        {
            get
            {
                return _IsDailyProductExists;
            }
            set
            {
                // A bool? has three states, and every transition between null, false and true is a
                // change. Code that tests this property with == true treats null the same as
                // false.
                if (_IsDailyProductExists != value)
                {
                    OnIsDailyProductExistsChanging(value);
                    ReportPropertyChanging("IsDailyProductExists");
                    _IsDailyProductExists = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsDailyProductExists");
                    OnIsDailyProductExistsChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _IsDailyProductExists;
        partial void OnIsDailyProductExistsChanging(Nullable<global::System.Boolean> value);
        partial void OnIsDailyProductExistsChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> GroupProductID
        {
            get
            {
                return _GroupProductID;
            }
            set
            {
                // The identifier is only a number here. The setter does not check that a group
                // product with this id exists.
                if (_GroupProductID != value)
                {
                    OnGroupProductIDChanging(value);
                    ReportPropertyChanging("GroupProductID");
                    _GroupProductID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("GroupProductID");
                    OnGroupProductIDChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _GroupProductID;
        partial void OnGroupProductIDChanging(Nullable<global::System.Int64> value);
        partial void OnGroupProductIDChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> ListPrice
        {
            get
            {
                return _ListPrice;
            }
            set
            {
                // The comparison is by value, like YourPrice, so 25 and 25.00 are equal and the
                // second write is skipped.
                if (_ListPrice != value)
                {
                    OnListPriceChanging(value);
                    ReportPropertyChanging("ListPrice");
                    _ListPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ListPrice");
                    OnListPriceChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _ListPrice;
        partial void OnListPriceChanging(Nullable<global::System.Decimal> value);
        partial void OnListPriceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    OnMemberPriceChanging(value);
                    ReportPropertyChanging("MemberPrice");
                    // The value is stored without rounding, so 19.999 keeps three decimal places
                    // whatever the Precision property holds; nothing here applies Precision.
                    _MemberPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MemberPrice");
                    OnMemberPriceChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _MemberPrice;
        partial void OnMemberPriceChanging(Nullable<global::System.Decimal> value);
        partial void OnMemberPriceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CurrencySymbol
        {
            get
            {
                return _CurrencySymbol;
            }
            set
            {
                if (_CurrencySymbol != value)
                {
                    OnCurrencySymbolChanging(value);
                    ReportPropertyChanging("CurrencySymbol");
                    // The symbol is stored as given. Nothing applies it to the price properties,
                    // which remain plain decimals.
                    _CurrencySymbol = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencySymbol");
                    OnCurrencySymbolChanged();
                }
            }
        }
        private global::System.String _CurrencySymbol;
        partial void OnCurrencySymbolChanging(global::System.String value);
        partial void OnCurrencySymbolChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int16> Precision
        {
            get
            {
                return _Precision;
            }
            set
            {
                // Precision is only stored and is never used by the price setters. Changing it
                // from 2 to 3 leaves existing prices untouched.
                if (_Precision != value)
                {
                    OnPrecisionChanging(value);
                    ReportPropertyChanging("Precision");
                    _Precision = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Precision");
                    OnPrecisionChanged();
                }
            }
        }
        private Nullable<global::System.Int16> _Precision;
        partial void OnPrecisionChanging(Nullable<global::System.Int16> value);
        partial void OnPrecisionChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnQualifiedRateStructuresChanging(value);
                    ReportPropertyChanging("QualifiedRateStructures");
                    _QualifiedRateStructures = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("QualifiedRateStructures");
                    OnQualifiedRateStructuresChanged();
                }
            }
        }
        private global::System.String _QualifiedRateStructures;
        partial void OnQualifiedRateStructuresChanging(global::System.String value);
        partial void OnQualifiedRateStructuresChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> DisplayBadgePreview
        {
            get
            {
                return _DisplayBadgePreview;
            }
            set
            {
                // This flag is independent of BadgePreviewFormat. Turning the preview on does not
                // require a format, and a format may be set while this flag is false or null.
                if (_DisplayBadgePreview != value)
                {
                    OnDisplayBadgePreviewChanging(value);
                    ReportPropertyChanging("DisplayBadgePreview");
                    _DisplayBadgePreview = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DisplayBadgePreview");
                    OnDisplayBadgePreviewChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _DisplayBadgePreview;
        partial void OnDisplayBadgePreviewChanging(Nullable<global::System.Boolean> value);
        partial void OnDisplayBadgePreviewChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String BadgePreviewFormat
        {
            get
            {
                return _BadgePreviewFormat;
            }
            set
            {
                if (_BadgePreviewFormat != value)
                {
                    OnBadgePreviewFormatChanging(value);
                    ReportPropertyChanging("BadgePreviewFormat");
                    _BadgePreviewFormat = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BadgePreviewFormat");
                    OnBadgePreviewFormatChanged();
                }
            }
        }
        private global::System.String _BadgePreviewFormat;
        partial void OnBadgePreviewFormatChanging(global::System.String value);
        partial void OnBadgePreviewFormatChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> MeetingBadgeConfigID
        {
            get
            {
                return _MeetingBadgeConfigID;
            }
            set
            {
                // A null identifier and 0 are different values here, so moving from null to 0 is a
                // reported change.
                if (_MeetingBadgeConfigID != value)
                {
                    OnMeetingBadgeConfigIDChanging(value);
                    ReportPropertyChanging("MeetingBadgeConfigID");
                    _MeetingBadgeConfigID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingBadgeConfigID");
                    OnMeetingBadgeConfigIDChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _MeetingBadgeConfigID;
        partial void OnMeetingBadgeConfigIDChanging(Nullable<global::System.Int64> value);
        partial void OnMeetingBadgeConfigIDChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> TotalFreeBadges
        {
            get
            {
                return _TotalFreeBadges;
            }
            set
            {
                if (_TotalFreeBadges != value)
                {
                    OnTotalFreeBadgesChanging(value);
                    ReportPropertyChanging("TotalFreeBadges");
                    // The count is not checked against the MtgBadges collection, so a value of 3
                    // can be stored while that collection holds no items.
                    _TotalFreeBadges = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalFreeBadges");
                    OnTotalFreeBadgesChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _TotalFreeBadges;
        partial void OnTotalFreeBadgesChanging(Nullable<global::System.Int32> value);
        partial void OnTotalFreeBadgesChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String TimeZone
        {
            get
            {
                return _TimeZone;
            }
            set
            {
                // The comparison is ordinal and independent of TimeZoneID; setting one does not
                // update the other.
                if (_TimeZone != value)
                {
                    OnTimeZoneChanging(value);
                    ReportPropertyChanging("TimeZone");
                    _TimeZone = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TimeZone");
                    OnTimeZoneChanged();
                }
            }
        }
        private global::System.String _TimeZone;
        partial void OnTimeZoneChanging(global::System.String value);
        partial void OnTimeZoneChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> IsSimpleMeeting
        {
            get
            {
                return _IsSimpleMeeting;
            }
            set
            {
                if (_IsSimpleMeeting != value)
                {
                    OnIsSimpleMeetingChanging(value);
                    ReportPropertyChanging("IsSimpleMeeting");
                    _IsSimpleMeeting = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsSimpleMeeting");
                    OnIsSimpleMeetingChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _IsSimpleMeeting;
        partial void OnIsSimpleMeetingChanging(Nullable<global::System.Boolean> value);
        partial void OnIsSimpleMeetingChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String QuestionaireTitle
        {
            get
            {
                return _QuestionaireTitle;
            }
            set
            {
                if (_QuestionaireTitle != value)
                {
                    OnQuestionaireTitleChanging(value);
                    ReportPropertyChanging("QuestionaireTitle");
                    _QuestionaireTitle = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("QuestionaireTitle");
                    OnQuestionaireTitleChanged();
                }
            }
        }
        private global::System.String _QuestionaireTitle;
        partial void OnQuestionaireTitleChanging(global::System.String value);
        partial void OnQuestionaireTitleChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SupportedDailyRates
        {
            get
            {
                return _SupportedDailyRates;
            }
            set
            {
                if (_SupportedDailyRates != value)
                {
                    OnSupportedDailyRatesChanging(value);
                    ReportPropertyChanging("SupportedDailyRates");
                    // The rates are stored as one string, separate from the DailyProducts
                    // collection. Neither is updated when the other changes.
                    _SupportedDailyRates = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SupportedDailyRates");
                    OnSupportedDailyRatesChanged();
                }
            }
        }
        private global::System.String _SupportedDailyRates;
        partial void OnSupportedDailyRatesChanging(global::System.String value);
        partial void OnSupportedDailyRatesChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> DisplaySpecialNeeds
        {
            get
            {
                return _DisplaySpecialNeeds;
            }
            set
            {
                // The display flags that follow are stored and reported separately, so changing
                // all three produces three independent notification sequences.
                if (_DisplaySpecialNeeds != value)
                {
                    OnDisplaySpecialNeedsChanging(value);
                    ReportPropertyChanging("DisplaySpecialNeeds");
                    _DisplaySpecialNeeds = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DisplaySpecialNeeds");
                    OnDisplaySpecialNeedsChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _DisplaySpecialNeeds;
        partial void OnDisplaySpecialNeedsChanging(Nullable<global::System.Boolean> value);
        partial void OnDisplaySpecialNeedsChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> DisplayEmergencyContact
        {
            get
            {
                return _DisplayEmergencyContact;
            }
            set
            {
                if (_DisplayEmergencyContact != value)
                {
                    OnDisplayEmergencyContactChanging(value);
                    ReportPropertyChanging("DisplayEmergencyContact");
                    _DisplayEmergencyContact = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DisplayEmergencyContact");
                    OnDisplayEmergencyContactChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _DisplayEmergencyContact;
        partial void OnDisplayEmergencyContactChanging(Nullable<global::System.Boolean> value);
        partial void OnDisplayEmergencyContactChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> DisplayContactInformation
        {
            get
            {
                return _DisplayContactInformation;
            }
            set
            {
                if (_DisplayContactInformation != value)
                {
                    OnDisplayContactInformationChanging(value);
                    ReportPropertyChanging("DisplayContactInformation");
                    _DisplayContactInformation = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DisplayContactInformation");
                    OnDisplayContactInformationChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _DisplayContactInformation;
        partial void OnDisplayContactInformationChanging(Nullable<global::System.Boolean> value);
        partial void OnDisplayContactInformationChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> IsAlreadyRegistered
        {
            get
            {
                return _IsAlreadyRegistered;
            }
            set
            {
                // This flag is independent of OrderNumber and OrderLineNumber. It may be true with
                // no order data, and order data may be present while it is false or null.
                if (_IsAlreadyRegistered != value)
                {
                    OnIsAlreadyRegisteredChanging(value);
                    ReportPropertyChanging("IsAlreadyRegistered");
                    _IsAlreadyRegistered = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsAlreadyRegistered");
                    OnIsAlreadyRegisteredChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _IsAlreadyRegistered;
        partial void OnIsAlreadyRegisteredChanging(Nullable<global::System.Boolean> value);
        partial void OnIsAlreadyRegisteredChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                // The comparison is on text, so "0042" and "42" are different order numbers here.
                if (_OrderNumber != value)
                {
                    OnOrderNumberChanging(value);
                    ReportPropertyChanging("OrderNumber");
                    _OrderNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderNumber");
                    OnOrderNumberChanged();
                }
            }
        }
        private global::System.String _OrderNumber;
        partial void OnOrderNumberChanging(global::System.String value);
        partial void OnOrderNumberChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> OrderLineNumber
        {
            get
            {
                return _OrderLineNumber;
            }
            set
            {
                // The Int32? has no range check, so 0 and negative line numbers are accepted.
                if (_OrderLineNumber != value)
                {
                    OnOrderLineNumberChanging(value);
                    ReportPropertyChanging("OrderLineNumber");
                    _OrderLineNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderLineNumber");
                    OnOrderLineNumberChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _OrderLineNumber;
        partial void OnOrderLineNumberChanging(Nullable<global::System.Int32> value);
        partial void OnOrderLineNumberChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String FacilityAddress
        {
            get
            {
                return _FacilityAddress;
            }
            set
            {
                if (_FacilityAddress != value)
                {
                    OnFacilityAddressChanging(value);
                    ReportPropertyChanging("FacilityAddress");
                    _FacilityAddress = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FacilityAddress");
                    OnFacilityAddressChanged();
                }
            }
        }
        private global::System.String _FacilityAddress;
        partial void OnFacilityAddressChanging(global::System.String value);
        partial void OnFacilityAddressChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String TwitterHashTag
        {
            get
            {
                return _TwitterHashTag;
            }
            set
            {
                if (_TwitterHashTag != value)
                {
                    OnTwitterHashTagChanging(value);
                    ReportPropertyChanging("TwitterHashTag");
                    // The tag is stored exactly as given, with or without a leading #. "#event"
                    // and "event" are different values to the comparison.
                    _TwitterHashTag = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TwitterHashTag");
                    OnTwitterHashTagChanged();
                }
            }
        }
        private global::System.String _TwitterHashTag;
        partial void OnTwitterHashTagChanging(global::System.String value);
        partial void OnTwitterHashTagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String OrderCurrencyCode
        {
            get
            {
                return _OrderCurrencyCode;
            }
            set
            {
                if (_OrderCurrencyCode != value)
                {
                    OnOrderCurrencyCodeChanging(value);
                    ReportPropertyChanging("OrderCurrencyCode");
                    _OrderCurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderCurrencyCode");
                    OnOrderCurrencyCodeChanged();
                }
            }
        }
        private global::System.String _OrderCurrencyCode;
        partial void OnOrderCurrencyCodeChanging(global::System.String value);
        partial void OnOrderCurrencyCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> OrderAmount
        {
            get
            {
                return _OrderAmount;
            }
            set
            {
                // The comparison is by value and ignores scale, so with 150.50 stored, writing
                // 150.5 is skipped. The amount is not checked against YourPrice or ListPrice.
                if (_OrderAmount != value)
                {
                    OnOrderAmountChanging(value);
                    ReportPropertyChanging("OrderAmount");
                    _OrderAmount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderAmount");
                    OnOrderAmountChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _OrderAmount;
        partial void OnOrderAmountChanging(Nullable<global::System.Decimal> value);
        partial void OnOrderAmountChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String OrderRateCode
        {
            get
            {
                return _OrderRateCode;
            }
            set
            {
                // This code is separate from YourPriceRateCode. The order's rate and the offered
                // rate can differ, and no rule links them.
                if (_OrderRateCode != value)
                {
                    OnOrderRateCodeChanging(value);
                    ReportPropertyChanging("OrderRateCode");
                    _OrderRateCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderRateCode");
                    OnOrderRateCodeChanged();
                }
            }
        }
        private global::System.String _OrderRateCode;
        partial void OnOrderRateCodeChanging(global::System.String value);
        partial void OnOrderRateCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String OrderRateStructure
        {
            get
            {
                return _OrderRateStructure;
            }
            set
            {
                // This property mirrors YourPriceRateStructure but is a separate field. Updating
                // OrderRateCode does not touch it, and listeners see each change on its own.
                if (_OrderRateStructure != value)
                {
                    OnOrderRateStructureChanging(value);
                    ReportPropertyChanging("OrderRateStructure");
                    _OrderRateStructure = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderRateStructure");
                    OnOrderRateStructureChanged();
                }
            }
        }
        private global::System.String _OrderRateStructure;
        partial void OnOrderRateStructureChanging(global::System.String value);
        partial void OnOrderRateStructureChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String FacilityName
        {
            get
            {
                return _FacilityName;
            }
            set
            {
                if (_FacilityName != value)
                {
                    OnFacilityNameChanging(value);
                    ReportPropertyChanging("FacilityName");
                    _FacilityName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FacilityName");
                    OnFacilityNameChanged();
                }
            }
        }
        private global::System.String _FacilityName;
        partial void OnFacilityNameChanging(global::System.String value);
        partial void OnFacilityNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> RegistrationEndDate
        {
            get
            {
                return _RegistrationEndDate;
            }
            set
            {
                // The ticks-only DateTime comparison applies here too, so a difference in Kind
                // alone is not reported.
                if (_RegistrationEndDate != value)
                {
                    OnRegistrationEndDateChanging(value);
                    ReportPropertyChanging("RegistrationEndDate");
                    _RegistrationEndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RegistrationEndDate");
                    OnRegistrationEndDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _RegistrationEndDate;
        partial void OnRegistrationEndDateChanging(Nullable<global::System.DateTime> value);
        partial void OnRegistrationEndDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> MembersOnly
        {
            get
            {
                return _MembersOnly;
            }
            set
            {
                // This is only a stored flag. The setter does not relate it to ListPrice or
                // MemberPrice and restricts nothing.
                if (_MembersOnly != value)
                {
                    OnMembersOnlyChanging(value);
                    ReportPropertyChanging("MembersOnly");
                    _MembersOnly = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MembersOnly");
                    OnMembersOnlyChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _MembersOnly;
        partial void OnMembersOnlyChanging(Nullable<global::System.Boolean> value);
        partial void OnMembersOnlyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> ShowEmployeesToNonManagersFlag
        {
            get
            {
                return _ShowEmployeesToNonManagersFlag;
            }
            set
            {
                if (_ShowEmployeesToNonManagersFlag != value)
                {
                    OnShowEmployeesToNonManagersFlagChanging(value);
                    ReportPropertyChanging("ShowEmployeesToNonManagersFlag");
                    _ShowEmployeesToNonManagersFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShowEmployeesToNonManagersFlag");
                    OnShowEmployeesToNonManagersFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _ShowEmployeesToNonManagersFlag;
        partial void OnShowEmployeesToNonManagersFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnShowEmployeesToNonManagersFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> AllowGroupPurchase
        {
            get
            {
                return _AllowGroupPurchase;
            }
            set
            {
                // This flag is independent of AllowRegistrationOfOthers. Both can be true, false
                // or null in any combination.
                if (_AllowGroupPurchase != value)
                {
                    OnAllowGroupPurchaseChanging(value);
                    ReportPropertyChanging("AllowGroupPurchase");
                    _AllowGroupPurchase = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AllowGroupPurchase");
                    OnAllowGroupPurchaseChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _AllowGroupPurchase;
        partial void OnAllowGroupPurchaseChanging(Nullable<global::System.Boolean> value);
        partial void OnAllowGroupPurchaseChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> AllowRegistrationOfOthers
        {
            get
            {
                return _AllowRegistrationOfOthers;
            }
            set
            {
                if (_AllowRegistrationOfOthers != value)
                {
                    OnAllowRegistrationOfOthersChanging(value);
                    ReportPropertyChanging("AllowRegistrationOfOthers");
                    _AllowRegistrationOfOthers = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AllowRegistrationOfOthers");
                    OnAllowRegistrationOfOthersChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _AllowRegistrationOfOthers;
        partial void OnAllowRegistrationOfOthersChanging(Nullable<global::System.Boolean> value);
        partial void OnAllowRegistrationOfOthersChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String IncludedPackage
        {
            get
            {
                return _IncludedPackage;
            }
            set
            {
                if (_IncludedPackage != value)
                {
                    OnIncludedPackageChanging(value);
                    ReportPropertyChanging("IncludedPackage");
                    // IncludedPackage is a single text value kept apart from the
                    // MtgIncludedComponents collection. Setting it adds no components.
                    _IncludedPackage = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("IncludedPackage");
                    OnIncludedPackageChanged();
                }
            }
        }
        private global::System.String _IncludedPackage;
        partial void OnIncludedPackageChanging(global::System.String value);
        partial void OnIncludedPackageChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // The lower-case name also flows into the hook names OnoperationResultChanging and
                // OnoperationResultChanged, which any implementing part must spell identically.
                if (_operationResult != value)
                {
                    OnoperationResultChanging(value);
                    // The reported name is "operationResult" with a lower-case o. It must match
                    // the property name character for character, or the notification refers to a
                    // member the tracker cannot find.
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [SoapIgnore()]
        [XmlArray("DailyProducts")]
        [XmlArrayItem("DailyProductList", typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.DailyProductList))]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MtgRegCustomerProductListOutputDailyProductsToDailyProductList", "DailyProductList")]
        public EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.DailyProductList> DailyProducts
        {
            // There is no backing field; the collection lives in the relationship manager. Every
            // read asks for it by association name and target role, so repeated reads on the same
            // entity reach the same collection. DataMember also marks it for data-contract
            // serialization, and with IsReference on the class, an entity reachable through
            // several collections is written once and referenced afterwards.
            get
            {
                // The first read creates an empty collection if none exists yet. The association
                // string is the attribute's relationship name prefixed with the model namespace
                // and a dot, and both it and the role name must match the model, or the lookup
                // fails at run time.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.DailyProductList>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerProductListOutputDailyProductsToDailyProductList", "DailyProductList");
            }
            // A non-null value is passed to InitializeRelatedCollection under the same association
            // and role strings as the getter, so later reads return whatever the relationship
            // manager registered for that pair.
            set
            {
                // Null is ignored silently, so assigning null neither clears nor replaces the
                // existing collection. To empty it, call Clear on the collection the getter
                // returns.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.DailyProductList>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerProductListOutputDailyProductsToDailyProductList", "DailyProductList", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [SoapIgnore()]
        [XmlArray("MtgQualifiedRateList")]
        [XmlArrayItem("PriceItem", typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.PriceItem))]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MtgRegCustomerProductListOutputMtgQualifiedRateListToPriceItem", "PriceItem")]
        public EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.PriceItem> MtgQualifiedRateList
        {
            // This collection holds PriceItem entities under its own association. XmlSerializer
            // writes it as a MtgQualifiedRateList element with PriceItem children, and SoapIgnore
            // leaves it out of SOAP-encoded output.
            get
            {
                // The string here repeats the attribute's relationship name with the namespace
                // joined in front. Editing only one of them leaves the getter and the model
                // metadata describing different associations.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.PriceItem>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerProductListOutputMtgQualifiedRateListToPriceItem", "PriceItem");
            }
            set
            {
                // The same null rule applies here: null leaves the current rate list in place, and
                // only a non-null collection is registered.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.PriceItem>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerProductListOutputMtgQualifiedRateListToPriceItem", "PriceItem", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [SoapIgnore()]
        [XmlArray("MtgIncludedComponents")]
        [XmlArrayItem("ProductComponent", typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.ProductComponent))]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MtgRegCustomerProductListOutputMtgIncludedComponentsToProductComponent", "ProductComponent")]
        public EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ProductComponent> MtgIncludedComponents
        {
            get
            {
                // These ProductComponent items are unrelated to the IncludedPackage string, so
                // filling this collection does not change that property.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ProductComponent>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerProductListOutputMtgIncludedComponentsToProductComponent", "ProductComponent");
            }
            set
            {
                // Null is ignored, so the current components stay in place.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ProductComponent>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerProductListOutputMtgIncludedComponentsToProductComponent", "ProductComponent", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [SoapIgnore()]
        [XmlArray("MtgBadges")]
        [XmlArrayItem("MtgBadgeItem", typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.MtgBadgeItem))]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MtgRegCustomerProductListOutputMtgBadgesToMtgBadgeItem", "MtgBadgeItem")]
        public EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MtgBadgeItem> MtgBadges
        {
            get
            {
                // MtgBadgeItem is a different type from the SavedBadge items in
                // SavedMeetingBadges. The two collections are kept under separate associations,
                // and nothing copies items between them.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MtgBadgeItem>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerProductListOutputMtgBadgesToMtgBadgeItem", "MtgBadgeItem");
            }
            set
            {
                // Only a non-null collection is registered for the badge association; null is
                // dropped.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MtgBadgeItem>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerProductListOutputMtgBadgesToMtgBadgeItem", "MtgBadgeItem", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [SoapIgnore()]
        [XmlArray("RelatedProductList")]
        [XmlArrayItem("ProductRelation", typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.ProductRelation))]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MtgRegCustomerProductListOutputRelatedProductListToProductRelation", "ProductRelation")]
        public EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ProductRelation> RelatedProductList
        {
            get
            {
                // RelatedProductList holds ProductRelation items, while SavedRelatedProducts holds
                // CartItemProduct items. Adding a relation here does not create a saved item
                // there.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ProductRelation>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerProductListOutputRelatedProductListToProductRelation", "ProductRelation");
            }
            set
            {
                // Null is ignored, so the existing relations remain.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ProductRelation>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerProductListOutputRelatedProductListToProductRelation", "ProductRelation", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [SoapIgnore()]
        [XmlArray("SavedMeetingBadges")]
        [XmlArrayItem("SavedBadge", typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.SavedBadge))]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MtgRegCustomerProductListOutputSavedMeetingBadgesToSavedBadge", "SavedBadge")]
        public EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.SavedBadge> SavedMeetingBadges
        {
            get
            {
                // XmlSerializer writes this collection as a SavedMeetingBadges element with
                // SavedBadge children. The association is separate from that of MtgBadges.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.SavedBadge>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerProductListOutputSavedMeetingBadgesToSavedBadge", "SavedBadge");
            }
            set
            {
                // The same null rule applies: only a non-null collection reaches the relationship
                // manager.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.SavedBadge>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerProductListOutputSavedMeetingBadgesToSavedBadge", "SavedBadge", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [SoapIgnore()]
        [XmlArray("SavedDailyProducts")]
        [XmlArrayItem("CartItemSubProducts", typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.CartItemSubProducts))]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MtgRegCustomerProductListOutputSavedDailyProductsToCartItemSubProducts", "CartItemSubProducts")]
        public EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.CartItemSubProducts> SavedDailyProducts
        {
            get
            {
                // This collection shares its item type and XML item name, CartItemSubProducts,
                // with SavedSessionProducts, but it uses its own association name. An item added
                // here therefore does not appear in SavedSessionProducts, and only the wrapper
                // element name tells the two apart in XML output.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.CartItemSubProducts>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerProductListOutputSavedDailyProductsToCartItemSubProducts", "CartItemSubProducts");
            }
            set
            {
                // Null is ignored, so the saved daily items stay as they are.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.CartItemSubProducts>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerProductListOutputSavedDailyProductsToCartItemSubProducts", "CartItemSubProducts", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [SoapIgnore()]
        [XmlArray("SavedSessionProducts")]
        [XmlArrayItem("CartItemSubProducts", typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.CartItemSubProducts))]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MtgRegCustomerProductListOutputSavedSessionProductsToCartItemSubProducts", "CartItemSubProducts")]
        public EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.CartItemSubProducts> SavedSessionProducts
        {
            get
            {
                // This association string differs from that of SavedDailyProducts only in the
                // SavedSessionProducts part. Copying the getter from that property without
                // changing this part would make both properties read the same collection.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.CartItemSubProducts>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerProductListOutputSavedSessionProductsToCartItemSubProducts", "CartItemSubProducts");
            }
            set
            {
                // Only a non-null collection is registered; null leaves the saved session items
                // unchanged.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.CartItemSubProducts>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerProductListOutputSavedSessionProductsToCartItemSubProducts", "CartItemSubProducts", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [SoapIgnore()]
        [XmlArray("SavedRelatedProducts")]
        [XmlArrayItem("CartItemProduct", typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.CartItemProduct))]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MtgRegCustomerProductListOutputSavedRelatedProductsToCartItemProduct", "CartItemProduct")]
        public EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.CartItemProduct> SavedRelatedProducts
        {
            get
            {
                // CartItemProduct entities are held under their own association, so they are not
                // shared with RelatedProductList even when they describe the same product.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.CartItemProduct>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerProductListOutputSavedRelatedProductsToCartItemProduct", "CartItemProduct");
            }
            set
            {
                // The same null rule applies as for the other collections: null is dropped, and a
                // non-null collection is registered under the association and role shown in the
                // getter.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.CartItemProduct>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerProductListOutputSavedRelatedProductsToCartItemProduct", "CartItemProduct", value);
                }
            }
        }

        #endregion
    }

    #endregion
    
}
