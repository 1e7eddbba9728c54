/*
 * Defines an Entity Framework entity for a photo record linked to one MobileFullProfile; all four
 * of its scalar values are strings. The static factory creates an instance and routes each
 * argument through its property setter. Each setter acts only when the value differs: it reports
 * the pending change, stores the value through StructuralObject.SetValidValue, and then reports it
 * as done. Photos and PhotosReference reach the single profile link that the relationship manager
 * holds under the MobileFullProfilePhotosToMobilePhoto relationship and the MobileFullProfile
 * role.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.ComponentModel;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [DataContract(IsReference=true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobilePhoto")]
    public class MobilePhoto : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobilePhoto object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Value">Initial value of the Value property.</param>
        /// <param name="Type">Initial value of the Type property.</param>
        public static MobilePhoto CreateMobilePhoto(global::System.String InternalKey, global::System.String NavigationKey, global::System.String Value, global::System.String Type)
        {
            MobilePhoto mobilePhoto = new MobilePhoto();
            // A null key is stored without an error here, because the new object's field is
            // already null and the setter's guard sees no change. A null set later over an
            // existing key throws instead.
            mobilePhoto.InternalKey = InternalKey;
            mobilePhoto.NavigationKey = NavigationKey;
            mobilePhoto.Value = Value;
            mobilePhoto.Type = Type;
            // No profile link is set, so Photos stays unset until it is assigned.
            return mobilePhoto;
        }

        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // String != compares content, so rewriting the same text neither stores nor
                // notifies.
                if (_InternalKey != value)
                {
                    // The pending notice is sent before the field changes and the done notice
                    // after it, so a handler of the first notice still sees the old value.
                    ReportPropertyChanging("InternalKey");
                    // False marks the key as not nullable, so SetValidValue throws if it receives
                    // null.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// These fields have no initial values and stay null until a setter stores something.
        /// </summary>
        private global::System.String _InternalKey;
        private global::System.String _NavigationKey;
        private global::System.String _Value;
        private global::System.String _Type;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    // True lets SetValidValue accept null, so this optional value can be cleared.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Value
        {
            get
            {
                return _Value;
            }
            set
            {
                if (_Value != value)
                {
                    ReportPropertyChanging("Value");
                    _Value = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Value");
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("Type");
                    _Type = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Type");
                }
            }
        }

        #endregion
        #region Navigation Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore()]
        [SoapIgnore()]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileFullProfilePhotosToMobilePhoto", "MobileFullProfile")]
        public MobileFullProfile Photos
        {
            // XmlIgnore and SoapIgnore leave this property out of XML and SOAP output, while
            // DataMember keeps it in data contract serialization. Value is null when no profile is
            // linked.
            get { return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFullProfilePhotosToMobilePhoto", "MobileFullProfile").Value; }
            // The relationship name is written here in full and split into two parts in the
            // attribute above, so both must be changed together. Assigning null through Value
            // clears the link.
            set { ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFullProfilePhotosToMobilePhoto", "MobileFullProfile").Value = value; }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMember()]
        public EntityReference<MobileFullProfile> PhotosReference
        {
            // Returns the reference object itself, fetched again from the relationship manager on
            // every call, so callers can work with the link directly.
            get { return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFullProfilePhotosToMobilePhoto", "MobileFullProfile"); }
            set
            {
                // A null assignment is ignored, leaving the current reference unchanged. Any other
                // value is handed to InitializeRelatedReference under the same name and role.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFullProfilePhotosToMobilePhoto", "MobileFullProfile", value);
                }
            }
        }

        #endregion
    }
}
