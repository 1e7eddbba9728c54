/*
 * Holds one photo record of an Entity Framework object model: a required string key, three
 * optional strings and a link to a single MobileFullProfile through the
 * MobileFullProfilePhotosToMobilePhoto relationship. The factory fills a new instance through the
 * setters. Each setter reports the change to the inherited change tracking around a validated
 * write, with partial hooks before and after. The Photos and PhotosReference properties share one
 * EntityReference: the first exposes the related profile and the second the reference object.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities

    #region MobilePhoto
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Serializable]
    [global::System.Data.Objects.DataClasses.EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobilePhoto")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public partial class MobilePhoto : Milerel.DataServices.Common.Interfaces.BusinessEntity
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
            // Goes through the setters, so change reports fire during construction. Since the
            // fields start null, a null argument makes the matching setter skip its body, so
            // nothing is reported or checked for it.
            MobilePhoto mobilePhoto = new MobilePhoto();
            mobilePhoto.InternalKey = InternalKey;
            mobilePhoto.NavigationKey = NavigationKey;
            mobilePhoto.Value = Value;
            mobilePhoto.Type = Type;
            return mobilePhoto;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // Equal strings, compared by content, skip the sequence, so only a real change is
                // reported.
                if (_InternalKey != value)
                {
                    // The partial hook runs before the report and the write, so an implementation
                    // sees the old value and the proposed one; without an implementation the call
                    // does nothing.
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // With false as the nullability argument, SetValidValue throws when a null key
                    // reaches it, so the old key stays and the Changed report and hook are
                    // skipped.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    // Runs after the write and the Changed report, so a hook implementation reads
                    // the new key.
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Entity key field; null on a new object until a non-null string is stored.
        /// </summary>
        private global::System.String _InternalKey;
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    // True allows null, matching IsNullable=true, so NavigationKey, Value and Type
                    // can each be cleared to null.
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
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnValueChanging(value);
                    ReportPropertyChanging("Value");
                    _Value = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Value");
                    OnValueChanged();
                }
            }
        }
        private global::System.String _Value;
        partial void OnValueChanging(global::System.String value);
        partial void OnValueChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Type
        {
            get
            {
                return _Type;
            }
            set
            {
                // Type follows the same rule as Value: any changed string, null included, is
                // reported and stored.
                if (_Type != value)
                {
                    OnTypeChanging(value);
                    ReportPropertyChanging("Type");
                    _Type = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Type");
                    OnTypeChanged();
                }
            }
        }
        private global::System.String _Type;
        partial void OnTypeChanging(global::System.String value);
        partial void OnTypeChanged();

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileFullProfilePhotosToMobilePhoto", "MobileFullProfile")]
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        public Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfile Photos
        {
            get
            {
                // Gets the EntityReference for the MobileFullProfile role of the relationship
                // named in the attribute, whose strings this call must match, and returns its
                // Value: the linked profile, or null when none is linked. XmlIgnore and SoapIgnore
                // leave it out of XML and SOAP output, while DataMember keeps it in the
                // DataContract form.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfilePhotosToMobilePhoto", "MobileFullProfile").Value;
            }
            // Sets the same reference's Value: a profile links this photo to it, and null unlinks
            // it.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfilePhotosToMobilePhoto", "MobileFullProfile").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfile> PhotosReference
        {
            get
            {
                // Returns the reference object that Photos reads and writes through, giving
                // callers the relationship itself.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfilePhotosToMobilePhoto", "MobileFullProfile");
            }
            set
            {
                // Null is ignored and the current reference stays. A non-null reference goes to
                // InitializeRelatedReference and becomes this end's reference, which lets
                // DataContract deserialization, enabled by DataMember above, supply it.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfilePhotosToMobilePhoto", "MobileFullProfile", value);
                }
            }
        }

        #endregion
    }
    #endregion

    #endregion
}
