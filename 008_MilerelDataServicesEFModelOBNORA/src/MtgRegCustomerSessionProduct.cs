/*
 * Holds one customer session product record as an Entity Framework ObjectContext-style entity. Its
 * scalar properties cover product identity, meeting dates, room, pricing, currency, order details
 * and registration limits, and it also exposes relationship-backed collections plus a reference to
 * a parent list output. The static factory builds an instance by pushing each argument through the
 * public setters, so every value passes the same validation and notification path that later edits
 * use. Each scalar setter compares, reports the pending change, stores the validated value and
 * then reports completion, in that order. Navigation properties keep no fields of their own; they
 * read and write through the relationship manager using relationship and role names that must
 * match the EDM attributes.
 */
using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{

    #region MtgRegCustomerSessionProduct

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MtgRegCustomerSessionProduct")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class MtgRegCustomerSessionProduct : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new MtgRegCustomerSessionProduct object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ProductID">Initial value of the ProductID property.</param>
        /// <param name="ProductCode">Initial value of the ProductCode property.</param>
        /// <param name="ProductName">Initial value of the ProductName property.</param>
        /// <param name="AvailableForWaitlist">Initial value of the AvailableForWaitlist property.</param>
        /// <param name="MembersOnly">Initial value of the MembersOnly property.</param>
        /// <param name="MeetingBeginDate">Initial value of the MeetingBeginDate property.</param>
        /// <param name="MeetingEndDate">Initial value of the MeetingEndDate property.</param>
        /// <param name="SessionRoom">Initial value of the SessionRoom property.</param>
        /// <param name="LimitedSeatsThreshold">Initial value of the LimitedSeatsThreshold property.</param>
        /// <param name="SoldOut">Initial value of the SoldOut property.</param>
        /// <param name="ShortDescription">Initial value of the ShortDescription property.</param>
        /// <param name="LongDescription">Initial value of the LongDescription property.</param>
        /// <param name="IsAlreadyRegistered">Initial value of the IsAlreadyRegistered property.</param>
        /// <param name="TimeZoneID">Initial value of the TimeZoneID property.</param>
        /// <param name="ParentProductID">Initial value of the ParentProductID property.</param>
        /// <param name="ParentProductName">Initial value of the ParentProductName property.</param>
        /// <param name="ParentProductShortDescription">Initial value of the ParentProductShortDescription property.</param>
        /// <param name="DisplayBadgePreview">Initial value of the DisplayBadgePreview property.</param>
        /// <param name="BadgePreviewFormat">Initial value of the BadgePreviewFormat property.</param>
        /// <param name="MeetingBadgeConfigID">Initial value of the MeetingBadgeConfigID property.</param>
        /// <param name="ListPrice">Initial value of the ListPrice property.</param>
        /// <param name="MemberPrice">Initial value of the MemberPrice property.</param>
        /// <param name="CurrencySymbol">Initial value of the CurrencySymbol property.</param>
        /// <param name="TimeZone">Initial value of the TimeZone property.</param>
        /// <param name="QuestionaireTitle">Initial value of the QuestionaireTitle property.</param>
        /// <param name="IsSessionCancellaed">Initial value of the IsSessionCancellaed property.</param>
        /// <param name="CanPurchaseTickets">Initial value of the CanPurchaseTickets property.</param>
        /// <param name="CurrencyCode">Initial value of the CurrencyCode property.</param>
        /// <param name="SessionTracks">Initial value of the SessionTracks property.</param>
        /// <param name="SessionSearchTags">Initial value of the SessionSearchTags property.</param>
        /// <param name="AddToCart">Initial value of the AddToCart property.</param>
        /// <param name="AllowSessionConflict">Initial value of the AllowSessionConflict property.</param>
        /// <param name="RegistrationEndDate">Initial value of the RegistrationEndDate property.</param>
        /// <param name="CreateSessionDetailPage">Initial value of the CreateSessionDetailPage property.</param>
        /// <param name="OrderNumber">Initial value of the OrderNumber property.</param>
        /// <param name="OrderLineNumber">Initial value of the OrderLineNumber property.</param>
        /// <param name="OrderCurrencyCode">Initial value of the OrderCurrencyCode property.</param>
        /// <param name="OrderAmount">Initial value of the OrderAmount property.</param>
        /// <param name="OrderRateCode">Initial value of the OrderRateCode property.</param>
        /// <param name="OrderRateStructure">Initial value of the OrderRateStructure property.</param>
        /// <param name="MultiDayFlag">Initial value of the MultiDayFlag property.</param>
        /// <param name="SessionRoomDescription">Initial value of the SessionRoomDescription property.</param>
        /// <param name="MaxRegistrantRegistrations">Initial value of the MaxRegistrantRegistrations property.</param>
        /// <param name="AvailableMaxRegistrantRegistrations">Initial value of the AvailableMaxRegistrantRegistrations property.</param>
        /// <param name="OrderedQty">Initial value of the OrderedQty property.</param>
        public static MtgRegCustomerSessionProduct CreateMtgRegCustomerSessionProduct(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 ProductID, global::System.String ProductCode, global::System.String ProductName, global::System.Boolean AvailableForWaitlist, global::System.Boolean MembersOnly, global::System.DateTime MeetingBeginDate, global::System.DateTime MeetingEndDate, global::System.String SessionRoom, global::System.Int16 LimitedSeatsThreshold, global::System.Boolean SoldOut, global::System.String ShortDescription, global::System.String LongDescription, global::System.Boolean IsAlreadyRegistered, global::System.String TimeZoneID, global::System.Int64 ParentProductID, global::System.String ParentProductName, global::System.String ParentProductShortDescription, global::System.Boolean DisplayBadgePreview, global::System.String BadgePreviewFormat, global::System.Int64 MeetingBadgeConfigID, global::System.Decimal ListPrice, global::System.Decimal MemberPrice, global::System.String CurrencySymbol, global::System.String TimeZone, global::System.String QuestionaireTitle, global::System.Boolean IsSessionCancellaed, global::System.Boolean CanPurchaseTickets, global::System.String CurrencyCode, global::System.String SessionTracks, global::System.String SessionSearchTags, global::System.Boolean AddToCart, global::System.Boolean AllowSessionConflict, global::System.DateTime RegistrationEndDate, global::System.Boolean CreateSessionDetailPage, global::System.String OrderNumber, global::System.Int32 OrderLineNumber, global::System.String OrderCurrencyCode, global::System.Decimal OrderAmount, global::System.String OrderRateCode, global::System.String OrderRateStructure, global::System.Boolean MultiDayFlag, global::System.String SessionRoomDescription, global::System.Int32 MaxRegistrantRegistrations, global::System.Int32 AvailableMaxRegistrantRegistrations, global::System.Int32 OrderedQty)
        {
            // Creates the instance with the parameterless constructor. Every value below is then
            // assigned through a property setter rather than a field, so each one goes through the
            // same null validation and change reporting as a later edit would.
            MtgRegCustomerSessionProduct mtgRegCustomerSessionProduct = new MtgRegCustomerSessionProduct();
            // InternalKey is the entity key, and its setter passes false for nullability. A null
            // key passed to the factory therefore makes StructuralObject.SetValidValue throw a
            // constraint error instead of producing an entity without a key. Because this
            // assignment runs first, such a failure happens before any other property is touched.
            mtgRegCustomerSessionProduct.InternalKey = InternalKey;
            // NavigationKey and every other string after it are validated as nullable, so null
            // arguments are stored as null without error. Among the string parameters, only
            // InternalKey rejects null.
            mtgRegCustomerSessionProduct.NavigationKey = NavigationKey;
            // The parameter is a plain Int64 while the property is Int64?, so the value is lifted
            // implicitly. For example, ProductID 42 is stored with HasValue true and Value 42. The
            // factory therefore has no way to leave this property null; that needs a separate set
            // afterwards.
            mtgRegCustomerSessionProduct.ProductID = ProductID;
            mtgRegCustomerSessionProduct.ProductCode = ProductCode;
            mtgRegCustomerSessionProduct.ProductName = ProductName;
            // AvailableForWaitlist, MembersOnly, SoldOut and IsAlreadyRegistered are non-nullable
            // Boolean from parameter to field. A false passed here is stored as an ordinary false,
            // not as an unknown state.
            mtgRegCustomerSessionProduct.AvailableForWaitlist = AvailableForWaitlist;
            mtgRegCustomerSessionProduct.MembersOnly = MembersOnly;
            // DateTime parameters are lifted to DateTime? the same way. A caller that passes
            // default(DateTime) stores DateTime.MinValue rather than null. A null begin or end
            // date can only be set through the property after creation.
            mtgRegCustomerSessionProduct.MeetingBeginDate = MeetingBeginDate;
            mtgRegCustomerSessionProduct.MeetingEndDate = MeetingEndDate;
            mtgRegCustomerSessionProduct.SessionRoom = SessionRoom;
            // The threshold arrives as Int16, so it is confined to -32768 through 32767 before it
            // reaches the nullable property. A larger count must be narrowed by the caller before
            // this call.
            mtgRegCustomerSessionProduct.LimitedSeatsThreshold = LimitedSeatsThreshold;
            mtgRegCustomerSessionProduct.SoldOut = SoldOut;
            mtgRegCustomerSessionProduct.ShortDescription = ShortDescription;
            mtgRegCustomerSessionProduct.LongDescription = LongDescription;
            mtgRegCustomerSessionProduct.IsAlreadyRegistered = IsAlreadyRegistered;
            mtgRegCustomerSessionProduct.TimeZoneID = TimeZoneID;
            mtgRegCustomerSessionProduct.ParentProductID = ParentProductID;
            mtgRegCustomerSessionProduct.ParentProductName = ParentProductName;
            mtgRegCustomerSessionProduct.ParentProductShortDescription = ParentProductShortDescription;
            // DisplayBadgePreview is Boolean? on the entity but Boolean in the factory, so a
            // created entity always has a definite true or false here. The same holds for
            // IsSessionCancellaed, CanPurchaseTickets, AddToCart, AllowSessionConflict,
            // CreateSessionDetailPage and MultiDayFlag.
            mtgRegCustomerSessionProduct.DisplayBadgePreview = DisplayBadgePreview;
            mtgRegCustomerSessionProduct.BadgePreviewFormat = BadgePreviewFormat;
            mtgRegCustomerSessionProduct.MeetingBadgeConfigID = MeetingBadgeConfigID;
            // ListPrice and MemberPrice are stored exactly as given, with no rounding, currency
            // conversion or comparison between them. For example, 150.00 and 120.00 are simply
            // kept side by side.
            mtgRegCustomerSessionProduct.ListPrice = ListPrice;
            mtgRegCustomerSessionProduct.MemberPrice = MemberPrice;
            mtgRegCustomerSessionProduct.CurrencySymbol = CurrencySymbol;
            mtgRegCustomerSessionProduct.TimeZone = TimeZone;
            mtgRegCustomerSessionProduct.QuestionaireTitle = QuestionaireTitle;
            mtgRegCustomerSessionProduct.IsSessionCancellaed = IsSessionCancellaed;
            mtgRegCustomerSessionProduct.CanPurchaseTickets = CanPurchaseTickets;
            mtgRegCustomerSessionProduct.CurrencyCode = CurrencyCode;
            mtgRegCustomerSessionProduct.SessionTracks = SessionTracks;
            mtgRegCustomerSessionProduct.SessionSearchTags = SessionSearchTags;
            mtgRegCustomerSessionProduct.AddToCart = AddToCart;
            mtgRegCustomerSessionProduct.AllowSessionConflict = AllowSessionConflict;
            // RegistrationEndDate is stored on its own. The factory does not relate it to
            // MeetingBeginDate or MeetingEndDate in any way, so their relative order is whatever
            // the caller passes.
            mtgRegCustomerSessionProduct.RegistrationEndDate = RegistrationEndDate;
            mtgRegCustomerSessionProduct.CreateSessionDetailPage = CreateSessionDetailPage;
            // All order fields come from the same call. A product built here always carries an
            // OrderLineNumber, OrderAmount and OrderedQty value, even if that value is zero, while
            // OrderNumber and the other order strings may be null.
            mtgRegCustomerSessionProduct.OrderNumber = OrderNumber;
            mtgRegCustomerSessionProduct.OrderLineNumber = OrderLineNumber;
            mtgRegCustomerSessionProduct.OrderCurrencyCode = OrderCurrencyCode;
            mtgRegCustomerSessionProduct.OrderAmount = OrderAmount;
            mtgRegCustomerSessionProduct.OrderRateCode = OrderRateCode;
            mtgRegCustomerSessionProduct.OrderRateStructure = OrderRateStructure;
            mtgRegCustomerSessionProduct.MultiDayFlag = MultiDayFlag;
            mtgRegCustomerSessionProduct.SessionRoomDescription = SessionRoomDescription;
            // Both registration limits are stored as given. AvailableMaxRegistrantRegistrations is
            // not derived from MaxRegistrantRegistrations or OrderedQty here, so any relation
            // between the three numbers is left to the caller.
            mtgRegCustomerSessionProduct.MaxRegistrantRegistrations = MaxRegistrantRegistrations;
            mtgRegCustomerSessionProduct.AvailableMaxRegistrantRegistrations = AvailableMaxRegistrantRegistrations;
            mtgRegCustomerSessionProduct.OrderedQty = OrderedQty;
            // Returns the new instance without attaching it to any context. No relationship is set
            // by this method, so related customers, rates, components, badges and the parent list
            // must be linked afterwards through the navigation properties.
            return mtgRegCustomerSessionProduct;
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
            // Returns the stored key with no lookup. On an instance whose key was never set, this
            // is the field's default of null.
            get
            {
                return _InternalKey;
            }
            set
            {
                // Skips the whole update when the new key equals the current one by string value
                // comparison. Assigning the same key again therefore raises no change
                // notifications and leaves the entity's tracked state as it was.
                if (_InternalKey != value)
                {
                    // Reports the change before the field is overwritten, so the change tracker
                    // can still read the old key. Moving this call after the assignment would let
                    // the original value be lost.
                    ReportPropertyChanging("InternalKey");
                    // Passing false makes null a constraint violation, so setting null throws and
                    // the field keeps its previous key. Because the changing notice has already
                    // gone out by then, a failed set leaves that notice without a matching changed
                    // call.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // Reports completion only after the field holds the new value. Listeners that
                    // read InternalKey in response therefore see the updated key.
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing field for the key. Within this class it is read and written only through the
        /// InternalKey property, including from the factory.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// Backing field for NavigationKey, typed to match its String property. Its default of null
        /// is what a new instance reports until a value is assigned.
        /// </summary>
        private string _NavigationKey;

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
                // A change from null to an empty string counts as a change, because null and empty
                // compare unequal. The reverse change also fires both notifications.
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // Passing true lets null through, so NavigationKey can be cleared without an
                    // exception, unlike InternalKey.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        /// <summary>
        /// Backing fields for the scalar properties below, each typed to match its property. On a
        /// new instance the nullable fields start as null. The four plain bool fields, for
        /// AvailableForWaitlist, MembersOnly, SoldOut and IsAlreadyRegistered, start as false.
        /// </summary>
        private long? _ProductID;
        private string _ProductCode;
        private string _ProductName;
        private bool _AvailableForWaitlist;
        private bool _MembersOnly;
        private System.DateTime? _MeetingBeginDate;
        private System.DateTime? _MeetingEndDate;
        private string _SessionRoom;
        /// <summary>
        /// Typed as short?, so null is kept distinct from 0 for the threshold. Values outside the
        /// Int16 range cannot be held.
        /// </summary>
        private short? _LimitedSeatsThreshold;
        private bool _SoldOut;
        private string _ShortDescription;
        private string _LongDescription;
        private bool _IsAlreadyRegistered;
        private string _TimeZoneID;
        private long? _ParentProductID;
        private string _ParentProductName;
        private string _ParentProductShortDescription;
        /// <summary>
        /// First nullable bool in this group. DisplayBadgePreview, IsSessionCancellaed and
        /// CanPurchaseTickets can therefore hold true, false or null, while the plain bool fields
        /// above cannot hold null.
        /// </summary>
        private bool? _DisplayBadgePreview;
        private string _BadgePreviewFormat;
        private long? _MeetingBadgeConfigID;
        private decimal? _ListPrice;
        private decimal? _MemberPrice;
        private string _CurrencySymbol;
        private string _TimeZone;
        private string _QuestionaireTitle;
        private bool? _IsSessionCancellaed;
        private bool? _CanPurchaseTickets;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Int64? ProductID
        {
            get
            {
                return _ProductID;
            }
            set
            {
                // Lifted comparison on Int64?. Null to null counts as equal and skips the update,
                // while null to 0, or 0 to null, counts as a change. Setting 0 on a fresh instance
                // therefore fires both notifications.
                if (_ProductID != value)
                {
                    ReportPropertyChanging("ProductID");
                    // The value-type overload of SetValidValue takes no nullability flag, so this
                    // setter stores null for ProductID as readily as a number.
                    _ProductID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductID");
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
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
                // String inequality here is an ordinal value comparison. Changing only the letter
                // case of ProductCode, for example from abc to ABC, is treated as a real change
                // and reported.
                if (_ProductCode != value)
                {
                    ReportPropertyChanging("ProductCode");
                    _ProductCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductCode");
                }
            }
        }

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
                    ReportPropertyChanging("ProductName");
                    // Nullable validation lets ProductName be cleared. The name is not linked to
                    // ProductCode or ProductID, so renaming leaves both as they are.
                    _ProductName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductName");
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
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
                // For a plain Boolean, only a real flip from false to true or from true to false
                // gets past this check. Assigning the current value is a silent no-op.
                if (_AvailableForWaitlist != value)
                {
                    ReportPropertyChanging("AvailableForWaitlist");
                    // The Boolean overload of SetValidValue is called without a nullability flag,
                    // since a plain Boolean cannot be null.
                    _AvailableForWaitlist = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AvailableForWaitlist");
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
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
                    // The property name is passed as a plain string, so it must match the property
                    // name exactly. It is not checked at compile time, and renaming the property
                    // without updating both strings breaks the reporting.
                    ReportPropertyChanging("MembersOnly");
                    _MembersOnly = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MembersOnly");
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.DateTime? MeetingBeginDate
        {
            get
            {
                return _MeetingBeginDate;
            }
            set
            {
                // DateTime? comparison first checks whether both sides have a value, then compares
                // ticks. A date that differs only in time of day, such as 09:00 versus 09:30 on
                // the same day, counts as a change.
                if (_MeetingBeginDate != value)
                {
                    ReportPropertyChanging("MeetingBeginDate");
                    // The nullable DateTime is stored as supplied, so the time of day the caller
                    // gave is what the entity keeps.
                    _MeetingBeginDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingBeginDate");
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.DateTime? MeetingEndDate
        {
            get
            {
                return _MeetingEndDate;
            }
            set
            {
                // Setting MeetingEndDate does not read or compare against MeetingBeginDate. Each
                // date property reports only its own name.
                if (_MeetingEndDate != value)
                {
                    ReportPropertyChanging("MeetingEndDate");
                    _MeetingEndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingEndDate");
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SessionRoom
        {
            get
            {
                return _SessionRoom;
            }
            set
            {
                if (_SessionRoom != value)
                {
                    ReportPropertyChanging("SessionRoom");
                    // Nullable validation lets SessionRoom be cleared to null.
                    // SessionRoomDescription is a separate property and is not updated along with
                    // it.
                    _SessionRoom = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SessionRoom");
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Int16? LimitedSeatsThreshold
        {
            get
            {
                return _LimitedSeatsThreshold;
            }
            set
            {
                // Lifted comparison on Int16?. For example, 10 to 10 is skipped, while 10 to null
                // and null to 0 are both reported as changes.
                if (_LimitedSeatsThreshold != value)
                {
                    ReportPropertyChanging("LimitedSeatsThreshold");
                    _LimitedSeatsThreshold = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("LimitedSeatsThreshold");
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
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
                // SoldOut is a stored flag only. Setting it does not change AvailableForWaitlist,
                // AvailableMaxRegistrantRegistrations or any other property.
                if (_SoldOut != value)
                {
                    ReportPropertyChanging("SoldOut");
                    _SoldOut = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SoldOut");
                }
            }
        }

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
                if (_ShortDescription != value)
                {
                    ReportPropertyChanging("ShortDescription");
                    // Descriptions may be empty or null without error, and no length check happens
                    // in this setter.
                    _ShortDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShortDescription");
                }
            }
        }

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
                    ReportPropertyChanging("LongDescription");
                    // LongDescription is handled independently of ShortDescription. Setting one
                    // never fills in or trims the other.
                    _LongDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LongDescription");
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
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
                    ReportPropertyChanging("IsAlreadyRegistered");
                    _IsAlreadyRegistered = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsAlreadyRegistered");
                }
            }
        }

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
                    // TimeZoneID and TimeZone are separate strings. Setting one does not update or
                    // check the other, so keeping them consistent is up to the caller.
                    ReportPropertyChanging("TimeZoneID");
                    _TimeZoneID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TimeZoneID");
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Int64? ParentProductID
        {
            get
            {
                return _ParentProductID;
            }
            set
            {
                // ParentProductID is stored independently of the parent name and description
                // strings. Changing the ID does not clear or reload them.
                if (_ParentProductID != value)
                {
                    ReportPropertyChanging("ParentProductID");
                    _ParentProductID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ParentProductID");
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ParentProductName
        {
            get
            {
                return _ParentProductName;
            }
            set
            {
                if (_ParentProductName != value)
                {
                    ReportPropertyChanging("ParentProductName");
                    // ParentProductName and ParentProductShortDescription accept null, so a
                    // product with no parent can carry nulls in all three parent fields.
                    _ParentProductName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ParentProductName");
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ParentProductShortDescription
        {
            get
            {
                return _ParentProductShortDescription;
            }
            set
            {
                if (_ParentProductShortDescription != value)
                {
                    ReportPropertyChanging("ParentProductShortDescription");
                    _ParentProductShortDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ParentProductShortDescription");
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Boolean? DisplayBadgePreview
        {
            get
            {
                return _DisplayBadgePreview;
            }
            set
            {
                // This is a three-state comparison in which null, false and true are all distinct.
                // Moving DisplayBadgePreview from null to false reports a change, even though both
                // read as not true.
                if (_DisplayBadgePreview != value)
                {
                    ReportPropertyChanging("DisplayBadgePreview");
                    _DisplayBadgePreview = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DisplayBadgePreview");
                }
            }
        }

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
                    ReportPropertyChanging("BadgePreviewFormat");
                    _BadgePreviewFormat = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BadgePreviewFormat");
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Int64? MeetingBadgeConfigID
        {
            get
            {
                return _MeetingBadgeConfigID;
            }
            set
            {
                if (_MeetingBadgeConfigID != value)
                {
                    ReportPropertyChanging("MeetingBadgeConfigID");
                    // MeetingBadgeConfigID is a plain nullable number here. Nothing in this class
                    // resolves it to a configuration or checks it against BadgePreviewFormat.
                    _MeetingBadgeConfigID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingBadgeConfigID");
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Decimal? ListPrice
        {
            get
            {
                return _ListPrice;
            }
            set
            {
                // Decimal? equality compares numeric value, not scale. Changing ListPrice from
                // 10.0 to 10.00 is skipped as no change, so the stored scale stays 10.0, while a
                // change from null to 0 is reported.
                if (_ListPrice != value)
                {
                    ReportPropertyChanging("ListPrice");
                    _ListPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ListPrice");
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Decimal? MemberPrice
        {
            get
            {
                return _MemberPrice;
            }
            set
            {
                if (_MemberPrice != value)
                {
                    // The same value rule holds for MemberPrice: 0 and null are different states,
                    // so clearing a member price to null reports a change.
                    ReportPropertyChanging("MemberPrice");
                    _MemberPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MemberPrice");
                }
            }
        }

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
                    ReportPropertyChanging("CurrencySymbol");
                    // CurrencySymbol, CurrencyCode and OrderCurrencyCode are three separate
                    // strings. No setter keeps them in step with one another.
                    _CurrencySymbol = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencySymbol");
                }
            }
        }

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
                if (_TimeZone != value)
                {
                    ReportPropertyChanging("TimeZone");
                    _TimeZone = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TimeZone");
                }
            }
        }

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
                    ReportPropertyChanging("QuestionaireTitle");
                    _QuestionaireTitle = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("QuestionaireTitle");
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Boolean? IsSessionCancellaed
        {
            get
            {
                return _IsSessionCancellaed;
            }
            set
            {
                if (_IsSessionCancellaed != value)
                {
                    // The reported name must match the property name exactly as spelled,
                    // IsSessionCancellaed. Correcting the spelling in only one place would break
                    // the match between notification and property.
                    ReportPropertyChanging("IsSessionCancellaed");
                    _IsSessionCancellaed = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsSessionCancellaed");
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Boolean? CanPurchaseTickets
        {
            get
            {
                return _CanPurchaseTickets;
            }
            set
            {
                if (_CanPurchaseTickets != value)
                {
                    // CanPurchaseTickets is stored on its own. It is not derived from SoldOut,
                    // IsSessionCancellaed or the registration limits.
                    ReportPropertyChanging("CanPurchaseTickets");
                    _CanPurchaseTickets = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CanPurchaseTickets");
                }
            }
        }
        /// <summary>
        /// Fields declared from here on sit next to their own properties rather than in the block
        /// above. Declaration order has no effect here: the data contract is built from properties
        /// marked DataMember, and the Serializable attribute matches fields by name.
        /// </summary>
        private string _CurrencyCode;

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
                    _CurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCode");
                }
            }
        }
        private string _SessionTracks;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SessionTracks
        {
            get
            {
                return _SessionTracks;
            }
            set
            {
                if (_SessionTracks != value)
                {
                    ReportPropertyChanging("SessionTracks");
                    // SessionTracks and SessionSearchTags are each a single string. No splitting
                    // or parsing happens here, so any separator format within them is the caller's
                    // concern.
                    _SessionTracks = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SessionTracks");
                }
            }
        }
        private string _SessionSearchTags;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SessionSearchTags
        {
            get
            {
                return _SessionSearchTags;
            }
            set
            {
                if (_SessionSearchTags != value)
                {
                    ReportPropertyChanging("SessionSearchTags");
                    _SessionSearchTags = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SessionSearchTags");
                }
            }
        }
        private bool? _AddToCart;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Boolean? AddToCart
        {
            get
            {
                return _AddToCart;
            }
            set
            {
                if (_AddToCart != value)
                {
                    ReportPropertyChanging("AddToCart");
                    // AddToCart is stored as given, and setting it does not add anything to a cart
                    // or change order fields.
                    _AddToCart = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AddToCart");
                }
            }
        }
        private bool? _AllowSessionConflict;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Boolean? AllowSessionConflict
        {
            get
            {
                return _AllowSessionConflict;
            }
            set
            {
                if (_AllowSessionConflict != value)
                {
                    ReportPropertyChanging("AllowSessionConflict");
                    // AllowSessionConflict is a stored flag only. No overlap check between
                    // sessions or meeting dates happens in this class.
                    _AllowSessionConflict = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AllowSessionConflict");
                }
            }
        }
        private System.DateTime? _RegistrationEndDate;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.DateTime? RegistrationEndDate
        {
            get
            {
                return _RegistrationEndDate;
            }
            set
            {
                if (_RegistrationEndDate != value)
                {
                    ReportPropertyChanging("RegistrationEndDate");
                    // RegistrationEndDate follows the same DateTime? rule as the meeting dates, so
                    // a change in time of day alone is reported.
                    _RegistrationEndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RegistrationEndDate");
                }
            }
        }
        private bool? _CreateSessionDetailPage;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Boolean? CreateSessionDetailPage
        {
            get
            {
                return _CreateSessionDetailPage;
            }
            set
            {
                if (_CreateSessionDetailPage != value)
                {
                    ReportPropertyChanging("CreateSessionDetailPage");
                    _CreateSessionDetailPage = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CreateSessionDetailPage");
                }
            }
        }
        private string _OrderNumber;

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
                if (_OrderNumber != value)
                {
                    ReportPropertyChanging("OrderNumber");
                    // OrderNumber accepts null, so a product that is not on an order can leave it
                    // empty while the other order fields keep their values.
                    _OrderNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderNumber");
                }
            }
        }
        private int? _OrderLineNumber;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                if (_OrderLineNumber != value)
                {
                    ReportPropertyChanging("OrderLineNumber");
                    // Lifted Int32? comparison. For example, a line number changing from 1 to null
                    // is reported, and 1 to 1 is skipped.
                    _OrderLineNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderLineNumber");
                }
            }
        }
        private string _OrderCurrencyCode;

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
                    ReportPropertyChanging("OrderCurrencyCode");
                    _OrderCurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderCurrencyCode");
                }
            }
        }
        private decimal? _OrderAmount;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Decimal? OrderAmount
        {
            get
            {
                return _OrderAmount;
            }
            set
            {
                if (_OrderAmount != value)
                {
                    ReportPropertyChanging("OrderAmount");
                    // OrderAmount is stored as given and is not recomputed from OrderedQty or the
                    // prices. For example, OrderedQty 2 with ListPrice 50 does not set OrderAmount
                    // to 100.
                    _OrderAmount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderAmount");
                }
            }
        }
        private string _OrderRateCode;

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
                if (_OrderRateCode != value)
                {
                    ReportPropertyChanging("OrderRateCode");
                    _OrderRateCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderRateCode");
                }
            }
        }
        private string _OrderRateStructure;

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
                if (_OrderRateStructure != value)
                {
                    ReportPropertyChanging("OrderRateStructure");
                    // OrderRateCode and OrderRateStructure are independent strings. Nothing here
                    // checks that one matches an entry in QualifiedRateList.
                    _OrderRateStructure = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderRateStructure");
                }
            }
        }
        private bool? _MultiDayFlag;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Boolean? MultiDayFlag
        {
            get
            {
                return _MultiDayFlag;
            }
            set
            {
                if (_MultiDayFlag != value)
                {
                    ReportPropertyChanging("MultiDayFlag");
                    // MultiDayFlag is stored independently of the meeting dates. Setting a begin
                    // and end date on different days does not set it.
                    _MultiDayFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MultiDayFlag");
                }
            }
        }
        private string _SessionRoomDescription;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SessionRoomDescription
        {
            get
            {
                return _SessionRoomDescription;
            }
            set
            {
                if (_SessionRoomDescription != value)
                {
                    ReportPropertyChanging("SessionRoomDescription");
                    _SessionRoomDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SessionRoomDescription");
                }
            }
        }
        private int? _MaxRegistrantRegistrations;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Int32? MaxRegistrantRegistrations
        {
            get
            {
                return _MaxRegistrantRegistrations;
            }
            set
            {
                if (_MaxRegistrantRegistrations != value)
                {
                    ReportPropertyChanging("MaxRegistrantRegistrations");
                    // MaxRegistrantRegistrations is a nullable Int32, so null and 0 are different
                    // stored states.
                    _MaxRegistrantRegistrations = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MaxRegistrantRegistrations");
                }
            }
        }
        private int? _AvailableMaxRegistrantRegistrations;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Int32? AvailableMaxRegistrantRegistrations
        {
            get
            {
                return _AvailableMaxRegistrantRegistrations;
            }
            set
            {
                if (_AvailableMaxRegistrantRegistrations != value)
                {
                    ReportPropertyChanging("AvailableMaxRegistrantRegistrations");
                    // AvailableMaxRegistrantRegistrations is not recalculated when
                    // MaxRegistrantRegistrations or OrderedQty change. Each of the three is set on
                    // its own.
                    _AvailableMaxRegistrantRegistrations = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AvailableMaxRegistrantRegistrations");
                }
            }
        }
        private int? _OrderedQty;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Int32? OrderedQty
        {
            get
            {
                return _OrderedQty;
            }
            set
            {
                if (_OrderedQty != value)
                {
                    ReportPropertyChanging("OrderedQty");
                    // Lifted Int32? comparison: null to 0 reports a change, so a quantity of zero
                    // is recorded as distinct from no quantity.
                    _OrderedQty = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderedQty");
                }
            }
        }

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("MtgRelatedCustomers")]
        [XmlArrayItem(ElementName="ProductRelatedCustomer", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelatedCustomer))]
        [DataMemberAttribute()]
        [SoapIgnore]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MtgRegCustomerSessionProductMtgRelatedCustomersToProductRelatedCustomer", "ProductRelatedCustomer")]
        public EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelatedCustomer> MtgRelatedCustomers
        {
            // Looks the collection up on every read, by the fully qualified relationship name and
            // the target role. The string is the namespace and relationship name from the
            // attribute above, joined by a dot, so the two must change together.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelatedCustomer>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerSessionProductMtgRelatedCustomersToProductRelatedCustomer", "ProductRelatedCustomer");
            }
            set
            {
                // A null assignment is ignored and leaves the existing collection in place. Only a
                // non-null collection is handed to the relationship manager.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelatedCustomer>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerSessionProductMtgRelatedCustomersToProductRelatedCustomer", "ProductRelatedCustomer", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("QualifiedRateList")]
        [XmlArrayItem(ElementName="PriceItem", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.PriceItem))]
        [DataMemberAttribute()]
        [SoapIgnore]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MtgRegCustomerSessionProductQualifiedRateListToPriceItem", "PriceItem")]
        public EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.PriceItem> QualifiedRateList
        {
            get
            {
                // Same lookup pattern for price items. The relationship name ends in ToPriceItem
                // and the role is PriceItem, and both must match the attribute for the lookup to
                // find the relationship.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.PriceItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerSessionProductQualifiedRateListToPriceItem", "PriceItem");
            }
            set
            {
                // Null is ignored here as well. InitializeRelatedCollection links a collection
                // built outside the manager, such as one filled during deserialization, to this
                // entity.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.PriceItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerSessionProductQualifiedRateListToPriceItem", "PriceItem", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("SessionIncludedComponents")]
        [XmlArrayItem(ElementName="ProductComponent", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductComponent))]
        [DataMemberAttribute()]
        [SoapIgnore]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MtgRegCustomerSessionProductSessionIncludedComponentsToProductComponent", "ProductComponent")]
        public EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductComponent> SessionIncludedComponents
        {
            get
            {
                // Reads product components through the relationship named in the attribute. The
                // XML wrapper element SessionIncludedComponents holds one ProductComponent element
                // per item.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductComponent>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerSessionProductSessionIncludedComponentsToProductComponent", "ProductComponent");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductComponent>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerSessionProductSessionIncludedComponentsToProductComponent", "ProductComponent", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArrayItem(ElementName="SavedBadge", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.SavedBadge))]
        [XmlArray("SavedSessionBadges")]
        [DataMemberAttribute()]
        [SoapIgnore]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MtgRegCustomerSessionProductSavedSessionBadgesToSavedBadge", "SavedBadge")]
        public EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.SavedBadge> SavedSessionBadges
        {
            get
            {
                // Here the item attribute is listed before the array attribute. Attribute order
                // does not change how the XML serializer names the SavedSessionBadges wrapper or
                // its SavedBadge items.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.SavedBadge>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerSessionProductSavedSessionBadgesToSavedBadge", "SavedBadge");
            }
            set
            {
                // As with the other collections, null is ignored, and a non-null collection is
                // linked through the relationship manager.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.SavedBadge>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerSessionProductSavedSessionBadgesToSavedBadge", "SavedBadge", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore]
        [SoapIgnore]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MtgRegCustomerSessionProductListOutputCustomerSessionProductsToMtgRegCustomerSessionProduct", "MtgRegCustomerSessionProductListOutput")]
        public MtgRegCustomerSessionProductListOutput CustomerSessionProducts
        {
            // XmlIgnore keeps this parent link out of XML output, while DataMember still includes
            // it in data contract output. There, IsReference on the class lets the link back to
            // the parent be written as a reference.
            get
            {
                // Reads the single parent through the reference's Value, so the result is null
                // when no parent is related.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerSessionProductListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerSessionProductListOutputCustomerSessionProductsToMtgRegCustomerSessionProduct", "MtgRegCustomerSessionProductListOutput").Value;
            }
            // Unlike the other setters, this one has no null guard. Assigning null sets Value to
            // null, which removes the relationship rather than being ignored.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerSessionProductListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerSessionProductListOutputCustomerSessionProductsToMtgRegCustomerSessionProduct", "MtgRegCustomerSessionProductListOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [Browsable(false)]
        [DataMemberAttribute()]
        public EntityReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerSessionProductListOutput> CustomerSessionProductsReference
        {
            get
            {
                // Returns the EntityReference itself rather than its Value, giving callers access
                // to the relationship object, for example to Load it. Browsable(false) hides it
                // from designers.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerSessionProductListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerSessionProductListOutputCustomerSessionProductsToMtgRegCustomerSessionProduct", "MtgRegCustomerSessionProductListOutput");
            }
            set
            {
                // A null reference object is ignored. A non-null one is linked through
                // InitializeRelatedReference, the single-reference counterpart of the collection
                // initializers above.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerSessionProductListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerSessionProductListOutputCustomerSessionProductsToMtgRegCustomerSessionProduct", "MtgRegCustomerSessionProductListOutput", value);
                }
            }
        }

        #endregion
    
    }

    #endregion
    
}
