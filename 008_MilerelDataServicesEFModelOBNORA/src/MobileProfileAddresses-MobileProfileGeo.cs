/*
 * Defines two Entity Framework entity classes: a mobile profile's postal address and a geographic
 * point linked to it, each keyed by a single non-nullable string InternalKey. Every scalar setter
 * follows the same path: it returns early if the value is unchanged, then calls a partial Changing
 * hook, reports the change to the base class, stores the value through
 * StructuralObject.SetValidValue, reports completion and calls a partial Changed hook. Navigation
 * properties hold no fields of their own; they read and write through the relationship manager, so
 * both ends of a relationship see the same state. An address has single references to an order
 * output, a base profile and a full profile, and a collection of geo records; each geo record
 * points back through that same relationship. Static factory methods build an entity by passing
 * every scalar through these setters.
 */
using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileProfileAddresses")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class MobileProfileAddresses : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileProfileAddresses object.
        /// </summary>
        /// <param name="internalKey">Initial value of InternalKey.</param>
        /// <param name="navigationKey">Initial value of NavigationKey.</param>
        /// <param name="id">Initial value of Id.</param>
        /// <param name="type">Initial value of Type.</param>
        /// <param name="streetAddress">Initial value of StreetAddress.</param>
        /// <param name="address2">Initial value of Address2.</param>
        /// <param name="address3">Initial value of Address3.</param>
        /// <param name="address4">Initial value of Address4.</param>
        /// <param name="locality">Initial value of Locality.</param>
        /// <param name="region">Initial value of Region.</param>
        /// <param name="postalCode">Initial value of PostalCode.</param>
        /// <param name="country">Initial value of Country.</param>
        /// <param name="formatted">Initial value of Formatted.</param>
        /// <param name="canEdit">Initial value of CanEdit.</param>
        /// <param name="primary">Initial value of Primary.</param>
        /// <param name="markForDelete">Initial value of MarkForDelete.</param>
        /// <param name="countryDesc">Initial value of CountryDesc.</param>
        /// <param name="typeDesc">Initial value of TypeDesc.</param>
        public static MobileProfileAddresses CreateMobileProfileAddresses(global::System.String internalKey, global::System.String navigationKey, global::System.String id, global::System.String type, global::System.String streetAddress, global::System.String address2, global::System.String address3, global::System.String address4, global::System.String locality, global::System.String region, global::System.String postalCode, global::System.String country, global::System.String formatted, global::System.Boolean canEdit, global::System.Boolean primary, global::System.Boolean markForDelete, global::System.String countryDesc, global::System.String typeDesc)
        {
            // Builds the object with the parameterless constructor, then assigns each value
            // through its public setter. Each assignment therefore goes through the same equality
            // check, validation, change reporting and partial hooks as any later edit.
            MobileProfileAddresses mobileProfileAddresses = new MobileProfileAddresses();
            // A null internalKey does not throw here. The new object's key field already holds
            // null, so the setter's inequality test sees null equal to null and skips
            // SetValidValue. The entity comes back with a null key even though the key is mapped
            // as non-nullable.
            mobileProfileAddresses.InternalKey = internalKey;
            // For every nullable string passed as null, the setter returns at its first test
            // without firing hooks or notifications, because the field already holds null.
            mobileProfileAddresses.NavigationKey = navigationKey;
            mobileProfileAddresses.Id = id;
            mobileProfileAddresses.Type = type;
            mobileProfileAddresses.StreetAddress = streetAddress;
            mobileProfileAddresses.Address2 = address2;
            mobileProfileAddresses.Address3 = address3;
            // Example: passing "Suite 5" for address4 differs from the initial null, so the setter
            // runs in full and records a change. Passing null leaves the field untouched and
            // raises no notification.
            mobileProfileAddresses.Address4 = address4;
            mobileProfileAddresses.Locality = locality;
            mobileProfileAddresses.Region = region;
            mobileProfileAddresses.PostalCode = postalCode;
            mobileProfileAddresses.Country = country;
            mobileProfileAddresses.Formatted = formatted;
            // The three Boolean parameters convert implicitly to Nullable<bool>, so an entity
            // built here never has a null CanEdit, Primary or MarkForDelete. Each backing field
            // starts null, so even false differs from it and the setter runs fully.
            mobileProfileAddresses.CanEdit = canEdit;
            mobileProfileAddresses.Primary = primary;
            mobileProfileAddresses.MarkForDelete = markForDelete;
            // Each setter shown reads and writes only its own field. The order of these
            // assignments therefore does not change the values stored.
            mobileProfileAddresses.CountryDesc = countryDesc;
            mobileProfileAddresses.TypeDesc = typeDesc;
            // The object is only built and filled. Nothing here attaches it to a context or
            // relates it to another entity, so every navigation property starts empty.
            return mobileProfileAddresses;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                // Returns the stored field as is; reading performs no validation or loading.
                return _InternalKey;
            }
            // Strings are compared by value, so assigning an equal string again does nothing at
            // all: no hooks run and a tracked entity is not marked modified.
            set
            {
                if (_InternalKey != value)
                {
                    // The Changing hook receives the proposed value while the field still holds
                    // the old one. If no part of this partial class implements the hook, the call
                    // does nothing.
                    OnInternalKeyChanging(value);
                    // Reported before the field changes, so change tracking can capture the old
                    // value; the name passed must match the property name exactly. For an entity
                    // tracked by a context, Entity Framework rejects a change to a key property at
                    // this step with an InvalidOperationException, before anything is stored.
                    ReportPropertyChanging("InternalKey");
                    // Passing false declares the value non-nullable, so SetValidValue throws a
                    // ConstraintException for null. Example: a key of "A1" set to null gets past
                    // the inequality test because null differs from "A1", and the throw leaves
                    // "A1" stored.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // Reported only after the field holds the new value, so a listener that reads
                    // InternalKey in response sees the update.
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Starts null on a new instance, which is why a null first assignment is skipped by the
        /// setter's equality test.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// Bodyless partial declarations: calls to them are removed unless another part of this
        /// partial class supplies an implementation. An implementation can inspect the proposed key
        /// before it is stored.
        /// </summary>
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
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
                // Same guarded sequence as InternalKey. This property is not part of the entity
                // key, so a tracked entity may change it.
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // True marks the value nullable, so null is accepted here and can replace an
                    // earlier non-null value without an exception.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        /// <summary>
        /// Null until assigned; nothing ties this value to InternalKey.
        /// </summary>
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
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
                // Id is a plain nullable string; InternalKey alone is the entity key. Nothing in
                // this class stops two addresses from holding the same Id.
                if (_Id != value)
                {
                    OnIdChanging(value);
                    ReportPropertyChanging("Id");
                    // Stored as given; SetValidValue with true only allows null and performs no
                    // format check.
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
        /// No Metadata Documentation available.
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
                // Type and TypeDesc are stored independently. Setting Type leaves TypeDesc
                // unchanged, and the reverse is also true.
                if (_Type != value)
                {
                    OnTypeChanging(value);
                    ReportPropertyChanging("Type");
                    // Like every nullable string here, a change from a value to null counts as a
                    // change and is reported.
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
        /// No Metadata Documentation available.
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
                // Example: assigning "1 Main St" twice raises one pair of change notifications.
                // The second assignment compares equal and returns before any hook.
                if (_StreetAddress != value)
                {
                    OnStreetAddressChanging(value);
                    ReportPropertyChanging("StreetAddress");
                    // The setter does not trim or normalise the text; the exact string passed is
                    // stored.
                    _StreetAddress = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("StreetAddress");
                    OnStreetAddressChanged();
                }
            }
        }
        private global::System.String _StreetAddress;
        partial void OnStreetAddressChanging(global::System.String value);
        partial void OnStreetAddressChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                // The second, third and fourth address lines each have their own field, hooks and
                // notifications. Clearing one leaves the others as they were.
                if (_Address2 != value)
                {
                    OnAddress2Changing(value);
                    ReportPropertyChanging("Address2");
                    // A null here is accepted and reported as a change if the line previously held
                    // text.
                    _Address2 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Address2");
                    OnAddress2Changed();
                }
            }
        }
        private global::System.String _Address2;
        partial void OnAddress2Changing(global::System.String value);
        partial void OnAddress2Changed();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                // Same pattern as Address2. A hook implementation for this line runs only when
                // this line's value actually changes.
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
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                // Same pattern as the other address lines; the Changed hook runs after the change
                // is reported.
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
        /// No Metadata Documentation available.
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
                // Locality, Region and PostalCode are independent strings. This class performs no
                // lookup or consistency check between them.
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
                // Changing Region does not alter Locality, Country or Formatted.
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
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                // PostalCode is kept as a string, so a value such as "01234" keeps its leading
                // zero. No format check happens beyond nullability.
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
        /// No Metadata Documentation available.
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
                // Country and CountryDesc are stored independently, and setting one does not
                // update the other.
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
        /// No Metadata Documentation available.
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
                // Formatted is not derived from the other address parts. Changing StreetAddress or
                // Locality leaves it exactly as it was.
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
        /// No Metadata Documentation available.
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
                // This is a lifted comparison on Nullable<bool>, so null and false count as
                // different. Going from null to false fires the hooks and notifications, while
                // false to false does nothing.
                if (_CanEdit != value)
                {
                    OnCanEditChanging(value);
                    ReportPropertyChanging("CanEdit");
                    // The Nullable<bool> overload of SetValidValue takes no nullability flag and
                    // stores the value as given, including null.
                    _CanEdit = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CanEdit");
                    OnCanEditChanged();
                }
            }
        }
        /// <summary>
        /// Null means no value has been assigned. Only the factory method guarantees a non-null
        /// value.
        /// </summary>
        private Nullable<global::System.Boolean> _CanEdit;
        partial void OnCanEditChanging(Nullable<global::System.Boolean> value);
        partial void OnCanEditChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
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
                // The flag is stored for each address on its own. Nothing in this class keeps
                // other addresses of the same profile from also being primary.
                if (_Primary != value)
                {
                    OnPrimaryChanging(value);
                    ReportPropertyChanging("Primary");
                    // Same nullable overload as CanEdit: null, true and false are all stored as
                    // given.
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
        /// No Metadata Documentation available.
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
                // This is only a stored flag. Setting it to true does not delete the entity or
                // remove it from any context or relationship.
                if (_MarkForDelete != value)
                {
                    OnMarkForDeleteChanging(value);
                    ReportPropertyChanging("MarkForDelete");
                    // The change is reported like any other scalar, so a tracked entity is marked
                    // modified when the flag flips.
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
        /// No Metadata Documentation available.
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
                // CountryDesc has its own hooks, so a hook implementation on Country does not run
                // when only this property changes.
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
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                // Same guarded pattern; an unchanged TypeDesc raises nothing.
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
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore()]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileApplyPaymentAndSaveOrderOutputAddressToMobileProfileAddresses", "MobileApplyPaymentAndSaveOrderOutput")]
        public MobileApplyPaymentAndSaveOrderOutput Address
        {
            // XmlIgnore and SoapIgnore keep XML and SOAP serializers from following this
            // reference, while DataMember still includes it in data-contract serialization. There,
            // IsReference=true on the class lets links back to this address be written as
            // references instead of repeated objects.
            get
            {
                // Looks up the reference end by the fully qualified relationship name and the
                // target role, and returns the related order output or null when none is related.
                // The property name does not name the type it returns.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileApplyPaymentAndSaveOrderOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileApplyPaymentAndSaveOrderOutputAddressToMobileProfileAddresses", "MobileApplyPaymentAndSaveOrderOutput").Value;
            }
            // Assigning an entity relates this address to it through the relationship manager,
            // replacing any earlier one. Assigning null removes the relationship.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileApplyPaymentAndSaveOrderOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileApplyPaymentAndSaveOrderOutputAddressToMobileProfileAddresses", "MobileApplyPaymentAndSaveOrderOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<MobileApplyPaymentAndSaveOrderOutput> AddressReference
        {
            get
            {
                // Returns the EntityReference object itself rather than the related entity, so
                // callers can inspect or load the relationship without going through Address.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileApplyPaymentAndSaveOrderOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileApplyPaymentAndSaveOrderOutputAddressToMobileProfileAddresses", "MobileApplyPaymentAndSaveOrderOutput");
            }
            set
            {
                // A null value is ignored, so setting this property to null neither clears nor
                // replaces the existing reference; only Address = null removes the relationship.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileApplyPaymentAndSaveOrderOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileApplyPaymentAndSaveOrderOutputAddressToMobileProfileAddresses", "MobileApplyPaymentAndSaveOrderOutput", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore()]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileBaseProfileProfileAddressesToMobileProfileAddresses", "MobileBaseProfile")]
        public MobileBaseProfile ProfileAddresses
        {
            get
            {
                // Returns the related MobileBaseProfile, or null when none is related. The
                // property name does not match the type it returns.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileBaseProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileBaseProfileProfileAddressesToMobileProfileAddresses", "MobileBaseProfile").Value;
            }
            // Setting a base profile replaces any earlier one for this address; null removes the
            // relationship.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileBaseProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileBaseProfileProfileAddressesToMobileProfileAddresses", "MobileBaseProfile").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<MobileBaseProfile> ProfileAddressesReference
        {
            get
            {
                // Same relationship and role as ProfileAddresses, but exposed as the reference
                // object.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileBaseProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileBaseProfileProfileAddressesToMobileProfileAddresses", "MobileBaseProfile");
            }
            set
            {
                // A non-null reference is handed to InitializeRelatedReference under this
                // relationship and role, so a reference built outside the entity becomes the one
                // this entity uses. A null value is ignored.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileBaseProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileBaseProfileProfileAddressesToMobileProfileAddresses", "MobileBaseProfile", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [SoapIgnore()]
        [XmlIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileFullProfileAddressesToMobileProfileAddresses", "MobileFullProfile")]
        public MobileFullProfile Addresses
        {
            get
            {
                // Returns the related MobileFullProfile, or null when none is related. This
                // relationship is separate from the base-profile one.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFullProfileAddressesToMobileProfileAddresses", "MobileFullProfile").Value;
            }
            // An address can be related to a base profile and a full profile at the same time.
            // Setting one reference does not touch the other.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFullProfileAddressesToMobileProfileAddresses", "MobileFullProfile").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<MobileFullProfile> AddressesReference
        {
            get
            {
                // Exposes the full-profile reference object; reading it does not change the
                // relationship.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFullProfileAddressesToMobileProfileAddresses", "MobileFullProfile");
            }
            set
            {
                // Null is ignored, as in the other reference setters.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFullProfileAddressesToMobileProfileAddresses", "MobileFullProfile", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [SoapIgnore()]
        [XmlArrayItemAttribute(ElementName="MobileProfileGeo", Type=typeof(MobileProfileGeo))]
        [XmlArray("Geo")]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileProfileAddressesGeoToMobileProfileGeo", "MobileProfileGeo")]
        public EntityCollection<MobileProfileGeo> Geo
        {
            // XmlArray and XmlArrayItem make XML serialization write this collection as a Geo
            // element holding one MobileProfileGeo element per record. Unlike the single-valued
            // references on this class, this end is not excluded from XML output.
            get
            {
                // Returns the live collection for this address. Adding a MobileProfileGeo relates
                // that record to this address, and the relationship manager updates the record's
                // Geo reference to point here.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileProfileGeo>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileProfileAddressesGeoToMobileProfileGeo", "MobileProfileGeo");
            }
            set
            {
                // Null is ignored. A non-null collection is handed to InitializeRelatedCollection,
                // so a collection built outside the entity becomes the one this relationship uses.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileProfileGeo>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileProfileAddressesGeoToMobileProfileGeo", "MobileProfileGeo", value);
                }
            }
        }

        #endregion
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileProfileGeo")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class MobileProfileGeo : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileProfileGeo object.
        /// </summary>
        /// <param name="internalKey">Initial value of InternalKey.</param>
        /// <param name="navigationKey">Initial value of NavigationKey.</param>
        /// <param name="latitude">Initial value of Latitude.</param>
        /// <param name="longitude">Initial value of Longitude.</param>
        public static MobileProfileGeo CreateMobileProfileGeo(global::System.String internalKey, global::System.String navigationKey, global::System.String latitude, global::System.String longitude)
        {
            // Same construction path as the address factory: each value goes through its setter. A
            // null internalKey is therefore skipped by the equality test and does not throw.
            MobileProfileGeo mobileProfileGeo = new MobileProfileGeo();
            mobileProfileGeo.InternalKey = internalKey;
            mobileProfileGeo.NavigationKey = navigationKey;
            // Latitude and Longitude are plain strings, so no numeric parsing or range check
            // happens here; "91.5" would be stored as given.
            mobileProfileGeo.Latitude = latitude;
            mobileProfileGeo.Longitude = longitude;
            // Returned unattached and unrelated. Geo stays null until it is set or until the
            // record is added to an address's Geo collection.
            return mobileProfileGeo;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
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
                // Strings are compared by value, so reassigning an equal key does nothing.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // Non-nullable, like the address key: replacing a non-null key with null
                    // throws a ConstraintException at this point.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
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
                    // Nullable, so null is accepted and can replace an earlier value.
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
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Latitude
        {
            get
            {
                return _Latitude;
            }
            set
            {
                // Changing Latitude raises notifications for Latitude only. Longitude is
                // untouched, so moving a point takes two separate assignments.
                if (_Latitude != value)
                {
                    OnLatitudeChanging(value);
                    ReportPropertyChanging("Latitude");
                    // Stored as given. The text is not checked against the other coordinate or
                    // converted to a number.
                    _Latitude = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Latitude");
                    OnLatitudeChanged();
                }
            }
        }
        private global::System.String _Latitude;
        partial void OnLatitudeChanging(global::System.String value);
        partial void OnLatitudeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Longitude
        {
            get
            {
                return _Longitude;
            }
            set
            {
                // Same guarded sequence as Latitude, with its own hooks.
                if (_Longitude != value)
                {
                    OnLongitudeChanging(value);
                    ReportPropertyChanging("Longitude");
                    // Nullable, so a point may hold one coordinate and not the other.
                    _Longitude = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Longitude");
                    OnLongitudeChanged();
                }
            }
        }
        private global::System.String _Longitude;
        partial void OnLongitudeChanging(global::System.String value);
        partial void OnLongitudeChanged();
    
        #endregion
    
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore()]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileProfileAddressesGeoToMobileProfileGeo", "MobileProfileAddresses")]
        public MobileProfileAddresses Geo
        {
            get
            {
                // This is the single-valued end of the relationship whose collection end is
                // MobileProfileAddresses.Geo; it returns the owning address or null. Both ends
                // name the same relationship, so they read the same state in the relationship
                // manager.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileProfileAddresses>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileProfileAddressesGeoToMobileProfileGeo", "MobileProfileAddresses").Value;
            }
            // Setting an address relates this record to it, and the record then also appears in
            // that address's Geo collection. Assigning null detaches the record from its address.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileProfileAddresses>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileProfileAddressesGeoToMobileProfileGeo", "MobileProfileAddresses").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<MobileProfileAddresses> GeoReference
        {
            get
            {
                // Returns the reference object for the owning address, for the same relationship
                // and role as Geo.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileProfileAddresses>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileProfileAddressesGeoToMobileProfileGeo", "MobileProfileAddresses");
            }
            set
            {
                // Null is ignored; a non-null reference is initialized under this relationship and
                // role, as in the address class.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileProfileAddresses>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileProfileAddressesGeoToMobileProfileGeo", "MobileProfileAddresses", value);
                }
            }
        }

        #endregion
    }

    #endregion

}
