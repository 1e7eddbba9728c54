/*
 * Defines one Entity Framework entity for a renewal gift: a key, name, description, order line
 * number, product id and a flag for direct price updates. Scalar setters all follow one sequence:
 * skip equal values, notify changing, validate and store, then notify changed. GiftRates exposes
 * the many side of a relationship to RenewalGiftRate, while Gifts and GiftsReference reach the
 * single owning RenewalOutput; all of these are held by the relationship manager.
 * CreateRenewalGift fills a new instance through the setters.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    using Milerel.DataServices.Common.Interfaces;
    
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="RenewalGift")]
    public class RenewalGift : BusinessEntity
    {
        /// <summary>
        /// Fills a new gift through its public setters, so each value passes the same checks and
        /// notifications as a later edit. The int, long and bool parameters widen into the Nullable
        /// properties. The factory sets no gift rates; the GiftRates collection is filled
        /// separately.
        /// </summary>
        public static RenewalGift CreateRenewalGift(string InternalKey, string NavigationKey, string Name, string Description, int OrderLineNumber, long ProductId, bool AllowsDirectPriceUpdate)
        {
            RenewalGift renewalGift = new RenewalGift();
            renewalGift.InternalKey = InternalKey;
            renewalGift.NavigationKey = NavigationKey;
            renewalGift.Name = Name;
            renewalGift.Description = Description;
            renewalGift.OrderLineNumber = OrderLineNumber;
            renewalGift.ProductId = ProductId;
            renewalGift.AllowsDirectPriceUpdate = AllowsDirectPriceUpdate;
            return renewalGift;
        }
        private string _InternalKey;
        /// <summary>
        /// InternalKey is the only entity key of the gift and is non-nullable in the model.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public string InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // Equal values skip everything. Because a new object's field is null, assigning
                // null here skips SetValidValue entirely.
                if (_InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    // The false flag makes SetValidValue throw a ConstraintException for a null
                    // that reaches it, and the stored key does not change.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                if (_NavigationKey != value)
                {
                    this.ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private string _NavigationKey;
        
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string Name
        {
            get
            {
                return _Name;
            }
            set
            {
                if (_Name != value)
                {
                    this.ReportPropertyChanging("Name");
                    _Name = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Name");
                }
            }
        }
        private string _Name;
        
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string Description
        {
            get
            {
                return _Description;
            }
            set
            {
                if (_Description != value)
                {
                    this.ReportPropertyChanging("Description");
                    _Description = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Description");
                }
            }
        }
        private string _Description;
        
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<int> OrderLineNumber
        {
            get
            {
                return _OrderLineNumber;
            }
            set
            {
                if (_OrderLineNumber != value)
                {
                    this.ReportPropertyChanging("OrderLineNumber");
                    _OrderLineNumber = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("OrderLineNumber");
                }
            }
        }
        private Nullable<int> _OrderLineNumber;
        
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<long> ProductId
        {
            get
            {
                return _ProductId;
            }
            set
            {
                if (_ProductId != value)
                {
                    this.ReportPropertyChanging("ProductId");
                    _ProductId = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ProductId");
                }
            }
        }
        private Nullable<long> _ProductId;
        
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<bool> AllowsDirectPriceUpdate
        {
            get
            {
                return _AllowsDirectPriceUpdate;
            }
            set
            {
                // With the lifted comparison on Nullable<bool>, null, true and false are three
                // distinct states, and only a move between them raises notifications.
                if (_AllowsDirectPriceUpdate != value)
                {
                    this.ReportPropertyChanging("AllowsDirectPriceUpdate");
                    _AllowsDirectPriceUpdate = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("AllowsDirectPriceUpdate");
                }
            }
        }
        private Nullable<bool> _AllowsDirectPriceUpdate;

        /// <summary>
        /// Unlike the back-links, the rate collection is included in XML serialization as a
        /// GiftRates element containing RenewalGiftRate items. It is excluded only from SOAP. It
        /// maps to the RenewalGiftRate end of the RenewalGiftGiftRatesToRenewalGiftRate
        /// relationship.
        /// </summary>
        [DataMemberAttribute()]
        [XmlArray("GiftRates")]
        [XmlArrayItem(ElementName="RenewalGiftRate", Type=typeof(RenewalGiftRate))]
        [SoapIgnore()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "RenewalGiftGiftRatesToRenewalGiftRate", "RenewalGiftRate")]
        public EntityCollection<RenewalGiftRate> GiftRates
        {
            get
            {
                // The getter returns the relationship manager's EntityCollection for this
                // relationship. Adding to it or removing from it changes the relationship, not a
                // local list.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<RenewalGiftRate>("Milerel.DataServices.EF.Model.Base.DataModel.RenewalGiftGiftRatesToRenewalGiftRate", "RenewalGiftRate");
            }
            set
            {
                // Null is ignored. Any other collection is joined to this entity's relationship
                // manager by InitializeRelatedCollection, which is how a deserialized collection
                // gets attached.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<RenewalGiftRate>("Milerel.DataServices.EF.Model.Base.DataModel.RenewalGiftGiftRatesToRenewalGiftRate", "RenewalGiftRate", value);
                }
            }
        }

        /// <summary>
        /// Gifts reaches the single RenewalOutput that owns this gift. It is excluded from XML and
        /// SOAP so the cycle back to the output is not followed there. It is null when nothing is
        /// related or nothing has been loaded.
        /// </summary>
        [DataMemberAttribute()]
        [XmlIgnore()]
        [SoapIgnore()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "RenewalOutputGiftsToRenewalGift", "RenewalOutput")]
        public RenewalOutput Gifts
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<RenewalOutput>("Milerel.DataServices.EF.Model.Base.DataModel.RenewalOutputGiftsToRenewalGift", "RenewalOutput").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<RenewalOutput>("Milerel.DataServices.EF.Model.Base.DataModel.RenewalOutputGiftsToRenewalGift", "RenewalOutput").Value = value;
            }
        }

        [DataMemberAttribute()]
        [System.ComponentModel.BrowsableAttribute(false)]
        public EntityReference<RenewalOutput> GiftsReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<RenewalOutput>("Milerel.DataServices.EF.Model.Base.DataModel.RenewalOutputGiftsToRenewalGift", "RenewalOutput");
            }
            set
            {
                // A null reference is ignored. Any other reference is attached through
                // InitializeRelatedReference.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<RenewalOutput>("Milerel.DataServices.EF.Model.Base.DataModel.RenewalOutputGiftsToRenewalGift", "RenewalOutput", value);
                }
            }
        }
    }
}
