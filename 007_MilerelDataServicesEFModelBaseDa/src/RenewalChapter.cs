/*
 * Defines one Entity Framework entity that holds a single renewal chapter line: its key, product
 * and pricing details, line numbers, rate identifiers and a removal flag. Every scalar property
 * uses the same setter pipeline: compare with the stored value, raise the changing notification,
 * validate and store, then raise the changed notification, so the change tracking inherited from
 * BusinessEntity sees each real edit exactly once. The Chapters and ChaptersReference properties
 * read and write a link to a single RenewalOutput through the relationship manager rather than
 * through a field of their own. CreateRenewalChapter builds an instance by going through those
 * same setters.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    using Milerel.DataServices.Common.Interfaces;
    
    /// <summary>
    /// Serializable allows binary serialization, and IsReference=true makes the data contract
    /// serializer emit object references instead of copies. This matters because a chapter points
    /// to its RenewalOutput, which can point back, and without references that cycle could not be
    /// serialized. EdmEntityType maps the class to the RenewalChapter type in the named conceptual
    /// model namespace.
    /// </summary>
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="RenewalChapter")]
    public class RenewalChapter : BusinessEntity
    {
        /// <summary>
        /// Builds a chapter by assigning each argument through its public property, so every
        /// assignment passes the same equality check, validation and change notifications as a
        /// later edit. The numeric and bool parameters are non-nullable and widen implicitly into
        /// the Nullable properties, so an object created here starts with values in all of those
        /// columns. For example, Price 12.50m is stored as a Nullable&lt;decimal&gt; holding 12.50.
        /// The string arguments are stored as given, including null.
        /// </summary>
        public static RenewalChapter CreateRenewalChapter(string InternalKey, string NavigationKey, string ProductName, decimal Price, int OrderLineNumber, int RelatedLineNumber, string Subsystem, string PriceFormatted, string ShortDescription, string LongDescription, long ChapterProductId, string RateStructure, string RateCode, bool CanBeRemoved)
        {
            RenewalChapter renewalChapter = new RenewalChapter();
            renewalChapter.InternalKey = InternalKey;
            renewalChapter.NavigationKey = NavigationKey;
            renewalChapter.ProductName = ProductName;
            renewalChapter.Price = Price;
            renewalChapter.OrderLineNumber = OrderLineNumber;
            renewalChapter.RelatedLineNumber = RelatedLineNumber;
            renewalChapter.Subsystem = Subsystem;
            renewalChapter.PriceFormatted = PriceFormatted;
            renewalChapter.ShortDescription = ShortDescription;
            renewalChapter.LongDescription = LongDescription;
            renewalChapter.ChapterProductId = ChapterProductId;
            renewalChapter.RateStructure = RateStructure;
            renewalChapter.RateCode = RateCode;
            renewalChapter.CanBeRemoved=CanBeRemoved;
            return renewalChapter;
        }
        private string _InternalKey;
        /// <summary>
        /// InternalKey is the only property marked as the entity key, and it is declared
        /// non-nullable in the model. The stored value therefore identifies the chapter inside the
        /// context, so changing it on an attached entity touches its identity, not just a column.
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
                // When the new value equals the stored one, the whole body is skipped and no
                // notifications are raised. On a fresh object the field starts out null, so
                // assigning null here also skips SetValidValue and the null check that comes with
                // it.
                if (_InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    // Passing false to SetValidValue declares the value non-nullable, so Entity
                    // Framework rejects a null that reaches this point with a ConstraintException
                    // before the field changes. The changing notification has already been raised
                    // by then.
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
                return this._NavigationKey;
            }
            set
            {
                if (this._NavigationKey != value)
                {
                    this.ReportPropertyChanging("NavigationKey");
                    // Passing true lets null through unchanged, which matches IsNullable=true on
                    // the attribute above. The same pattern holds for each of the other string
                    // columns.
                    this._NavigationKey = StructuralObject.SetValidValue(value, true);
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
        public Nullable<decimal> Price
        {
            get
            {
                return _Price;
            }
            set
            {
                // The != here is the lifted comparison on Nullable<decimal>. It is true when only
                // one side is null or when both hold different numbers: null against 12.50 counts
                // as changed, while 12.50 against 12.50 does not.
                if (_Price != value)
                {
                    this.ReportPropertyChanging("Price");
                    // The value-type overload of SetValidValue returns its argument as is, so a
                    // null Price is stored as null.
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
        
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string Subsystem
        {
            get
            {
                return _Subsystem;
            }
            set
            {
                if (_Subsystem != value)
                {
                    this.ReportPropertyChanging("Subsystem");
                    _Subsystem = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Subsystem");
                }
            }
        }
        private string _Subsystem;
        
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
        public string ShortDescription
        {
            get
            {
                return _ShortDescription;
            }
            set
            {
                if (_ShortDescription != value)
                {
                    this.ReportPropertyChanging("ShortDescription");
                    _ShortDescription = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ShortDescription");
                }
            }
        }
        private string _ShortDescription;
        
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string LongDescription
        {
            get
            {
                return _LongDescription;
            }
            set
            {
                if (_LongDescription != value)
                {
                    this.ReportPropertyChanging("LongDescription");
                    _LongDescription = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("LongDescription");
                }
            }
        }
        private string _LongDescription;
        
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<long> ChapterProductId
        {
            get
            {
                return _ChapterProductId;
            }
            set
            {
                if (_ChapterProductId != value)
                {
                    this.ReportPropertyChanging("ChapterProductId");
                    _ChapterProductId = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ChapterProductId");
                }
            }
        }
        private Nullable<long> _ChapterProductId;
        
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string RateStructure
        {
            get
            {
                return _RateStructure;
            }
            set
            {
                if (_RateStructure != value)
                {
                    this.ReportPropertyChanging("RateStructure");
                    _RateStructure = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("RateStructure");
                }
            }
        }
        private string _RateStructure;
        
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string RateCode
        {
            get
            {
                return _RateCode;
            }
            set
            {
                if (_RateCode != value)
                {
                    this.ReportPropertyChanging("RateCode");
                    _RateCode = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("RateCode");
                }
            }
        }
        private string _RateCode;
        
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<bool> CanBeRemoved
        {
            get
            {
                return _CanBeRemoved;
            }
            set
            {
                // CanBeRemoved is a three-state flag: true, false or unset (null).
                // CreateRenewalChapter always fills it with a concrete bool, so only later
                // assignments or loaded data can leave it null.
                if (_CanBeRemoved != value)
                {
                    this.ReportPropertyChanging("CanBeRemoved");
                    _CanBeRemoved = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("CanBeRemoved");
                }
            }
        }
        private Nullable<bool> _CanBeRemoved;

        /// <summary>
        /// The back-link to the owning RenewalOutput is sent by the data contract serializer but
        /// left out of XML and SOAP serialization. This keeps those formats from following the
        /// chapter-to-output cycle. The navigation attribute ties the property to the RenewalOutput
        /// end of the RenewalOutputChaptersToRenewalChapter relationship.
        /// </summary>
        [DataMemberAttribute()]
        [XmlIgnore()]
        [SoapIgnore()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "RenewalOutputChaptersToRenewalChapter", "RenewalOutput")]
        public RenewalOutput Chapters
        {
            get
            {
                // The getter fetches the EntityReference for the relationship and returns its
                // Value. The result is null when no RenewalOutput is related, or when the related
                // entity has not been loaded into the context. Assigning through the setter
                // changes the relationship itself, not a local field.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<RenewalOutput>("Milerel.DataServices.EF.Model.Base.DataModel.RenewalOutputChaptersToRenewalChapter", "RenewalOutput").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<RenewalOutput>("Milerel.DataServices.EF.Model.Base.DataModel.RenewalOutputChaptersToRenewalChapter", "RenewalOutput").Value = value;
            }
        }

        /// <summary>
        /// ChaptersReference exposes the EntityReference object itself, which the plain Chapters
        /// value cannot provide, for example so callers can load the related entity or inspect the
        /// link. Browsable(false) hides it from designer property grids.
        /// </summary>
        [DataMemberAttribute()]
        [System.ComponentModel.BrowsableAttribute(false)]
        public EntityReference<RenewalOutput> ChaptersReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<RenewalOutput>("Milerel.DataServices.EF.Model.Base.DataModel.RenewalOutputChaptersToRenewalChapter", "RenewalOutput");
            }
            set
            {
                // A null assignment is ignored and the existing reference stays in place. A
                // non-null reference is handed to InitializeRelatedReference, which is how a
                // deserialized reference is joined to this entity's relationship manager.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<RenewalOutput>("Milerel.DataServices.EF.Model.Base.DataModel.RenewalOutputChaptersToRenewalChapter", "RenewalOutput", value);
                }
            }
        }
    }
}
