/*
 * Defines one Entity Framework entity for a renewal component line: a key, product identity and
 * name, price in numeric and preformatted text form, and order and related line numbers. Each
 * scalar property setter skips unchanged values, brackets the store with changing and changed
 * notifications, and validates through StructuralObject.SetValidValue, which keeps change tracking
 * accurate. Components and ComponentsReference give access to the single RenewalNationalMembership
 * this component belongs to, stored by the relationship manager. CreateRenewalComponent builds a
 * populated instance through those setters.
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
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="RenewalComponent")]
    public class RenewalComponent : BusinessEntity
    {
        /// <summary>
        /// Populates a new component through its public setters in argument order, so validation
        /// and notifications run just as they do for later edits. ProductId, Price and the two line
        /// numbers arrive as non-nullable values and widen into their Nullable properties. For
        /// example, ProductId 42 is stored as a Nullable&lt;long&gt; holding 42. Both the numeric
        /// Price and the text PriceFormatted are stored; nothing here derives one from the other.
        /// </summary>
        public static RenewalComponent CreateRenewalComponent(string InternalKey, string NavigationKey, string ProductName, long ProductId, string PriceFormatted, decimal Price, int OrderLineNumber, int RelatedLineNumber)
        {
            RenewalComponent renewalComponent = new RenewalComponent();
            renewalComponent.InternalKey = InternalKey;
            renewalComponent.NavigationKey = NavigationKey;
            renewalComponent.ProductName = ProductName;
            renewalComponent.ProductId = ProductId;
            renewalComponent.PriceFormatted = PriceFormatted;
            renewalComponent.Price = Price;
            renewalComponent.OrderLineNumber = OrderLineNumber;
            renewalComponent.RelatedLineNumber = RelatedLineNumber;
            return renewalComponent;
        }
        private string _InternalKey;
        /// <summary>
        /// InternalKey is the entity key and is declared non-nullable, so it carries the
        /// component's identity within the context.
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
                // An unchanged value returns without notifications. On a new object a null key
                // equals the null field, so the null check in SetValidValue is never reached for
                // it.
                if (_InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    // With false as the nullability flag, a null that gets this far causes
                    // SetValidValue to throw a ConstraintException, and the field keeps its
                    // previous value.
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
        public string ProductName
        {
            get
            {
                return _ProductName;
            }
            set
            {
                if (_ProductName != value)
                {
                    this.ReportPropertyChanging("ProductName");
                    _ProductName = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ProductName");
                }
            }
        }
        private string _ProductName;
        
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
                // This is the lifted inequality on Nullable<long>: null against 42 counts as a
                // change, while 42 against 42 does not, so only real edits raise notifications.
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
        public string PriceFormatted
        {
            get
            {
                return _PriceFormatted;
            }
            set
            {
                if (_PriceFormatted != value)
                {
                    this.ReportPropertyChanging("PriceFormatted");
                    _PriceFormatted = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("PriceFormatted");
                }
            }
        }
        private string _PriceFormatted;
        
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<decimal> Price
        {
            get
            {
                return _Price;
            }
            set
            {
                if (_Price != value)
                {
                    this.ReportPropertyChanging("Price");
                    _Price = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("Price");
                }
            }
        }
        private Nullable<decimal> _Price;
        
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
        public Nullable<int> RelatedLineNumber
        {
            get
            {
                return _RelatedLineNumber;
            }
            set
            {
                if (_RelatedLineNumber != value)
                {
                    this.ReportPropertyChanging("RelatedLineNumber");
                    _RelatedLineNumber = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("RelatedLineNumber");
                }
            }
        }
        private Nullable<int> _RelatedLineNumber;

        /// <summary>
        /// The link to the owning RenewalNationalMembership is sent by the data contract serializer
        /// but ignored by XML and SOAP serialization, which keeps the back-link from being followed
        /// in those formats. It is bound to the RenewalNationalMembership end of the
        /// RenewalNationalMembershipComponentsToRenewalComponent relationship.
        /// </summary>
        [DataMemberAttribute()]
        [XmlIgnore()]
        [SoapIgnore()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "RenewalNationalMembershipComponentsToRenewalComponent", "RenewalNationalMembership")]
        public RenewalNationalMembership Components
        {
            get
            {
                // Returns the Value of the relationship's EntityReference. This is null when no
                // membership is related or when it has not been loaded. The setter rewrites the
                // relationship itself.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<RenewalNationalMembership>("Milerel.DataServices.EF.Model.Base.DataModel.RenewalNationalMembershipComponentsToRenewalComponent", "RenewalNationalMembership").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<RenewalNationalMembership>("Milerel.DataServices.EF.Model.Base.DataModel.RenewalNationalMembershipComponentsToRenewalComponent", "RenewalNationalMembership").Value = value;
            }
        }

        /// <summary>
        /// Exposes the EntityReference itself for callers that need the reference object rather
        /// than its value, such as for loading. It is hidden from designer property grids.
        /// </summary>
        [DataMemberAttribute()]
        [System.ComponentModel.BrowsableAttribute(false)]
        public EntityReference<RenewalNationalMembership> ComponentsReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<RenewalNationalMembership>("Milerel.DataServices.EF.Model.Base.DataModel.RenewalNationalMembershipComponentsToRenewalComponent", "RenewalNationalMembership");
            }
            set
            {
                // Null is ignored so the current reference survives. Any other reference is
                // attached to this entity's relationship manager by InitializeRelatedReference.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<RenewalNationalMembership>("Milerel.DataServices.EF.Model.Base.DataModel.RenewalNationalMembershipComponentsToRenewalComponent", "RenewalNationalMembership", value);
                }
            }
        }
    }
}
