using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;
using System.Data.Services.Common;
using System.Data.Objects;
using System.Xml.Serialization;





namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
	/// <summary>
	/// No Metadata Documentation available.
	/// </summary>
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileGetCustomerPreferencesOutputList")]
    public partial class MobileGetCustomerPreferencesOutputList : BusinessEntity
    {
        private string _InternalKey;
        private string _NavigationKey;
        private string _OrgId;
        private string _OrgUnitId;
        private string _MasterCustomerId;
        private Nullable<int> _SubCustomerId;
        private Nullable<bool> _HasException;
        private string _Message;
        private Nullable<bool> _operationResult;
    
        /// <summary>
        /// Create a new MobileGetCustomerPreferencesOutputList object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="OrgId">Initial value of the OrgId property.</param>
        /// <param name="OrgUnitId">Initial value of the OrgUnitId property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="HasException">Initial value of the HasException property.</param>
        /// <param name="Message">Initial value of the Message property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static MobileGetCustomerPreferencesOutputList CreateMobileGetCustomerPreferencesOutputList(global::System.String InternalKey, global::System.String NavigationKey, global::System.String OrgId, global::System.String OrgUnitId, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.Boolean HasException, global::System.String Message, global::System.Boolean operationResult)
        {
            MobileGetCustomerPreferencesOutputList mobileGetCustomerPreferencesOutputList = new MobileGetCustomerPreferencesOutputList();
            mobileGetCustomerPreferencesOutputList.InternalKey = InternalKey;
            mobileGetCustomerPreferencesOutputList.NavigationKey = NavigationKey;
            mobileGetCustomerPreferencesOutputList.OrgId = OrgId;
            mobileGetCustomerPreferencesOutputList.OrgUnitId = OrgUnitId;
            mobileGetCustomerPreferencesOutputList.MasterCustomerId = MasterCustomerId;
            mobileGetCustomerPreferencesOutputList.SubCustomerId = SubCustomerId;
            mobileGetCustomerPreferencesOutputList.HasException = HasException;
            mobileGetCustomerPreferencesOutputList.Message = Message;
            mobileGetCustomerPreferencesOutputList.operationResult = operationResult;
            return mobileGetCustomerPreferencesOutputList;
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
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
                    OnMobileGetCustomerPreferencesOutputListChanging(value);
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnMobileGetCustomerPreferencesOutputListChanged();
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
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
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String OrgId
        {
            get
            {
                return _OrgId;
            }
            set
            {
                if (_OrgId != value)
                {
                    OnOrgIdChanging(value);
                    ReportPropertyChanging("OrgId");
                    _OrgId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrgId");
                    OnOrgIdChanged();
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String OrgUnitId
        {
            get
            {
                return _OrgUnitId;
            }
            set
            {
                if (_OrgUnitId != value)
                {
                    OnOrgUnitIdChanging(value);
                    ReportPropertyChanging("OrgUnitId");
                    _OrgUnitId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrgUnitId");
                    OnOrgUnitIdChanged();
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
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
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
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
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> HasException
        {
            get
            {
                return _HasException;
            }
            set
            {
                if (_HasException != value)
                {
                    OnHasExceptionChanging(value);
                    ReportPropertyChanging("HasException");
                    _HasException = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("HasException");
                    OnHasExceptionChanged();
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Message
        {
            get
            {
                return _Message;
            }
            set
            {
                if (_Message != value)
                {
                    OnMessageChanging(value);
                    ReportPropertyChanging("Message");
                    _Message = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Message");
                    OnMessageChanged();
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                if (_operationResult != value)
                {
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [XmlArray("CustomerPreferencesList")]
        [XmlArrayItem(ElementName = "MobileGetCustomerPreferencesOutput", Type = typeof(MobileGetCustomerPreferencesOutput))]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetCustomerPreferencesOutputListCustomerPreferencesListToMobileGetCustomerPreferencesOutput", "MobileGetCustomerPreferencesOutput")]
        [SoapIgnore]
        public EntityCollection<MobileGetCustomerPreferencesOutput> CustomerPreferencesList
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileGetCustomerPreferencesOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetCustomerPreferencesOutputListCustomerPreferencesListToMobileGetCustomerPreferencesOutput", "MobileGetCustomerPreferencesOutput");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileGetCustomerPreferencesOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetCustomerPreferencesOutputListCustomerPreferencesListToMobileGetCustomerPreferencesOutput", "MobileGetCustomerPreferencesOutput", value);
                }
            }
        }
        

        #region Validation
 
        #endregion
    
        #region Extensibility Method Definitions

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        partial void OnLoaded();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        partial void OnMobileGetCustomerPreferencesOutputListChanging(global::System.String value);

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        partial void OnMobileGetCustomerPreferencesOutputListChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        partial void OnNavigationKeyChanging(global::System.String value);

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        partial void OnNavigationKeyChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        partial void OnOrgIdChanging(global::System.String value);

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        partial void OnOrgIdChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        partial void OnOrgUnitIdChanging(global::System.String value);

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        partial void OnOrgUnitIdChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        partial void OnMasterCustomerIdChanging(global::System.String value);

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        partial void OnMasterCustomerIdChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        partial void OnSubCustomerIdChanging(Nullable<global::System.Int32> value);

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        partial void OnSubCustomerIdChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        partial void OnHasExceptionChanging(Nullable<global::System.Boolean> value);

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        partial void OnHasExceptionChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        partial void OnMessageChanging(global::System.String value);

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        partial void OnMessageChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        partial void OnoperationResultChanging(Nullable<global::System.Boolean> value);

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        partial void OnoperationResultChanged();

        #endregion
    }
}
