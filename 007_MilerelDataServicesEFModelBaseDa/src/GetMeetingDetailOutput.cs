/*
 * Holds the result of a meeting-detail lookup as an Entity Framework entity. It carries scalar
 * values for one meeting product (identity, dates, prices, registration flags and SEO text) and
 * collections of related images, files, credits, customers, links, quantity discounts and SEO
 * metadata. The static factory fills the scalars by assigning through the public setters, so each
 * value passes through the same change check, hooks and notifications as a later edit. The
 * collections are not held in fields: they live in the relationship manager, keyed by relationship
 * and role names. The class attributes mark it for binary, data-contract (with references
 * preserved) and EDM use.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    [Serializable()]
    [DataContract(IsReference = true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetMeetingDetailOutput")]
    public partial class GetMeetingDetailOutput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetMeetingDetailOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ProductID">Initial value of the ProductID property.</param>
        /// <param name="ProductCode">Initial value of the ProductCode property.</param>
        /// <param name="ProductName">Initial value of the ProductName property.</param>
        /// <param name="Cancelled">Initial value of the Cancelled property.</param>
        /// <param name="AvailableForWaitlist">Initial value of the AvailableForWaitlist property.</param>
        /// <param name="MembersOnly">Initial value of the MembersOnly property.</param>
        /// <param name="IsSimpleMeeting">Initial value of the IsSimpleMeeting property.</param>
        /// <param name="MeetingBeginDate">Initial value of the MeetingBeginDate property.</param>
        /// <param name="MeetingEndDate">Initial value of the MeetingEndDate property.</param>
        /// <param name="Location">Initial value of the Location property.</param>
        /// <param name="FacilityAddress">Initial value of the FacilityAddress property.</param>
        /// <param name="LimitedSeatsThreshold">Initial value of the LimitedSeatsThreshold property.</param>
        /// <param name="SoldOut">Initial value of the SoldOut property.</param>
        /// <param name="TimeZone">Initial value of the TimeZone property.</param>
        /// <param name="EventFormat">Initial value of the EventFormat property.</param>
        /// <param name="ShortDescription">Initial value of the ShortDescription property.</param>
        /// <param name="LongDescription">Initial value of the LongDescription property.</param>
        /// <param name="RegistrationOpenDate">Initial value of the RegistrationOpenDate property.</param>
        /// <param name="RegistrationCloseDate">Initial value of the RegistrationCloseDate property.</param>
        /// <param name="IsAlreadyRegistered">Initial value of the IsAlreadyRegistered property.</param>
        /// <param name="TimeOffset">Initial value of the TimeOffset property.</param>
        /// <param name="AllowGroupPurchase">Initial value of the AllowGroupPurchase property.</param>
        /// <param name="TimeZoneID">Initial value of the TimeZoneID property.</param>
        /// <param name="AddToCart">Initial value of the AddToCart property.</param>
        /// <param name="ListPrice">Initial value of the ListPrice property.</param>
        /// <param name="ListSalePrice">Initial value of the ListSalePrice property.</param>
        /// <param name="MemberPrice">Initial value of the MemberPrice property.</param>
        /// <param name="MemberSalePrice">Initial value of the MemberSalePrice property.</param>
        /// <param name="YourPrice">Initial value of the YourPrice property.</param>
        /// <param name="YourSalePrice">Initial value of the YourSalePrice property.</param>
        /// <param name="SalePriceEndDate">Initial value of the SalePriceEndDate property.</param>
        /// <param name="CurrencySymbol">Initial value of the CurrencySymbol property.</param>
        /// <param name="IsMasterProduct">Initial value of the IsMasterProduct property.</param>
        /// <param name="IsExhibitorsExist">Initial value of the IsExhibitorsExist property.</param>
        /// <param name="HasSessions">Initial value of the HasSessions property.</param>
        /// <param name="AllowRegistrationOfOthers">Initial value of the AllowRegistrationOfOthers property.</param>
        /// <param name="Keywords">Initial value of the Keywords property.</param>
        /// <param name="SEOTitleContent">Initial value of the SEOTitleContent property.</param>
        /// <param name="SEODescriptionContent">Initial value of the SEODescriptionContent property.</param>
        /// <param name="SEOKeywordsContent">Initial value of the SEOKeywordsContent property.</param>
        /// <param name="SEOTwitterUsername">Initial value of the SEOTwitterUsername property.</param>
        /// <param name="LargeImageFileName">Initial value of the LargeImageFileName property.</param>
        /// <param name="PageURLMask">Initial value of the PageURLMask property.</param>
        /// <param name="OperationResult">Initial value of the OperationResult property.</param>
        /// <param name="RedirectProductID">Initial value of the RedirectProductID property.</param>
        /// <param name="InviteOnly">Initial value of the InviteOnly property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetMeetingDetailOutput CreateGetMeetingDetailOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 ProductID, global::System.String ProductCode, global::System.String ProductName, global::System.Boolean Cancelled, global::System.Boolean AvailableForWaitlist, global::System.Boolean MembersOnly, global::System.Boolean IsSimpleMeeting, global::System.DateTime MeetingBeginDate, global::System.DateTime MeetingEndDate, global::System.String Location, global::System.String FacilityAddress, global::System.Int16 LimitedSeatsThreshold, global::System.Boolean SoldOut, global::System.String TimeZone, global::System.String EventFormat, global::System.String ShortDescription, global::System.String LongDescription, global::System.DateTime RegistrationOpenDate, global::System.DateTime RegistrationCloseDate, global::System.Boolean IsAlreadyRegistered, global::System.String TimeOffset, global::System.Boolean AllowGroupPurchase, global::System.String TimeZoneID, global::System.Boolean AddToCart, global::System.Decimal ListPrice, global::System.Decimal ListSalePrice, global::System.Decimal MemberPrice, global::System.Decimal MemberSalePrice, global::System.Decimal YourPrice, global::System.Decimal YourSalePrice, global::System.DateTime SalePriceEndDate, global::System.String CurrencySymbol, global::System.Boolean IsMasterProduct, global::System.Boolean IsExhibitorsExist, global::System.Boolean HasSessions, global::System.Boolean AllowRegistrationOfOthers, global::System.String Keywords, global::System.String SEOTitleContent, global::System.String SEODescriptionContent, global::System.String SEOKeywordsContent, global::System.String SEOTwitterUsername, global::System.String LargeImageFileName, global::System.String PageURLMask, global::System.Int32 OperationResult, global::System.Int32 RedirectProductID, global::System.Boolean InviteOnly, global::System.Boolean operationResult)
        {
            // The object starts from the parameterless constructor, so every field holds its
            // default (null strings and nullables, false booleans) before the assignments below
            // run. Each assignment goes through a setter whose guard compares the new value with
            // that default. A false boolean or a null string passed in therefore causes no hook
            // calls or reports, while any other value does. For example, Cancelled=false leaves
            // the object untouched, but ProductID=0 stores 0 and reports it, because a null
            // Nullable<long> differs from 0.
            GetMeetingDetailOutput getMeetingDetailOutput = new GetMeetingDetailOutput();
            // InternalKey is the one entity-key property. A null argument leaves the key null
            // without reaching the setter's non-null validation, because the guard compares null
            // with the null default and sees no change. Any non-null string is stored and passes
            // that validation.
            getMeetingDetailOutput.InternalKey = InternalKey;
            getMeetingDetailOutput.NavigationKey = NavigationKey;
            // The parameter is a plain Int64 while the property is Nullable<Int64>, so the
            // implicit conversion wraps the number and the factory cannot produce a null
            // ProductID. The same holds for every other nullable date, price, number and flag
            // property filled from a non-nullable parameter here. Only the string properties can
            // come out null.
            getMeetingDetailOutput.ProductID = ProductID;
            getMeetingDetailOutput.ProductCode = ProductCode;
            getMeetingDetailOutput.ProductName = ProductName;
            getMeetingDetailOutput.Cancelled = Cancelled;
            getMeetingDetailOutput.AvailableForWaitlist = AvailableForWaitlist;
            getMeetingDetailOutput.MembersOnly = MembersOnly;
            getMeetingDetailOutput.IsSimpleMeeting = IsSimpleMeeting;
            // Begin and end dates are copied one at a time. This type enforces no order between
            // MeetingBeginDate and MeetingEndDate, or between the registration open and close
            // dates assigned further down.
            getMeetingDetailOutput.MeetingBeginDate = MeetingBeginDate;
            getMeetingDetailOutput.MeetingEndDate = MeetingEndDate;
            getMeetingDetailOutput.Location = Location;
            getMeetingDetailOutput.FacilityAddress = FacilityAddress;
            // LimitedSeatsThreshold arrives as Int16, so the caller's value must already fit
            // between -32768 and 32767. A wider integer needs an explicit cast, and in an
            // unchecked context the cast wraps: (short)40000 becomes 40000 - 65536 = -25536.
            getMeetingDetailOutput.LimitedSeatsThreshold = LimitedSeatsThreshold;
            getMeetingDetailOutput.SoldOut = SoldOut;
            getMeetingDetailOutput.TimeZone = TimeZone;
            getMeetingDetailOutput.EventFormat = EventFormat;
            getMeetingDetailOutput.ShortDescription = ShortDescription;
            getMeetingDetailOutput.LongDescription = LongDescription;
            getMeetingDetailOutput.RegistrationOpenDate = RegistrationOpenDate;
            getMeetingDetailOutput.RegistrationCloseDate = RegistrationCloseDate;
            getMeetingDetailOutput.IsAlreadyRegistered = IsAlreadyRegistered;
            getMeetingDetailOutput.TimeOffset = TimeOffset;
            getMeetingDetailOutput.AllowGroupPurchase = AllowGroupPurchase;
            getMeetingDetailOutput.TimeZoneID = TimeZoneID;
            getMeetingDetailOutput.AddToCart = AddToCart;
            // The six price arguments are decimals stored without rounding or comparison to one
            // another. A sale price above its list price is kept as given. CurrencySymbol is a
            // separate string and is not combined with any of these values here.
            getMeetingDetailOutput.ListPrice = ListPrice;
            getMeetingDetailOutput.ListSalePrice = ListSalePrice;
            getMeetingDetailOutput.MemberPrice = MemberPrice;
            getMeetingDetailOutput.MemberSalePrice = MemberSalePrice;
            getMeetingDetailOutput.YourPrice = YourPrice;
            getMeetingDetailOutput.YourSalePrice = YourSalePrice;
            getMeetingDetailOutput.SalePriceEndDate = SalePriceEndDate;
            getMeetingDetailOutput.CurrencySymbol = CurrencySymbol;
            getMeetingDetailOutput.IsMasterProduct = IsMasterProduct;
            getMeetingDetailOutput.IsExhibitorsExist = IsExhibitorsExist;
            getMeetingDetailOutput.HasSessions = HasSessions;
            getMeetingDetailOutput.AllowRegistrationOfOthers = AllowRegistrationOfOthers;
            getMeetingDetailOutput.Keywords = Keywords;
            getMeetingDetailOutput.SEOTitleContent = SEOTitleContent;
            getMeetingDetailOutput.SEODescriptionContent = SEODescriptionContent;
            getMeetingDetailOutput.SEOKeywordsContent = SEOKeywordsContent;
            getMeetingDetailOutput.SEOTwitterUsername = SEOTwitterUsername;
            getMeetingDetailOutput.LargeImageFileName = LargeImageFileName;
            getMeetingDetailOutput.PageURLMask = PageURLMask;
            // OperationResult (Int32) and operationResult (Boolean) are two separate properties
            // whose names differ only in the case of the first letter, and C# keeps them as
            // distinct members. The integer is assigned here, and the Boolean is assigned last.
            getMeetingDetailOutput.OperationResult = OperationResult;
            getMeetingDetailOutput.RedirectProductID = RedirectProductID;
            getMeetingDetailOutput.InviteOnly = InviteOnly;
            getMeetingDetailOutput.operationResult = operationResult;
            // This method builds and fills the object only. It attaches the object to nothing, and
            // related collections are reached later through the navigation properties.
            return getMeetingDetailOutput;
        }

        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// Marks the single entity-key property and declares it non-nullable in the EDM metadata.
        /// The setter enforces the same rule at run time by passing false to SetValidValue. Every
        /// other scalar in this type is declared with EntityKeyProperty=false, so this value alone
        /// is the key.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                // The getter returns the field directly, with no lazy load, conversion or
                // validation on read.
                return _InternalKey;
            }
            set
            {
                // String != compares characters, not object identity. Assigning a different string
                // object with the same text (for example "A1" over "A1") skips the whole block and
                // reports nothing. Assigning "a1" over "A1" runs it, because the comparison is
                // case-sensitive.
                if (_InternalKey != value)
                {
                    // The Changing hook runs first, while _InternalKey still holds the old value.
                    // A partial-class implementation can compare the old and new values, or throw
                    // to stop the change before anything is reported or stored. If no part of the
                    // class implements the hook, the call has no effect.
                    OninternalKeyChanging(value);
                    // Called before the write so the base, reached through BusinessEntity, is told
                    // of the change while the old value is still readable. The string argument
                    // names the property being changed.
                    ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue reject null; the Entity Framework helper
                    // throws a ConstraintException in that case. Assigning null over an existing
                    // key therefore fails at this step, and the field keeps its old value.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // Reported only after the field holds the new value, so any listener that
                    // reads InternalKey in response sees the updated key.
                    ReportPropertyChanged("InternalKey");
                    // The Changed hook runs last, after the base has been told the change is
                    // complete. This gives partial-class code a point to react to the final state.
                    OninternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for the key. It stays null until a non-null value is assigned, because a
        /// new object starts with null here and the guard blocks null-over-null assignments.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// Declares the hook signatures the setter calls. The name uses a lowercase i
        /// (OninternalKeyChanging), so an implementing declaration elsewhere in the partial class
        /// must use that exact spelling to be bound.
        /// </summary>
        partial void OninternalKeyChanging(global::System.String value);
        partial void OninternalKeyChanged();
    
        /// <summary>
        /// Declared nullable in the metadata. The setter passes true to SetValidValue, so null is
        /// accepted and stored here, unlike InternalKey.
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
                // Same ordinal, case-sensitive guard as the key. Replacing null with an empty
                // string counts as a change and is reported.
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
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
        /// Nullable Int64, so "no product id" (null) is a distinct state from 0. RedirectProductID
        /// further down is an Int32, so moving a value from this property to that one needs an
        /// explicit, narrowing conversion.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> ProductID
        {
            get
            {
                return _ProductID;
            }
            set
            {
                // This is the lifted != on Nullable<long>. Null against null is equal and skipped,
                // and 5 against 5 is skipped. Null against 5, or 5 against null, differs and runs
                // the block.
                if (_ProductID != value)
                {
                    OnProductIDChanging(value);
                    ReportPropertyChanging("ProductID");
                    // The value-type overload of SetValidValue takes no nullability flag, because
                    // nullability is carried by the Nullable<> type itself.
                    _ProductID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductID");
                    OnProductIDChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _ProductID;
        partial void OnProductIDChanging(global::System.Nullable<global::System.Int64> value);
        partial void OnProductIDChanged();

        /// <summary>
        /// Nullable string stored as given. This setter does no trimming or case folding, so "abc "
        /// and "abc" are different codes to the guard.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ProductCode
        {
            get
            {
                return _ProductCode;
            }
            set
            {
                if (_ProductCode != value)
                {
                    OnProductCodeChanging(value);
                    ReportPropertyChanging("ProductCode");
                    _ProductCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductCode");
                    OnProductCodeChanged();
                }
            }
        }
        private global::System.String _ProductCode;
        partial void OnProductCodeChanging(global::System.String value);
        partial void OnProductCodeChanged();

        /// <summary>
        /// Nullable display string following the same guarded pattern. Null is stored as null
        /// rather than being replaced with an empty string.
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
        /// Non-nullable boolean. A new object starts false, so assigning false to it changes
        /// nothing and raises no notifications, while assigning true runs the full sequence.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Boolean Cancelled
        {
            get
            {
                return _Cancelled;
            }
            set
            {
                if (_Cancelled != value)
                {
                    OnCancelledChanging(value);
                    ReportPropertyChanging("Cancelled");
                    // The Boolean overload of SetValidValue takes no nullability flag, because a
                    // bool cannot be null.
                    _Cancelled = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Cancelled");
                    OnCancelledChanged();
                }
            }
        }
        private global::System.Boolean _Cancelled;
        partial void OnCancelledChanging(global::System.Boolean value);
        partial void OnCancelledChanged();

        /// <summary>
        /// Independent flag. The setter does not tie it to SoldOut or Cancelled, so any
        /// combination, such as sold out and not available for the waitlist, is stored exactly as
        /// assigned.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Boolean AvailableForWaitlist
        {
            get
            {
                return _AvailableForWaitlist;
            }
            set
            {
                if (_AvailableForWaitlist != value)
                {
                    OnAvailableForWaitlistChanging(value);
                    ReportPropertyChanging("AvailableForWaitlist");
                    _AvailableForWaitlist = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AvailableForWaitlist");
                    OnAvailableForWaitlistChanged();
                }
            }
        }
        private global::System.Boolean _AvailableForWaitlist;
        partial void OnAvailableForWaitlistChanging(global::System.Boolean value);
        partial void OnAvailableForWaitlistChanged();
    
        /// <summary>
        /// Non-null flag. Any link to the member prices below is not expressed in this type; it
        /// only stores and reports the value.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Boolean MembersOnly
        {
            get
            {
                return _MembersOnly;
            }
            set
            {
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
        private global::System.Boolean _MembersOnly;
        partial void OnMembersOnlyChanging(global::System.Boolean value);
        partial void OnMembersOnlyChanged();
    
        /// <summary>
        /// Non-null flag with the same change-guarded setter. Reading it does not consult
        /// HasSessions or any other value.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Boolean IsSimpleMeeting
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
        private global::System.Boolean _IsSimpleMeeting;
        partial void OnIsSimpleMeetingChanging(global::System.Boolean value);
        partial void OnIsSimpleMeetingChanged();

        /// <summary>
        /// DateTime equality compares ticks only and ignores Kind. Assigning a value with the same
        /// ticks but a different Kind (for example Utc over Unspecified) counts as unchanged, so
        /// the stored Kind stays as it was.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> MeetingBeginDate
        {
            get
            {
                return _MeetingBeginDate;
            }
            set
            {
                if (_MeetingBeginDate != value)
                {
                    OnMeetingBeginDateChanging(value);
                    ReportPropertyChanging("MeetingBeginDate");
                    _MeetingBeginDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingBeginDate");
                    OnMeetingBeginDateChanged();
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _MeetingBeginDate;
        partial void OnMeetingBeginDateChanging(global::System.Nullable<global::System.DateTime> value);
        partial void OnMeetingBeginDateChanged();
    
        /// <summary>
        /// Nullable end date; null is stored as "no end date". The value is kept exactly as
        /// assigned, with no conversion using TimeZone, TimeZoneID or TimeOffset.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> MeetingEndDate
        {
            get
            {
                return _MeetingEndDate;
            }
            set
            {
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
        private global::System.Nullable<global::System.DateTime> _MeetingEndDate;
        partial void OnMeetingEndDateChanging(global::System.Nullable<global::System.DateTime> value);
        partial void OnMeetingEndDateChanged();

        /// <summary>
        /// Nullable text, stored verbatim; the setter passes true so null is allowed.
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
        /// Nullable address text. It is kept separate from Location, and neither value is checked
        /// against the other.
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
        /// Nullable Int16. Null and 0 are separate states, because the lifted comparison treats
        /// null against 0 as a change and reports it.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int16> LimitedSeatsThreshold
        {
            get
            {
                return _LimitedSeatsThreshold;
            }
            set
            {
                if (_LimitedSeatsThreshold != value)
                {
                    OnLimitedSeatsThresholdChanging(value);
                    ReportPropertyChanging("LimitedSeatsThreshold");
                    _LimitedSeatsThreshold = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("LimitedSeatsThreshold");
                    OnLimitedSeatsThresholdChanged();
                }
            }
        }
        /// <summary>
        /// Declared with the short form Nullable&lt;Int16&gt;, which is the same type as the
        /// property's fully qualified one.
        /// </summary>
        private Nullable<global::System.Int16> _LimitedSeatsThreshold;
        partial void OnLimitedSeatsThresholdChanging(global::System.Nullable<global::System.Int16> value);
        partial void OnLimitedSeatsThresholdChanged();
    
        /// <summary>
        /// A stored flag, not derived from LimitedSeatsThreshold or any seat count. The getter
        /// returns whatever was last assigned.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Boolean SoldOut
        {
            get
            {
                return _SoldOut;
            }
            set
            {
                if (_SoldOut != value)
                {
                    OnSoldOutChanging(value);
                    ReportPropertyChanging("SoldOut");
                    _SoldOut = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SoldOut");
                    OnSoldOutChanged();
                }
            }
        }
        private global::System.Boolean _SoldOut;
        partial void OnSoldOutChanging(global::System.Boolean value);
        partial void OnSoldOutChanged();

        /// <summary>
        /// Time zone kept as plain text, alongside TimeZoneID and TimeOffset. None of the three is
        /// parsed or checked against the others by these setters.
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
        /// Nullable text, compared ordinally in the guard, so values differing only in letter case
        /// count as a change.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String EventFormat
        {
            get
            {
                return _EventFormat;
            }
            set
            {
                if (_EventFormat != value)
                {
                    OnEventFormatChanging(value);
                    ReportPropertyChanging("EventFormat");
                    _EventFormat = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EventFormat");
                    OnEventFormatChanged();
                }
            }
        }
        private global::System.String _EventFormat;
        partial void OnEventFormatChanging(global::System.String value);
        partial void OnEventFormatChanged();
    
        /// <summary>
        /// Nullable summary text, stored without length checks or trimming.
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
        /// Nullable long text, handled exactly like ShortDescription; the two are independent.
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
        /// Nullable date. Null stays distinct from DateTime.MinValue, because the lifted != treats
        /// null against MinValue as a change.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> RegistrationOpenDate
        {
            get
            {
                return _RegistrationOpenDate;
            }
            set
            {
                if (_RegistrationOpenDate != value)
                {
                    OnRegistrationOpenDateChanging(value);
                    ReportPropertyChanging("RegistrationOpenDate");
                    _RegistrationOpenDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RegistrationOpenDate");
                    OnRegistrationOpenDateChanged();
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _RegistrationOpenDate;
        partial void OnRegistrationOpenDateChanging(global::System.Nullable<global::System.DateTime> value);
        partial void OnRegistrationOpenDateChanged();
    
        /// <summary>
        /// Nullable closing date. When filled by the factory it is never null, since the factory's
        /// parameter is a non-nullable DateTime.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> RegistrationCloseDate
        {
            get
            {
                return _RegistrationCloseDate;
            }
            set
            {
                if (_RegistrationCloseDate != value)
                {
                    OnRegistrationCloseDateChanging(value);
                    ReportPropertyChanging("RegistrationCloseDate");
                    _RegistrationCloseDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RegistrationCloseDate");
                    OnRegistrationCloseDateChanged();
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _RegistrationCloseDate;
        partial void OnRegistrationCloseDateChanging(global::System.Nullable<global::System.DateTime> value);
        partial void OnRegistrationCloseDateChanged();
    
        /// <summary>
        /// Non-null flag with no relation enforced to RegistrationOpenDate or
        /// RegistrationCloseDate.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Boolean IsAlreadyRegistered
        {
            get
            {
                return _IsAlreadyRegistered;
            }
            set
            {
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
        private global::System.Boolean _IsAlreadyRegistered;
        partial void OnIsAlreadyRegisteredChanging(global::System.Boolean value);
        partial void OnIsAlreadyRegisteredChanged();
    
        /// <summary>
        /// Held as a string rather than a TimeSpan, so "+05:30" is stored verbatim and compared
        /// ordinally. Assigning "+5:30" over it counts as a different value and triggers the
        /// notifications.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String TimeOffset
        {
            get
            {
                return _TimeOffset;
            }
            set
            {
                if (_TimeOffset != value)
                {
                    OnTimeOffsetChanging(value);
                    ReportPropertyChanging("TimeOffset");
                    _TimeOffset = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TimeOffset");
                    OnTimeOffsetChanged();
                }
            }
        }
        private global::System.String _TimeOffset;
        partial void OnTimeOffsetChanging(global::System.String value);
        partial void OnTimeOffsetChanged();
    
        /// <summary>
        /// Three-state flag. Null, false and true are all distinct to the guard, so changing null
        /// to false is reported, even though a caller testing == true sees both as not allowed.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> AllowGroupPurchase
        {
            get
            {
                return _AllowGroupPurchase;
            }
            set
            {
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
        partial void OnAllowGroupPurchaseChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnAllowGroupPurchaseChanged();
    
        /// <summary>
        /// Nullable identifier text, stored as given and not resolved to any time zone object here.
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
        /// Nullable flag, so null, false and true are three stored states; moving between any two
        /// of them runs the hooks and reports.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> AddToCart
        {
            get
            {
                return _AddToCart;
            }
            set
            {
                if (_AddToCart != value)
                {
                    OnAddToCartChanging(value);
                    ReportPropertyChanging("AddToCart");
                    _AddToCart = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AddToCart");
                    OnAddToCartChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _AddToCart;
        partial void OnAddToCartChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnAddToCartChanged();
    
        /// <summary>
        /// Decimal equality ignores scale. Assigning 10.00m over a stored 10.0m is treated as
        /// unchanged, and the field keeps its one decimal place. Assigning 10.01m runs the full
        /// notification sequence.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    OnListPriceChanging(value);
                    ReportPropertyChanging("ListPrice");
                    _ListPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ListPrice");
                    OnListPriceChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _ListPrice;
        partial void OnListPriceChanging(global::System.Nullable<global::System.Decimal> value);
        partial void OnListPriceChanged();
    
        /// <summary>
        /// Independent of ListPrice and SalePriceEndDate here. This type does not choose between
        /// the sale and regular price, or compare the end date with the current time.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> ListSalePrice
        {
            get
            {
                return _ListSalePrice;
            }
            set
            {
                if (_ListSalePrice != value)
                {
                    OnListSalePriceChanging(value);
                    ReportPropertyChanging("ListSalePrice");
                    _ListSalePrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ListSalePrice");
                    OnListSalePriceChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _ListSalePrice;
        partial void OnListSalePriceChanging(global::System.Nullable<global::System.Decimal> value);
        partial void OnListSalePriceChanged();
    
        /// <summary>
        /// Nullable, so a missing member price (null) is distinct from a price of 0m, which the
        /// guard treats as a different value.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    OnMemberPriceChanging(value);
                    ReportPropertyChanging("MemberPrice");
                    _MemberPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MemberPrice");
                    OnMemberPriceChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _MemberPrice;
        partial void OnMemberPriceChanging(global::System.Nullable<global::System.Decimal> value);
        partial void OnMemberPriceChanged();
    
        /// <summary>
        /// Nullable decimal stored as assigned; it is not checked against MemberPrice.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> MemberSalePrice
        {
            get
            {
                return _MemberSalePrice;
            }
            set
            {
                if (_MemberSalePrice != value)
                {
                    OnMemberSalePriceChanging(value);
                    ReportPropertyChanging("MemberSalePrice");
                    _MemberSalePrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MemberSalePrice");
                    OnMemberSalePriceChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _MemberSalePrice;
        partial void OnMemberSalePriceChanging(global::System.Nullable<global::System.Decimal> value);
        partial void OnMemberSalePriceChanged();
    
        /// <summary>
        /// Stored like the other prices. This type does not compute it from the list or member
        /// values; it holds whatever the caller assigns.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    OnYourPriceChanging(value);
                    ReportPropertyChanging("YourPrice");
                    _YourPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("YourPrice");
                    OnYourPriceChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _YourPrice;
        partial void OnYourPriceChanging(global::System.Nullable<global::System.Decimal> value);
        partial void OnYourPriceChanged();

        /// <summary>
        /// Nullable decimal with the same scale-insensitive guard described for ListPrice.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> YourSalePrice
        {
            get
            {
                return _YourSalePrice;
            }
            set
            {
                if (_YourSalePrice != value)
                {
                    OnYourSalePriceChanging(value);
                    ReportPropertyChanging("YourSalePrice");
                    _YourSalePrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("YourSalePrice");
                    OnYourSalePriceChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _YourSalePrice;
        partial void OnYourSalePriceChanging(global::System.Nullable<global::System.Decimal> value);
        partial void OnYourSalePriceChanged();
    
        /// <summary>
        /// Nullable date. Like the meeting dates, a change of Kind alone is not seen as a change.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> SalePriceEndDate
        {
            get
            {
                return _SalePriceEndDate;
            }
            set
            {
                if (_SalePriceEndDate != value)
                {
                    OnSalePriceEndDateChanging(value);
                    ReportPropertyChanging("SalePriceEndDate");
                    _SalePriceEndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SalePriceEndDate");
                    OnSalePriceEndDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _SalePriceEndDate;
        partial void OnSalePriceEndDateChanging(global::System.Nullable<global::System.DateTime> value);
        partial void OnSalePriceEndDateChanged();

        /// <summary>
        /// Free-form nullable string. The decimal prices are never formatted with it inside this
        /// type.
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
        /// Three-state flag. Null is a separate stored value, not read as false.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> IsMasterProduct
        {
            get
            {
                return _IsMasterProduct;
            }
            set
            {
                if (_IsMasterProduct != value)
                {
                    OnIsMasterProductChanging(value);
                    ReportPropertyChanging("IsMasterProduct");
                    _IsMasterProduct = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsMasterProduct");
                    OnIsMasterProductChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _IsMasterProduct;
        partial void OnIsMasterProductChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnIsMasterProductChanged();

        /// <summary>
        /// Nullable flag, stored as assigned. It is not derived from whether any related collection
        /// has entries.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> IsExhibitorsExist
        {
            get
            {
                return _IsExhibitorsExist;
            }
            set
            {
                if (_IsExhibitorsExist != value)
                {
                    OnIsExhibitorsExistChanging(value);
                    ReportPropertyChanging("IsExhibitorsExist");
                    _IsExhibitorsExist = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsExhibitorsExist");
                    OnIsExhibitorsExistChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _IsExhibitorsExist;
        partial void OnIsExhibitorsExistChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnIsExhibitorsExistChanged();
    
        /// <summary>
        /// Non-nullable flag. It starts false, so the factory reports it only when true is passed.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Boolean HasSessions
        {
            get
            {
                return _HasSessions;
            }
            set
            {
                if (_HasSessions != value)
                {
                    OnHasSessionsChanging(value);
                    ReportPropertyChanging("HasSessions");
                    _HasSessions = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("HasSessions");
                    OnHasSessionsChanged();
                }
            }
        }
        private global::System.Boolean _HasSessions;
        partial void OnHasSessionsChanging(global::System.Boolean value);
        partial void OnHasSessionsChanged();
    
        /// <summary>
        /// Three-state flag. A caller has to decide how null is read, because the setter stores it
        /// without substitution.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> AllowRegistrationOfOthers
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
        partial void OnAllowRegistrationOfOthersChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnAllowRegistrationOfOthersChanged();

        /// <summary>
        /// Nullable text kept as one string. The setter does not split it into separate keywords.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Keywords
        {
            get
            {
                return _Keywords;
            }
            set
            {
                if (_Keywords != value)
                {
                    OnKeywordsChanging(value);
                    ReportPropertyChanging("Keywords");
                    _Keywords = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Keywords");
                    OnKeywordsChanged();
                }
            }
        }
        private global::System.String _Keywords;
        partial void OnKeywordsChanging(global::System.String value);
        partial void OnKeywordsChanged();
    
        /// <summary>
        /// Nullable title text, stored verbatim.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SEOTitleContent
        {
            get
            {
                return _SEOTitleContent;
            }
            set
            {
                if (_SEOTitleContent != value)
                {
                    OnSEOTitleContentChanging(value);
                    ReportPropertyChanging("SEOTitleContent");
                    _SEOTitleContent = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SEOTitleContent");
                    OnSEOTitleContentChanged();
                }
            }
        }
        private global::System.String _SEOTitleContent;
        partial void OnSEOTitleContentChanging(global::System.String value);
        partial void OnSEOTitleContentChanged();
    
        /// <summary>
        /// Nullable description text, separate from ShortDescription and LongDescription; setting
        /// one never changes the others.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SEODescriptionContent
        {
            get
            {
                return _SEODescriptionContent;
            }
            set
            {
                if (_SEODescriptionContent != value)
                {
                    OnSEODescriptionContentChanging(value);
                    ReportPropertyChanging("SEODescriptionContent");
                    _SEODescriptionContent = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SEODescriptionContent");
                    OnSEODescriptionContentChanged();
                }
            }
        }
        private global::System.String _SEODescriptionContent;
        partial void OnSEODescriptionContentChanging(global::System.String value);
        partial void OnSEODescriptionContentChanged();

        /// <summary>
        /// Nullable text, independent of the Keywords property above; the two are stored and
        /// reported separately.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SEOKeywordsContent
        {
            get
            {
                return _SEOKeywordsContent;
            }
            set
            {
                if (_SEOKeywordsContent != value)
                {
                    OnSEOKeywordsContentChanging(value);
                    ReportPropertyChanging("SEOKeywordsContent");
                    _SEOKeywordsContent = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SEOKeywordsContent");
                    OnSEOKeywordsContentChanged();
                }
            }
        }
        private global::System.String _SEOKeywordsContent;
        partial void OnSEOKeywordsContentChanging(global::System.String value);
        partial void OnSEOKeywordsContentChanged();
    
        /// <summary>
        /// Nullable handle text, stored without any format check.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SEOTwitterUsername
        {
            get
            {
                return _SEOTwitterUsername;
            }
            set
            {
                if (_SEOTwitterUsername != value)
                {
                    OnSEOTwitterUsernameChanging(value);
                    ReportPropertyChanging("SEOTwitterUsername");
                    _SEOTwitterUsername = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SEOTwitterUsername");
                    OnSEOTwitterUsernameChanged();
                }
            }
        }
        private global::System.String _SEOTwitterUsername;
        partial void OnSEOTwitterUsernameChanging(global::System.String value);
        partial void OnSEOTwitterUsernameChanged();

        /// <summary>
        /// Only a file-name string. No path joining or existence check happens here.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String LargeImageFileName
        {
            get
            {
                return _LargeImageFileName;
            }
            set
            {
                if (_LargeImageFileName != value)
                {
                    OnLargeImageFileNameChanging(value);
                    ReportPropertyChanging("LargeImageFileName");
                    _LargeImageFileName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LargeImageFileName");
                    OnLargeImageFileNameChanged();
                }
            }
        }
        private global::System.String _LargeImageFileName;
        partial void OnLargeImageFileNameChanging(global::System.String value);
        partial void OnLargeImageFileNameChanged();
    
        /// <summary>
        /// Nullable text stored as given; nothing here substitutes values into it or checks its
        /// format.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String PageURLMask
        {
            get
            {
                return _PageURLMask;
            }
            set
            {
                if (_PageURLMask != value)
                {
                    OnPageURLMaskChanging(value);
                    ReportPropertyChanging("PageURLMask");
                    _PageURLMask = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PageURLMask");
                    OnPageURLMaskChanged();
                }
            }
        }
        private global::System.String _PageURLMask;
        partial void OnPageURLMaskChanging(global::System.String value);
        partial void OnPageURLMaskChanged();

        /// <summary>
        /// Nullable Int32 code, separate from the Boolean operationResult property further down.
        /// Both are data members serialized under their own names, which differ only by letter
        /// case.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> OperationResult
        {
            get
            {
                return _OperationResult;
            }
            set
            {
                if (_OperationResult != value)
                {
                    OnOperationResultChanging(value);
                    ReportPropertyChanging("OperationResult");
                    _OperationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OperationResult");
                    OnOperationResultChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _OperationResult;
        partial void OnOperationResultChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnOperationResultChanged();

        /// <summary>
        /// Nullable Int32, while ProductID is Int64, so a redirect id is limited to the Int32 range
        /// of -2147483648 to 2147483647.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> RedirectProductID
        {
            get
            {
                return _RedirectProductID;
            }
            set
            {
                if (_RedirectProductID != value)
                {
                    OnRedirectProductIDChanging(value);
                    ReportPropertyChanging("RedirectProductID");
                    _RedirectProductID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RedirectProductID");
                    OnRedirectProductIDChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _RedirectProductID;
        partial void OnRedirectProductIDChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnRedirectProductIDChanged();

        /// <summary>
        /// The attributes are listed in a different order from the other properties. This has no
        /// effect, because attribute order carries no meaning. The property is a non-null flag like
        /// MembersOnly.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        public global::System.Boolean InviteOnly
        {
            get
            {
                return _InviteOnly;
            }
            set
            {
                if (_InviteOnly != value)
                {
                    OnInviteOnlyChanging(value);
                    ReportPropertyChanging("InviteOnly");
                    _InviteOnly = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("InviteOnly");
                    OnInviteOnlyChanged();
                }
            }
        }
        private global::System.Boolean _InviteOnly;
        partial void OnInviteOnlyChanging(global::System.Boolean value);
        partial void OnInviteOnlyChanged();
    
        /// <summary>
        /// Nullable Boolean whose hooks are named OnoperationResultChanging and
        /// OnoperationResultChanged, with a lowercase o. Partial implementations must use that
        /// exact spelling, or they bind to nothing.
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
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

        #endregion
    
        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [SoapIgnore]
        [DataMemberAttribute()]
        [XmlArray("RotatingImages")]
        [XmlArrayItem(ElementName = "ImageItem", Type = typeof(ImageItem))]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMeetingDetailOutputRotatingImagesToImageItem", "ImageItem")]
        public EntityCollection<ImageItem> RotatingImages
        {
            // The getter asks the relationship manager for the collection on the named
            // relationship and target role on each read; no field in this class holds it. The full
            // name is the model namespace plus the relationship name, and it has to match a
            // relationship declared in the model. SoapIgnore keeps the property out of
            // SOAP-encoded serialization, XmlArray and XmlArrayItem set the XML element names, and
            // DataMember includes it for the data-contract serializer.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ImageItem>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingDetailOutputRotatingImagesToImageItem", "ImageItem");
            }
            set
            {
                // A null value is ignored, so assigning null neither clears nor replaces the
                // current collection. A non-null value is passed to InitializeRelatedCollection to
                // become this relationship's collection.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ImageItem>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingDetailOutputRotatingImagesToImageItem", "ImageItem", value);
                }
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [SoapIgnore]
        [DataMemberAttribute()]
        [XmlArray("MeetingCategoryImages")]
        [XmlArrayItem(ElementName = "ImageItem", Type = typeof(ImageItem))]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMeetingDetailOutputMeetingCategoryImagesToImageItem", "ImageItem")]
        public EntityCollection<ImageItem> MeetingCategoryImages
        {
            // Also holds ImageItem entities, but through a different relationship name. Images
            // here and in RotatingImages are therefore kept in separate collections, even though
            // the target role name is the same.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ImageItem>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingDetailOutputMeetingCategoryImagesToImageItem", "ImageItem");
            }
            set
            {
                // Same null rule as the other collections: null is skipped, and only a real
                // collection is installed.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ImageItem>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingDetailOutputMeetingCategoryImagesToImageItem", "ImageItem", value);
                }
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [SoapIgnore]
        [DataMemberAttribute()]
        [XmlArray("RelatedFiles")]
        [XmlArrayItem(ElementName = "ProductRelatedFile", Type = typeof(ProductRelatedFile))]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMeetingDetailOutputRelatedFilesToProductRelatedFile", "ProductRelatedFile")]
        public EntityCollection<ProductRelatedFile> RelatedFiles
        {
            // Files are reached through their own named relationship, with ProductRelatedFile as
            // both the element type and the role name.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ProductRelatedFile>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingDetailOutputRelatedFilesToProductRelatedFile", "ProductRelatedFile");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ProductRelatedFile>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingDetailOutputRelatedFilesToProductRelatedFile", "ProductRelatedFile", value);
                }
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [SoapIgnore]
        [DataMemberAttribute()]
        [XmlArray("Credits")]
        [XmlArrayItem(ElementName = "GetMeetingCalendarOutputCeCreditItem", Type = typeof(GetMeetingCalendarOutputCeCreditItem))]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMeetingDetailOutputCreditsToGetMeetingCalendarOutputCeCreditItem", "GetMeetingCalendarOutputCeCreditItem")]
        public EntityCollection<GetMeetingCalendarOutputCeCreditItem> Credits
        {
            // The element type is GetMeetingCalendarOutputCeCreditItem, so credit items share
            // their entity type with that other output type. The relationship name here keeps this
            // collection apart from any collection that type belongs to elsewhere.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<GetMeetingCalendarOutputCeCreditItem>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingDetailOutputCreditsToGetMeetingCalendarOutputCeCreditItem", "GetMeetingCalendarOutputCeCreditItem");
            }
            set
            {
                // A null assignment leaves the existing credits in place, because only non-null
                // values reach InitializeRelatedCollection.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<GetMeetingCalendarOutputCeCreditItem>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingDetailOutputCreditsToGetMeetingCalendarOutputCeCreditItem", "GetMeetingCalendarOutputCeCreditItem", value);
                }
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [SoapIgnore]
        [DataMemberAttribute()]
        [XmlArray("RelatedCustomers")]
        [XmlArrayItem(ElementName = "ProductRelatedCustomer", Type = typeof(ProductRelatedCustomer))]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMeetingDetailOutputRelatedCustomersToProductRelatedCustomer", "ProductRelatedCustomer")]
        public EntityCollection<ProductRelatedCustomer> RelatedCustomers
        {
            // Customer entries come from their own relationship. The XML element name for each
            // item is ProductRelatedCustomer, as set by XmlArrayItem.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ProductRelatedCustomer>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingDetailOutputRelatedCustomersToProductRelatedCustomer", "ProductRelatedCustomer");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ProductRelatedCustomer>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingDetailOutputRelatedCustomersToProductRelatedCustomer", "ProductRelatedCustomer", value);
                }
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [SoapIgnore]
        [DataMemberAttribute()]
        [XmlArray("RelatedLinks")]
        [XmlArrayItem(ElementName = "ProductRelatedLink", Type = typeof(ProductRelatedLink))]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMeetingDetailOutputRelatedLinksToProductRelatedLink", "ProductRelatedLink")]
        public EntityCollection<ProductRelatedLink> RelatedLinks
        {
            // Link entries are reached by relationship name like the collections above. Reading
            // the property never assigns or caches a field here.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ProductRelatedLink>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingDetailOutputRelatedLinksToProductRelatedLink", "ProductRelatedLink");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ProductRelatedLink>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingDetailOutputRelatedLinksToProductRelatedLink", "ProductRelatedLink", value);
                }
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [SoapIgnore]
        [DataMemberAttribute()]
        [XmlArray("MeetingQuantityDiscounts")]
        [XmlArrayItem(ElementName = "ProductQuantityDiscount", Type = typeof(ProductQuantityDiscount))]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMeetingDetailOutputMeetingQuantityDiscountsToProductQuantityDiscount", "ProductQuantityDiscount")]
        public EntityCollection<ProductQuantityDiscount> MeetingQuantityDiscounts
        {
            // Discount entries are stored as ProductQuantityDiscount items. This type does not
            // apply them to any of the price properties.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ProductQuantityDiscount>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingDetailOutputMeetingQuantityDiscountsToProductQuantityDiscount", "ProductQuantityDiscount");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ProductQuantityDiscount>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingDetailOutputMeetingQuantityDiscountsToProductQuantityDiscount", "ProductQuantityDiscount", value);
                }
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [SoapIgnore]
        [DataMemberAttribute()]
        [XmlArray("MeetingSEOAdditionalMetadata")]
        [XmlArrayItem(ElementName = "ProductSEOAdditionalMetadataItem", Type = typeof(ProductSEOAdditionalMetadataItem))]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMeetingDetailOutputMeetingSEOAdditionalMetadataToProductSEOAdditionalMetadataItem", "ProductSEOAdditionalMetadataItem")]
        public EntityCollection<ProductSEOAdditionalMetadataItem> MeetingSEOAdditionalMetadata
        {
            // SEO metadata items are a collection separate from the SEO string properties. Adding
            // items here does not change SEOTitleContent, SEODescriptionContent or
            // SEOKeywordsContent.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ProductSEOAdditionalMetadataItem>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingDetailOutputMeetingSEOAdditionalMetadataToProductSEOAdditionalMetadataItem", "ProductSEOAdditionalMetadataItem");
            }
            set
            {
                // As with the other collections, null is ignored, and a supplied collection is
                // handed to the relationship manager rather than stored in this class.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ProductSEOAdditionalMetadataItem>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingDetailOutputMeetingSEOAdditionalMetadataToProductSEOAdditionalMetadataItem", "ProductSEOAdditionalMetadataItem", value);
                }
            }
        }
	#endregion
    }
}
