using System;
using System.Data.Objects.DataClasses;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
	#region Entities
	
	/// <summary>
	/// No Metadata documentation available.
	/// </summary>
	[global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
	[global::System.Serializable()]
	[global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileFloorPlan")]
	public partial class MobileFloorPlan : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new MobileFloorPlan object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Image">Initial value of the Image property.</param>
        /// <param name="Room">Initial value of the Room property.</param>
        public static MobileFloorPlan CreateMobileFloorPlan(global::System.String InternalKey, global::System.String NavigationKey, global::System.String Image, global::System.String Room)
        {
            MobileFloorPlan mobileFloorPlan = new MobileFloorPlan();
            mobileFloorPlan.InternalKey = InternalKey;
            mobileFloorPlan.NavigationKey = NavigationKey;
            mobileFloorPlan.Image = Image;
            mobileFloorPlan.Room = Room;
            return mobileFloorPlan;
        }

        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata documentation available.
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
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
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
        /// No Metadata documentation available.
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
        /// No Metadata documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Image
        {
            get
            {
                return _Image;
            }
            set
            {
                if (_Image != value)
                {
                    OnImageChanging(value);
                    ReportPropertyChanging("Image");
                    _Image = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Image");
                    OnImageChanged();
                }
            }
        }
        private global::System.String _Image;
        partial void OnImageChanging(global::System.String value);
        partial void OnImageChanged();
    
        /// <summary>
        /// No Metadata documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Room
        {
            get
            {
                return _Room;
            }
            set
            {
                if (_Room != value)
                {
                    OnRoomChanging(value);
                    ReportPropertyChanging("Room");
                    _Room = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Room");
                    OnRoomChanged();
                }
            }
        }
        private global::System.String _Room;
        partial void OnRoomChanging(global::System.String value);
        partial void OnRoomChanged();

        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// No Metadata documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlArrayAttribute("Coords")]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName = "MobileCoords", Type = typeof(MobileCoords))]
        [global::System.Xml.Serialization.SoapIgnore()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileFloorPlanCoordsToMobileCoords", "MobileCoords")]
        public global::System.Data.Objects.DataClasses.EntityCollection<MobileCoords> Coords
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileCoords>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFloorPlanCoordsToMobileCoords", "MobileCoords");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileCoords>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFloorPlanCoordsToMobileCoords", "MobileCoords", value);
                }
            }
        }
        /// <summary>
        /// No Metadata documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnore()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileSessionFloorPlanToMobileFloorPlan", "MobileSession")]
        public MobileSession FloorPlan
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileSession>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileSessionFloorPlanToMobileFloorPlan", "MobileSession").Value;
            }
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileSession>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileSessionFloorPlanToMobileFloorPlan", "MobileSession").Value = value;
            }
        }
        /// <summary>
        /// No Metadata documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.BrowsableAttribute(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<MobileSession> FloorPlanReference
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileSession>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileSessionFloorPlanToMobileFloorPlan", "MobileSession");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileSession>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileSessionFloorPlanToMobileFloorPlan", "MobileSession", value);
                }
            }
        }

        #endregion
    }

    #endregion

}
