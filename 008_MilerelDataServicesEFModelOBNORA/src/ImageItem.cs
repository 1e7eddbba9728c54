/*
 * Defines an Entity Framework entity keyed by InternalKey that carries string image fields, a
 * nullable 64-bit resource id and links to parent output entities. Each scalar setter compares
 * against the stored value, runs the partial Changing hook, reports the change, stores through
 * StructuralObject.SetValidValue, reports completion and runs the Changed hook. Three
 * single-entity links, IconItems, RotatingImages and MeetingCategoryImages, are read and written
 * through the relationship manager by relationship and role name, each with a companion Reference
 * property exposing the underlying EntityReference. The static factory sends every argument
 * through those setters.
 */
using System;
using SC = System.ComponentModel;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Interfaces;
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    [DataContract(IsReference=true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ImageItem")]
    public partial class ImageItem : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new ImageItem object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ImageURL">Initial value of the ImageURL property.</param>
        /// <param name="AlternateText">Initial value of the AlternateText property.</param>
        /// <param name="Command">Initial value of the Command property.</param>
        /// <param name="ImageResourceID">Initial value of the ImageResourceID property.</param>
        /// <param name="ResourceType">Initial value of the ResourceType property.</param>
        public static ImageItem CreateImageItem(global::System.String InternalKey, global::System.String NavigationKey, global::System.String ImageURL, global::System.String AlternateText, global::System.String Command, global::System.Int64 ImageResourceID, global::System.String ResourceType)
        {
            // The new instance starts with all fields null, and each assignment below goes through
            // the property's setter, so the hooks and change reporting run for every non-null
            // argument.
            ImageItem imageItem = new ImageItem();
            // A null InternalKey matches the null default, so the guard skips SetValidValue and no
            // ConstraintException is raised. The item is built with a null key.
            imageItem.InternalKey = InternalKey;
            imageItem.NavigationKey = NavigationKey;
            imageItem.ImageURL = ImageURL;
            imageItem.AlternateText = AlternateText;
            imageItem.Command = Command;
            // ImageResourceID is taken as a plain Int64, so the factory always stores a number.
            // Passing 0L differs from the null default and is kept as 0, never null.
            imageItem.ImageResourceID = ImageResourceID;
            imageItem.ResourceType = ResourceType;
            return imageItem;
        }
        #endregion
        #region Primitive Properties
        /// <summary>
        /// Gets or sets the InternalKey property.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // Value comparison on strings means reassigning the same key text is skipped with
                // no hooks or notifications, while a change of case counts as a new value.
                if (_InternalKey != value)
                {
                    // The Changing hook runs before the change is reported or stored, so it still
                    // sees the old key in _InternalKey and can abort by throwing.
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // With false, SetValidValue rejects null with a ConstraintException, after
                    // ReportPropertyChanging has run but before the field or the Changed hook is
                    // touched.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Stays null until a non-null key is assigned.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// Bodiless partial hooks. When no other part of the class supplies them, their calls in
        /// the setter are removed entirely.
        /// </summary>
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
        
        /// <summary>
        /// Gets or sets the NavigationKey property.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();
        
        /// <summary>
        /// Gets or sets the ImageURL property.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String ImageURL
        {
            get
            {
                return _ImageURL;
            }
            set
            {
                if (_ImageURL != value)
                {
                    OnImageURLChanging(value);
                    ReportPropertyChanging("ImageURL");
                    // The true argument permits null. The URL text is stored as given, and "" and
                    // null are distinct values, so switching between them runs the full change
                    // sequence.
                    _ImageURL = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ImageURL");
                    OnImageURLChanged();
                }
            }
        }
        private global::System.String _ImageURL;
        partial void OnImageURLChanging(global::System.String value);
        partial void OnImageURLChanged();
        
        /// <summary>
        /// Gets or sets the AlternateText property.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String AlternateText
        {
            get
            {
                return _AlternateText;
            }
            set
            {
                if (_AlternateText != value)
                {
                    OnAlternateTextChanging(value);
                    ReportPropertyChanging("AlternateText");
                    _AlternateText = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AlternateText");
                    OnAlternateTextChanged();
                }
            }
        }
        private global::System.String _AlternateText;
        partial void OnAlternateTextChanging(global::System.String value);
        partial void OnAlternateTextChanged();
        
        /// <summary>
        /// Gets or sets the Command property.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String Command
        {
            get
            {
                return _Command;
            }
            set
            {
                if (_Command != value)
                {
                    OnCommandChanging(value);
                    ReportPropertyChanging("Command");
                    _Command = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Command");
                    OnCommandChanged();
                }
            }
        }
        private global::System.String _Command;
        partial void OnCommandChanging(global::System.String value);
        partial void OnCommandChanged();
        
        /// <summary>
        /// Gets or sets the ImageResourceID property.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int64> ImageResourceID
        {
            get
            {
                return _ImageResourceID;
            }
            set
            {
                // Lifted comparison on Nullable<Int64>: null over null is skipped, 0 over null
                // goes through, and 42 over 42 is skipped.
                if (_ImageResourceID != value)
                {
                    OnImageResourceIDChanging(value);
                    ReportPropertyChanging("ImageResourceID");
                    // No nullability flag is passed, since null is an allowed state that only a
                    // direct property assignment can produce.
                    _ImageResourceID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ImageResourceID");
                    OnImageResourceIDChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _ImageResourceID;
        partial void OnImageResourceIDChanging(Nullable<global::System.Int64> value);
        partial void OnImageResourceIDChanged();
        
        /// <summary>
        /// Gets or sets the ResourceType property.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String ResourceType
        {
            get
            {
                return _ResourceType;
            }
            set
            {
                if (_ResourceType != value)
                {
                    OnResourceTypeChanging(value);
                    ReportPropertyChanging("ResourceType");
                    _ResourceType = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ResourceType");
                    OnResourceTypeChanged();
                }
            }
        }
        private global::System.String _ResourceType;
        partial void OnResourceTypeChanging(global::System.String value);
        partial void OnResourceTypeChanged();
        #endregion

        #region Navigation Properties
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetLegendIconsOutputIconItemsToImageItem", "GetLegendIconsOutput")]
        public GetLegendIconsOutput IconItems
        {
            get
            {
                // Reads the related GetLegendIconsOutput through the relationship manager using
                // the relationship and role strings. It returns null when nothing is set or loaded
                // on that reference.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetLegendIconsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetLegendIconsOutputIconItemsToImageItem", "GetLegendIconsOutput").Value;
            }
            // Assigning Value on the same EntityReference changes which GetLegendIconsOutput this
            // item links to, and null removes the link.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetLegendIconsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetLegendIconsOutputIconItemsToImageItem", "GetLegendIconsOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [SC.BrowsableAttribute(false)]
        [DataMember()]
        public EntityReference<GetLegendIconsOutput> IconItemsReference
        {
            get
            {
                // Exposes the EntityReference behind IconItems, found by the same strings, so
                // callers can load or inspect the link directly.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetLegendIconsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetLegendIconsOutputIconItemsToImageItem", "GetLegendIconsOutput");
            }
            set
            {
                // Null is ignored and the existing reference stays. A non-null reference is
                // attached to this entity through InitializeRelatedReference.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetLegendIconsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetLegendIconsOutputIconItemsToImageItem", "GetLegendIconsOutput", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [SoapIgnore]
        [XmlIgnore]
        [DataMember()]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingDetailOutputRotatingImagesToImageItem", "GetMeetingDetailOutput")]
        public GetMeetingDetailOutput RotatingImages
        {
            get
            {
                // RotatingImages and MeetingCategoryImages both target GetMeetingDetailOutput but
                // through different relationship names. An item can therefore be linked through
                // one without the other, and setting one leaves the other untouched.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutputRotatingImagesToImageItem", "GetMeetingDetailOutput").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutputRotatingImagesToImageItem", "GetMeetingDetailOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [SC.BrowsableAttribute(false)]
        [DataMember()]
        public EntityReference<GetMeetingDetailOutput> RotatingImagesReference
        {
            get
            {
                // Uses the same relationship and role strings as RotatingImages, so both
                // properties reflect one link.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutputRotatingImagesToImageItem", "GetMeetingDetailOutput");
            }
            set
            {
                // A null assignment is skipped, leaving the current reference in place.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutputRotatingImagesToImageItem", "GetMeetingDetailOutput", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingDetailOutputMeetingCategoryImagesToImageItem", "GetMeetingDetailOutput")]
        public GetMeetingDetailOutput MeetingCategoryImages
        {
            get
            {
                // Reads the GetMeetingDetailOutput linked through the category-images
                // relationship. Like the other single-entity links, it is excluded from XML but
                // kept as a data member.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutputMeetingCategoryImagesToImageItem", "GetMeetingDetailOutput").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutputMeetingCategoryImagesToImageItem", "GetMeetingDetailOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [SC.BrowsableAttribute(false)]
        [DataMember()]
        public EntityReference<GetMeetingDetailOutput> MeetingCategoryImagesReference
        {
            get
            {
                // Returns the EntityReference for the category-images relationship, the same
                // object MeetingCategoryImages reads its Value from.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutputMeetingCategoryImagesToImageItem", "GetMeetingDetailOutput");
            }
            set
            {
                // Only a non-null reference is passed to InitializeRelatedReference; null leaves
                // the link as it was.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutputMeetingCategoryImagesToImageItem", "GetMeetingDetailOutput", value);
                }
            }
        }
        #endregion
    }
}
