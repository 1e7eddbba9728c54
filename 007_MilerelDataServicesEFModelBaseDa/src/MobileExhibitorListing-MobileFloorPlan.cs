/*
 * Defines two Entity Framework entity types: an exhibitor listing with booth, customer, contact
 * and search fields, and a floor plan with image and room fields. Each class has a static factory
 * that builds an instance by assigning every argument through the public setters, so creation goes
 * through the same validation and change reporting as later edits. Each scalar setter compares the
 * new value with the stored field. Only on a real change does it report the change, store the
 * value after StructuralObject.SetValidValue, and report again. Navigation properties keep no
 * fields of their own; they read and write related entities through the relationship manager, by
 * relationship name and role name.
 */
using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.Base.DataModel {
    #region Entities
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContract(IsReference = true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileExhibitorListing")]
    public class MobileExhibitorListing : Milerel.DataServices.Common.Interfaces.BusinessEntity {
        #region Factory Method
        /// <summary>
        /// Create a new MobileExhibitorListing object.
        /// </summary>
        /// <param name="internalKey">Initial value of InternalKey.</param>
        /// <param name="navigationKey">Initial value of NavigationKey.</param>
        /// <param name="boothNos">Initial value of BoothNos.</param>
        /// <param name="exhibitionID">Initial value of ExhibitionID.</param>
        /// <param name="masterCustomerID">Initial value of MasterCustomerID.</param>
        /// <param name="name">Initial value of Name.</param>
        /// <param name="subCustomerID">Initial value of SubCustomerID.</param>
        /// <param name="status">Initial value of Status.</param>
        /// <param name="imageURL">Initial value of ImageURL.</param>
        /// <param name="email">Initial value of Email.</param>
        /// <param name="phone">Initial value of Phone.</param>
        /// <param name="webSiteURL">Initial value of WebSiteURL.</param>
        /// <param name="fax">Initial value of Fax.</param>
        /// <param name="location">Initial value of Location.</param>
        /// <param name="exhibitorLogoImageURL">Initial value of ExhibitorLogoImageURL.</param>
        /// <param name="searchText">Initial value of SearchText.</param>
        /// <param name="operationResult">Initial value of operationResult.</param>
        public static MobileExhibitorListing CreateMobileExhibitorListing(global::System.String internalKey, global::System.String navigationKey, global::System.String boothNos, global::System.Int64 exhibitionID, global::System.String masterCustomerID, global::System.String name, global::System.Int32 subCustomerID, global::System.String status, global::System.String imageURL, global::System.String email, global::System.String phone, global::System.String webSiteURL, global::System.String fax, global::System.String location, global::System.String exhibitorLogoImageURL, global::System.String searchText, global::System.Boolean operationResult)
        {
            // Builds the entity with the parameterless constructor, then assigns each argument
            // through its property setter instead of its backing field. Every field therefore
            // starts at null before its first assignment, so any non-null argument counts as a
            // change and is reported. The instance is not added to any context here; callers
            // attach or add it themselves if it should be saved.
            MobileExhibitorListing mobileExhibitorListing = new MobileExhibitorListing();
            // The key setter rejects null only when the value differs from the stored one. The
            // field starts as null, so a null internalKey fails the comparison, never reaches
            // SetValidValue, and the key stays null without an exception.
            mobileExhibitorListing.InternalKey = internalKey;
            mobileExhibitorListing.NavigationKey = navigationKey;
            mobileExhibitorListing.BoothNos = boothNos;
            // exhibitionID is a plain Int64 and is widened implicitly to Nullable<Int64>. An
            // argument of 42 becomes a non-null 42, which differs from the initial null, so it is
            // stored and reported. The factory therefore never leaves ExhibitionID null.
            mobileExhibitorListing.ExhibitionID = exhibitionID;
            mobileExhibitorListing.MasterCustomerID = masterCustomerID;
            mobileExhibitorListing.Name = name;
            // As with ExhibitionID, the Int32 argument is widened to a non-null Nullable<Int32>.
            // Even 0 is stored as 0, not null, because 0 and null compare as different.
            mobileExhibitorListing.SubCustomerID = subCustomerID;
            mobileExhibitorListing.Status = status;
            mobileExhibitorListing.ImageURL = imageURL;
            mobileExhibitorListing.Email = email;
            mobileExhibitorListing.Phone = phone;
            mobileExhibitorListing.WebSiteURL = webSiteURL;
            mobileExhibitorListing.Fax = fax;
            mobileExhibitorListing.Location = location;
            mobileExhibitorListing.ExhibitorLogoImageURL = exhibitorLogoImageURL;
            mobileExhibitorListing.SearchText = searchText;
            // The Boolean argument becomes a non-null Nullable<Boolean>, so false is stored as
            // false rather than left null. Null can only be set later through the property.
            mobileExhibitorListing.operationResult = operationResult;
            // The returned object holds scalar values only. ExhibitorList is not set here and
            // reads as null until a relationship is established.
            return mobileExhibitorListing;
        }
        #endregion
        #region Primitive Properties
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public string InternalKey
        {
            // Returns the stored key as-is, with no copy or conversion.
            get
            {
                return _InternalKey;
            }
            set
            {
                // String inequality compares characters, not references. Assigning an equal string
                // built separately is skipped, with no change report.
                if (_InternalKey != value)
                {
                    // The changing report comes before the field is overwritten, so anything
                    // tracking the entity sees the old value first. The name string must stay
                    // equal to the property name.
                    ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue reject a null value. This matches the
                    // non-nullable key declared in the attribute above the property.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // The changed report follows the store and uses the same name as the changing
                    // report, so the two calls form a pair around the assignment.
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing field for the entity key. Write it only through the property, because direct
        /// writes bypass the comparison, the validation and both change reports.
        /// </summary>
        private string _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                // Same guard as the key: an equal value produces no reports, so repeated
                // assignments of the same string leave the property unchanged.
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // Passing true lets null through, matching IsNullable=true in the mapping
                    // attribute.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private string _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string BoothNos
        {
            get
            {
                return _BoothNos;
            }
            set
            {
                if (_BoothNos != value)
                {
                    ReportPropertyChanging("BoothNos");
                    // BoothNos is held as a single string. No parsing or splitting of booth
                    // numbers happens in this class.
                    _BoothNos = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BoothNos");
                }
            }
        }
        private string _BoothNos;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int64> ExhibitionID
        {
            get
            {
                return _ExhibitionID;
            }
            set
            {
                // The comparison is lifted over Nullable<Int64>: null against 5 counts as
                // different, and null against null counts as equal. Clearing a stored 5 to null is
                // therefore reported, while clearing an already-null value is not.
                if (_ExhibitionID != value)
                {
                    ReportPropertyChanging("ExhibitionID");
                    // This overload has no nullability flag and takes the Nullable<Int64> value
                    // directly; a null value is stored as null.
                    _ExhibitionID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ExhibitionID");
                }
            }
        }
        private Nullable<global::System.Int64> _ExhibitionID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string MasterCustomerID
        {
            get
            {
                return _MasterCustomerID;
            }
            set
            {
                if (_MasterCustomerID != value)
                {
                    ReportPropertyChanging("MasterCustomerID");
                    // MasterCustomerID is a string here, while SubCustomerID below is a number;
                    // the two are stored and compared independently.
                    _MasterCustomerID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerID");
                }
            }
        }
        private string _MasterCustomerID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int32> SubCustomerID
        {
            get
            {
                return _SubCustomerID;
            }
            set
            {
                // Lifted Nullable<Int32> comparison, so 0 and null are different values. Setting 0
                // after null reports a change.
                if (_SubCustomerID != value)
                {
                    ReportPropertyChanging("SubCustomerID");
                    _SubCustomerID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerID");
                }
            }
        }
        private Nullable<global::System.Int32> _SubCustomerID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string Status
        {
            get
            {
                return _Status;
            }
            set
            {
                if (_Status != value)
                {
                    ReportPropertyChanging("Status");
                    // Status is free text with no check against a set of allowed values; any
                    // string, or null, is stored.
                    _Status = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Status");
                }
            }
        }
        private string _Status;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string ImageURL
        {
            get
            {
                return _ImageURL;
            }
            set
            {
                if (_ImageURL != value)
                {
                    ReportPropertyChanging("ImageURL");
                    // The URL is stored as given, with no format check; only the nullability rule
                    // of SetValidValue applies.
                    _ImageURL = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ImageURL");
                }
            }
        }
        private string _ImageURL;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string Email
        {
            get
            {
                return _Email;
            }
            set
            {
                if (_Email != value)
                {
                    ReportPropertyChanging("Email");
                    // Email accepts any string or null. Format is not validated at this layer.
                    _Email = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Email");
                }
            }
        }
        private string _Email;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string Phone
        {
            get
            {
                return _Phone;
            }
            set
            {
                if (_Phone != value)
                {
                    ReportPropertyChanging("Phone");
                    _Phone = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Phone");
                }
            }
        }
        private string _Phone;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string WebSiteURL
        {
            get
            {
                return _WebSiteURL;
            }
            set
            {
                if (_WebSiteURL != value)
                {
                    ReportPropertyChanging("WebSiteURL");
                    // Same nullable string handling as the other contact fields: null is accepted
                    // and equal strings are skipped.
                    _WebSiteURL = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("WebSiteURL");
                }
            }
        }
        private string _WebSiteURL;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string Fax
        {
            get
            {
                return _Fax;
            }
            set
            {
                if (_Fax != value)
                {
                    ReportPropertyChanging("Fax");
                    _Fax = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Fax");
                }
            }
        }
        private string _Fax;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string Location
        {
            get
            {
                return _Location;
            }
            set
            {
                if (_Location != value)
                {
                    ReportPropertyChanging("Location");
                    // Location is stored as given; nothing links it to the floor plan entities in
                    // this file.
                    _Location = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Location");
                }
            }
        }
        private string _Location;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string ExhibitorLogoImageURL
        {
            get
            {
                return _ExhibitorLogoImageURL;
            }
            set
            {
                if (_ExhibitorLogoImageURL != value)
                {
                    ReportPropertyChanging("ExhibitorLogoImageURL");
                    // Like ImageURL, this URL is stored as given and may be null.
                    _ExhibitorLogoImageURL = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ExhibitorLogoImageURL");
                }
            }
        }
        private string _ExhibitorLogoImageURL;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string SearchText
        {
            get
            {
                return _SearchText;
            }
            set
            {
                if (_SearchText != value)
                {
                    ReportPropertyChanging("SearchText");
                    // SearchText is ordinary mapped data. It is not derived from the other fields
                    // when they change, so callers must keep it in step if they rely on it.
                    _SearchText = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SearchText");
                }
            }
        }
        private string _SearchText;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // Lifted comparison over three states: true, false and null are each distinct.
                // Moving from false to null is reported as a change.
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    // The Nullable<Boolean> overload stores null, true or false as given.
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        /// <summary>
        /// Backing field for the three-state result; its lowercase name matches the property name
        /// used in the change reports.
        /// </summary>
        private Nullable<global::System.Boolean> _operationResult;

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetExhibitorListingOutputExhibitorListToMobileExhibitorListing", "MobileGetExhibitorListingOutput")]
        public MobileGetExhibitorListingOutput ExhibitorList
        {
            // The getter looks up the reference by the namespace-qualified relationship name and
            // the role name. XmlIgnore and SoapIgnore keep this property out of XML and SOAP
            // output, while DataMember keeps it in data contract output, where IsReference on the
            // class preserves shared references.
            get
            {
                // Value is null when no related output entity is set or loaded. Callers must check
                // for null before using the result.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetExhibitorListingOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetExhibitorListingOutputExhibitorListToMobileExhibitorListing", "MobileGetExhibitorListingOutput").Value;
            }
            // Assigning Value sets the single related entity; assigning null removes the
            // relationship rather than being ignored.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetExhibitorListingOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetExhibitorListingOutputExhibitorListToMobileExhibitorListing", "MobileGetExhibitorListingOutput").Value = value;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMember()]
        public EntityReference<MobileGetExhibitorListingOutput> ExhibitorListReference
        {
            // Exposes the EntityReference object itself rather than the related entity, so callers
            // can use its Load and state members. The role and relationship names must match those
            // used by ExhibitorList, or the two properties would address different ends.
            get
            {
                // Returns the same reference object that ExhibitorList reads its Value from, so
                // changes through either property are visible through the other.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetExhibitorListingOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetExhibitorListingOutputExhibitorListToMobileExhibitorListing", "MobileGetExhibitorListingOutput");
            }
            set
            {
                // A null assignment is ignored and leaves the current reference in place; only a
                // non-null reference is wired in through InitializeRelatedReference.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileGetExhibitorListingOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetExhibitorListingOutputExhibitorListToMobileExhibitorListing", "MobileGetExhibitorListingOutput", value);
                }
            }
        }

        #endregion
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContract(IsReference = true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileFloorPlan")]
    public class MobileFloorPlan : Milerel.DataServices.Common.Interfaces.BusinessEntity {
        #region Factory Method
        /// <summary>
        /// Create a new MobileFloorPlan object.
        /// </summary>
        /// <param name="internalKey">Initial value of InternalKey.</param>
        /// <param name="navigationKey">Initial value of NavigationKey.</param>
        /// <param name="image">Initial value of Image.</param>
        /// <param name="room">Initial value of Room.</param>
        public static MobileFloorPlan CreateMobileFloorPlan(global::System.String internalKey, global::System.String navigationKey, global::System.String image, global::System.String room)
        {
            // Same pattern as the listing factory: a fresh instance whose fields start as null,
            // then assignments through the setters so each non-null value is validated and
            // reported.
            MobileFloorPlan mobileFloorPlan = new MobileFloorPlan();
            // A null internalKey equals the initial null field, so the setter skips it and no
            // validation error is raised at creation.
            mobileFloorPlan.InternalKey = internalKey;
            mobileFloorPlan.NavigationKey = navigationKey;
            mobileFloorPlan.Image = image;
            mobileFloorPlan.Room = room;
            // The returned floor plan has no coordinates or session set; Coords starts as the
            // relationship manager's collection and FloorPlan as null.
            return mobileFloorPlan;
        }
        #endregion
        #region Primitive Properties
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public string InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // String comparison by value, as in the listing: an equal key is not reassigned
                // and produces no reports.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // False rejects null for the non-nullable entity key once the comparison lets
                    // the value through.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private string _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    // True allows null, matching the nullable mapping attribute.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private string _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string Image
        {
            get
            {
                return _Image;
            }
            set
            {
                if (_Image != value)
                {
                    ReportPropertyChanging("Image");
                    // Image is held as a string and stored as given; nothing here loads or checks
                    // what it refers to.
                    _Image = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Image");
                }
            }
        }
        private string _Image;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string Room
        {
            get
            {
                return _Room;
            }
            set
            {
                if (_Room != value)
                {
                    ReportPropertyChanging("Room");
                    // Room is nullable text with the same compare, validate and report steps as
                    // the other fields.
                    _Room = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Room");
                }
            }
        }
        /// <summary>
        /// Backing field for Room. Write it only through the property so change reports are kept.
        /// </summary>
        private string _Room;

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [XmlArray("Coords")]
        [XmlArrayItem(ElementName="MobileCoords", Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.MobileCoords))]
        [SoapIgnoreAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileFloorPlanCoordsToMobileCoords", "MobileCoords")]
        public EntityCollection<MobileCoords> Coords
        {
            // XmlArray and XmlArrayItem make XML serialization write the collection as a Coords
            // element containing MobileCoords elements; SOAP output skips it.
            get
            {
                // Returns the live collection held by the relationship manager for this
                // relationship and role, so adding or removing items changes the relationship
                // directly.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileCoords>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFloorPlanCoordsToMobileCoords", "MobileCoords");
            }
            set
            {
                // A null assignment is ignored, keeping the existing collection; a non-null
                // collection is wired in through InitializeRelatedCollection.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileCoords>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFloorPlanCoordsToMobileCoords", "MobileCoords", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileSessionFloorPlanToMobileFloorPlan", "MobileSession")]
        public MobileSession FloorPlan
        {
            // FloorPlan returns the related MobileSession, not another floor plan; it is the
            // single-entity end of the MobileSessionFloorPlanToMobileFloorPlan relationship.
            get
            {
                // Value is null when no session is related or loaded, so callers must handle null.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileSession>("Milerel.DataServices.EF.Model.Base.DataModel.MobileSessionFloorPlanToMobileFloorPlan", "MobileSession").Value;
            }
            // Assigning Value relates this floor plan to the given session, and assigning null
            // removes that relationship.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileSession>("Milerel.DataServices.EF.Model.Base.DataModel.MobileSessionFloorPlanToMobileFloorPlan", "MobileSession").Value = value;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMember()]
        public EntityReference<MobileSession> FloorPlanReference
        {
            get
            {
                // Returns the same EntityReference that FloorPlan reads and writes through,
                // exposing its loading and state members.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileSession>("Milerel.DataServices.EF.Model.Base.DataModel.MobileSessionFloorPlanToMobileFloorPlan", "MobileSession");
            }
            set
            {
                // As with ExhibitorListReference, null is ignored and only a non-null reference is
                // installed.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileSession>("Milerel.DataServices.EF.Model.Base.DataModel.MobileSessionFloorPlanToMobileFloorPlan", "MobileSession", value);
                }
            }
        }

        #endregion
    }

    #endregion
}
