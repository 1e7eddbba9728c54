/*
 * Defines three Entity Framework entity classes, WebCatalogInstance, WebContactUs and
 * WebControlParameter. Each derives from BusinessEntity and is mapped by EdmEntityTypeAttribute to
 * a conceptual-model type of the same name. Callers build an instance with new or with the static
 * Create method, which passes every argument through the public setters in turn. Every setter
 * follows one pattern: it compares the incoming value with the backing field and, only when they
 * differ, calls ReportPropertyChanging, stores the value through StructuralObject.SetValidValue,
 * then calls ReportPropertyChanged, so change tracking and property-change listeners see a
 * matching before-and-after pair. The backing fields are the only state. One property per class is
 * flagged as the entity key, and no property reads or updates another.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="WebCatalogInstance")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class WebCatalogInstance : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new WebCatalogInstance object.
        /// </summary>
        /// <param name="ProductId">Initial value of the ProductId property.</param>
        /// <param name="CancelledYn">Initial value of the CancelledYn property.</param>
        /// <param name="CourseCode">Initial value of the CourseCode property.</param>
        /// <param name="EarlyBirdEndDate">Initial value of the EarlyBirdEndDate property.</param>
        /// <param name="EarlyBirdYn">Initial value of the EarlyBirdYn property.</param>
        /// <param name="EndDate">Initial value of the EndDate property.</param>
        /// <param name="EndDateDatetime">Initial value of the EndDateDatetime property.</param>
        /// <param name="Location">Initial value of the Location property.</param>
        /// <param name="MoreInfoURL">Initial value of the MoreInfoURL property.</param>
        /// <param name="Price">Initial value of the Price property.</param>
        /// <param name="ProductCode">Initial value of the ProductCode property.</param>
        /// <param name="ProductName">Initial value of the ProductName property.</param>
        /// <param name="Region">Initial value of the Region property.</param>
        /// <param name="RegisterGroupURL">Initial value of the RegisterGroupURL property.</param>
        /// <param name="RegisterNowURL">Initial value of the RegisterNowURL property.</param>
        /// <param name="SeatsAvailable">Initial value of the SeatsAvailable property.</param>
        /// <param name="StartDate">Initial value of the StartDate property.</param>
        /// <param name="StartDateDatetime">Initial value of the StartDateDatetime property.</param>
        /// <param name="State">Initial value of the State property.</param>
        /// <param name="TimeBlock">Initial value of the TimeBlock property.</param>
        /// <param name="WaitlistAvailableYn">Initial value of the WaitlistAvailableYn property.</param>
        /// <param name="ShowSeatsAvailableYN">Initial value of the ShowSeatsAvailableYN property.</param>
        /// <param name="NonMemberPrice">Initial value of the NonMemberPrice property.</param>
        /// <param name="Notes">Initial value of the Notes property.</param>
        public static WebCatalogInstance CreateWebCatalogInstance(global::System.Int64 ProductId, global::System.String CancelledYn, global::System.String CourseCode, global::System.DateTime EarlyBirdEndDate, global::System.String EarlyBirdYn, global::System.String EndDate, global::System.DateTime EndDateDatetime, global::System.String Location, global::System.String MoreInfoURL, global::System.Decimal Price, global::System.String ProductCode, global::System.String ProductName, global::System.String Region, global::System.String RegisterGroupURL, global::System.String RegisterNowURL, global::System.Decimal SeatsAvailable, global::System.String StartDate, global::System.DateTime StartDateDatetime, global::System.String State, global::System.String TimeBlock, global::System.String WaitlistAvailableYn, global::System.String ShowSeatsAvailableYN, global::System.Decimal NonMemberPrice, global::System.String Notes)
        {
            // Uses the implicit parameterless constructor, so every backing field starts at its
            // default (null for strings and nullables, 0 for ProductId). The assignments below
            // then go through the public setters rather than writing fields directly.
            WebCatalogInstance webCatalogInstance = new WebCatalogInstance();
            // Goes through the key setter. On this fresh object the field is already 0, so an
            // argument of 0 fails the inequality check and the setter body is skipped; the result
            // is the same, just without change notifications.
            webCatalogInstance.ProductId = ProductId;
            // Each string argument is stored as given, including null, because every non-key
            // string setter in this class passes true for nullability.
            webCatalogInstance.CancelledYn = CancelledYn;
            webCatalogInstance.CourseCode = CourseCode;
            // The parameter is a plain DateTime while the property is Nullable<DateTime>. The
            // implicit conversion means an object returned by this factory has a value here, and
            // only a later assignment of null can clear it.
            webCatalogInstance.EarlyBirdEndDate = EarlyBirdEndDate;
            webCatalogInstance.EarlyBirdYn = EarlyBirdYn;
            // EndDate is a string and EndDateDatetime a DateTime, set from separate arguments.
            // Nothing here derives one from the other or checks that they agree, and StartDate
            // with StartDateDatetime below works the same way.
            webCatalogInstance.EndDate = EndDate;
            webCatalogInstance.EndDateDatetime = EndDateDatetime;
            webCatalogInstance.Location = Location;
            webCatalogInstance.MoreInfoURL = MoreInfoURL;
            // Price, SeatsAvailable and NonMemberPrice all take non-null decimal arguments and are
            // widened to Nullable<decimal> on assignment, in the same way as the dates.
            webCatalogInstance.Price = Price;
            webCatalogInstance.ProductCode = ProductCode;
            webCatalogInstance.ProductName = ProductName;
            webCatalogInstance.Region = Region;
            webCatalogInstance.RegisterGroupURL = RegisterGroupURL;
            webCatalogInstance.RegisterNowURL = RegisterNowURL;
            // A decimal rather than an integer, so fractional values are representable; nothing
            // here rounds it or checks its range.
            webCatalogInstance.SeatsAvailable = SeatsAvailable;
            webCatalogInstance.StartDate = StartDate;
            webCatalogInstance.StartDateDatetime = StartDateDatetime;
            webCatalogInstance.State = State;
            webCatalogInstance.TimeBlock = TimeBlock;
            webCatalogInstance.WaitlistAvailableYn = WaitlistAvailableYn;
            webCatalogInstance.ShowSeatsAvailableYN = ShowSeatsAvailableYN;
            webCatalogInstance.NonMemberPrice = NonMemberPrice;
            webCatalogInstance.Notes = Notes;
            // Returns the populated object; this method does not attach it to any context or
            // collection.
            return webCatalogInstance;
        }

        #endregion
        #region Simple Properties
            
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int64 ProductId
        {
            // Returns the backing field directly; no conversion, loading or notification happens
            // on read.
            get
            {
                return _ProductId;
            }
            // Setter for the property marked EntityKeyProperty=true, the one identifying member of
            // this class.
            set
            {
                // Skips everything when the value is unchanged, so re-assigning the current id
                // raises no notifications. Example: field 42, assigned 42, nothing runs; assigned
                // 43, the three steps below run in order.
                if (_ProductId != value)
                {
                    // Reports the pending change while the field still holds the old value. The
                    // inherited change-tracking hook relies on seeing the value before it is
                    // replaced, so this call must stay ahead of the assignment.
                    this.ReportPropertyChanging("ProductId");
                    // The Int64 overload has no null case to reject, so the value is stored as
                    // passed.
                    _ProductId = StructuralObject.SetValidValue(value);
                    // Completes the pair started above once the new value is in place, so anything
                    // reading ProductId from here sees the new id.
                    this.ReportPropertyChanged("ProductId");
                }
            }
        }
        /// <summary>
        /// Backing field for the key; holds 0 until a value is assigned.
        /// </summary>
        private global::System.Int64 _ProductId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CancelledYn
        {
            get
            {
                return _CancelledYn;
            }
            // Same compare, report, store, report sequence as the key setter above, applied to a
            // nullable string.
            set
            {
                // String inequality compares contents, not references. Assigning a different
                // string instance with the same characters does nothing, while changing null to
                // any string, even an empty one, runs all three steps.
                if (_CancelledYn != value)
                {
                    this.ReportPropertyChanging("CancelledYn");
                    // Passing true lets null through, matching IsNullable=true on the attribute.
                    // Any non-null string is returned unchanged, with no trimming or length check.
                    _CancelledYn = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("CancelledYn");
                }
            }
        }
        /// <summary>
        /// Backing field; null on a new instance.
        /// </summary>
        private global::System.String _CancelledYn;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CourseCode
        {
            get
            {
                return _CourseCode;
            }
            set
            {
                // No normalisation happens on the way in, so a difference in case or surrounding
                // spaces counts as a change and is stored as given.
                if (_CourseCode != value)
                {
                    this.ReportPropertyChanging("CourseCode");
                    _CourseCode = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("CourseCode");
                }
            }
        }
        private global::System.String _CourseCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> EarlyBirdEndDate
        {
            get
            {
                return _EarlyBirdEndDate;
            }
            set
            {
                // Lifted comparison on Nullable<DateTime>: null against null is equal and skips
                // the update, and null against any date is different. Two dates compare by ticks
                // only, so the same ticks with a different DateTimeKind count as no change and the
                // old Kind is kept.
                if (_EarlyBirdEndDate != value)
                {
                    this.ReportPropertyChanging("EarlyBirdEndDate");
                    // The nullable DateTime overload; null is stored as is, consistent with
                    // IsNullable=true.
                    _EarlyBirdEndDate = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("EarlyBirdEndDate");
                }
            }
        }
        /// <summary>
        /// Null until a value is assigned, either by the factory method or through the setter.
        /// </summary>
        private Nullable<global::System.DateTime> _EarlyBirdEndDate;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String EarlyBirdYn
        {
            get
            {
                return _EarlyBirdYn;
            }
            set
            {
                // The setter accepts any string or null; no set of allowed values is checked here.
                if (_EarlyBirdYn != value)
                {
                    this.ReportPropertyChanging("EarlyBirdYn");
                    _EarlyBirdYn = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("EarlyBirdYn");
                }
            }
        }
        private global::System.String _EarlyBirdYn;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String EndDate
        {
            get
            {
                return _EndDate;
            }
            set
            {
                // A string property, so an assignment is compared and stored as text,
                // independently of EndDateDatetime; changing one raises notifications only for
                // that one.
                if (_EndDate != value)
                {
                    this.ReportPropertyChanging("EndDate");
                    _EndDate = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("EndDate");
                }
            }
        }
        private global::System.String _EndDate;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> EndDateDatetime
        {
            get
            {
                return _EndDateDatetime;
            }
            set
            {
                // Same nullable date comparison as EarlyBirdEndDate; assigning a date equal by
                // ticks to the stored one leaves the field, including its Kind, untouched.
                if (_EndDateDatetime != value)
                {
                    this.ReportPropertyChanging("EndDateDatetime");
                    _EndDateDatetime = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("EndDateDatetime");
                }
            }
        }
        /// <summary>
        /// Backing field; null on a new instance, set when the factory is used.
        /// </summary>
        private Nullable<global::System.DateTime> _EndDateDatetime;
    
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
                // Any string or null is accepted; notifications fire only when the text differs
                // from what is stored.
                if (_Location != value)
                {
                    this.ReportPropertyChanging("Location");
                    _Location = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Location");
                }
            }
        }
        private global::System.String _Location;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String MoreInfoURL
        {
            get
            {
                return _MoreInfoURL;
            }
            set
            {
                // Stored as plain text: the setter does no URL parsing or validation, so any value
                // is kept exactly as given.
                if (_MoreInfoURL != value)
                {
                    this.ReportPropertyChanging("MoreInfoURL");
                    _MoreInfoURL = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("MoreInfoURL");
                }
            }
        }
        private global::System.String _MoreInfoURL;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> Price
        {
            get
            {
                return _Price;
            }
            set
            {
                // Decimal equality ignores scale. With 10.0 stored, an assignment of 10.00 counts
                // as equal: no notifications fire and the stored value keeps its original scale of
                // one decimal place.
                if (_Price != value)
                {
                    this.ReportPropertyChanging("Price");
                    // Nullable decimal overload; null is allowed and stored as is.
                    _Price = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("Price");
                }
            }
        }
        /// <summary>
        /// Backing field; null on a new instance.
        /// </summary>
        private Nullable<global::System.Decimal> _Price;
    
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
                // Not the key of this class, which is ProductId, so this setter accepts a
                // duplicate or null ProductCode.
                if (_ProductCode != value)
                {
                    this.ReportPropertyChanging("ProductCode");
                    _ProductCode = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ProductCode");
                }
            }
        }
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
                // Compared and stored as text with no length or content check.
                if (_ProductName != value)
                {
                    this.ReportPropertyChanging("ProductName");
                    _ProductName = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ProductName");
                }
            }
        }
        private global::System.String _ProductName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Region
        {
            get
            {
                return _Region;
            }
            set
            {
                // Independent of Location and State; setting one never changes the others.
                if (_Region != value)
                {
                    this.ReportPropertyChanging("Region");
                    _Region = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Region");
                }
            }
        }
        private global::System.String _Region;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String RegisterGroupURL
        {
            get
            {
                return _RegisterGroupURL;
            }
            set
            {
                // Independent of RegisterNowURL; each URL property is compared, stored and
                // reported on its own.
                if (_RegisterGroupURL != value)
                {
                    this.ReportPropertyChanging("RegisterGroupURL");
                    _RegisterGroupURL = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("RegisterGroupURL");
                }
            }
        }
        private global::System.String _RegisterGroupURL;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String RegisterNowURL
        {
            get
            {
                return _RegisterNowURL;
            }
            set
            {
                // Same string handling as RegisterGroupURL; null clears it without error.
                if (_RegisterNowURL != value)
                {
                    this.ReportPropertyChanging("RegisterNowURL");
                    _RegisterNowURL = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("RegisterNowURL");
                }
            }
        }
        private global::System.String _RegisterNowURL;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> SeatsAvailable
        {
            get
            {
                return _SeatsAvailable;
            }
            set
            {
                // With 5 stored, assigning 5.0 is treated as no change, while assigning 4 runs the
                // full update. Negative values are not rejected here.
                if (_SeatsAvailable != value)
                {
                    this.ReportPropertyChanging("SeatsAvailable");
                    _SeatsAvailable = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SeatsAvailable");
                }
            }
        }
        /// <summary>
        /// Backing field; null on a new instance.
        /// </summary>
        private Nullable<global::System.Decimal> _SeatsAvailable;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String StartDate
        {
            get
            {
                return _StartDate;
            }
            set
            {
                // Text form of the start date, kept separately from StartDateDatetime; the two are
                // never synchronised by this class.
                if (_StartDate != value)
                {
                    this.ReportPropertyChanging("StartDate");
                    _StartDate = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("StartDate");
                }
            }
        }
        private global::System.String _StartDate;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> StartDateDatetime
        {
            get
            {
                return _StartDateDatetime;
            }
            set
            {
                // Same lifted DateTime comparison as the other date properties; null to a date
                // counts as a change.
                if (_StartDateDatetime != value)
                {
                    this.ReportPropertyChanging("StartDateDatetime");
                    _StartDateDatetime = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("StartDateDatetime");
                }
            }
        }
        private Nullable<global::System.DateTime> _StartDateDatetime;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String State
        {
            get
            {
                return _State;
            }
            set
            {
                // A nullable string column like the others; this setter gives it no special
                // handling.
                if (_State != value)
                {
                    this.ReportPropertyChanging("State");
                    _State = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("State");
                }
            }
        }
        private global::System.String _State;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String TimeBlock
        {
            get
            {
                return _TimeBlock;
            }
            set
            {
                // Any text is accepted; the setter does not parse or check its format.
                if (_TimeBlock != value)
                {
                    this.ReportPropertyChanging("TimeBlock");
                    _TimeBlock = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("TimeBlock");
                }
            }
        }
        private global::System.String _TimeBlock;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String WaitlistAvailableYn
        {
            get
            {
                return _WaitlistAvailableYn;
            }
            set
            {
                // Accepts any string or null, like the other flag-style text properties in this
                // class.
                if (_WaitlistAvailableYn != value)
                {
                    this.ReportPropertyChanging("WaitlistAvailableYn");
                    _WaitlistAvailableYn = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("WaitlistAvailableYn");
                }
            }
        }
        private global::System.String _WaitlistAvailableYn;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ShowSeatsAvailableYN
        {
            get
            {
                return _ShowSeatsAvailableYN;
            }
            set
            {
                // Stored separately from SeatsAvailable; changing one does not affect the other.
                if (_ShowSeatsAvailableYN != value)
                {
                    this.ReportPropertyChanging("ShowSeatsAvailableYN");
                    _ShowSeatsAvailableYN = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ShowSeatsAvailableYN");
                }
            }
        }
        private global::System.String _ShowSeatsAvailableYN;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> NonMemberPrice
        {
            get
            {
                return _NonMemberPrice;
            }
            set
            {
                // Compared and stored independently of Price; nothing here relates the two
                // amounts.
                if (_NonMemberPrice != value)
                {
                    this.ReportPropertyChanging("NonMemberPrice");
                    _NonMemberPrice = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("NonMemberPrice");
                }
            }
        }
        private Nullable<global::System.Decimal> _NonMemberPrice;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Notes
        {
            get
            {
                return _Notes;
            }
            set
            {
                // Free text with no length check in this setter.
                if (_Notes != value)
                {
                    this.ReportPropertyChanging("Notes");
                    _Notes = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Notes");
                }
            }
        }
        /// <summary>
        /// Last backing field of WebCatalogInstance; null unless assigned by the factory or the
        /// setter.
        /// </summary>
        private global::System.String _Notes;

        #endregion

    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="WebContactUs")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class WebContactUs : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new WebContactUs object.
        /// </summary>
        /// <param name="CustomerId">Initial value of the CustomerId property.</param>
        /// <param name="CompanyName">Initial value of the CompanyName property.</param>
        /// <param name="CustomerEmail">Initial value of the CustomerEmail property.</param>
        /// <param name="CustomerName">Initial value of the CustomerName property.</param>
        /// <param name="StaffAssigned">Initial value of the StaffAssigned property.</param>
        /// <param name="StaffAssignedEmail">Initial value of the StaffAssignedEmail property.</param>
        /// <param name="StaffAssignedPhone">Initial value of the StaffAssignedPhone property.</param>
        /// <param name="StaffAssignedPhoto">Initial value of the StaffAssignedPhoto property.</param>
        public static WebContactUs CreateWebContactUs(global::System.String CustomerId, global::System.String CompanyName, global::System.String CustomerEmail, global::System.String CustomerName, global::System.String StaffAssigned, global::System.String StaffAssignedEmail, global::System.String StaffAssignedPhone, global::System.String StaffAssignedPhoto)
        {
            // Starts with every field null, including the string key CustomerId.
            WebContactUs webContactUs = new WebContactUs();
            // On this fresh object the key field is null, so a null argument matches it and the
            // setter body is skipped. The non-null check in the setter never runs, and the factory
            // returns an object whose key is null.
            webContactUs.CustomerId = CustomerId;
            webContactUs.CompanyName = CompanyName;
            webContactUs.CustomerEmail = CustomerEmail;
            webContactUs.CustomerName = CustomerName;
            webContactUs.StaffAssigned = StaffAssigned;
            webContactUs.StaffAssignedEmail = StaffAssignedEmail;
            webContactUs.StaffAssignedPhone = StaffAssignedPhone;
            webContactUs.StaffAssignedPhoto = StaffAssignedPhoto;
            // Returns the object unattached; all eight values come directly from the arguments.
            return webContactUs;
        }

        #endregion
        #region Simple Properties
            
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String CustomerId
        {
            get
            {
                return _CustomerId;
            }
            // Key setter for this class; unlike every other string setter in this file, it passes
            // false and so refuses null.
            set
            {
                // Changing the key from "C1" to "C2" runs the three steps; assigning "C1" again
                // does nothing.
                if (_CustomerId != value)
                {
                    // Runs before validation, so for a null value the change has already been
                    // reported when the next line throws.
                    this.ReportPropertyChanging("CustomerId");
                    // Passing false makes SetValidValue throw ConstraintException for null. Trace:
                    // field "C1", value null; the inequality holds, ReportPropertyChanging runs,
                    // then this line throws, the field keeps "C1" and ReportPropertyChanged is
                    // never reached.
                    _CustomerId = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("CustomerId");
                }
            }
        }
        /// <summary>
        /// Backing field for the key; null until a non-null value is assigned through the setter.
        /// </summary>
        private global::System.String _CustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CompanyName
        {
            get
            {
                return _CompanyName;
            }
            set
            {
                // Nullable like every non-key string in this class; null replaces any existing
                // text.
                if (_CompanyName != value)
                {
                    this.ReportPropertyChanging("CompanyName");
                    // The true flag lets null through, matching IsNullable=true.
                    _CompanyName = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("CompanyName");
                }
            }
        }
        private global::System.String _CompanyName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CustomerEmail
        {
            get
            {
                return _CustomerEmail;
            }
            set
            {
                // Stored as given; no address format is checked here.
                if (_CustomerEmail != value)
                {
                    this.ReportPropertyChanging("CustomerEmail");
                    _CustomerEmail = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("CustomerEmail");
                }
            }
        }
        private global::System.String _CustomerEmail;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CustomerName
        {
            get
            {
                return _CustomerName;
            }
            set
            {
                // Case or spacing differences count as a change and raise notifications.
                if (_CustomerName != value)
                {
                    this.ReportPropertyChanging("CustomerName");
                    _CustomerName = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("CustomerName");
                }
            }
        }
        private global::System.String _CustomerName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String StaffAssigned
        {
            get
            {
                return _StaffAssigned;
            }
            set
            {
                // StaffAssigned and the three StaffAssigned properties after it are independent
                // columns; setting one does not fill or clear the others.
                if (_StaffAssigned != value)
                {
                    this.ReportPropertyChanging("StaffAssigned");
                    _StaffAssigned = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("StaffAssigned");
                }
            }
        }
        private global::System.String _StaffAssigned;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String StaffAssignedEmail
        {
            get
            {
                return _StaffAssignedEmail;
            }
            set
            {
                if (_StaffAssignedEmail != value)
                {
                    this.ReportPropertyChanging("StaffAssignedEmail");
                    _StaffAssignedEmail = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("StaffAssignedEmail");
                }
            }
        }
        private global::System.String _StaffAssignedEmail;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String StaffAssignedPhone
        {
            get
            {
                return _StaffAssignedPhone;
            }
            set
            {
                // Held as a string, so any formatting characters are kept and compared as text.
                if (_StaffAssignedPhone != value)
                {
                    this.ReportPropertyChanging("StaffAssignedPhone");
                    _StaffAssignedPhone = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("StaffAssignedPhone");
                }
            }
        }
        private global::System.String _StaffAssignedPhone;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String StaffAssignedPhoto
        {
            get
            {
                return _StaffAssignedPhoto;
            }
            set
            {
                // A string, not a byte array; whatever text the caller supplies is stored and
                // compared as is.
                if (_StaffAssignedPhoto != value)
                {
                    this.ReportPropertyChanging("StaffAssignedPhoto");
                    _StaffAssignedPhoto = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("StaffAssignedPhoto");
                }
            }
        }
        /// <summary>
        /// Backing field; null on a new instance.
        /// </summary>
        private global::System.String _StaffAssignedPhoto;

        #endregion

    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="WebControlParameter")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class WebControlParameter : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new WebControlParameter object.
        /// </summary>
        /// <param name="EntityGUID">Initial value of the EntityGUID property.</param>
        /// <param name="ParameterId">Initial value of the ParameterId property.</param>
        /// <param name="AddedBy">Initial value of the AddedBy property.</param>
        /// <param name="ChangedBy">Initial value of the ChangedBy property.</param>
        /// <param name="AddedOn">Initial value of the AddedOn property.</param>
        /// <param name="ChangedOn">Initial value of the ChangedOn property.</param>
        /// <param name="ConcurrencyId">Initial value of the ConcurrencyId property.</param>
        /// <param name="ParameterDescription">Initial value of the ParameterDescription property.</param>
        /// <param name="ParameterName">Initial value of the ParameterName property.</param>
        /// <param name="ParameterValue">Initial value of the ParameterValue property.</param>
        /// <param name="SystemFlag">Initial value of the SystemFlag property.</param>
        public static WebControlParameter CreateWebControlParameter(global::System.String EntityGUID, global::System.Int64 ParameterId, global::System.String AddedBy, global::System.String ChangedBy, global::System.DateTime AddedOn, global::System.DateTime ChangedOn, global::System.Int64 ConcurrencyId, global::System.String ParameterDescription, global::System.String ParameterName, global::System.String ParameterValue, global::System.Boolean SystemFlag)
        {
            // All fields start at their defaults: ParameterId at 0 and the rest null.
            WebControlParameter webControlParameter = new WebControlParameter();
            // EntityGUID is a plain nullable string here, not the key, so the factory accepts null
            // or any text for it.
            webControlParameter.EntityGUID = EntityGUID;
            // ParameterId is the key; as in the other factories, 0 matches the default field and
            // skips the setter.
            webControlParameter.ParameterId = ParameterId;
            webControlParameter.AddedBy = AddedBy;
            webControlParameter.ChangedBy = ChangedBy;
            // AddedOn and ChangedOn take plain DateTime values and become non-null
            // Nullable<DateTime> values. The factory does not fill them from the clock, so callers
            // supply both.
            webControlParameter.AddedOn = AddedOn;
            webControlParameter.ChangedOn = ChangedOn;
            // ConcurrencyId is widened from Int64 in the same way; nothing in this class
            // increments it later.
            webControlParameter.ConcurrencyId = ConcurrencyId;
            webControlParameter.ParameterDescription = ParameterDescription;
            webControlParameter.ParameterName = ParameterName;
            webControlParameter.ParameterValue = ParameterValue;
            // SystemFlag arrives as a bool. Even false is stored and reported, because the field
            // starts null and null differs from false.
            webControlParameter.SystemFlag = SystemFlag;
            return webControlParameter;
        }

        #endregion
        #region Simple Properties
            
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String EntityGUID
        {
            get
            {
                return _EntityGUID;
            }
            // Setter for a nullable string that is not part of the key; the key for this class is
            // ParameterId.
            set
            {
                if (_EntityGUID != value)
                {
                    this.ReportPropertyChanging("EntityGUID");
                    // Passing true allows null; the text is not checked against any GUID format.
                    _EntityGUID = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("EntityGUID");
                }
            }
        }
        private global::System.String _EntityGUID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int64 ParameterId
        {
            get
            {
                return _ParameterId;
            }
            set
            {
                // Key comparison on Int64; assigning the current id raises nothing.
                if (_ParameterId != value)
                {
                    this.ReportPropertyChanging("ParameterId");
                    // Int64 overload, stored as passed.
                    _ParameterId = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ParameterId");
                }
            }
        }
        /// <summary>
        /// Backing field for the key; 0 on a new instance.
        /// </summary>
        private global::System.Int64 _ParameterId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String AddedBy
        {
            get
            {
                return _AddedBy;
            }
            set
            {
                // Set only by explicit assignment; no setter in this class stamps AddedBy,
                // ChangedBy or their dates automatically.
                if (_AddedBy != value)
                {
                    this.ReportPropertyChanging("AddedBy");
                    _AddedBy = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("AddedBy");
                }
            }
        }
        private global::System.String _AddedBy;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ChangedBy
        {
            get
            {
                return _ChangedBy;
            }
            set
            {
                // Independent of AddedBy; changing one never touches the other.
                if (_ChangedBy != value)
                {
                    this.ReportPropertyChanging("ChangedBy");
                    _ChangedBy = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ChangedBy");
                }
            }
        }
        private global::System.String _ChangedBy;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> AddedOn
        {
            get
            {
                return _AddedOn;
            }
            set
            {
                // Nullable DateTime compared by ticks, as for the other dates in this file.
                if (_AddedOn != value)
                {
                    this.ReportPropertyChanging("AddedOn");
                    _AddedOn = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("AddedOn");
                }
            }
        }
        private Nullable<global::System.DateTime> _AddedOn;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> ChangedOn
        {
            get
            {
                return _ChangedOn;
            }
            set
            {
                // Updated only by explicit assignment; changing ParameterValue or any other
                // property does not touch it.
                if (_ChangedOn != value)
                {
                    this.ReportPropertyChanging("ChangedOn");
                    _ChangedOn = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ChangedOn");
                }
            }
        }
        private Nullable<global::System.DateTime> _ChangedOn;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> ConcurrencyId
        {
            get
            {
                return _ConcurrencyId;
            }
            set
            {
                // Lifted Int64 comparison: null to 1 counts as a change, and 1 to 1 does not.
                // Nothing in this class checks or increments the value; it changes only when
                // assigned.
                if (_ConcurrencyId != value)
                {
                    this.ReportPropertyChanging("ConcurrencyId");
                    _ConcurrencyId = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ConcurrencyId");
                }
            }
        }
        /// <summary>
        /// Backing field; null on a new instance.
        /// </summary>
        private Nullable<global::System.Int64> _ConcurrencyId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ParameterDescription
        {
            get
            {
                return _ParameterDescription;
            }
            set
            {
                // Free text; null and empty strings are both accepted and are treated as different
                // values.
                if (_ParameterDescription != value)
                {
                    this.ReportPropertyChanging("ParameterDescription");
                    _ParameterDescription = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ParameterDescription");
                }
            }
        }
        private global::System.String _ParameterDescription;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ParameterName
        {
            get
            {
                return _ParameterName;
            }
            set
            {
                // Not checked for uniqueness in this class; two instances can hold the same name
                // with different ParameterId values.
                if (_ParameterName != value)
                {
                    this.ReportPropertyChanging("ParameterName");
                    _ParameterName = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ParameterName");
                }
            }
        }
        private global::System.String _ParameterName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ParameterValue
        {
            get
            {
                return _ParameterValue;
            }
            set
            {
                // Held as text whatever it represents; this setter does no parsing or conversion.
                if (_ParameterValue != value)
                {
                    this.ReportPropertyChanging("ParameterValue");
                    _ParameterValue = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ParameterValue");
                }
            }
        }
        private global::System.String _ParameterValue;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> SystemFlag
        {
            get
            {
                return _SystemFlag;
            }
            set
            {
                // A lifted bool comparison has three states: null, false and true all differ from
                // one another, so moving from null to false still raises notifications.
                if (_SystemFlag != value)
                {
                    this.ReportPropertyChanging("SystemFlag");
                    // Nullable bool overload; null is allowed and stored as is.
                    _SystemFlag = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SystemFlag");
                }
            }
        }
        /// <summary>
        /// Backing field; null on a new instance and non-null after the factory sets it.
        /// </summary>
        private Nullable<global::System.Boolean> _SystemFlag;

        #endregion

    }

    #endregion

}
