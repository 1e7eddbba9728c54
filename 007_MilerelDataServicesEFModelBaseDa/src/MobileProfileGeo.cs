/*
 * Defines the MobileProfileGeo entity: a latitude and longitude pair kept as strings and linked
 * back to one MobileProfileAddresses row. The static factory assigns each value through its public
 * setter, so every value passes the same validation and change reporting as a later edit. Its only
 * navigation property is the other end of the association that MobileProfileAddresses exposes as
 * its Geo collection.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    using System;
    using System.ComponentModel;
    using System.Data.EntityClient;
    using System.Data.Objects;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    using Milerel.DataServices.Common.Interfaces;

    [DataContract(IsReference = true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileProfileGeo")]
    public partial class MobileProfileGeo : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileProfileGeo object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="latitude">Initial value of the Latitude property.</param>
        /// <param name="longitude">Initial value of the Longitude property.</param>
        public static MobileProfileGeo CreateMobileProfileGeo(global::System.String internalKey, global::System.String navigationKey, global::System.String latitude, global::System.String longitude)
        {
            // Starts from all-null fields. A null argument matches the current value and skips its
            // setter, so a null internalKey does not throw here.
            MobileProfileGeo mobileProfileGeo = new MobileProfileGeo();
            mobileProfileGeo.InternalKey = internalKey;
            mobileProfileGeo.NavigationKey = navigationKey;
            mobileProfileGeo.Latitude = latitude;
            mobileProfileGeo.Longitude = longitude;
            return mobileProfileGeo;
        }

        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// InternalKey is the sole key property and non-nullable, as in the address entity.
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
                // Equal string contents skip the whole notification sequence. The Changing hook
                // sees the incoming value before the field changes.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // SetValidValue with false throws on null. Clearing the key of an object that
                    // already has one fails, and the old value stays.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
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
        /// Latitude and Longitude are free strings. No parsing, numeric range check or check that
        /// they are set together is done in this class.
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
                if (_Latitude != value)
                {
                    OnLatitudeChanging(value);
                    ReportPropertyChanging("Latitude");
                    _Latitude = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Latitude");
                    OnLatitudeChanged();
                }
            }
        }
        private global::System.String _Latitude;
        partial void OnLatitudeChanging(global::System.String value);
        partial void OnLatitudeChanged();
    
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
                if (_Longitude != value)
                {
                    OnLongitudeChanging(value);
                    ReportPropertyChanging("Longitude");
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
        /// The property is named Geo, but it holds the owning MobileProfileAddresses, not a point.
        /// It reads and writes the same association as MobileProfileAddresses.Geo from the opposite
        /// end, so setting it also puts this point into that address's collection. XmlIgnore keeps
        /// XML serialization from looping back to the address.
        /// </summary>
        [DataMemberAttribute()]
        [XmlIgnore]
        [SoapIgnore]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileProfileAddressesGeoToMobileProfileGeo", "MobileProfileAddresses")]
        public Milerel.DataServices.EF.Model.Base.DataModel.MobileProfileAddresses Geo
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileProfileAddresses>("Milerel.DataServices.EF.Model.Base.DataModel.MobileProfileAddressesGeoToMobileProfileGeo", "MobileProfileAddresses").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileProfileAddresses>("Milerel.DataServices.EF.Model.Base.DataModel.MobileProfileAddressesGeoToMobileProfileGeo", "MobileProfileAddresses").Value = value;
            }
        }
        /// <summary>
        /// EntityReference wrapper for the owning address. It is hidden from designers and exposed
        /// for loading the owner or reading its key.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileProfileAddresses> GeoReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileProfileAddresses>("Milerel.DataServices.EF.Model.Base.DataModel.MobileProfileAddressesGeoToMobileProfileGeo", "MobileProfileAddresses");
            }
            set
            {
                // A null assignment is ignored, leaving the current reference in place. A non-null
                // value is initialized as the reference for the association end.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileProfileAddresses>("Milerel.DataServices.EF.Model.Base.DataModel.MobileProfileAddressesGeoToMobileProfileGeo", "MobileProfileAddresses", value);
                }
            }
        }

        #endregion
    }
}
