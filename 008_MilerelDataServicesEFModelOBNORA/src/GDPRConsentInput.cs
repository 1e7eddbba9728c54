/*
 * Groups consent entries as a change-tracked Entity Framework object keyed by InternalKey. Its
 * Consents collection is the many side of the association whose single end each GDPRConsentData
 * exposes as its own Consents property. Adding an item here and setting that item's Consents to
 * this input change the same relationship, so each side reflects the other.
 */
using System;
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
    [DataContract(IsReference=true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GDPRConsentInput")]
    public partial class GDPRConsentInput : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GDPRConsentInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        public static GDPRConsentInput CreateGDPRConsentInput(global::System.String InternalKey, global::System.String NavigationKey)
        {
            // Sets only the two keys. Consents starts empty, and a null InternalKey equals the
            // initial null, so that setter skips its body without applying the non-null check.
            GDPRConsentInput gDPRConsentInput = new GDPRConsentInput();
            gDPRConsentInput.InternalKey = InternalKey;
            gDPRConsentInput.NavigationKey = NavigationKey;
            return gDPRConsentInput;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // Content comparison, so reassigning an equal key string fires nothing.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // False rejects null for the entity key; it throws here after the Changing
                    // report, and the old key stays in the field.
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
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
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
                    // Nullable: true lets null through.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();

        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("Consents")]
        [XmlArrayItem("GDPRConsentData", Type = typeof(GDPRConsentData))]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GDPRConsentInputConsentsToGDPRConsentData", "GDPRConsentData")]
        public EntityCollection<GDPRConsentData> Consents
        {
            get
            {
                // Returns the relationship manager's collection for the GDPRConsentData role, not
                // a copy, so adding or removing items changes the relationship itself. XML
                // serialization writes it as a Consents element holding one GDPRConsentData
                // element per item.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<GDPRConsentData>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GDPRConsentInputConsentsToGDPRConsentData", "GDPRConsentData");
            }
            set
            {
                // A null assignment is ignored and the existing collection stays. A non-null
                // collection is attached to this entity's relationship manager, as a deserializer
                // does when restoring the member.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<GDPRConsentData>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GDPRConsentInputConsentsToGDPRConsentData", "GDPRConsentData", value);
                }
            }
        }

        #endregion
    }

    #endregion
}
