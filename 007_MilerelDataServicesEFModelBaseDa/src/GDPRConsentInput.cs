/*
 * Defines an Entity Framework entity that carries a consent request: a required string key, an
 * optional navigation string, and a collection of GDPRConsentData reached through the relationship
 * manager. Each scalar setter returns early when the value is unchanged. Otherwise it runs a
 * partial pre-change hook, reports the change to the tracker, stores the validated value, reports
 * completion and runs a partial post-change hook. The static factory goes through those setters,
 * so new objects get the same validation and notifications.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Schema;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.Base.DataModel {
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GDPRConsentInput")]
    [DataContractAttribute(IsReference=true)]
    public partial class GDPRConsentInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity {
        
        #region Factory Method
        
        /// <summary>
        /// Create a new GDPRConsentInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        public static GDPRConsentInput CreateGDPRConsentInput(global::System.String InternalKey, global::System.String NavigationKey) {
            // Creation goes through the public setters, not the fields, so a null InternalKey
            // throws from SetValidValue before NavigationKey is assigned.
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey {
            get {
                return _InternalKey;
            }
            set {
                // String inequality compares contents, so assigning an equal string, or null over
                // null, skips the hooks and change reporting entirely.
                if (_InternalKey != value) {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue reject null with a ConstraintException,
                    // keeping the non-nullable entity key; ReportPropertyChanging has already run
                    // by then.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        /// <summary>
        /// Partial hooks: if no part of the class implements them, the calls in the setter do
        /// nothing; the Changing hook sees the incoming value while the field still holds the old
        /// one.
        /// </summary>
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String NavigationKey {
            get {
                return _NavigationKey;
            }
            set {
                if (_NavigationKey != value) {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // True here permits null, matching IsNullable=true, so NavigationKey can be
                    // cleared.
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
        [XmlArrayItemAttribute(ElementName="GDPRConsentData", Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.GDPRConsentData))]
        [SoapIgnore()]
        [XmlArray(ElementName="Consents")]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GDPRConsentInputConsentsToGDPRConsentData", "GDPRConsentData")]
        public EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.GDPRConsentData> Consents {
            get {
                // The collection is not kept in a field: each read asks the relationship manager
                // for the end named by this relationship and the GDPRConsentData role, so it
                // reflects whatever that manager tracks.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.GDPRConsentData>("Milerel.DataServices.EF.Model.Base.DataModel.GDPRConsentInputConsentsToGDPRConsentData", "GDPRConsentData");
            }
            set {
                // A null assignment is silently ignored; a non-null collection, such as one built
                // when deserializing the Consents XML array or data contract, is attached as this
                // end of the relationship.
                if ((value != null)) {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.GDPRConsentData>("Milerel.DataServices.EF.Model.Base.DataModel.GDPRConsentInputConsentsToGDPRConsentData", "GDPRConsentData", value);
                }
            }
        }
        #endregion
    }
}
