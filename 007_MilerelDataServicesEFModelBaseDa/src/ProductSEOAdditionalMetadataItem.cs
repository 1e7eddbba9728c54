/*
 * Stores one name and content pair of additional SEO metadata as an Entity Framework entity. An
 * item can be linked to a GetMeetingDetailOutput, a ProductListingDetailOutput or both, and each
 * link is a reference end found in the RelationshipManager by association name and role. Each link
 * has two properties: one yields the related entity, the other the EntityReference that manages
 * it. The entity-valued ones are kept out of XML and SOAP serialization but are written by data
 * contract serialization, which preserves references because IsReference is set. Scalar values use
 * the shared pattern of a change check, then notifications around the assignment.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Data.EntityClient;
using System.ComponentModel;
using System.Xml.Serialization;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="ProductSEOAdditionalMetadataItem")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class ProductSEOAdditionalMetadataItem : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new ProductSEOAdditionalMetadataItem object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Name">Initial value of the Name property.</param>
        /// <param name="Content">Initial value of the Content property.</param>
        public static ProductSEOAdditionalMetadataItem CreateProductSEOAdditionalMetadataItem(string InternalKey, string NavigationKey, string Name, string Content)
        {
            // The factory sets the four strings through their setters. Name and Content may be
            // null. A null InternalKey matches the starting null, so the setter body is skipped
            // and no constraint error is raised at this point.
            ProductSEOAdditionalMetadataItem productSEOAdditionalMetadataItem = new ProductSEOAdditionalMetadataItem();
            productSEOAdditionalMetadataItem.InternalKey = InternalKey;
            productSEOAdditionalMetadataItem.NavigationKey = NavigationKey;
            productSEOAdditionalMetadataItem.Name = Name;
            productSEOAdditionalMetadataItem.Content = Content;
            return productSEOAdditionalMetadataItem;
        }

        #endregion
        #region Navigation Properties
        
        /// <summary>
        /// Gets/sets the GetMeetingDetailOutput that this ProductSEOAdditionalMetadataItem is related to from the MeetingSEOAdditionalMetadata end of the GetMeetingDetailOutputMeetingSEOAdditionalMetadataToProductSEOAdditionalMetadataItem association.
        /// </summary>
        [XmlIgnore]
        [DataMember()]
        [SoapIgnore]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMeetingDetailOutputMeetingSEOAdditionalMetadataToProductSEOAdditionalMetadataItem", "GetMeetingDetailOutput")]
        public GetMeetingDetailOutput MeetingSEOAdditionalMetadata
        {
            get
            {
                // Returns the related GetMeetingDetailOutput, or null when none is related or it
                // has not been loaded. The property is named after the role on the parent's side,
                // not after the type it returns.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingDetailOutputMeetingSEOAdditionalMetadataToProductSEOAdditionalMetadataItem", "GetMeetingDetailOutput").Value;
            }
            // Writing Value links this item to the given meeting output and lets Entity Framework
            // add it to the parent's end of the association. Writing null removes the link.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingDetailOutputMeetingSEOAdditionalMetadataToProductSEOAdditionalMetadataItem", "GetMeetingDetailOutput").Value = value;
            }
        }
        /// <summary>
        /// Gets/sets the related EntityReference for the MeetingSEOAdditionalMetadata navigation property.
        /// </summary>
        [Browsable(false)]
        [DataMember()]
        public EntityReference<GetMeetingDetailOutput> MeetingSEOAdditionalMetadataReference
        {
            get
            {
                // Gives access to the EntityReference itself, through which callers can load the
                // related output on demand or read its EntityKey without loading it.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingDetailOutputMeetingSEOAdditionalMetadataToProductSEOAdditionalMetadataItem", "GetMeetingDetailOutput");
            }
            set
            {
                // Null is ignored, so the present reference is kept. A non-null reference is
                // attached as this entity's end of the association.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingDetailOutputMeetingSEOAdditionalMetadataToProductSEOAdditionalMetadataItem", "GetMeetingDetailOutput", value);
                }
            }
        }
        /// <summary>
        /// Gets/sets the ProductListingDetailOutput that this ProductSEOAdditionalMetadataItem is related to from the ProductSEOAdditionalMetadata end of the ProductListingDetailOutputProductSEOAdditionalMetadataToProductSEOAdditionalMetadataItem association.
        /// </summary>
        [XmlIgnore]
        [DataMember()]
        [SoapIgnore]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ProductListingDetailOutputProductSEOAdditionalMetadataToProductSEOAdditionalMetadataItem", "ProductListingDetailOutput")]
        public ProductListingDetailOutput ProductSEOAdditionalMetadata
        {
            get
            {
                // This link is independent of the meeting link: it uses its own association
                // string, and setting one leaves the other as it was.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputProductSEOAdditionalMetadataToProductSEOAdditionalMetadataItem", "ProductListingDetailOutput").Value;
            }
            // Assigning through Value relates or unrelates the ProductListingDetailOutput, and
            // relationship fixup updates the parent's side.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputProductSEOAdditionalMetadataToProductSEOAdditionalMetadataItem", "ProductListingDetailOutput").Value = value;
            }
        }
        /// <summary>
        /// Gets/sets the related EntityReference for the ProductSEOAdditionalMetadata navigation property.
        /// </summary>
        [Browsable(false)]
        [DataMember()]
        public EntityReference<ProductListingDetailOutput> ProductSEOAdditionalMetadataReference
        {
            get
            {
                // Returns the manager object for the listing link rather than the listing itself.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputProductSEOAdditionalMetadataToProductSEOAdditionalMetadataItem", "ProductListingDetailOutput");
            }
            set
            {
                // As with the meeting reference, a null assignment leaves things unchanged, and a
                // non-null one is attached as this end.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputProductSEOAdditionalMetadataToProductSEOAdditionalMetadataItem", "ProductListingDetailOutput", value);
                }
            }
        }

        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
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
                // The guard skips equal values, so repeated assignments of the same key add no
                // events.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // SetValidValue with false rejects null with a ConstraintException, because
                    // InternalKey is the entity key.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private string _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private string _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string Name
        {
            get
            {
                return _Name;
            }
            set
            {
                // Null is allowed for Name; the events fire only when the stored string actually
                // changes, for example from null to "keywords" but not from "keywords" to
                // "keywords".
                if (_Name != value)
                {
                    ReportPropertyChanging("Name");
                    _Name = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Name");
                }
            }
        }
        private string _Name;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string Content
        {
            get
            {
                return _Content;
            }
            set
            {
                // Content works like Name: the comparison is by string value, and SetValidValue
                // with true accepts null.
                if (_Content != value)
                {
                    ReportPropertyChanging("Content");
                    _Content = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Content");
                }
            }
        }
        private string _Content;

        #endregion
    }
}
