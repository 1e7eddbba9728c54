/*
 * Defines an Entity Framework entity type, MtgRegCustomerSessionProduct, made of scalar properties
 * plus four related collections and one single-valued reference to a
 * MtgRegCustomerSessionProductListOutput. Objects are built either by the static factory, which
 * sends every argument through its property setter, or by the framework and serializers, which set
 * properties one at a time. Each scalar setter follows the same sequence: compare the new value
 * with the stored field, and only when they differ report the change as pending, store the value
 * through StructuralObject.SetValidValue, and then report it as done. The navigation properties
 * keep no fields of their own. They read and write through the RelationshipManager obtained by
 * casting this object to IEntityWithRelationships, keyed by relationship and role strings that
 * must match the model.
 */
using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MtgRegCustomerSessionProduct")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class MtgRegCustomerSessionProduct : BusinessEntity
    {
        #region Factory Method

        /// <summary>
        /// Creates a new MtgRegCustomerSessionProduct object.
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
            // Starts from a fresh instance whose fields hold their defaults: null strings, null
            // nullables and false booleans. Each assignment below is compared against those
            // defaults by the setter guard, so whether a notification fires depends on the
            // argument differing from the default.
            MtgRegCustomerSessionProduct mtgRegCustomerSessionProduct = new MtgRegCustomerSessionProduct();
            // Goes through the InternalKey setter, not the field. A non-null key is checked by
            // SetValidValue with nullability off. A null key leaves the field untouched, because
            // null equals the default null and the guard skips the setter body, so a null passed
            // here raises no exception and the key stays null.
            mtgRegCustomerSessionProduct.InternalKey = InternalKey;
            mtgRegCustomerSessionProduct.NavigationKey = NavigationKey;
            // The Int64 argument converts implicitly to Nullable<Int64>, so after the factory
            // ProductID always has a value. For example, 0 still differs from the default null, so
            // the setter runs and reports the change; null can only be set afterwards through the
            // property.
            mtgRegCustomerSessionProduct.ProductID = ProductID;
            mtgRegCustomerSessionProduct.ProductCode = ProductCode;
            mtgRegCustomerSessionProduct.ProductName = ProductName;
            // Passing false for a non-nullable Boolean matches the default field, so the guard
            // skips the body and no changing/changed pair is reported. Passing true reports both,
            // and the same holds for the other non-nullable Booleans below.
            mtgRegCustomerSessionProduct.AvailableForWaitlist = AvailableForWaitlist;
            mtgRegCustomerSessionProduct.MembersOnly = MembersOnly;
            // The DateTime argument becomes a Nullable<DateTime> with a value, so even
            // DateTime.MinValue differs from the default null and is stored with notifications.
            mtgRegCustomerSessionProduct.MeetingBeginDate = MeetingBeginDate;
            mtgRegCustomerSessionProduct.MeetingEndDate = MeetingEndDate;
            mtgRegCustomerSessionProduct.SessionRoom = SessionRoom;
            // The parameter is Int16, so callers holding an int must narrow it explicitly before
            // calling. Values range from -32768 to 32767, and any of them, including 0, differs
            // from null and is stored.
            mtgRegCustomerSessionProduct.LimitedSeatsThreshold = LimitedSeatsThreshold;
            mtgRegCustomerSessionProduct.SoldOut = SoldOut;
            mtgRegCustomerSessionProduct.ShortDescription = ShortDescription;
            mtgRegCustomerSessionProduct.LongDescription = LongDescription;
            mtgRegCustomerSessionProduct.IsAlreadyRegistered = IsAlreadyRegistered;
            mtgRegCustomerSessionProduct.TimeZoneID = TimeZoneID;
            // ParentProductID is a required Int64 here although the property is nullable. A
            // product without a parent therefore gets whatever number the caller chooses, and only
            // a later property assignment can make it null.
            mtgRegCustomerSessionProduct.ParentProductID = ParentProductID;
            mtgRegCustomerSessionProduct.ParentProductName = ParentProductName;
            mtgRegCustomerSessionProduct.ParentProductShortDescription = ParentProductShortDescription;
            // Nullable Boolean properties such as DisplayBadgePreview receive a definite true or
            // false from the factory. Either value differs from the default null, so the setter
            // always runs for these, unlike the non-nullable Booleans.
            mtgRegCustomerSessionProduct.DisplayBadgePreview = DisplayBadgePreview;
            mtgRegCustomerSessionProduct.BadgePreviewFormat = BadgePreviewFormat;
            mtgRegCustomerSessionProduct.MeetingBadgeConfigID = MeetingBadgeConfigID;
            // Decimal arguments wrap into Nullable<Decimal>. A price of 0m is stored as a real
            // value, distinct from the null that the property allows afterwards.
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
            // RegistrationEndDate, like the meeting dates, is passed as a plain DateTime. The
            // factory does not compare it with MeetingBeginDate or MeetingEndDate, so any
            // combination of dates is accepted.
            mtgRegCustomerSessionProduct.RegistrationEndDate = RegistrationEndDate;
            mtgRegCustomerSessionProduct.CreateSessionDetailPage = CreateSessionDetailPage;
            mtgRegCustomerSessionProduct.OrderNumber = OrderNumber;
            // OrderLineNumber is an Int32 that becomes a nullable value. A caller with no order
            // still has to pass some number, which then reads back as a value rather than null.
            mtgRegCustomerSessionProduct.OrderLineNumber = OrderLineNumber;
            mtgRegCustomerSessionProduct.OrderCurrencyCode = OrderCurrencyCode;
            mtgRegCustomerSessionProduct.OrderAmount = OrderAmount;
            mtgRegCustomerSessionProduct.OrderRateCode = OrderRateCode;
            mtgRegCustomerSessionProduct.OrderRateStructure = OrderRateStructure;
            mtgRegCustomerSessionProduct.MultiDayFlag = MultiDayFlag;
            mtgRegCustomerSessionProduct.SessionRoomDescription = SessionRoomDescription;
            // The two registration counts are assigned independently. Nothing here relates
            // AvailableMaxRegistrantRegistrations to MaxRegistrantRegistrations, so for example 5
            // and 7 are both stored as given.
            mtgRegCustomerSessionProduct.MaxRegistrantRegistrations = MaxRegistrantRegistrations;
            mtgRegCustomerSessionProduct.AvailableMaxRegistrantRegistrations = AvailableMaxRegistrantRegistrations;
            mtgRegCustomerSessionProduct.OrderedQty = OrderedQty;
            // The returned object has every scalar taken from the arguments but untouched
            // relationship state. Its collections and reference are produced by the
            // RelationshipManager when first read.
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
            // Reads return the backing field directly; no loading, conversion or notification
            // happens on a get, and the same is true of every scalar getter below.
            get
            {
                return _InternalKey;
            }
            set
            {
                // String != compares by value, so assigning an equal string held in a different
                // instance does nothing. Only a real change reaches the notify-and-store steps.
                if (_InternalKey != value)
                {
                    // The changing report is issued while the field still holds the old value, and
                    // the changed report only after the new value is stored. Keeping this order
                    // keeps each report matched to the state it announces.
                    ReportPropertyChanging("InternalKey");
                    // The false flag makes SetValidValue throw a ConstraintException for null,
                    // matching IsNullable=false on this key. Trace: the stored key is "A" and null
                    // is assigned, so the guard passes, the changing report is made, and then
                    // SetValidValue throws, so the field keeps "A" and no changed report follows.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // Reached only after a successful store, so a rejected value never produces
                    // this report.
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing field for the entity key. EntityKeyProperty=true on the property makes
        /// InternalKey the value the model uses to identify this entity, and it is null until first
        /// assigned.
        /// </summary>
        private global::System.String _InternalKey;
    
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
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // The true flag lets SetValidValue accept null, so NavigationKey can be
                    // cleared. Every string property below passes true; only InternalKey passes
                    // false.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        /// <summary>
        /// Nullable in the model (IsNullable=true) and not part of the key, so two entities may
        /// share a NavigationKey value.
        /// </summary>
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> ProductID
        {
            get
            {
                return _ProductID;
            }
            set
            {
                // Lifted != on Nullable<Int64>: null against 5 differs, 5 against 5 does not, and
                // null against null does not. Assigning null twice in a row therefore reports only
                // once.
                if (_ProductID != value)
                {
                    ReportPropertyChanging("ProductID");
                    // The nullable overload of SetValidValue takes no nullability flag, so null is
                    // stored here without any check.
                    _ProductID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductID");
                }
            }
        }
        /// <summary>
        /// Nullable backing field; null means no ProductID has been set, which the factory never
        /// leaves behind because its argument is a non-nullable Int64.
        /// </summary>
        private Nullable<global::System.Int64> _ProductID;
    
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
                // Same null-accepting string pattern as NavigationKey. Setting null when the field
                // is already null skips both reports.
                if (_ProductCode != value)
                {
                    ReportPropertyChanging("ProductCode");
                    _ProductCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductCode");
                }
            }
        }
        /// <summary>
        /// No length, format or uniqueness rule is applied to ProductCode here; whatever string
        /// arrives is stored.
        /// </summary>
        private global::System.String _ProductCode;
    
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
                // ProductName follows the same guard, so reassigning the identical name from a
                // data refresh causes no notifications.
                if (_ProductName != value)
                {
                    ReportPropertyChanging("ProductName");
                    _ProductName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductName");
                }
            }
        }
        private global::System.String _ProductName;
    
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
                // Plain Boolean comparison: only a true-to-false or false-to-true flip is
                // reported. The model marks the column IsNullable=false, which the non-nullable
                // type already guarantees.
                if (_AvailableForWaitlist != value)
                {
                    ReportPropertyChanging("AvailableForWaitlist");
                    // The Boolean overload of SetValidValue has no flag, so the assigned value is
                    // stored as given.
                    _AvailableForWaitlist = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AvailableForWaitlist");
                }
            }
        }
        /// <summary>
        /// Defaults to false on a new object, which is why the factory's false argument produces no
        /// report.
        /// </summary>
        private global::System.Boolean _AvailableForWaitlist;
    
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
                // Same non-nullable Boolean pattern as AvailableForWaitlist; MembersOnly can never
                // be null.
                if (_MembersOnly != value)
                {
                    ReportPropertyChanging("MembersOnly");
                    _MembersOnly = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MembersOnly");
                }
            }
        }
        private global::System.Boolean _MembersOnly;
    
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
                // DateTime equality compares ticks only and ignores Kind. A local and a UTC value
                // with the same ticks count as equal, so switching only the Kind reports nothing
                // and leaves the stored Kind unchanged.
                if (_MeetingBeginDate != value)
                {
                    ReportPropertyChanging("MeetingBeginDate");
                    _MeetingBeginDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingBeginDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _MeetingBeginDate;
    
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
                // No ordering against MeetingBeginDate is enforced. Either date can be set alone,
                // to null, or to a value earlier than the other.
                if (_MeetingEndDate != value)
                {
                    ReportPropertyChanging("MeetingEndDate");
                    _MeetingEndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingEndDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _MeetingEndDate;
    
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
                // Null-accepting string; clearing SessionRoom to null is reported like any other
                // change.
                if (_SessionRoom != value)
                {
                    ReportPropertyChanging("SessionRoom");
                    _SessionRoom = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SessionRoom");
                }
            }
        }
        private global::System.String _SessionRoom;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int16> LimitedSeatsThreshold
        {
            get
            {
                return _LimitedSeatsThreshold;
            }
            set
            {
                // Lifted Int16 comparison: assigning 10 when 10 is stored is ignored, while 10 to
                // null or null to 0 is reported.
                if (_LimitedSeatsThreshold != value)
                {
                    ReportPropertyChanging("LimitedSeatsThreshold");
                    _LimitedSeatsThreshold = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("LimitedSeatsThreshold");
                }
            }
        }
        private Nullable<global::System.Int16> _LimitedSeatsThreshold;
    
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
                // Non-nullable Boolean. Nothing here ties SoldOut to LimitedSeatsThreshold or to
                // the registration counts; each is stored independently.
                if (_SoldOut != value)
                {
                    ReportPropertyChanging("SoldOut");
                    _SoldOut = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SoldOut");
                }
            }
        }
        private global::System.Boolean _SoldOut;
    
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
                // Null-accepting string; an empty string and null are different values here, so
                // going from null to "" is reported as a change.
                if (_ShortDescription != value)
                {
                    ReportPropertyChanging("ShortDescription");
                    _ShortDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShortDescription");
                }
            }
        }
        private global::System.String _ShortDescription;
    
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
                // Stored without trimming or length checks, so whitespace-only or very long text
                // is kept as given.
                if (_LongDescription != value)
                {
                    ReportPropertyChanging("LongDescription");
                    _LongDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LongDescription");
                }
            }
        }
        private global::System.String _LongDescription;
    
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
                // Non-nullable Boolean flag, false by default and after the factory unless true is
                // passed.
                if (_IsAlreadyRegistered != value)
                {
                    ReportPropertyChanging("IsAlreadyRegistered");
                    _IsAlreadyRegistered = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsAlreadyRegistered");
                }
            }
        }
        private global::System.Boolean _IsAlreadyRegistered;
    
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
                // Held as a plain string. Nothing here links it to the TimeZone property or
                // converts the meeting dates with it.
                if (_TimeZoneID != value)
                {
                    ReportPropertyChanging("TimeZoneID");
                    _TimeZoneID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TimeZoneID");
                }
            }
        }
        private global::System.String _TimeZoneID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> ParentProductID
        {
            get
            {
                return _ParentProductID;
            }
            set
            {
                // Kept as a scalar only. Setting it does not load or attach any related object,
                // since none of this class's navigation properties is keyed on it.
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
                // Null-accepting string; set independently of ParentProductID, so the two can
                // disagree.
                if (_ParentProductName != value)
                {
                    ReportPropertyChanging("ParentProductName");
                    _ParentProductName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ParentProductName");
                }
            }
        }
        private global::System.String _ParentProductName;
    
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
                // Same string guard; an identical description reassigns silently.
                if (_ParentProductShortDescription != value)
                {
                    ReportPropertyChanging("ParentProductShortDescription");
                    _ParentProductShortDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ParentProductShortDescription");
                }
            }
        }
        private global::System.String _ParentProductShortDescription;
    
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
                // Three states: null, false and true. Going from null to false is a change and is
                // reported, since lifted != treats null as different from any value.
                if (_DisplayBadgePreview != value)
                {
                    ReportPropertyChanging("DisplayBadgePreview");
                    _DisplayBadgePreview = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DisplayBadgePreview");
                }
            }
        }
        private Nullable<global::System.Boolean> _DisplayBadgePreview;
    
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
                // Null-accepting string with no format check applied here.
                if (_BadgePreviewFormat != value)
                {
                    ReportPropertyChanging("BadgePreviewFormat");
                    _BadgePreviewFormat = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BadgePreviewFormat");
                }
            }
        }
        private global::System.String _BadgePreviewFormat;
    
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
                // Nullable Int64; 0 and null are distinct, so setting 0 over null is reported.
                if (_MeetingBadgeConfigID != value)
                {
                    ReportPropertyChanging("MeetingBadgeConfigID");
                    _MeetingBadgeConfigID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingBadgeConfigID");
                }
            }
        }
        private Nullable<global::System.Int64> _MeetingBadgeConfigID;
    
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
                // Decimal equality ignores scale: 10.0m equals 10.00m. Assigning 10.00 over a
                // stored 10.0 is skipped, and the stored value keeps its scale of 10.0.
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
                // Compared and stored on its own; no relation to ListPrice, such as being lower,
                // is enforced.
                if (_MemberPrice != value)
                {
                    ReportPropertyChanging("MemberPrice");
                    _MemberPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MemberPrice");
                }
            }
        }
        private Nullable<global::System.Decimal> _MemberPrice;
    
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
                // Null-accepting string; not checked against CurrencyCode.
                if (_CurrencySymbol != value)
                {
                    ReportPropertyChanging("CurrencySymbol");
                    _CurrencySymbol = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencySymbol");
                }
            }
        }
        private global::System.String _CurrencySymbol;
    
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
                // Separate from TimeZoneID; the two strings are set and reported independently.
                if (_TimeZone != value)
                {
                    ReportPropertyChanging("TimeZone");
                    _TimeZone = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TimeZone");
                }
            }
        }
        private global::System.String _TimeZone;
    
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
                // Null-accepting string with the same guard-then-report sequence.
                if (_QuestionaireTitle != value)
                {
                    ReportPropertyChanging("QuestionaireTitle");
                    _QuestionaireTitle = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("QuestionaireTitle");
                }
            }
        }
        private global::System.String _QuestionaireTitle;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> IsSessionCancellaed
        {
            get
            {
                return _IsSessionCancellaed;
            }
            set
            {
                // Nullable Boolean; null, false and true are three distinct stored states.
                if (_IsSessionCancellaed != value)
                {
                    ReportPropertyChanging("IsSessionCancellaed");
                    _IsSessionCancellaed = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsSessionCancellaed");
                }
            }
        }
        private Nullable<global::System.Boolean> _IsSessionCancellaed;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> CanPurchaseTickets
        {
            get
            {
                return _CanPurchaseTickets;
            }
            set
            {
                // Nullable Boolean; the setter does not consult SoldOut or any other flag.
                if (_CanPurchaseTickets != value)
                {
                    ReportPropertyChanging("CanPurchaseTickets");
                    _CanPurchaseTickets = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CanPurchaseTickets");
                }
            }
        }
        private Nullable<global::System.Boolean> _CanPurchaseTickets;
    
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
                // Null-accepting string; independent of OrderCurrencyCode.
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
                // Stored as one string. Nothing here splits it into separate tracks.
                if (_SessionTracks != value)
                {
                    ReportPropertyChanging("SessionTracks");
                    _SessionTracks = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SessionTracks");
                }
            }
        }
        private global::System.String _SessionTracks;
    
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
                // Stored as one string, with no parsing or normalising of the tags.
                if (_SessionSearchTags != value)
                {
                    ReportPropertyChanging("SessionSearchTags");
                    _SessionSearchTags = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SessionSearchTags");
                }
            }
        }
        private global::System.String _SessionSearchTags;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> AddToCart
        {
            get
            {
                return _AddToCart;
            }
            set
            {
                // Nullable Boolean stored as given.
                if (_AddToCart != value)
                {
                    ReportPropertyChanging("AddToCart");
                    _AddToCart = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AddToCart");
                }
            }
        }
        private Nullable<global::System.Boolean> _AddToCart;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> AllowSessionConflict
        {
            get
            {
                return _AllowSessionConflict;
            }
            set
            {
                // Nullable Boolean; the setter itself performs no conflict checking.
                if (_AllowSessionConflict != value)
                {
                    ReportPropertyChanging("AllowSessionConflict");
                    _AllowSessionConflict = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AllowSessionConflict");
                }
            }
        }
        private Nullable<global::System.Boolean> _AllowSessionConflict;
    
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
                // DateTime comparison by ticks, as with MeetingBeginDate; null clears it.
                if (_RegistrationEndDate != value)
                {
                    ReportPropertyChanging("RegistrationEndDate");
                    _RegistrationEndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RegistrationEndDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _RegistrationEndDate;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> CreateSessionDetailPage
        {
            get
            {
                return _CreateSessionDetailPage;
            }
            set
            {
                // Nullable Boolean stored as given.
                if (_CreateSessionDetailPage != value)
                {
                    ReportPropertyChanging("CreateSessionDetailPage");
                    _CreateSessionDetailPage = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CreateSessionDetailPage");
                }
            }
        }
        private Nullable<global::System.Boolean> _CreateSessionDetailPage;
    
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
                // Null-accepting string; OrderNumber is not validated against OrderLineNumber.
                if (_OrderNumber != value)
                {
                    ReportPropertyChanging("OrderNumber");
                    _OrderNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderNumber");
                }
            }
        }
        private global::System.String _OrderNumber;
    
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
                // Nullable Int32; 0 and null differ, so clearing to null after 0 is reported.
                if (_OrderLineNumber != value)
                {
                    ReportPropertyChanging("OrderLineNumber");
                    _OrderLineNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderLineNumber");
                }
            }
        }
        private Nullable<global::System.Int32> _OrderLineNumber;
    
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
                // Null-accepting string stored as given.
                if (_OrderCurrencyCode != value)
                {
                    ReportPropertyChanging("OrderCurrencyCode");
                    _OrderCurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderCurrencyCode");
                }
            }
        }
        private global::System.String _OrderCurrencyCode;
    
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
                // Decimal comparison ignores scale, as with ListPrice, so 5.0 to 5.00 is not a
                // change.
                if (_OrderAmount != value)
                {
                    ReportPropertyChanging("OrderAmount");
                    _OrderAmount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderAmount");
                }
            }
        }
        private Nullable<global::System.Decimal> _OrderAmount;
    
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
                // Null-accepting string stored as given.
                if (_OrderRateCode != value)
                {
                    ReportPropertyChanging("OrderRateCode");
                    _OrderRateCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderRateCode");
                }
            }
        }
        private global::System.String _OrderRateCode;
    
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
                // Null-accepting string stored as given.
                if (_OrderRateStructure != value)
                {
                    ReportPropertyChanging("OrderRateStructure");
                    _OrderRateStructure = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderRateStructure");
                }
            }
        }
        private global::System.String _OrderRateStructure;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> MultiDayFlag
        {
            get
            {
                return _MultiDayFlag;
            }
            set
            {
                // Nullable Boolean; not derived from MeetingBeginDate or MeetingEndDate.
                if (_MultiDayFlag != value)
                {
                    ReportPropertyChanging("MultiDayFlag");
                    _MultiDayFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MultiDayFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _MultiDayFlag;
    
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
                // Null-accepting string; independent of SessionRoom.
                if (_SessionRoomDescription != value)
                {
                    ReportPropertyChanging("SessionRoomDescription");
                    _SessionRoomDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SessionRoomDescription");
                }
            }
        }
        private global::System.String _SessionRoomDescription;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> MaxRegistrantRegistrations
        {
            get
            {
                return _MaxRegistrantRegistrations;
            }
            set
            {
                // Nullable Int32; any value, including negatives, is accepted.
                if (_MaxRegistrantRegistrations != value)
                {
                    ReportPropertyChanging("MaxRegistrantRegistrations");
                    _MaxRegistrantRegistrations = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MaxRegistrantRegistrations");
                }
            }
        }
        private Nullable<global::System.Int32> _MaxRegistrantRegistrations;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> AvailableMaxRegistrantRegistrations
        {
            get
            {
                return _AvailableMaxRegistrantRegistrations;
            }
            set
            {
                // Nullable Int32, set separately from MaxRegistrantRegistrations.
                if (_AvailableMaxRegistrantRegistrations != value)
                {
                    ReportPropertyChanging("AvailableMaxRegistrantRegistrations");
                    _AvailableMaxRegistrantRegistrations = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AvailableMaxRegistrantRegistrations");
                }
            }
        }
        private Nullable<global::System.Int32> _AvailableMaxRegistrantRegistrations;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> OrderedQty
        {
            get
            {
                return _OrderedQty;
            }
            set
            {
                // Nullable Int32; same lifted comparison as the other counts.
                if (_OrderedQty != value)
                {
                    ReportPropertyChanging("OrderedQty");
                    _OrderedQty = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderedQty");
                }
            }
        }
        /// <summary>
        /// Backing field for the last scalar; like every nullable field here, it starts as null.
        /// </summary>
        private Nullable<global::System.Int32> _OrderedQty;

        #endregion
        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArrayItem(ElementName="ProductRelatedCustomer", Type=typeof(ProductRelatedCustomer))]
        [XmlArray("MtgRelatedCustomers")]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MtgRegCustomerSessionProductMtgRelatedCustomersToProductRelatedCustomer", "ProductRelatedCustomer")]
        public EntityCollection<ProductRelatedCustomer> MtgRelatedCustomers
        {
            // XmlArray and XmlArrayItem make XML serialization write this collection as a
            // MtgRelatedCustomers element with one ProductRelatedCustomer child per item.
            // SoapIgnore leaves it out of SOAP-encoded output.
            get
            {
                // Asks the relationship manager for the collection under the qualified
                // relationship name and the target role, creating an empty one if none exists, so
                // this getter does not return null. Both strings must match the model's
                // relationship exactly, or the lookup fails at run time.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ProductRelatedCustomer>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerSessionProductMtgRelatedCustomersToProductRelatedCustomer", "ProductRelatedCustomer");
            }
            set
            {
                // A null assignment is ignored rather than clearing the relationship. A non-null
                // collection is handed to InitializeRelatedCollection, which lets a collection
                // built elsewhere, such as one produced by DataContract deserialization of this
                // DataMember, be attached to this entity.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ProductRelatedCustomer>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerSessionProductMtgRelatedCustomersToProductRelatedCustomer", "ProductRelatedCustomer", value);
                }
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArrayItem(ElementName="PriceItem", Type=typeof(PriceItem))]
        [XmlArray("QualifiedRateList")]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MtgRegCustomerSessionProductQualifiedRateListToPriceItem", "PriceItem")]
        public EntityCollection<PriceItem> QualifiedRateList
        {
            get
            {
                // Same lookup pattern as MtgRelatedCustomers, keyed by the QualifiedRateList
                // relationship and the PriceItem role.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<PriceItem>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerSessionProductQualifiedRateListToPriceItem", "PriceItem");
            }
            set
            {
                // Null is ignored here too; a non-null PriceItem collection is attached through
                // InitializeRelatedCollection.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<PriceItem>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerSessionProductQualifiedRateListToPriceItem", "PriceItem", value);
                }
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArrayItem(ElementName="ProductComponent", Type=typeof(ProductComponent))]
        [XmlArray("SessionIncludedComponents")]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MtgRegCustomerSessionProductSessionIncludedComponentsToProductComponent", "ProductComponent")]
        public EntityCollection<ProductComponent> SessionIncludedComponents
        {
            get
            {
                // Returns the ProductComponent collection for this relationship, created empty on
                // first access.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ProductComponent>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerSessionProductSessionIncludedComponentsToProductComponent", "ProductComponent");
            }
            set
            {
                // Only a non-null collection is attached; assigning null leaves the current
                // components in place.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ProductComponent>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerSessionProductSessionIncludedComponentsToProductComponent", "ProductComponent", value);
                }
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArrayItem(ElementName="SavedBadge", Type=typeof(SavedBadge))]
        [XmlArray("SavedSessionBadges")]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MtgRegCustomerSessionProductSavedSessionBadgesToSavedBadge", "SavedBadge")]
        public EntityCollection<SavedBadge> SavedSessionBadges
        {
            get
            {
                // Returns the SavedBadge collection; XML output names it SavedSessionBadges with
                // SavedBadge items.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<SavedBadge>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerSessionProductSavedSessionBadgesToSavedBadge", "SavedBadge");
            }
            set
            {
                // Same null filter and initialization as the other collection setters.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<SavedBadge>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerSessionProductSavedSessionBadgesToSavedBadge", "SavedBadge", value);
                }
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore()]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MtgRegCustomerSessionProductListOutputCustomerSessionProductsToMtgRegCustomerSessionProduct", "MtgRegCustomerSessionProductListOutput")]
        public MtgRegCustomerSessionProductListOutput CustomerSessionProducts
        {
            // Marked XmlIgnore, so XML serialization skips this property, while DataContract
            // serialization still includes it. With IsReference=true on the class, an entity
            // reached a second time in the graph is written as a reference instead of being
            // repeated.
            get
            {
                // Value is null when no list-output entity is related, so callers must handle a
                // null result.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerSessionProductListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerSessionProductListOutputCustomerSessionProductsToMtgRegCustomerSessionProduct", "MtgRegCustomerSessionProductListOutput").Value;
            }
            // Unlike the collection setters, null is not filtered here. Assigning null sets Value
            // to null and so removes the current relation.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerSessionProductListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerSessionProductListOutputCustomerSessionProductsToMtgRegCustomerSessionProduct", "MtgRegCustomerSessionProductListOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [Browsable(false)]
        [DataMemberAttribute()]
        public EntityReference<MtgRegCustomerSessionProductListOutput> CustomerSessionProductsReference
        {
            get
            {
                // Returns the EntityReference itself rather than its target, giving access to
                // members such as Load and EntityKey; CustomerSessionProducts exposes only the
                // target. Browsable(false) hides it from property grids.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerSessionProductListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerSessionProductListOutputCustomerSessionProductsToMtgRegCustomerSessionProduct", "MtgRegCustomerSessionProductListOutput");
            }
            set
            {
                // A null assignment is ignored. A non-null reference is attached through
                // InitializeRelatedReference under the same relationship and role names as the
                // getter.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MtgRegCustomerSessionProductListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerSessionProductListOutputCustomerSessionProductsToMtgRegCustomerSessionProduct", "MtgRegCustomerSessionProductListOutput", value);
                }
            }
        }

        #endregion
    }

    #endregion
}
