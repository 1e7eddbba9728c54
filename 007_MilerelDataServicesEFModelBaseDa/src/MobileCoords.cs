/*
 * Defines an Entity Framework entity holding a string key, an optional NavigationKey string and a
 * Cords string, plus a Coords navigation property to a MobileFloorPlan. The factory sets the three
 * strings through their setters. Each setter reports the change around a SetValidValue store, and
 * only when the value differs. The floor plan link is kept in the RelationshipManager reached
 * through IEntityWithRelationships, not in a field.
 */
using System;
using System.ComponentModel;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileCoords")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class MobileCoords : BusinessEntity
    {
        /// <summary>
        /// The floor plan navigation is not set here; assign Coords or CoordsReference afterwards.
        /// A null InternalKey argument is skipped by the setter's equality check, so it does not
        /// throw.
        /// </summary>
        public static MobileCoords CreateMobileCoords(global::System.String InternalKey, global::System.String NavigationKey, global::System.String Cords)
        {
            MobileCoords mobileCoords = new MobileCoords();
            mobileCoords.InternalKey = InternalKey;
            mobileCoords.NavigationKey = NavigationKey;
            mobileCoords.Cords = Cords;
            return mobileCoords;
        }

        private string _InternalKey;
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // false here makes SetValidValue throw a ConstraintException when a non-null
                    // key is replaced with null.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
    
        private string _NavigationKey;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public String NavigationKey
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
    
        /// <summary>
        /// Cords is a scalar string, while Coords further down is the floor plan navigation; the
        /// names differ by one letter, so check which one a change touches. The string is stored
        /// without parsing.
        /// </summary>
        private string _Cords;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public String Cords
        {
            get
            {
                return _Cords;
            }
            set
            {
                // Ordinal string comparison, so assigning the same text again raises no change
                // reports.
                if (_Cords != value)
                {
                    ReportPropertyChanging("Cords");
                    _Cords = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Cords");
                }
            }
        }

        /// <summary>
        /// Excluded from XML and SOAP output but kept for data-contract serialization. The
        /// relationship name used in both accessors must match this attribute's.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileFloorPlanCoordsToMobileCoords", "MobileFloorPlan")]
        public MobileFloorPlan Coords
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileFloorPlan>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFloorPlanCoordsToMobileCoords", "MobileFloorPlan").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileFloorPlan>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFloorPlanCoordsToMobileCoords", "MobileFloorPlan").Value = value;
            }
        }

        [Browsable(false)]
        [DataMemberAttribute()]
        public EntityReference<MobileFloorPlan> CoordsReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileFloorPlan>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFloorPlanCoordsToMobileCoords", "MobileFloorPlan");
            }
            set
            {
                // Null is ignored, leaving the current reference; a non-null reference is
                // initialized for this relationship and role.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileFloorPlan>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFloorPlanCoordsToMobileCoords", "MobileFloorPlan", value);
                }
            }
        }
    }
}
