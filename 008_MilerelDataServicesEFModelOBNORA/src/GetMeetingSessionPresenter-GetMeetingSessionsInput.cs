using System;
using System.ComponentModel;
using System.Data.EntityClient;
using System.Data.Objects;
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
    [Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetMeetingSessionPresenter")]
    [DataContract(IsReference=true)]
    public partial class GetMeetingSessionPresenter : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetMeetingSessionPresenter object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="LabelName">Initial value of the LabelName property.</param>
        /// <param name="ProductId">Initial value of the ProductId property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="WebMobileDirectoryFlag">Initial value of the WebMobileDirectoryFlag property.</param>
        public static GetMeetingSessionPresenter CreateGetMeetingSessionPresenter(global::System.String InternalKey, global::System.String NavigationKey, global::System.String LabelName, global::System.Int64 ProductId, global::System.String MasterCustomerId, global::System.Int16 SubCustomerId, global::System.Boolean WebMobileDirectoryFlag)
        {
            GetMeetingSessionPresenter getMeetingSessionPresenter = new GetMeetingSessionPresenter();
            getMeetingSessionPresenter.InternalKey = InternalKey;
            getMeetingSessionPresenter.NavigationKey = NavigationKey;
            getMeetingSessionPresenter.LabelName = LabelName;
            getMeetingSessionPresenter.ProductId = ProductId;
            getMeetingSessionPresenter.MasterCustomerId = MasterCustomerId;
            getMeetingSessionPresenter.SubCustomerId = SubCustomerId;
            getMeetingSessionPresenter.WebMobileDirectoryFlag = WebMobileDirectoryFlag;
            return getMeetingSessionPresenter;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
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
                    OninternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OninternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void OninternalKeyChanging(global::System.String value);
        partial void OninternalKeyChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String LabelName
        {
            get
            {
                return _LabelName;
            }
            set
            {
                if (_LabelName != value)
                {
                    OnLabelNameChanging(value);
                    ReportPropertyChanging("LabelName");
                    _LabelName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LabelName");
                    OnLabelNameChanged();
                }
            }
        }
        private global::System.String _LabelName;
        partial void OnLabelNameChanging(global::System.String value);
        partial void OnLabelNameChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int64> ProductId
        {
            get
            {
                return _ProductId;
            }
            set
            {
                if (_ProductId != value)
                {
                    OnProductIdChanging(value);
                    ReportPropertyChanging("ProductId");
                    _ProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductId");
                    OnProductIdChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _ProductId;
        partial void OnProductIdChanging(Nullable<global::System.Int64> value);
        partial void OnProductIdChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int16> SubCustomerId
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
        private Nullable<global::System.Int16> _SubCustomerId;
        partial void OnSubCustomerIdChanging(Nullable<global::System.Int16> value);
        partial void OnSubCustomerIdChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Boolean> WebMobileDirectoryFlag
        {
            get
            {
                return _WebMobileDirectoryFlag;
            }
            set
            {
                if (_WebMobileDirectoryFlag != value)
                {
                    OnWebMobileDirectoryFlagChanging(value);
                    ReportPropertyChanging("WebMobileDirectoryFlag");
                    _WebMobileDirectoryFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("WebMobileDirectoryFlag");
                    OnWebMobileDirectoryFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _WebMobileDirectoryFlag;
        partial void OnWebMobileDirectoryFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnWebMobileDirectoryFlagChanged();
        #endregion

    
        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [XmlIgnore()]
        [SoapIgnore()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingSessionsListSessionPresenterListToGetMeetingSessionPresenter", "GetMeetingSessionsList")]
        public GetMeetingSessionsList SessionPresenterList
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingSessionsList>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingSessionsListSessionPresenterListToGetMeetingSessionPresenter", "GetMeetingSessionsList").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingSessionsList>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingSessionsListSessionPresenterListToGetMeetingSessionPresenter", "GetMeetingSessionsList").Value = value;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMember()]
        public EntityReference<GetMeetingSessionsList> SessionPresenterListReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingSessionsList>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingSessionsListSessionPresenterListToGetMeetingSessionPresenter", "GetMeetingSessionsList");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMeetingSessionsList>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingSessionsListSessionPresenterListToGetMeetingSessionPresenter", "GetMeetingSessionsList", value);
                }
            }
        }
        
        #endregion
    }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetMeetingSessionsInput")]
    [DataContract(IsReference=true)]
    public partial class GetMeetingSessionsInput : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetMeetingSessionsInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MeetingProductId">Initial value of the MeetingProductId property.</param>
        /// <param name="DateToSearch">Initial value of the DateToSearch property.</param>
        public static GetMeetingSessionsInput CreateGetMeetingSessionsInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 MeetingProductId, global::System.DateTime DateToSearch)
        {
            GetMeetingSessionsInput getMeetingSessionsInput = new GetMeetingSessionsInput();
            getMeetingSessionsInput.InternalKey = InternalKey;
            getMeetingSessionsInput.NavigationKey = NavigationKey;
            getMeetingSessionsInput.MeetingProductId = MeetingProductId;
            getMeetingSessionsInput.DateToSearch = DateToSearch;
            return getMeetingSessionsInput;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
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
                    OninternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OninternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void OninternalKeyChanging(global::System.String value);
        partial void OninternalKeyChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int64> MeetingProductId
        {
            get
            {
                return _MeetingProductId;
            }
            set
            {
                if (_MeetingProductId != value)
                {
                    OnMeetingProductIdChanging(value);
                    ReportPropertyChanging("MeetingProductId");
                    _MeetingProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingProductId");
                    OnMeetingProductIdChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _MeetingProductId;
        partial void OnMeetingProductIdChanging(Nullable<global::System.Int64> value);
        partial void OnMeetingProductIdChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.DateTime> DateToSearch
        {
            get
            {
                return _DateToSearch;
            }
            set
            {
                if (_DateToSearch != value)
                {
                    OnDateToSearchChanging(value);
                    ReportPropertyChanging("DateToSearch");
                    _DateToSearch = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DateToSearch");
                    OnDateToSearchChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _DateToSearch;
        partial void OnDateToSearchChanging(Nullable<global::System.DateTime> value);
        partial void OnDateToSearchChanged();
        #endregion
    
    }

    #endregion
    

}
