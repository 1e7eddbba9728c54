/*
 * Defines an Entity Framework entity for one product option: two option code/subcode pairs plus
 * stock, meeting, pre-order, price and sale fields. Each scalar property has the same setter
 * pipeline. The setter skips equal values, calls a partial "Changing" hook, tells the inherited
 * change reporting that the value is changing, stores it through StructuralObject.SetValidValue,
 * reports the change, then calls a partial "Changed" hook. Three navigation properties, one a
 * collection of PriceItem, read and write the links through the RelationshipManager by association
 * and role name. The static factory builds an instance by running each public setter in turn.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.ComponentModel;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    using Milerel.DataServices.Common.Interfaces;
    

    [Serializable()]
    [DataContract(IsReference=true)]
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ProductOptionSetup")]
    public partial class ProductOptionSetup : BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new ProductOptionSetup object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ProductId">Initial value of the ProductId property.</param>
        /// <param name="Option1Code">Initial value of the Option1Code property.</param>
        /// <param name="Option1Subcode">Initial value of the Option1Subcode property.</param>
        /// <param name="Option2Code">Initial value of the Option2Code property.</param>
        /// <param name="Option2Subcode">Initial value of the Option2Subcode property.</param>
        /// <param name="Subsystem">Initial value of the Subsystem property.</param>
        /// <param name="NumberInStock">Initial value of the NumberInStock property.</param>
        /// <param name="Discontinued">Initial value of the Discontinued property.</param>
        /// <param name="MeetingFull">Initial value of the MeetingFull property.</param>
        /// <param name="BackorderAvailable">Initial value of the BackorderAvailable property.</param>
        /// <param name="MembersOnly">Initial value of the MembersOnly property.</param>
        /// <param name="MeetingCancelled">Initial value of the MeetingCancelled property.</param>
        /// <param name="PreorderAvailable">Initial value of the PreorderAvailable property.</param>
        /// <param name="MeetingWaitlistAvailable">Initial value of the MeetingWaitlistAvailable property.</param>
        /// <param name="MeetingLimitedSeatsAvailable">Initial value of the MeetingLimitedSeatsAvailable property.</param>
        /// <param name="MeetingAvailableSeatsCount">Initial value of the MeetingAvailableSeatsCount property.</param>
        /// <param name="LimitedQuantityAvailable">Initial value of the LimitedQuantityAvailable property.</param>
        /// <param name="PreorderAvailableDate">Initial value of the PreorderAvailableDate property.</param>
        /// <param name="NextInventoryAvailableDate">Initial value of the NextInventoryAvailableDate property.</param>
        /// <param name="ShoppingCartTag">Initial value of the ShoppingCartTag property.</param>
        /// <param name="ProductShortName">Initial value of the ProductShortName property.</param>
        /// <param name="Price">Initial value of the Price property.</param>
        /// <param name="FormattedPrice">Initial value of the FormattedPrice property.</param>
        /// <param name="ListPrice">Initial value of the ListPrice property.</param>
        /// <param name="ListSalePrice">Initial value of the ListSalePrice property.</param>
        /// <param name="MemberPrice">Initial value of the MemberPrice property.</param>
        /// <param name="MemberSalePrice">Initial value of the MemberSalePrice property.</param>
        /// <param name="YourSalePrice">Initial value of the YourSalePrice property.</param>
        /// <param name="SalePriceEndDate">Initial value of the SalePriceEndDate property.</param>
        /// <param name="PackageDiscountPercentage">Initial value of the PackageDiscountPercentage property.</param>
        public static ProductOptionSetup CreateProductOptionSetup(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int32 ProductId, global::System.String Option1Code, global::System.String Option1Subcode, global::System.String Option2Code, global::System.String Option2Subcode, global::System.String Subsystem, global::System.Int32 NumberInStock, global::System.Boolean Discontinued, global::System.Boolean MeetingFull, global::System.Boolean BackorderAvailable, global::System.Boolean MembersOnly, global::System.Boolean MeetingCancelled, global::System.Boolean PreorderAvailable, global::System.Boolean MeetingWaitlistAvailable, global::System.Boolean MeetingLimitedSeatsAvailable, global::System.Int32 MeetingAvailableSeatsCount, global::System.Boolean LimitedQuantityAvailable, global::System.DateTime PreorderAvailableDate, global::System.DateTime NextInventoryAvailableDate, global::System.String ShoppingCartTag, global::System.String ProductShortName, global::System.Decimal Price, global::System.String FormattedPrice, global::System.Decimal ListPrice, global::System.Decimal ListSalePrice, global::System.Decimal MemberPrice, global::System.Decimal MemberSalePrice, global::System.Decimal YourSalePrice, global::System.DateTime SalePriceEndDate, global::System.Decimal PackageDiscountPercentage)
        {
            // The instance is built with the parameterless constructor and then filled through the
            // public setters, not the backing fields, so every assignment below runs the full
            // setter pipeline, including the partial hooks and change reporting.
            ProductOptionSetup productOptionSetup = new ProductOptionSetup();
            // On a new object every backing field is null, so a null InternalKey equals the
            // current value. The setter body is skipped, SetValidValue never runs, and the key
            // stays null without an exception; only a non-null key is actually stored.
            productOptionSetup.InternalKey = InternalKey;
            productOptionSetup.NavigationKey = NavigationKey;
            // The parameter is a plain Int32 and converts implicitly to the nullable property, so
            // an object made by this factory always has a non-null ProductId. For example, passing
            // 0 stores 0, because 0 differs from the initial null.
            productOptionSetup.ProductId = ProductId;
            productOptionSetup.Option1Code = Option1Code;
            productOptionSetup.Option1Subcode = Option1Subcode;
            productOptionSetup.Option2Code = Option2Code;
            productOptionSetup.Option2Subcode = Option2Subcode;
            productOptionSetup.Subsystem = Subsystem;
            // Same for the count and flag parameters: passing false or 0 still counts as a change
            // from null. After the factory runs, these properties hold real values rather than
            // null.
            productOptionSetup.NumberInStock = NumberInStock;
            productOptionSetup.Discontinued = Discontinued;
            productOptionSetup.MeetingFull = MeetingFull;
            productOptionSetup.BackorderAvailable = BackorderAvailable;
            productOptionSetup.MembersOnly = MembersOnly;
            productOptionSetup.MeetingCancelled = MeetingCancelled;
            productOptionSetup.PreorderAvailable = PreorderAvailable;
            productOptionSetup.MeetingWaitlistAvailable = MeetingWaitlistAvailable;
            productOptionSetup.MeetingLimitedSeatsAvailable = MeetingLimitedSeatsAvailable;
            productOptionSetup.MeetingAvailableSeatsCount = MeetingAvailableSeatsCount;
            productOptionSetup.LimitedQuantityAvailable = LimitedQuantityAvailable;
            // The date parameters are non-nullable DateTime, so the factory cannot leave a date
            // empty. A caller who wants null must assign it to the property after creation;
            // passing default(DateTime) stores DateTime.MinValue, not null.
            productOptionSetup.PreorderAvailableDate = PreorderAvailableDate;
            productOptionSetup.NextInventoryAvailableDate = NextInventoryAvailableDate;
            productOptionSetup.ShoppingCartTag = ShoppingCartTag;
            productOptionSetup.ProductShortName = ProductShortName;
            // The decimal price parameters behave the same way. Each one stores a concrete number,
            // and a caller that means "no price" has to set the property to null after the factory
            // returns.
            productOptionSetup.Price = Price;
            productOptionSetup.FormattedPrice = FormattedPrice;
            productOptionSetup.ListPrice = ListPrice;
            productOptionSetup.ListSalePrice = ListSalePrice;
            productOptionSetup.MemberPrice = MemberPrice;
            productOptionSetup.MemberSalePrice = MemberSalePrice;
            productOptionSetup.YourSalePrice = YourSalePrice;
            productOptionSetup.SalePriceEndDate = SalePriceEndDate;
            productOptionSetup.PackageDiscountPercentage = PackageDiscountPercentage;
            // The returned object belongs to no context. Its change reports during construction go
            // to an entity that no tracker is watching yet; it is tracked only once the caller
            // adds or attaches it.
            return productOptionSetup;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// InternalKey is the only property marked as an entity key. The Entity Framework does not
        /// let a key property change on an entity it is already tracking, so the key must be set
        /// before the object is added or attached.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // String != compares by value, case-sensitively. Assigning "A1" over "A1" does
                // nothing, so no hooks or change reports fire, while "a1" over "A1" counts as a
                // change.
                if (_InternalKey != value)
                {
                    // The Changing hook runs before anything is reported or stored, so an
                    // implementation can throw to block the assignment and leave the old value and
                    // tracker state intact.
                    OnInternalKeyChanging(value);
                    // This must come before the field is overwritten, because this is when the
                    // change tracker records the original value. The name string has to match the
                    // property name exactly, since the tracker finds the property by that name.
                    ReportPropertyChanging("InternalKey");
                    // Passing false to SetValidValue marks the string as non-nullable, so a null
                    // key that reaches this line is rejected with an exception instead of being
                    // stored.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // Reported only after the new value is stored, so anything reacting to this
                    // notice reads the updated property.
                    ReportPropertyChanged("InternalKey");
                    // The Changed hook is the last step; a hook implementation sees both the
                    // stored value and the completed change report.
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// This field is read and written only by the property. Writing it directly would skip the
        /// change reports, so the tracker would not see the change.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// Partial method declarations: if no part of the class gives them a body, the calls in the
        /// setter do nothing. Since they return void and take at most the new value, they can only
        /// inspect the value, or throw to reject it.
        /// </summary>
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
        /// <summary>
        /// Unlike the key, this string is mapped as nullable, so null is a valid stored value.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Passing true lets null through, so clearing NavigationKey with null raises
                    // the normal change reports instead of an exception.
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
        /// The property is nullable even though the factory parameter is not. Code that reads
        /// instances loaded elsewhere must handle a null ProductId.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Int32? ProductId
        {
            get
            {
                return _ProductId;
            }
            set
            {
                // The lifted != on Int32? treats two nulls as equal and null against any number as
                // unequal. Going from null to null is skipped, while 5 to null and null to 5 both
                // run the pipeline.
                if (_ProductId != value)
                {
                    OnProductIdChanging(value);
                    ReportPropertyChanging("ProductId");
                    // This SetValidValue overload takes the nullable value with no nullability
                    // flag and stores whatever it returns.
                    _ProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductId");
                    OnProductIdChanged();
                }
            }
        }
        private global::System.Int32? _ProductId;
        partial void OnProductIdChanging(global::System.Int32? value);
        partial void OnProductIdChanged();
    
        /// <summary>
        /// Option1Code and Option1Subcode form the first option pair. The setters do not link them,
        /// so changing one never clears or checks the other.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String Option1Code
        {
            get
            {
                return _Option1Code;
            }
            set
            {
                // The comparison is case-sensitive, so changing only the case of the code still
                // counts as a change and is reported to the tracker.
                if (_Option1Code != value)
                {
                    OnOption1CodeChanging(value);
                    ReportPropertyChanging("Option1Code");
                    _Option1Code = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Option1Code");
                    OnOption1CodeChanged();
                }
            }
        }
        private global::System.String _Option1Code;
        partial void OnOption1CodeChanging(global::System.String value);
        partial void OnOption1CodeChanged();
    
        /// <summary>
        /// This property is independent of Option1Code; nothing here enforces that a subcode needs
        /// a code.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String Option1Subcode
        {
            get
            {
                return _Option1Subcode;
            }
            set
            {
                if (_Option1Subcode != value)
                {
                    OnOption1SubcodeChanging(value);
                    ReportPropertyChanging("Option1Subcode");
                    _Option1Subcode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Option1Subcode");
                    OnOption1SubcodeChanged();
                }
            }
        }
        private global::System.String _Option1Subcode;
        partial void OnOption1SubcodeChanging(global::System.String value);
        partial void OnOption1SubcodeChanged();
    
        /// <summary>
        /// The second option pair, stored and compared exactly like the first; the two pairs are
        /// never checked against each other.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String Option2Code
        {
            get
            {
                return _Option2Code;
            }
            set
            {
                if (_Option2Code != value)
                {
                    OnOption2CodeChanging(value);
                    ReportPropertyChanging("Option2Code");
                    _Option2Code = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Option2Code");
                    OnOption2CodeChanged();
                }
            }
        }
        private global::System.String _Option2Code;
        partial void OnOption2CodeChanging(global::System.String value);
        partial void OnOption2CodeChanged();
    
        /// <summary>
        /// Assigning an empty string over null is a real change under string !=, because "" and
        /// null are unequal.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String Option2Subcode
        {
            get
            {
                return _Option2Subcode;
            }
            set
            {
                if (_Option2Subcode != value)
                {
                    OnOption2SubcodeChanging(value);
                    ReportPropertyChanging("Option2Subcode");
                    _Option2Subcode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Option2Subcode");
                    OnOption2SubcodeChanged();
                }
            }
        }
        private global::System.String _Option2Subcode;
        partial void OnOption2SubcodeChanging(global::System.String value);
        partial void OnOption2SubcodeChanged();
    
        /// <summary>
        /// A nullable string compared and stored like the option codes. The entity gives it no
        /// meaning beyond the stored text.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    OnSubsystemChanging(value);
                    ReportPropertyChanging("Subsystem");
                    _Subsystem = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Subsystem");
                    OnSubsystemChanged();
                }
            }
        }
        private global::System.String _Subsystem;
        partial void OnSubsystemChanging(global::System.String value);
        partial void OnSubsystemChanged();
    
        /// <summary>
        /// A null NumberInStock and 0 are different values here: null means no count is stored, and
        /// going from null to 0 fires the full pipeline.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Int32? NumberInStock
        {
            get
            {
                return _NumberInStock;
            }
            set
            {
                // For example, 0 to 0 is skipped, 0 to -1 is stored, because there is no range
                // check, and 3 to null clears the count.
                if (_NumberInStock != value)
                {
                    OnNumberInStockChanging(value);
                    ReportPropertyChanging("NumberInStock");
                    _NumberInStock = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NumberInStock");
                    OnNumberInStockChanged();
                }
            }
        }
        private global::System.Int32? _NumberInStock;
        partial void OnNumberInStockChanging(global::System.Int32? value);
        partial void OnNumberInStockChanged();
    
        /// <summary>
        /// A nullable Boolean gives three states: true, false and null. Callers testing the flag
        /// have to choose how to treat null, for example with GetValueOrDefault().
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Boolean? Discontinued
        {
            get
            {
                return _Discontinued;
            }
            set
            {
                if (_Discontinued != value)
                {
                    OnDiscontinuedChanging(value);
                    ReportPropertyChanging("Discontinued");
                    _Discontinued = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Discontinued");
                    OnDiscontinuedChanged();
                }
            }
        }
        private global::System.Boolean? _Discontinued;
        partial void OnDiscontinuedChanging(global::System.Boolean? value);
        partial void OnDiscontinuedChanged();
    
        /// <summary>
        /// The meeting flags are stored separately. Setting MeetingFull does not change
        /// MeetingWaitlistAvailable, MeetingLimitedSeatsAvailable or MeetingAvailableSeatsCount.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Boolean? MeetingFull
        {
            get
            {
                return _MeetingFull;
            }
            set
            {
                if (_MeetingFull != value)
                {
                    OnMeetingFullChanging(value);
                    ReportPropertyChanging("MeetingFull");
                    _MeetingFull = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingFull");
                    OnMeetingFullChanged();
                }
            }
        }
        private global::System.Boolean? _MeetingFull;
        partial void OnMeetingFullChanging(global::System.Boolean? value);
        partial void OnMeetingFullChanged();
    
        /// <summary>
        /// Another three-state flag. Going from false to null counts as a change and is reported,
        /// just as true to false is.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Boolean? BackorderAvailable
        {
            get
            {
                return _BackorderAvailable;
            }
            set
            {
                if (_BackorderAvailable != value)
                {
                    OnBackorderAvailableChanging(value);
                    ReportPropertyChanging("BackorderAvailable");
                    _BackorderAvailable = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BackorderAvailable");
                    OnBackorderAvailableChanged();
                }
            }
        }
        private global::System.Boolean? _BackorderAvailable;
        partial void OnBackorderAvailableChanging(global::System.Boolean? value);
        partial void OnBackorderAvailableChanged();
    
        /// <summary>
        /// Stored like the other flags. Nothing in this class acts on the value; it is only stored,
        /// compared and reported.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Boolean? MembersOnly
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
        private global::System.Boolean? _MembersOnly;
        partial void OnMembersOnlyChanging(global::System.Boolean? value);
        partial void OnMembersOnlyChanged();
    
        /// <summary>
        /// The comparison covers each pair of null, false and true: only identical states,
        /// including null with null, skip the setter body.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Boolean? MeetingCancelled
        {
            get
            {
                return _MeetingCancelled;
            }
            set
            {
                if (_MeetingCancelled != value)
                {
                    OnMeetingCancelledChanging(value);
                    ReportPropertyChanging("MeetingCancelled");
                    _MeetingCancelled = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingCancelled");
                    OnMeetingCancelledChanged();
                }
            }
        }
        private global::System.Boolean? _MeetingCancelled;
        partial void OnMeetingCancelledChanging(global::System.Boolean? value);
        partial void OnMeetingCancelledChanged();
    
        /// <summary>
        /// PreorderAvailable and PreorderAvailableDate are separate properties. Setting one leaves
        /// the other as it was.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Boolean? PreorderAvailable
        {
            get
            {
                return _PreorderAvailable;
            }
            set
            {
                if (_PreorderAvailable != value)
                {
                    OnPreorderAvailableChanging(value);
                    ReportPropertyChanging("PreorderAvailable");
                    _PreorderAvailable = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PreorderAvailable");
                    OnPreorderAvailableChanged();
                }
            }
        }
        private global::System.Boolean? _PreorderAvailable;
        partial void OnPreorderAvailableChanging(global::System.Boolean? value);
        partial void OnPreorderAvailableChanged();
    
        /// <summary>
        /// A further independent meeting flag with the usual three states and change reporting.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Boolean? MeetingWaitlistAvailable
        {
            get
            {
                return _MeetingWaitlistAvailable;
            }
            set
            {
                if (_MeetingWaitlistAvailable != value)
                {
                    OnMeetingWaitlistAvailableChanging(value);
                    ReportPropertyChanging("MeetingWaitlistAvailable");
                    _MeetingWaitlistAvailable = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingWaitlistAvailable");
                    OnMeetingWaitlistAvailableChanged();
                }
            }
        }
        private global::System.Boolean? _MeetingWaitlistAvailable;
        partial void OnMeetingWaitlistAvailableChanging(global::System.Boolean? value);
        partial void OnMeetingWaitlistAvailableChanged();
    
        /// <summary>
        /// This flag and MeetingAvailableSeatsCount are not kept in step here; a caller that
        /// changes one must update the other itself if they need to agree.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Boolean? MeetingLimitedSeatsAvailable
        {
            get
            {
                return _MeetingLimitedSeatsAvailable;
            }
            set
            {
                if (_MeetingLimitedSeatsAvailable != value)
                {
                    OnMeetingLimitedSeatsAvailableChanging(value);
                    ReportPropertyChanging("MeetingLimitedSeatsAvailable");
                    _MeetingLimitedSeatsAvailable = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingLimitedSeatsAvailable");
                    OnMeetingLimitedSeatsAvailableChanged();
                }
            }
        }
        private global::System.Boolean? _MeetingLimitedSeatsAvailable;
        partial void OnMeetingLimitedSeatsAvailableChanging(global::System.Boolean? value);
        partial void OnMeetingLimitedSeatsAvailableChanged();
    
        /// <summary>
        /// A nullable count with no range check, so negative numbers and null are both stored as
        /// given.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Int32? MeetingAvailableSeatsCount
        {
            get
            {
                return _MeetingAvailableSeatsCount;
            }
            set
            {
                // As with the other Int32? properties, 10 to 10 does nothing, while 10 to 9 runs
                // both hooks and both change reports.
                if (_MeetingAvailableSeatsCount != value)
                {
                    OnMeetingAvailableSeatsCountChanging(value);
                    ReportPropertyChanging("MeetingAvailableSeatsCount");
                    _MeetingAvailableSeatsCount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingAvailableSeatsCount");
                    OnMeetingAvailableSeatsCountChanged();
                }
            }
        }
        private global::System.Int32? _MeetingAvailableSeatsCount;
        partial void OnMeetingAvailableSeatsCountChanging(global::System.Int32? value);
        partial void OnMeetingAvailableSeatsCountChanged();
    
        /// <summary>
        /// A three-state flag next to NumberInStock. The two are not cross-checked.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Boolean? LimitedQuantityAvailable
        {
            get
            {
                return _LimitedQuantityAvailable;
            }
            set
            {
                if (_LimitedQuantityAvailable != value)
                {
                    OnLimitedQuantityAvailableChanging(value);
                    ReportPropertyChanging("LimitedQuantityAvailable");
                    _LimitedQuantityAvailable = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("LimitedQuantityAvailable");
                    OnLimitedQuantityAvailableChanged();
                }
            }
        }
        private global::System.Boolean? _LimitedQuantityAvailable;
        partial void OnLimitedQuantityAvailableChanging(global::System.Boolean? value);
        partial void OnLimitedQuantityAvailableChanged();
    
        /// <summary>
        /// The nullable date lets "no pre-order date" be stored as null, which the factory cannot
        /// produce.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.DateTime? PreorderAvailableDate
        {
            get
            {
                return _PreorderAvailableDate;
            }
            set
            {
                // DateTime equality compares only ticks, not Kind. Assigning a Utc value with the
                // same ticks as a stored Local value is skipped, and the stored value keeps its
                // old Kind.
                if (_PreorderAvailableDate != value)
                {
                    OnPreorderAvailableDateChanging(value);
                    ReportPropertyChanging("PreorderAvailableDate");
                    _PreorderAvailableDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PreorderAvailableDate");
                    OnPreorderAvailableDateChanged();
                }
            }
        }
        private global::System.DateTime? _PreorderAvailableDate;
        partial void OnPreorderAvailableDateChanging(global::System.DateTime? value);
        partial void OnPreorderAvailableDateChanged();
    
        /// <summary>
        /// Stored without any relation to NumberInStock; a past date or null is accepted unchanged.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.DateTime? NextInventoryAvailableDate
        {
            get
            {
                return _NextInventoryAvailableDate;
            }
            set
            {
                // null to a date, a date to null, or one date to another with different ticks each
                // count as a change here.
                if (_NextInventoryAvailableDate != value)
                {
                    OnNextInventoryAvailableDateChanging(value);
                    ReportPropertyChanging("NextInventoryAvailableDate");
                    _NextInventoryAvailableDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NextInventoryAvailableDate");
                    OnNextInventoryAvailableDateChanged();
                }
            }
        }
        private global::System.DateTime? _NextInventoryAvailableDate;
        partial void OnNextInventoryAvailableDateChanging(global::System.DateTime? value);
        partial void OnNextInventoryAvailableDateChanged();
    
        /// <summary>
        /// A free nullable string. The class does not check its format or length.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String ShoppingCartTag
        {
            get
            {
                return _ShoppingCartTag;
            }
            set
            {
                if (_ShoppingCartTag != value)
                {
                    OnShoppingCartTagChanging(value);
                    ReportPropertyChanging("ShoppingCartTag");
                    _ShoppingCartTag = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShoppingCartTag");
                    OnShoppingCartTagChanged();
                }
            }
        }
        private global::System.String _ShoppingCartTag;
        partial void OnShoppingCartTagChanging(global::System.String value);
        partial void OnShoppingCartTagChanged();
    
        /// <summary>
        /// Stored and compared as given, with no trimming or other normalization, so "X" and "X "
        /// are different values.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String ProductShortName
        {
            get
            {
                return _ProductShortName;
            }
            set
            {
                if (_ProductShortName != value)
                {
                    OnProductShortNameChanging(value);
                    ReportPropertyChanging("ProductShortName");
                    _ProductShortName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductShortName");
                    OnProductShortNameChanged();
                }
            }
        }
        private global::System.String _ProductShortName;
        partial void OnProductShortNameChanging(global::System.String value);
        partial void OnProductShortNameChanged();
    
        /// <summary>
        /// Price is held separately from FormattedPrice. Changing one does not update the other, so
        /// callers keep the two consistent.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Decimal? Price
        {
            get
            {
                return _Price;
            }
            set
            {
                // Decimal equality ignores scale: 10.0m and 10.00m are equal. Assigning 10.00m
                // over 10.0m is skipped, and the stored value keeps scale 1.
                if (_Price != value)
                {
                    OnPriceChanging(value);
                    ReportPropertyChanging("Price");
                    _Price = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Price");
                    OnPriceChanged();
                }
            }
        }
        private global::System.Decimal? _Price;
        partial void OnPriceChanging(global::System.Decimal? value);
        partial void OnPriceChanged();
    
        /// <summary>
        /// Although the mapping marks this column as non-nullable, the setter below passes true to
        /// SetValidValue, and the factory can leave it null because of the equal-value skip.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=false)]
        [DataMember()]
        public global::System.String FormattedPrice
        {
            get
            {
                return _FormattedPrice;
            }
            set
            {
                // Compared as a string, so "10.00" and "10.0" are different here even though the
                // matching decimals are equal.
                if (_FormattedPrice != value)
                {
                    OnFormattedPriceChanging(value);
                    ReportPropertyChanging("FormattedPrice");
                    _FormattedPrice = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FormattedPrice");
                    OnFormattedPriceChanged();
                }
            }
        }
        private global::System.String _FormattedPrice;
        partial void OnFormattedPriceChanging(global::System.String value);
        partial void OnFormattedPriceChanged();
    
        /// <summary>
        /// List, member and sale prices are separate nullable decimals. The class computes no price
        /// from another, so each must be set on its own.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Decimal? ListPrice
        {
            get
            {
                return _ListPrice;
            }
            set
            {
                // Going from null to 0m counts as a change, because a stored zero price is not the
                // same as no price.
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
        private global::System.Decimal? _ListPrice;
        partial void OnListPriceChanging(global::System.Decimal? value);
        partial void OnListPriceChanged();
    
        /// <summary>
        /// No check keeps ListSalePrice below ListPrice; any decimal, negative included, is
        /// accepted.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Decimal? ListSalePrice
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
        private global::System.Decimal? _ListSalePrice;
        partial void OnListSalePriceChanging(global::System.Decimal? value);
        partial void OnListSalePriceChanged();
    
        /// <summary>
        /// Stored without reference to MembersOnly or any other property.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    OnMemberPriceChanging(value);
                    ReportPropertyChanging("MemberPrice");
                    _MemberPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MemberPrice");
                    OnMemberPriceChanged();
                }
            }
        }
        private global::System.Decimal? _MemberPrice;
        partial void OnMemberPriceChanging(global::System.Decimal? value);
        partial void OnMemberPriceChanged();
    
        /// <summary>
        /// Same pipeline as the other prices; only the property name passed to the change reports
        /// differs.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Decimal? MemberSalePrice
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
        private global::System.Decimal? _MemberSalePrice;
        partial void OnMemberSalePriceChanging(global::System.Decimal? value);
        partial void OnMemberSalePriceChanged();
    
        /// <summary>
        /// Another independent price field, compared by numeric value and reported under its own
        /// name.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Decimal? YourSalePrice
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
        private global::System.Decimal? _YourSalePrice;
        partial void OnYourSalePriceChanging(global::System.Decimal? value);
        partial void OnYourSalePriceChanged();
    
        /// <summary>
        /// Stored without any comparison to the current time; the class does not clear sale prices
        /// when this date passes.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.DateTime? SalePriceEndDate
        {
            get
            {
                return _SalePriceEndDate;
            }
            set
            {
                // As with the other dates, only a difference in ticks or in null-ness leads to a
                // reported change.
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
        private global::System.DateTime? _SalePriceEndDate;
        partial void OnSalePriceEndDateChanging(global::System.DateTime? value);
        partial void OnSalePriceEndDateChanged();
    
        /// <summary>
        /// A nullable decimal with no range check. The setter does not enforce any scale, such as 0
        /// to 100 or 0 to 1.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Decimal? PackageDiscountPercentage
        {
            get
            {
                return _PackageDiscountPercentage;
            }
            set
            {
                // For example, 15m to 15.0m is treated as equal and skipped, while 15m to 0m is
                // stored and reported.
                if (_PackageDiscountPercentage != value)
                {
                    OnPackageDiscountPercentageChanging(value);
                    ReportPropertyChanging("PackageDiscountPercentage");
                    _PackageDiscountPercentage = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PackageDiscountPercentage");
                    OnPackageDiscountPercentageChanged();
                }
            }
        }
        private global::System.Decimal? _PackageDiscountPercentage;
        partial void OnPackageDiscountPercentageChanging(global::System.Decimal? value);
        partial void OnPackageDiscountPercentageChanged();

        #endregion
        #region Navigation Properties
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ProductListingDetailOutputOptionsMappingToProductOptionSetup", "ProductListingDetailOutput")]
        [XmlIgnore]
        [SoapIgnore]
        [DataMember()]
        public ProductListingDetailOutput OptionsMapping
        {
            // The reference navigation reads the single related ProductListingDetailOutput by
            // association name and role. The string must match the model exactly, or the
            // relationship manager cannot resolve the association.
            get
            {
                // Value is null when there is no related entity or it has not been loaded. Reading
                // this property does not load it.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputOptionsMappingToProductOptionSetup", "ProductListingDetailOutput").Value;
            }
            // Assigning Value changes the relationship through the relationship manager. Assigning
            // null removes the link, and the XmlIgnore above keeps this back-reference out of XML
            // output.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputOptionsMappingToProductOptionSetup", "ProductListingDetailOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [Browsable(false)]
        [DataMember()]
        public EntityReference<ProductListingDetailOutput> OptionsMappingReference
        {
            // Exposes the underlying EntityReference, for example to check IsLoaded or call Load,
            // instead of only the related object.
            get
            {
                // Uses the same association and role strings as OptionsMapping, so both properties
                // work on the same relationship end.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputOptionsMappingToProductOptionSetup", "ProductListingDetailOutput");
            }
            set
            {
                // A null reference object is ignored, so the existing relationship end stays. Only
                // a non-null EntityReference, such as one produced by deserialization, is handed
                // to InitializeRelatedReference.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputOptionsMappingToProductOptionSetup", "ProductListingDetailOutput", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ProductOptionSetupYourRateOptionsToPriceItem", "PriceItem")]
        [SoapIgnore]
        [DataMember()]
        [XmlArray("YourRateOptions")]
        [XmlArrayItem(ElementName = "PriceItem", Type = typeof(PriceItem))]
        public EntityCollection<PriceItem> YourRateOptions
        {
            // A one-to-many navigation to PriceItem. Unlike the single references, it is
            // serialized to XML as a YourRateOptions element with PriceItem children.
            get
            {
                // Each read asks the relationship manager for the collection by association and
                // role name. Adding or removing items changes the relationship, not just a local
                // list.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<PriceItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductOptionSetupYourRateOptionsToPriceItem", "PriceItem");
            }
            set
            {
                // A null assignment is skipped, so setting the property to null cannot detach the
                // collection. A non-null collection is registered through
                // InitializeRelatedCollection.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<PriceItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductOptionSetupYourRateOptionsToPriceItem", "PriceItem", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ProductRelatedDetailsUmbrellaOptionsMappingToProductOptionSetup", "ProductRelatedDetails")]
        [XmlIgnore]
        [SoapIgnore]
        [DataMember()]
        public ProductRelatedDetails UmbrellaOptionsMapping
        {
            // A second single reference, to ProductRelatedDetails, read and written through its
            // own association.
            get
            {
                // Returns null when the entity has no related ProductRelatedDetails or it is not
                // loaded, just as OptionsMapping does.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductRelatedDetails>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelatedDetailsUmbrellaOptionsMappingToProductOptionSetup", "ProductRelatedDetails").Value;
            }
            // Setting null removes the link to ProductRelatedDetails; a non-null entity becomes
            // the related end of this association.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductRelatedDetails>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelatedDetailsUmbrellaOptionsMappingToProductOptionSetup", "ProductRelatedDetails").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [Browsable(false)]
        [DataMember()]
        public EntityReference<ProductRelatedDetails> UmbrellaOptionsMappingReference
        {
            // The EntityReference form of UmbrellaOptionsMapping. It is hidden from designers by
            // Browsable(false) but still serialized as a data member.
            get
            {
                // The association and role strings here must stay identical to those used by
                // UmbrellaOptionsMapping, or the two properties would address different
                // relationships.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductRelatedDetails>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelatedDetailsUmbrellaOptionsMappingToProductOptionSetup", "ProductRelatedDetails");
            }
            set
            {
                // As with OptionsMappingReference, null is ignored and only a supplied reference
                // object is passed to InitializeRelatedReference.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<ProductRelatedDetails>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelatedDetailsUmbrellaOptionsMappingToProductOptionSetup", "ProductRelatedDetails", value);
                }
            }
        }

        #endregion
    }
}
