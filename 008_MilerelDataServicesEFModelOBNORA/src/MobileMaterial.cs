/*
 * Holds one material record as an Entity Framework entity: a key, a navigation string, a numeric
 * Id, title, description, URL, a session number and a session name. Each record links to at most
 * one MobileIEvents and one MobileMeetingSession. Scalar values sit in private fields behind
 * setters that ignore unchanged assignments and wrap real changes in changing and changed reports
 * around StructuralObject.SetValidValue. The links have no fields of their own. Every navigation
 * getter and setter asks the entity's RelationshipManager for the reference by full relationship
 * name and role. The object property and its Reference property over the same link therefore share
 * one reference.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileMaterial")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class MobileMaterial : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new MobileMaterial object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="id">Initial value of the Id property.</param>
        /// <param name="title">Initial value of the Title property.</param>
        /// <param name="description">Initial value of the Description property.</param>
        /// <param name="uRL">Initial value of the URL property.</param>
        /// <param name="sessionId">Initial value of the SessionId property.</param>
        /// <param name="sessionName">Initial value of the SessionName property.</param>
        public static MobileMaterial CreateMobileMaterial(global::System.String internalKey, global::System.String navigationKey, global::System.Int32 id, global::System.String title, global::System.String description, global::System.String uRL, global::System.Int32 sessionId, global::System.String sessionName)
        {
            // All eight values pass through the setters in parameter order. The two int parameters
            // are non-nullable, so Id and SessionId always come out set, with 0 stored as 0. No
            // relationship is assigned here, so neither link is set by the factory.
            MobileMaterial mobileMaterial = new MobileMaterial();
            mobileMaterial.InternalKey = internalKey;
            mobileMaterial.NavigationKey = navigationKey;
            mobileMaterial.Id = id;
            mobileMaterial.Title = title;
            mobileMaterial.Description = description;
            mobileMaterial.URL = uRL;
            mobileMaterial.SessionId = sessionId;
            mobileMaterial.SessionName = sessionName;
            return mobileMaterial;
        }

        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// BusinessEntity Primary Key - Property wrapper for _InternalKey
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
                // String inequality compares content, so repeating the same key text is silent.
                // Only a different key, or a move between null and a value, is reported.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // Non-nullable by the false argument, matching the key attribute. A null
                    // replacing a stored key is refused by SetValidValue.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
        /// <summary>
        /// BusinessEntity Column for Navigation - Property wrapper for _NavigationKey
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
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> Id
        {
            get
            {
                return _Id;
            }
            set
            {
                global::System.Int32? sourceValue = value;
                global::System.Int32? destinationValue = _Id;
                // A change is counted when the values differ or when only one side is null. For
                // null to 0, both defaults are 0 but HasValue differs, so it is reported. For 12
                // to 12 nothing happens.
                if (!(sourceValue.GetValueOrDefault() == destinationValue.GetValueOrDefault() && sourceValue.HasValue == destinationValue.HasValue))
                {
                    ReportPropertyChanging("Id");
                    _Id = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Id");
                }
            }
        }
        private Nullable<global::System.Int32> _Id;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Title
        {
            get
            {
                return _Title;
            }
            set
            {
                // Title, Description, URL and SessionName share this content comparison and pass
                // true to SetValidValue, so each of them accepts null as a stored value.
                if (_Title != value)
                {
                    ReportPropertyChanging("Title");
                    _Title = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Title");
                }
            }
        }
        private global::System.String _Title;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Description
        {
            get
            {
                return _Description;
            }
            set
            {
                if (_Description != value)
                {
                    ReportPropertyChanging("Description");
                    _Description = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                }
            }
        }
        private global::System.String _Description;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String URL
        {
            get
            {
                return _URL;
            }
            set
            {
                // Assigning the same URL text a second time produces no notifications, because the
                // comparison finds the strings equal.
                if (_URL != value)
                {
                    ReportPropertyChanging("URL");
                    _URL = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("URL");
                }
            }
        }
        private global::System.String _URL;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> SessionId
        {
            get
            {
                return _SessionId;
            }
            set
            {
                global::System.Int32? sourceValue = value;
                global::System.Int32? destinationValue = _SessionId;
                // Uses the same two-part test as Id: 5 to null differs on HasValue and is
                // reported, while null to null is skipped.
                if (!(sourceValue.GetValueOrDefault() == destinationValue.GetValueOrDefault() && sourceValue.HasValue == destinationValue.HasValue))
                {
                    ReportPropertyChanging("SessionId");
                    _SessionId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SessionId");
                }
            }
        }
        private Nullable<global::System.Int32> _SessionId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SessionName
        {
            get
            {
                return _SessionName;
            }
            set
            {
                if (_SessionName != value)
                {
                    ReportPropertyChanging("SessionName");
                    _SessionName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SessionName");
                }
            }
        }
        private global::System.String _SessionName;

        #endregion
        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileIEventsMaterialListToMobileMaterial", "MobileIEvents")]
        public MobileIEvents MaterialList
        {
            get
            {
                // Returns the Value of the reference that RelationshipManager finds by full
                // relationship name and role. The full name is the attribute's namespace and
                // relationship name joined by a dot. The role is the attribute's third argument,
                // so these strings must stay in step with the attribute.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileIEvents>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileIEventsMaterialListToMobileMaterial", "MobileIEvents").Value;
            }
            // Assigning a MobileIEvents relinks this material through the same reference object
            // that MaterialListReference returns. Assigning null clears the link.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileIEvents>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileIEventsMaterialListToMobileMaterial", "MobileIEvents").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<MobileIEvents> MaterialListReference
        {
            get
            {
                // Hands back the reference object itself rather than its Value, so callers can
                // reach the link's state without reading or changing the related entity.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileIEvents>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileIEventsMaterialListToMobileMaterial", "MobileIEvents");
            }
            set
            {
                // A null assignment is ignored and the existing reference stays in place. Only a
                // non-null reference reaches InitializeRelatedReference under this link's name and
                // role.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileIEvents>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileIEventsMaterialListToMobileMaterial", "MobileIEvents", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileMeetingSessionMaterialsToMobileMaterial", "MobileMeetingSession")]
        public MobileMeetingSession Materials
        {
            get
            {
                // Yields a single MobileMeetingSession through the relationship and role named in
                // the attribute above. The full relationship name here must match that attribute's
                // namespace and name.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileMeetingSession>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMeetingSessionMaterialsToMobileMaterial", "MobileMeetingSession").Value;
            }
            // Writes the reference's Value, so assigning a session replaces any current one and
            // null removes it. The change is shared with MaterialsReference.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileMeetingSession>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMeetingSessionMaterialsToMobileMaterial", "MobileMeetingSession").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<MobileMeetingSession> MaterialsReference
        {
            get
            {
                // Returns the same reference object whose Value backs Materials, looked up with
                // identical name and role strings.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileMeetingSession>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMeetingSessionMaterialsToMobileMaterial", "MobileMeetingSession");
            }
            set
            {
                // Null is ignored, which keeps the current reference rather than dropping it. A
                // non-null reference is initialized under the session relationship.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileMeetingSession>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMeetingSessionMaterialsToMobileMaterial", "MobileMeetingSession", value);
                }
            }
        }

        #endregion
    }
    
    #endregion
    
}
