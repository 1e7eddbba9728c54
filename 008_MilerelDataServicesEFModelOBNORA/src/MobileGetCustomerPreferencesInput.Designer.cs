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
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileGetCustomerPreferencesInput")]
    public partial class MobileGetCustomerPreferencesInput : BusinessEntity
    {
        private string _InternalKey;
        private string _NavigationKey;
        private string _OrgId;
        private string _OrgUnitId;
        private string _MasterCustomerId;
        private Nullable<int> _SubCustomerId;
    
        /// <summary>
        /// Create a new MobileGetCustomerPreferencesInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="OrgId">Initial value of the OrgId property.</param>
        /// <param name="OrgUnitId">Initial value of the OrgUnitId property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        public static MobileGetCustomerPreferencesInput CreateMobileGetCustomerPreferencesInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String OrgId, global::System.String OrgUnitId, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId)
        {
            MobileGetCustomerPreferencesInput mobileGetCustomerPreferencesInput = new MobileGetCustomerPreferencesInput();
            mobileGetCustomerPreferencesInput.InternalKey = InternalKey;
            mobileGetCustomerPreferencesInput.NavigationKey = NavigationKey;
            mobileGetCustomerPreferencesInput.OrgId = OrgId;
            mobileGetCustomerPreferencesInput.OrgUnitId = OrgUnitId;
            mobileGetCustomerPreferencesInput.MasterCustomerId = MasterCustomerId;
            mobileGetCustomerPreferencesInput.SubCustomerId = SubCustomerId;
            return mobileGetCustomerPreferencesInput;
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        public string InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                if (_InternalKey != value)
                {
                    OnMobileGetCustomerPreferencesInputChanging(value);
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnMobileGetCustomerPreferencesInputChanged();
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public string NavigationKey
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
        public string OrgId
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
        public string OrgUnitId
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
        public string MasterCustomerId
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
        public Nullable<int> SubCustomerId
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
        partial void OnMobileGetCustomerPreferencesInputChanging(string value);

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        partial void OnMobileGetCustomerPreferencesInputChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        partial void OnNavigationKeyChanging(string value);

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        partial void OnNavigationKeyChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        partial void OnOrgIdChanging(string value);

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        partial void OnOrgIdChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        partial void OnOrgUnitIdChanging(string value);

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        partial void OnOrgUnitIdChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        partial void OnMasterCustomerIdChanging(string value);

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        partial void OnMasterCustomerIdChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        partial void OnSubCustomerIdChanging(Nullable<int> value);

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        partial void OnSubCustomerIdChanged();

        #endregion
    }
}
