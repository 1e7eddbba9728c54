using System;
using System.ComponentModel;
using System.Data.EntityClient;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileRelationship")]
    [DataContract(IsReference=true)]
    public partial class MobileRelationship : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new MobileRelationship object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="masterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="subCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="name">Initial value of the Name property.</param>
        /// <param name="relationshipType">Initial value of the RelationshipType property.</param>
        /// <param name="relationshipCode">Initial value of the RelationshipCode property.</param>
        public static MobileRelationship CreateMobileRelationship(global::System.String internalKey, global::System.String navigationKey, global::System.String masterCustomerId, global::System.Int32 subCustomerId, global::System.String name, global::System.String relationshipType, global::System.String relationshipCode)
        {
            MobileRelationship mobileRelationship = new MobileRelationship();
            mobileRelationship.InternalKey = internalKey;
            mobileRelationship.NavigationKey = navigationKey;
            mobileRelationship.MasterCustomerId = masterCustomerId;
            mobileRelationship.SubCustomerId = subCustomerId;
            mobileRelationship.Name = name;
            mobileRelationship.RelationshipType = relationshipType;
            mobileRelationship.RelationshipCode = relationshipCode;
            return mobileRelationship;
        }

        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// Unique Internal Key.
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
        /// Identifies how the system navigates to an appropriate processing service in the middle tier.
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
        public global::System.String MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                if (_MasterCustomerId != value)
                {
                    OnMasterCustomerIdChanging(value);
                    ReportPropertyChanging("MasterCustomerId");
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                    OnMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _MasterCustomerId;
        partial void OnMasterCustomerIdChanging(global::System.String value);
        partial void OnMasterCustomerIdChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Int32? SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                if (_SubCustomerId != value)
                {
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _SubCustomerId;
        partial void OnSubCustomerIdChanging(Nullable<global::System.Int32> value);
        partial void OnSubCustomerIdChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Name
        {
            get
            {
                return _Name;
            }
            set
            {
                if (_Name != value)
                {
                    OnNameChanging(value);
                    ReportPropertyChanging("Name");
                    _Name = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Name");
                    OnNameChanged();
                }
            }
        }
        private global::System.String _Name;
        partial void OnNameChanging(global::System.String value);
        partial void OnNameChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String RelationshipType
        {
            get
            {
                return _RelationshipType;
            }
            set
            {
                if (_RelationshipType != value)
                {
                    OnRelationshipTypeChanging(value);
                    ReportPropertyChanging("RelationshipType");
                    _RelationshipType = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RelationshipType");
                    OnRelationshipTypeChanged();
                }
            }
        }
        private global::System.String _RelationshipType;
        partial void OnRelationshipTypeChanging(global::System.String value);
        partial void OnRelationshipTypeChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String RelationshipCode
        {
            get
            {
                return _RelationshipCode;
            }
            set
            {
                if (_RelationshipCode != value)
                {
                    OnRelationshipCodeChanging(value);
                    ReportPropertyChanging("RelationshipCode");
                    _RelationshipCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RelationshipCode");
                    OnRelationshipCodeChanged();
                }
            }
        }
        private global::System.String _RelationshipCode;
        partial void OnRelationshipCodeChanging(global::System.String value);
        partial void OnRelationshipCodeChanged();

        #endregion

    
        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore()]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetRelationshipsOutputRelationshipsToMobileRelationship", "MobileGetRelationshipsOutput")]
        public global::Milerel.DataServices.EF.Model.Base.DataModel.MobileGetRelationshipsOutput Relationships
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileGetRelationshipsOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetRelationshipsOutputRelationshipsToMobileRelationship", "MobileGetRelationshipsOutput").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileGetRelationshipsOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetRelationshipsOutputRelationshipsToMobileRelationship", "MobileGetRelationshipsOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileGetRelationshipsOutput> RelationshipsReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileGetRelationshipsOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetRelationshipsOutputRelationshipsToMobileRelationship", "MobileGetRelationshipsOutput");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileGetRelationshipsOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetRelationshipsOutputRelationshipsToMobileRelationship", "MobileGetRelationshipsOutput", value);
                }
            }
        }
       #endregion

    }
    
    #endregion

    
}
