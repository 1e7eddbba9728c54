/*
 * Defines the MobileProfileAddresses entity: one postal address row with string address parts,
 * display descriptions and three nullable flags, plus links to three possible owning records and a
 * collection of geo points. The static factory fills a new object by assigning through the public
 * setters, so every value takes the same path as a later edit. Each scalar setter does nothing
 * when the value is unchanged. Otherwise it runs a partial Changing hook, reports the change to
 * the base class, validates and stores the value, reports again and runs a partial Changed hook.
 * Navigation properties hold no fields of their own. They read and write through the relationship
 * manager, keyed by an association name and a target role name.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    using System;
    using System.ComponentModel;
    using System.Runtime.Serialization;
    using System.Data.EntityClient;
    using System.Data.Objects;
    using System.Data.Objects.DataClasses;
    using System.Xml.Serialization;

    [DataContract(IsReference = true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileProfileAddresses")]
    public partial class MobileProfileAddresses : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileProfileAddresses object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="id">Initial value of the Id property.</param>
        /// <param name="type">Initial value of the Type property.</param>
        /// <param name="streetAddress">Initial value of the StreetAddress property.</param>
        /// <param name="address2">Initial value of the Address2 property.</param>
        /// <param name="address3">Initial value of the Address3 property.</param>
        /// <param name="address4">Initial value of the Address4 property.</param>
        /// <param name="locality">Initial value of the Locality property.</param>
        /// <param name="region">Initial value of the Region property.</param>
        /// <param name="postalCode">Initial value of the PostalCode property.</param>
        /// <param name="country">Initial value of the Country property.</param>
        /// <param name="formatted">Initial value of the Formatted property.</param>
        /// <param name="canEdit">Initial value of the CanEdit property.</param>
        /// <param name="primary">Initial value of the Primary property.</param>
        /// <param name="markForDelete">Initial value of the MarkForDelete property.</param>
        /// <param name="countryDesc">Initial value of the CountryDesc property.</param>
        /// <param name="typeDesc">Initial value of the TypeDesc property.</param>
        public static MobileProfileAddresses CreateMobileProfileAddresses(global::System.String internalKey, global::System.String navigationKey, global::System.String id, global::System.String type, global::System.String streetAddress, global::System.String address2, global::System.String address3, global::System.String address4, global::System.String locality, global::System.String region, global::System.String postalCode, global::System.String country, global::System.String formatted, global::System.Boolean canEdit, global::System.Boolean primary, global::System.Boolean markForDelete, global::System.String countryDesc, global::System.String typeDesc)
        {
            // The new object starts with every field null. A null argument therefore equals the
            // current field, and its setter returns without doing anything. Passing null for
            // internalKey does not throw here, even though the InternalKey setter rejects null on
            // a later change from a non-null value.
            MobileProfileAddresses mobileProfileAddresses = new MobileProfileAddresses();
            mobileProfileAddresses.InternalKey = internalKey;
            mobileProfileAddresses.NavigationKey = navigationKey;
            mobileProfileAddresses.Id = id;
            mobileProfileAddresses.Type = type;
            mobileProfileAddresses.StreetAddress = streetAddress;
            mobileProfileAddresses.Address2 = address2;
            mobileProfileAddresses.Address3 = address3;
            mobileProfileAddresses.Address4 = address4;
            mobileProfileAddresses.Locality = locality;
            mobileProfileAddresses.Region = region;
            mobileProfileAddresses.PostalCode = postalCode;
            mobileProfileAddresses.Country = country;
            mobileProfileAddresses.Formatted = formatted;
            // The three bool parameters widen implicitly to the nullable property types, so this
            // factory can never leave CanEdit, Primary or MarkForDelete null. For example, canEdit
            // = false still runs the setter, because false differs from the initial null.
            mobileProfileAddresses.CanEdit = canEdit;
            mobileProfileAddresses.Primary = primary;
            mobileProfileAddresses.MarkForDelete = markForDelete;
            mobileProfileAddresses.CountryDesc = countryDesc;
            mobileProfileAddresses.TypeDesc = typeDesc;
            // The object is returned unattached to any context, with no navigation links set. The
            // caller must add or attach it before its relationships can be tracked.
            return mobileProfileAddresses;
        }

        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// InternalKey is the only property marked as part of the entity key and the only one
        /// declared non-nullable. Every other scalar here accepts null.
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
                // String != compares contents, not references. Assigning an equal string, for
                // example "A1" over "A1", skips the hooks and both change reports.
                if (_InternalKey != value)
                {
                    // The order matters: the Changing hook and ReportPropertyChanging run while
                    // the field still holds the old value, and the Changed hook runs only after
                    // the new value is stored. Hooks that read the property therefore see the old
                    // value first and the new value after.
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // With false as the nullable flag, StructuralObject.SetValidValue throws on a
                    // null string. Setting InternalKey back to null from a non-null value fails
                    // before the field changes and before ReportPropertyChanged is called.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for InternalKey. Code inside the class that writes it directly bypasses
        /// the hooks and the change reports.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// Partial hook declarations. If no other part of this partial class gives them a body, the
        /// calls to them in the setter are removed and cost nothing.
        /// </summary>
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
        /// <summary>
        /// NavigationKey is an ordinary nullable column. It is not part of the entity key, so
        /// changing it does not change the entity's identity.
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
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // The true flag lets SetValidValue pass null through unchanged, so clearing
                    // this property is allowed.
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
        /// Id is separate from the entity key InternalKey. It is nullable and may repeat across
        /// rows as far as this class is concerned.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Id
        {
            get
            {
                return _Id;
            }
            set
            {
                if (_Id != value)
                {
                    OnIdChanging(value);
                    ReportPropertyChanging("Id");
                    _Id = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Id");
                    OnIdChanged();
                }
            }
        }
        private global::System.String _Id;
        partial void OnIdChanging(global::System.String value);
        partial void OnIdChanged();
    
        /// <summary>
        /// Type is stored independently of TypeDesc. Nothing in this class derives one from the
        /// other or keeps them in step.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Type
        {
            get
            {
                return _Type;
            }
            set
            {
                if (_Type != value)
                {
                    OnTypeChanging(value);
                    ReportPropertyChanging("Type");
                    _Type = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Type");
                    OnTypeChanged();
                }
            }
        }
        private global::System.String _Type;
        partial void OnTypeChanging(global::System.String value);
        partial void OnTypeChanged();
    
        /// <summary>
        /// StreetAddress and Address2 to Address4 are four independent nullable lines. No ordering
        /// or non-empty rule is enforced between them.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String StreetAddress
        {
            get
            {
                return _StreetAddress;
            }
            set
            {
                if (_StreetAddress != value)
                {
                    OnStreetAddressChanging(value);
                    ReportPropertyChanging("StreetAddress");
                    _StreetAddress = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("StreetAddress");
                    OnStreetAddressChanged();
                }
            }
        }
        private global::System.String _StreetAddress;
        partial void OnStreetAddressChanging(global::System.String value);
        partial void OnStreetAddressChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Address2
        {
            get
            {
                return _Address2;
            }
            set
            {
                if (_Address2 != value)
                {
                    OnAddress2Changing(value);
                    ReportPropertyChanging("Address2");
                    _Address2 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Address2");
                    OnAddress2Changed();
                }
            }
        }
        private global::System.String _Address2;
        partial void OnAddress2Changing(global::System.String value);
        partial void OnAddress2Changed();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Address3
        {
            get
            {
                return _Address3;
            }
            set
            {
                if (_Address3 != value)
                {
                    OnAddress3Changing(value);
                    ReportPropertyChanging("Address3");
                    _Address3 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Address3");
                    OnAddress3Changed();
                }
            }
        }
        private global::System.String _Address3;
        partial void OnAddress3Changing(global::System.String value);
        partial void OnAddress3Changed();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Address4
        {
            get
            {
                return _Address4;
            }
            set
            {
                if (_Address4 != value)
                {
                    OnAddress4Changing(value);
                    ReportPropertyChanging("Address4");
                    _Address4 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Address4");
                    OnAddress4Changed();
                }
            }
        }
        private global::System.String _Address4;
        partial void OnAddress4Changing(global::System.String value);
        partial void OnAddress4Changed();
    
        /// <summary>
        /// Locality, Region, PostalCode and Country take any string or null. No format or length
        /// check is applied in this class.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Locality
        {
            get
            {
                return _Locality;
            }
            set
            {
                if (_Locality != value)
                {
                    OnLocalityChanging(value);
                    ReportPropertyChanging("Locality");
                    _Locality = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Locality");
                    OnLocalityChanged();
                }
            }
        }
        private global::System.String _Locality;
        partial void OnLocalityChanging(global::System.String value);
        partial void OnLocalityChanged();
    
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
                if (_Region != value)
                {
                    OnRegionChanging(value);
                    ReportPropertyChanging("Region");
                    _Region = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Region");
                    OnRegionChanged();
                }
            }
        }
        private global::System.String _Region;
        partial void OnRegionChanging(global::System.String value);
        partial void OnRegionChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String PostalCode
        {
            get
            {
                return _PostalCode;
            }
            set
            {
                if (_PostalCode != value)
                {
                    OnPostalCodeChanging(value);
                    ReportPropertyChanging("PostalCode");
                    _PostalCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PostalCode");
                    OnPostalCodeChanged();
                }
            }
        }
        private global::System.String _PostalCode;
        partial void OnPostalCodeChanging(global::System.String value);
        partial void OnPostalCodeChanged();
    
        /// <summary>
        /// Country is held apart from CountryDesc. Updating one leaves the other as it was, so
        /// callers must set both when they need them to agree.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Country
        {
            get
            {
                return _Country;
            }
            set
            {
                if (_Country != value)
                {
                    OnCountryChanging(value);
                    ReportPropertyChanging("Country");
                    _Country = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Country");
                    OnCountryChanged();
                }
            }
        }
        private global::System.String _Country;
        partial void OnCountryChanging(global::System.String value);
        partial void OnCountryChanged();
    
        /// <summary>
        /// Formatted is a stored string of its own. It is not rebuilt from the individual address
        /// parts when they change.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Formatted
        {
            get
            {
                return _Formatted;
            }
            set
            {
                if (_Formatted != value)
                {
                    OnFormattedChanging(value);
                    ReportPropertyChanging("Formatted");
                    _Formatted = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Formatted");
                    OnFormattedChanged();
                }
            }
        }
        private global::System.String _Formatted;
        partial void OnFormattedChanging(global::System.String value);
        partial void OnFormattedChanged();
    
        /// <summary>
        /// CanEdit is nullable in the model, although the factory only accepts a plain bool. Null
        /// can only arise from a later assignment or from data loaded from the store.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> CanEdit
        {
            get
            {
                return _CanEdit;
            }
            set
            {
                // The nullable comparison is lifted. Null and false count as different, so going
                // from null to false, or from false to null, runs the full notification sequence.
                if (_CanEdit != value)
                {
                    OnCanEditChanging(value);
                    ReportPropertyChanging("CanEdit");
                    // The nullable-value overload of SetValidValue has no nullable flag and
                    // returns the value as is, null included.
                    _CanEdit = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CanEdit");
                    OnCanEditChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _CanEdit;
        partial void OnCanEditChanging(Nullable<global::System.Boolean> value);
        partial void OnCanEditChanged();
    
        /// <summary>
        /// Primary is a plain stored flag. This class does not ensure that only one address per
        /// owner has it set.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> Primary
        {
            get
            {
                return _Primary;
            }
            set
            {
                if (_Primary != value)
                {
                    OnPrimaryChanging(value);
                    ReportPropertyChanging("Primary");
                    _Primary = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Primary");
                    OnPrimaryChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _Primary;
        partial void OnPrimaryChanging(Nullable<global::System.Boolean> value);
        partial void OnPrimaryChanged();
    
        /// <summary>
        /// MarkForDelete is just a stored flag. Setting it to true does not remove the entity or
        /// its relationships here.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> MarkForDelete
        {
            get
            {
                return _MarkForDelete;
            }
            set
            {
                if (_MarkForDelete != value)
                {
                    OnMarkForDeleteChanging(value);
                    ReportPropertyChanging("MarkForDelete");
                    _MarkForDelete = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MarkForDelete");
                    OnMarkForDeleteChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _MarkForDelete;
        partial void OnMarkForDeleteChanging(Nullable<global::System.Boolean> value);
        partial void OnMarkForDeleteChanged();
    
        /// <summary>
        /// CountryDesc and TypeDesc follow the same nullable-string pattern. They are stored
        /// columns, not values computed from Country or Type.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CountryDesc
        {
            get
            {
                return _CountryDesc;
            }
            set
            {
                if (_CountryDesc != value)
                {
                    OnCountryDescChanging(value);
                    ReportPropertyChanging("CountryDesc");
                    _CountryDesc = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CountryDesc");
                    OnCountryDescChanged();
                }
            }
        }
        private global::System.String _CountryDesc;
        partial void OnCountryDescChanging(global::System.String value);
        partial void OnCountryDescChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String TypeDesc
        {
            get
            {
                return _TypeDesc;
            }
            set
            {
                if (_TypeDesc != value)
                {
                    OnTypeDescChanging(value);
                    ReportPropertyChanging("TypeDesc");
                    _TypeDesc = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TypeDesc");
                    OnTypeDescChanged();
                }
            }
        }
        private global::System.String _TypeDesc;
        partial void OnTypeDescChanging(global::System.String value);
        partial void OnTypeDescChanged();

        #endregion
        #region Navigation Properties
    
        /// <summary>
        /// Single-valued end of the association with MobileApplyPaymentAndSaveOrderOutput.
        /// XmlIgnore and SoapIgnore stop XML and SOAP serialization from walking back up to the
        /// parent. DataMember keeps it in data-contract serialization, where IsReference = true
        /// lets repeated or circular references be written once.
        /// </summary>
        [DataMemberAttribute()]
        [XmlIgnore]
        [SoapIgnore]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileApplyPaymentAndSaveOrderOutputAddressToMobileProfileAddresses", "MobileApplyPaymentAndSaveOrderOutput")]
        public Milerel.DataServices.EF.Model.Base.DataModel.MobileApplyPaymentAndSaveOrderOutput Address
        {
            get
            {
                // Reads through the EntityReference for this association and role. Value is null
                // when no related entity has been loaded or attached.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileApplyPaymentAndSaveOrderOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileApplyPaymentAndSaveOrderOutputAddressToMobileProfileAddresses", "MobileApplyPaymentAndSaveOrderOutput").Value;
            }
            // Assigning Value changes the relationship itself rather than any stored field here,
            // and assigning null removes the link.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileApplyPaymentAndSaveOrderOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileApplyPaymentAndSaveOrderOutputAddressToMobileProfileAddresses", "MobileApplyPaymentAndSaveOrderOutput").Value = value;
            }
        }
        /// <summary>
        /// Exposes the EntityReference object itself, for example to load the related entity or
        /// read its key. Browsable(false) hides it from property-grid designers.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileApplyPaymentAndSaveOrderOutput> AddressReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileApplyPaymentAndSaveOrderOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileApplyPaymentAndSaveOrderOutputAddressToMobileProfileAddresses", "MobileApplyPaymentAndSaveOrderOutput");
            }
            set
            {
                // A null assignment is ignored, so the existing reference stays in place. A
                // non-null value is handed to InitializeRelatedReference to become this entity's
                // reference for the association.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileApplyPaymentAndSaveOrderOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileApplyPaymentAndSaveOrderOutputAddressToMobileProfileAddresses", "MobileApplyPaymentAndSaveOrderOutput", value);
                }
            }
        }
    
        /// <summary>
        /// Link to a MobileBaseProfile owner over a separate association. Like Address, it is
        /// excluded from XML and SOAP output to avoid serializing back up to the owner.
        /// </summary>
        [DataMemberAttribute()]
        [XmlIgnore]
        [SoapIgnore]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileBaseProfileProfileAddressesToMobileProfileAddresses", "MobileBaseProfile")]
        public Milerel.DataServices.EF.Model.Base.DataModel.MobileBaseProfile ProfileAddresses
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileBaseProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileBaseProfileProfileAddressesToMobileProfileAddresses", "MobileBaseProfile").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileBaseProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileBaseProfileProfileAddressesToMobileProfileAddresses", "MobileBaseProfile").Value = value;
            }
        }
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileBaseProfile> ProfileAddressesReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileBaseProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileBaseProfileProfileAddressesToMobileProfileAddresses", "MobileBaseProfile");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileBaseProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileBaseProfileProfileAddressesToMobileProfileAddresses", "MobileBaseProfile", value);
                }
            }
        }
    
        /// <summary>
        /// Link to a MobileFullProfile owner over a third association. Nothing here stops more than
        /// one of Address, ProfileAddresses and Addresses from being set at once.
        /// </summary>
        [DataMemberAttribute()]
        [XmlIgnore]
        [SoapIgnore]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileFullProfileAddressesToMobileProfileAddresses", "MobileFullProfile")]
        public Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfile Addresses
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfileAddressesToMobileProfileAddresses", "MobileFullProfile").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfileAddressesToMobileProfileAddresses", "MobileFullProfile").Value = value;
            }
        }
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfile> AddressesReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfileAddressesToMobileProfileAddresses", "MobileFullProfile");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfileAddressesToMobileProfileAddresses", "MobileFullProfile", value);
                }
            }
        }
    
        /// <summary>
        /// Many-valued end of the association with MobileProfileGeo. Unlike the owner links it is
        /// written to XML, as an element named Geo holding one MobileProfileGeo element per item.
        /// It is still kept out of SOAP.
        /// </summary>
        [XmlArrayItemAttribute(ElementName="MobileProfileGeo", Type=typeof(Milerel.DataServices.EF.Model.Base.DataModel.MobileProfileGeo))]
        [XmlArray("Geo")]
        [DataMemberAttribute()]
        [SoapIgnore]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileProfileAddressesGeoToMobileProfileGeo", "MobileProfileGeo")]
        public EntityCollection<Milerel.DataServices.EF.Model.Base.DataModel.MobileProfileGeo> Geo
        {
            get
            {
                // Returns the EntityCollection for this end. Adding or removing items in it
                // changes the relationship to each geo entity.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<Milerel.DataServices.EF.Model.Base.DataModel.MobileProfileGeo>("Milerel.DataServices.EF.Model.Base.DataModel.MobileProfileAddressesGeoToMobileProfileGeo", "MobileProfileGeo");
            }
            set
            {
                // Null is ignored. A non-null collection is passed to InitializeRelatedCollection
                // as the collection for this association end.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<Milerel.DataServices.EF.Model.Base.DataModel.MobileProfileGeo>("Milerel.DataServices.EF.Model.Base.DataModel.MobileProfileAddressesGeoToMobileProfileGeo", "MobileProfileGeo", value);
                }
            }
        }

        #endregion
    }
}
