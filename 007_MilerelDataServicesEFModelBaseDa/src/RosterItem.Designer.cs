using System;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="RosterItem")]
    public class RosterItem : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new RosterItem object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="CustomerSegmentId">Initial value of the CustomerSegmentId property.</param>
        /// <param name="OrganizationId">Initial value of the OrganizationId property.</param>
        /// <param name="OrganizationUnitId">Initial value of the OrganizationUnitId property.</param>
        /// <param name="City">Initial value of the City property.</param>
        /// <param name="CountryCode">Initial value of the CountryCode property.</param>
        /// <param name="CountryDescription">Initial value of the CountryDescription property.</param>
        /// <param name="EmployerMasterCustomerId">Initial value of the EmployerMasterCustomerId property.</param>
        /// <param name="EmployerSubCustomerId">Initial value of the EmployerSubCustomerId property.</param>
        /// <param name="FirstName">Initial value of the FirstName property.</param>
        /// <param name="FormattedAddress">Initial value of the FormattedAddress property.</param>
        /// <param name="LastName">Initial value of the LastName property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="Name">Initial value of the Name property.</param>
        /// <param name="PostalCode">Initial value of the PostalCode property.</param>
        /// <param name="PrimaryEmailAddress">Initial value of the PrimaryEmailAddress property.</param>
        /// <param name="PrimaryJobTitle">Initial value of the PrimaryJobTitle property.</param>
        /// <param name="PrimaryPhone">Initial value of the PrimaryPhone property.</param>
        /// <param name="RelationshipCode">Initial value of the RelationshipCode property.</param>
        /// <param name="State">Initial value of the State property.</param>
        /// <param name="Status">Initial value of the Status property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="SegmentLinkId1">Initial value of the SegmentLinkId1 property.</param>
        public static RosterItem CreateRosterItem(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 CustomerSegmentId, global::System.String OrganizationId, global::System.String OrganizationUnitId, global::System.String City, global::System.String CountryCode, global::System.String CountryDescription, global::System.String EmployerMasterCustomerId, global::System.Int32 EmployerSubCustomerId, global::System.String FirstName, global::System.String FormattedAddress, global::System.String LastName, global::System.String MasterCustomerId, global::System.String Name, global::System.String PostalCode, global::System.String PrimaryEmailAddress, global::System.String PrimaryJobTitle, global::System.String PrimaryPhone, global::System.String RelationshipCode, global::System.String State, global::System.String Status, global::System.Int32 SubCustomerId, global::System.String SegmentLinkId1)
        {
            RosterItem rosterItem = new RosterItem();
            rosterItem.InternalKey = InternalKey;
            rosterItem.NavigationKey = NavigationKey;
            rosterItem.CustomerSegmentId = CustomerSegmentId;
            rosterItem.OrganizationId = OrganizationId;
            rosterItem.OrganizationUnitId = OrganizationUnitId;
            rosterItem.City = City;
            rosterItem.CountryCode = CountryCode;
            rosterItem.CountryDescription = CountryDescription;
            rosterItem.EmployerMasterCustomerId = EmployerMasterCustomerId;
            rosterItem.EmployerSubCustomerId = EmployerSubCustomerId;
            rosterItem.FirstName = FirstName;
            rosterItem.FormattedAddress = FormattedAddress;
            rosterItem.LastName = LastName;
            rosterItem.MasterCustomerId = MasterCustomerId;
            rosterItem.Name = Name;
            rosterItem.PostalCode = PostalCode;
            rosterItem.PrimaryEmailAddress = PrimaryEmailAddress;
            rosterItem.PrimaryJobTitle = PrimaryJobTitle;
            rosterItem.PrimaryPhone = PrimaryPhone;
            rosterItem.RelationshipCode = RelationshipCode;
            rosterItem.State = State;
            rosterItem.Status = Status;
            rosterItem.SubCustomerId = SubCustomerId;
            rosterItem.SegmentLinkId1 = SegmentLinkId1;
            return rosterItem;
        }

        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int64> CustomerSegmentId
        {
            get
            {
                return _CustomerSegmentId;
            }
            set
            {
                if (_CustomerSegmentId != value)
                {
                    ReportPropertyChanging("CustomerSegmentId");
                    _CustomerSegmentId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CustomerSegmentId");
                }
            }
        }
        private Nullable<global::System.Int64> _CustomerSegmentId;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String OrganizationId
        {
            get
            {
                return _OrganizationId;
            }
            set
            {
                if (_OrganizationId != value)
                {
                    ReportPropertyChanging("OrganizationId");
                    _OrganizationId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrganizationId");
                }
            }
        }
        private global::System.String _OrganizationId;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String OrganizationUnitId
        {
            get
            {
                return _OrganizationUnitId;
            }
            set
            {
                if (_OrganizationUnitId != value)
                {
                    ReportPropertyChanging("OrganizationUnitId");
                    _OrganizationUnitId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrganizationUnitId");
                }
            }
        }
        private global::System.String _OrganizationUnitId;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String City
        {
            get
            {
                return _City;
            }
            set
            {
                if (_City != value)
                {
                    ReportPropertyChanging("City");
                    _City = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("City");
                }
            }
        }
        private global::System.String _City;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CountryCode
        {
            get
            {
                return _CountryCode;
            }
            set
            {
                if (_CountryCode != value)
                {
                    ReportPropertyChanging("CountryCode");
                    _CountryCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CountryCode");
                }
            }
        }
        private global::System.String _CountryCode;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CountryDescription
        {
            get
            {
                return _CountryDescription;
            }
            set
            {
                if (_CountryDescription != value)
                {
                    ReportPropertyChanging("CountryDescription");
                    _CountryDescription = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CountryDescription");
                }
            }
        }
        private global::System.String _CountryDescription;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String EmployerMasterCustomerId
        {
            get
            {
                return _EmployerMasterCustomerId;
            }
            set
            {
                if (_EmployerMasterCustomerId != value)
                {
                    ReportPropertyChanging("EmployerMasterCustomerId");
                    _EmployerMasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EmployerMasterCustomerId");
                }
            }
        }
        private global::System.String _EmployerMasterCustomerId;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int32> EmployerSubCustomerId
        {
            get
            {
                return _EmployerSubCustomerId;
            }
            set
            {
                if (_EmployerSubCustomerId != value)
                {
                    ReportPropertyChanging("EmployerSubCustomerId");
                    _EmployerSubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EmployerSubCustomerId");
                }
            }
        }
        private Nullable<global::System.Int32> _EmployerSubCustomerId;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String FirstName
        {
            get
            {
                return _FirstName;
            }
            set
            {
                if (_FirstName != value)
                {
                    ReportPropertyChanging("FirstName");
                    _FirstName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FirstName");
                }
            }
        }
        private global::System.String _FirstName;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String FormattedAddress
        {
            get
            {
                return _FormattedAddress;
            }
            set
            {
                if (_FormattedAddress != value)
                {
                    ReportPropertyChanging("FormattedAddress");
                    _FormattedAddress = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FormattedAddress");
                }
            }
        }
        private global::System.String _FormattedAddress;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String LastName
        {
            get
            {
                return _LastName;
            }
            set
            {
                if (_LastName != value)
                {
                    ReportPropertyChanging("LastName");
                    _LastName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LastName");
                }
            }
        }
        private global::System.String _LastName;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    ReportPropertyChanging("MasterCustomerId");
                    _MasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        private global::System.String _MasterCustomerId;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    ReportPropertyChanging("Name");
                    _Name = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Name");
                }
            }
        }
        private global::System.String _Name;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String PostalCode
        {
            get
            {
                return _PostalCode;
            }
            set
            {
                if (_PostalCode != value)
                {
                    ReportPropertyChanging("PostalCode");
                    _PostalCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PostalCode");
                }
            }
        }
        private global::System.String _PostalCode;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String PrimaryEmailAddress
        {
            get
            {
                return _PrimaryEmailAddress;
            }
            set
            {
                if (_PrimaryEmailAddress != value)
                {
                    ReportPropertyChanging("PrimaryEmailAddress");
                    _PrimaryEmailAddress = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PrimaryEmailAddress");
                }
            }
        }
        private global::System.String _PrimaryEmailAddress;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String PrimaryJobTitle
        {
            get
            {
                return _PrimaryJobTitle;
            }
            set
            {
                if (_PrimaryJobTitle != value)
                {
                    ReportPropertyChanging("PrimaryJobTitle");
                    _PrimaryJobTitle = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PrimaryJobTitle");
                }
            }
        }
        private global::System.String _PrimaryJobTitle;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String PrimaryPhone
        {
            get
            {
                return _PrimaryPhone;
            }
            set
            {
                if (_PrimaryPhone != value)
                {
                    ReportPropertyChanging("PrimaryPhone");
                    _PrimaryPhone = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PrimaryPhone");
                }
            }
        }
        private global::System.String _PrimaryPhone;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    ReportPropertyChanging("RelationshipCode");
                    _RelationshipCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RelationshipCode");
                }
            }
        }
        private global::System.String _RelationshipCode;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String State
        {
            get
            {
                return _State;
            }
            set
            {
                if (_State != value)
                {
                    ReportPropertyChanging("State");
                    _State = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("State");
                }
            }
        }
        private global::System.String _State;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Status
        {
            get
            {
                return _Status;
            }
            set
            {
                if (_Status != value)
                {
                    ReportPropertyChanging("Status");
                    _Status = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Status");
                }
            }
        }
        private global::System.String _Status;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int32> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                if (_SubCustomerId != value)
                {
                    ReportPropertyChanging("SubCustomerId");
                    _SubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        private Nullable<global::System.Int32> _SubCustomerId;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SegmentLinkId1
        {
            get
            {
                return _SegmentLinkId1;
            }
            set
            {
                if (_SegmentLinkId1 != value)
                {
                    ReportPropertyChanging("SegmentLinkId1");
                    _SegmentLinkId1 = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentLinkId1");
                }
            }
        }
        private global::System.String _SegmentLinkId1;

        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "AffiliateRosterItemsToRosterItem", "AffiliateRoster")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public AffiliateRoster Items
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AffiliateRoster>("Milerel.DataServices.EF.Model.Base.DataModel.AffiliateRosterItemsToRosterItem", "AffiliateRoster").Value;
            }
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AffiliateRoster>("Milerel.DataServices.EF.Model.Base.DataModel.AffiliateRosterItemsToRosterItem", "AffiliateRoster").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<AffiliateRoster> ItemsReference
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AffiliateRoster>("Milerel.DataServices.EF.Model.Base.DataModel.AffiliateRosterItemsToRosterItem", "AffiliateRoster");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<AffiliateRoster>("Milerel.DataServices.EF.Model.Base.DataModel.AffiliateRosterItemsToRosterItem", "AffiliateRoster", value);
                }
            }
        }

        #endregion
    }

    #endregion

}
