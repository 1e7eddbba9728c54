/*
 * Defines an Entity Framework entity object for a badge item with ten scalar values and two
 * relationships: one to a collection of PriceItem and one to a single
 * MtgRegCustomerProductListOutput. The static factory fills every scalar through its property
 * setter. Each setter does nothing when the value is unchanged; otherwise it reports the change to
 * the inherited tracking methods around validating and storing the value. The relationship
 * properties keep no fields of their own and read and write through the relationship manager,
 * reached by casting to IEntityWithRelationships. MtgBadges and MtgBadgesReference share one
 * relationship: the first exposes the related object, the second the reference that holds it.
 */
using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    
    #region Entities
    
    /// <summary>
    /// There are no comments for MtgBadgeItem in the schema.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MtgBadgeItem")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class MtgBadgeItem : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new MtgBadgeItem object.
        /// </summary>
        /// <param name="InternalKey">Initial value of InternalKey.</param>
        /// <param name="NavigationKey">Initial value of NavigationKey.</param>
        /// <param name="BadgeDescription">Initial value of BadgeDescription.</param>
        /// <param name="BadgeProductID">Initial value of BadgeProductID.</param>
        /// <param name="YourPriceRateStructure">Initial value of YourPriceRateStructure.</param>
        /// <param name="YourPriceRateCode">Initial value of YourPriceRateCode.</param>
        /// <param name="YourPrice">Initial value of YourPrice.</param>
        /// <param name="StartDate">Initial value of StartDate.</param>
        /// <param name="EndDate">Initial value of EndDate.</param>
        /// <param name="BadgeConfigID">Initial value of BadgeConfigID.</param>
        public static MtgBadgeItem CreateMtgBadgeItem(global::System.String InternalKey, global::System.String NavigationKey, global::System.String BadgeDescription, global::System.Int64 BadgeProductID, global::System.String YourPriceRateStructure, global::System.String YourPriceRateCode, global::System.Decimal YourPrice, global::System.DateTime StartDate, global::System.DateTime EndDate, global::System.Int64 BadgeConfigID)
        {
            // Every value goes through its property setter rather than the field, so the change
            // reports fire even on this fresh object, and a null InternalKey throws here. The
            // Int64, Decimal and DateTime arguments are wrapped into the nullable properties, so
            // the factory cannot produce null values for them; set a property to null afterwards
            // if it must be empty.
            MtgBadgeItem mtgBadgeItem = new MtgBadgeItem();
            mtgBadgeItem.InternalKey = InternalKey;
            mtgBadgeItem.NavigationKey = NavigationKey;
            mtgBadgeItem.BadgeDescription = BadgeDescription;
            mtgBadgeItem.BadgeProductID = BadgeProductID;
            mtgBadgeItem.YourPriceRateStructure = YourPriceRateStructure;
            mtgBadgeItem.YourPriceRateCode = YourPriceRateCode;
            mtgBadgeItem.YourPrice = YourPrice;
            mtgBadgeItem.StartDate = StartDate;
            mtgBadgeItem.EndDate = EndDate;
            mtgBadgeItem.BadgeConfigID = BadgeConfigID;
            return mtgBadgeItem;
        }

        #endregion

        
        #region Primitive Properties
        
        /// <summary>
        /// There are no comments for Property InternalKey in the schema.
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
                // String != compares contents, so assigning "K1" when "K1" is already stored
                // raises no change reports and leaves the object untouched.
                if (_InternalKey != value)
                {
                    // Changing must come before the field is overwritten and Changed after it, so
                    // change tracking sees the old value first and then the new one; reordering
                    // these three lines breaks that pairing.
                    ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue throw a ConstraintException for null, so
                    // this key can never be set to null through the property; an empty string
                    // still passes.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Stays null on an object built with new rather than the factory until the property is
        /// assigned.
        /// </summary>
        private global::System.String _InternalKey;
        
        /// <summary>
        /// There are no comments for Property NavigationKey in the schema.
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
                    // Passing true lets null through unchanged, so this value may be cleared by
                    // assigning null.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        
        /// <summary>
        /// There are no comments for Property BadgeDescription in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String BadgeDescription
        {
            get
            {
                return _BadgeDescription;
            }
            set
            {
                if (_BadgeDescription != value)
                {
                    ReportPropertyChanging("BadgeDescription");
                    _BadgeDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BadgeDescription");
                }
            }
        }
        private global::System.String _BadgeDescription;
        
        /// <summary>
        /// There are no comments for Property BadgeProductID in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> BadgeProductID
        {
            get
            {
                return _BadgeProductID;
            }
            set
            {
                // The lifted != on Nullable treats null and a value as different and two nulls as
                // equal: going from null to 5 reports a change, going from null to null does not.
                if (_BadgeProductID != value)
                {
                    ReportPropertyChanging("BadgeProductID");
                    // For value types SetValidValue returns the value as given, so no range or
                    // content check happens here.
                    _BadgeProductID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BadgeProductID");
                }
            }
        }
        private Nullable<global::System.Int64> _BadgeProductID;
        
        /// <summary>
        /// There are no comments for Property YourPriceRateStructure in the schema.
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
                if (_YourPriceRateStructure != value)
                {
                    ReportPropertyChanging("YourPriceRateStructure");
                    _YourPriceRateStructure = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("YourPriceRateStructure");
                }
            }
        }
        private global::System.String _YourPriceRateStructure;
        
        /// <summary>
        /// There are no comments for Property YourPriceRateCode in the schema.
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
                if (_YourPriceRateCode != value)
                {
                    ReportPropertyChanging("YourPriceRateCode");
                    _YourPriceRateCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("YourPriceRateCode");
                }
            }
        }
        private global::System.String _YourPriceRateCode;
        
        /// <summary>
        /// There are no comments for Property YourPrice in the schema.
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
                // Decimal equality ignores scale, so if 10.0 is stored, assigning 10.00 counts as
                // equal: no change is reported and the stored value keeps its one decimal place.
                if (_YourPrice != value)
                {
                    ReportPropertyChanging("YourPrice");
                    _YourPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("YourPrice");
                }
            }
        }
        private Nullable<global::System.Decimal> _YourPrice;
        
        /// <summary>
        /// There are no comments for Property StartDate in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> StartDate
        {
            get
            {
                return _StartDate;
            }
            set
            {
                // DateTime equality compares ticks only and ignores Kind, so the same instant
                // tagged Utc instead of Local is not treated as a change and the old Kind is kept.
                if (_StartDate != value)
                {
                    ReportPropertyChanging("StartDate");
                    _StartDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("StartDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _StartDate;
        
        /// <summary>
        /// There are no comments for Property EndDate in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> EndDate
        {
            get
            {
                return _EndDate;
            }
            set
            {
                // No setter relates EndDate to StartDate, so an end before the start is stored as
                // given.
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
        /// There are no comments for Property BadgeConfigID in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> BadgeConfigID
        {
            get
            {
                return _BadgeConfigID;
            }
            set
            {
                // Same lifted comparison as the other nullable values: only a move between null
                // and a number, or between two different numbers, counts as a change.
                if (_BadgeConfigID != value)
                {
                    ReportPropertyChanging("BadgeConfigID");
                    _BadgeConfigID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BadgeConfigID");
                }
            }
        }
        private Nullable<global::System.Int64> _BadgeConfigID;

        #endregion

    
        #region Navigation Properties
        
        /// <summary>
        /// There are no comments for MtgBadgeQualifiedRateList in the schema.
        /// </summary>
        [XmlArray("MtgBadgeQualifiedRateList")]
        [XmlArrayItem(Type = typeof(PriceItem), ElementName = "PriceItem")]
        [SoapIgnore]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MtgBadgeItemMtgBadgeQualifiedRateListToPriceItem", "PriceItem")]
        public EntityCollection<PriceItem> MtgBadgeQualifiedRateList
        {
            get
            {
                // The relationship name must match the model exactly, including the namespace
                // prefix; the manager hands back the collection for this relationship and role.
                // Items are present only after they have been added or loaded, for example through
                // the collection's Load method.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<PriceItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgBadgeItemMtgBadgeQualifiedRateListToPriceItem", "PriceItem");
            }
            set
            {
                // Assigning null is ignored and the existing collection stays in place; a non-null
                // collection is handed to InitializeRelatedCollection and becomes the collection
                // for this relationship.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<PriceItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgBadgeItemMtgBadgeQualifiedRateListToPriceItem", "PriceItem", value);
                }
            }
        }
        
        /// <summary>
        /// There are no comments for MtgRegCustomerProductListOutput in the schema.
        /// </summary>
        [XmlIgnore]
        [SoapIgnore]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MtgRegCustomerProductListOutputMtgBadgesToMtgBadgeItem", "MtgRegCustomerProductListOutput")]
        public MtgRegCustomerProductListOutput MtgBadges
        {
            get
            {
                // Returns the Value of the shared reference, which is null while no
                // MtgRegCustomerProductListOutput is attached or loaded.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerProductListOutputMtgBadgesToMtgBadgeItem", "MtgRegCustomerProductListOutput").Value;
            }
            // Setting the reference's Value replaces the single related output, and assigning null
            // removes the link. The relationship and role strings must stay identical to those in
            // MtgBadgesReference, because both properties work on the same reference.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerProductListOutputMtgBadgesToMtgBadgeItem", "MtgRegCustomerProductListOutput").Value = value;
            }
        }
        
        /// <summary>
        /// Gets or sets the MtgBadgesReference.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<MtgRegCustomerProductListOutput> MtgBadgesReference
        {
            get
            {
                // Exposes the reference object itself, so callers can load it or inspect its key
                // and load state, rather than only read the related object.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerProductListOutputMtgBadgesToMtgBadgeItem", "MtgRegCustomerProductListOutput");
            }
            set
            {
                // A null reference is ignored. A non-null one is passed to
                // InitializeRelatedReference and becomes the reference for this relationship.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerProductListOutputMtgBadgesToMtgBadgeItem", "MtgRegCustomerProductListOutput", value);
                }
            }
        }

        #endregion

    }

    #endregion

    
}
