#pragma warning disable 1591

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    #region WebCusSegments
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Serializable()]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="WebCusSegments")]
    public partial class WebCusSegments : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new WebCusSegments object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static WebCusSegments CreateWebCusSegments(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean operationResult)
        {
            WebCusSegments webCusSegments = new WebCusSegments();
            webCusSegments.InternalKey = InternalKey;
            webCusSegments.NavigationKey = NavigationKey;
            webCusSegments.operationResult = operationResult;
            return webCusSegments;
        }
        #endregion
        #region Primitive Properties
        
        private global::System.String _InternalKey;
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
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
        
        private global::System.String _NavigationKey;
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
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();
        
        private global::System.Nullable<global::System.Boolean> _operationResult;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> operationResult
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
                    _operationResult = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        partial void OnoperationResultChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

        #endregion
        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlArrayItemAttribute("WebCusSegment", typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.WebCusSegment))]
        [global::System.Xml.Serialization.SoapIgnore]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "WebCusSegmentsSegmentsToWebCusSegment", "WebCusSegment")]
        [global::System.Xml.Serialization.XmlArray("Segments")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.WebCusSegment> Segments
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.WebCusSegment>("Milerel.DataServices.EF.Model.OBNORA.DataModel.WebCusSegmentsSegmentsToWebCusSegment", "WebCusSegment");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.WebCusSegment>("Milerel.DataServices.EF.Model.OBNORA.DataModel.WebCusSegmentsSegmentsToWebCusSegment", "WebCusSegment", value);
                }
            }
        }

        #endregion
    }
    
    #endregion
    #region WebCusSegment
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Serializable()]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="WebCusSegment")]
    public partial class WebCusSegment : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new WebCusSegment object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="OrganizationId">Initial value of the OrganizationId property.</param>
        /// <param name="OrganizationUnitId">Initial value of the OrganizationUnitId property.</param>
        /// <param name="SegmentOwnerMasterCustomerId">Initial value of the SegmentOwnerMasterCustomerId property.</param>
        /// <param name="SegmentOwnerSubCustomerId">Initial value of the SegmentOwnerSubCustomerId property.</param>
        /// <param name="SegmentQualifier1">Initial value of the SegmentQualifier1 property.</param>
        /// <param name="SegmentQualifier2">Initial value of the SegmentQualifier2 property.</param>
        /// <param name="SegmentRuleCodeString">Initial value of the SegmentRuleCodeString property.</param>
        /// <param name="CanAddMemberFlag">Initial value of the CanAddMemberFlag property.</param>
        /// <param name="CanAssignGroupManagerFlag">Initial value of the CanAssignGroupManagerFlag property.</param>
        /// <param name="CanEditSegmentOwnerFlag">Initial value of the CanEditSegmentOwnerFlag property.</param>
        /// <param name="CanPlaceOrderFlag">Initial value of the CanPlaceOrderFlag property.</param>
        /// <param name="CanRemoveMemberFlag">Initial value of the CanRemoveMemberFlag property.</param>
        /// <param name="ReadOnlyFlag">Initial value of the ReadOnlyFlag property.</param>
        /// <param name="SegmentActualDescription">Initial value of the SegmentActualDescription property.</param>
        /// <param name="SegmentDescription">Initial value of the SegmentDescription property.</param>
        /// <param name="Subsystem">Initial value of the Subsystem property.</param>
        /// <param name="CusSegmentControlID">Initial value of the CusSegmentControlID property.</param>
        public static WebCusSegment CreateWebCusSegment(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String OrganizationId, global::System.String OrganizationUnitId, global::System.String SegmentOwnerMasterCustomerId, global::System.String SegmentOwnerSubCustomerId, global::System.String SegmentQualifier1, global::System.String SegmentQualifier2, global::System.String SegmentRuleCodeString, global::System.Boolean CanAddMemberFlag, global::System.Boolean CanAssignGroupManagerFlag, global::System.String CanEditSegmentOwnerFlag, global::System.Boolean CanPlaceOrderFlag, global::System.Boolean CanRemoveMemberFlag, global::System.Boolean ReadOnlyFlag, global::System.String SegmentActualDescription, global::System.String SegmentDescription, global::System.String Subsystem, global::System.Int64 CusSegmentControlID)
        {
            WebCusSegment webCusSegment = new WebCusSegment();
            webCusSegment.InternalKey = InternalKey;
            webCusSegment.NavigationKey = NavigationKey;
            webCusSegment.MasterCustomerId = MasterCustomerId;
            webCusSegment.SubCustomerId = SubCustomerId;
            webCusSegment.OrganizationId = OrganizationId;
            webCusSegment.OrganizationUnitId = OrganizationUnitId;
            webCusSegment.SegmentOwnerMasterCustomerId = SegmentOwnerMasterCustomerId;
            webCusSegment.SegmentOwnerSubCustomerId = SegmentOwnerSubCustomerId;
            webCusSegment.SegmentQualifier1 = SegmentQualifier1;
            webCusSegment.SegmentQualifier2 = SegmentQualifier2;
            webCusSegment.SegmentRuleCodeString = SegmentRuleCodeString;
            webCusSegment.CanAddMemberFlag = CanAddMemberFlag;
            webCusSegment.CanAssignGroupManagerFlag = CanAssignGroupManagerFlag;
            webCusSegment.CanEditSegmentOwnerFlag = CanEditSegmentOwnerFlag;
            webCusSegment.CanPlaceOrderFlag = CanPlaceOrderFlag;
            webCusSegment.CanRemoveMemberFlag = CanRemoveMemberFlag;
            webCusSegment.ReadOnlyFlag = ReadOnlyFlag;
            webCusSegment.SegmentActualDescription = SegmentActualDescription;
            webCusSegment.SegmentDescription = SegmentDescription;
            webCusSegment.Subsystem = Subsystem;
            webCusSegment.CusSegmentControlID = CusSegmentControlID;
            return webCusSegment;
        }
        #endregion
        #region Primitive Properties
        
        private global::System.String _InternalKey;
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
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
        
        private global::System.String _NavigationKey;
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
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();
        
        private global::System.String _MasterCustomerId;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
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
                    OnMasterCustomerIdChanging(value);
                    ReportPropertyChanging("MasterCustomerId");
                    _MasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                    OnMasterCustomerIdChanged();
                }
            }
        }
        partial void OnMasterCustomerIdChanging(global::System.String value);
        partial void OnMasterCustomerIdChanged();
        
        private global::System.Int32 _SubCustomerId;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Int32 SubCustomerId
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
                    _SubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        partial void OnSubCustomerIdChanging(global::System.Int32 value);
        partial void OnSubCustomerIdChanged();
        
        private global::System.String _OrganizationId;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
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
                    OnOrganizationIdChanging(value);
                    ReportPropertyChanging("OrganizationId");
                    _OrganizationId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrganizationId");
                    OnOrganizationIdChanged();
                }
            }
        }
        partial void OnOrganizationIdChanging(global::System.String value);
        partial void OnOrganizationIdChanged();
        
        private global::System.String _OrganizationUnitId;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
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
                    OnOrganizationUnitIdChanging(value);
                    ReportPropertyChanging("OrganizationUnitId");
                    _OrganizationUnitId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrganizationUnitId");
                    OnOrganizationUnitIdChanged();
                }
            }
        }
        partial void OnOrganizationUnitIdChanging(global::System.String value);
        partial void OnOrganizationUnitIdChanged();
        
        private global::System.String _SegmentOwnerMasterCustomerId;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SegmentOwnerMasterCustomerId
        {
            get
            {
                return _SegmentOwnerMasterCustomerId;
            }
            set
            {
                if (_SegmentOwnerMasterCustomerId != value)
                {
                    OnSegmentOwnerMasterCustomerIdChanging(value);
                    ReportPropertyChanging("SegmentOwnerMasterCustomerId");
                    _SegmentOwnerMasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentOwnerMasterCustomerId");
                    OnSegmentOwnerMasterCustomerIdChanged();
                }
            }
        }
        partial void OnSegmentOwnerMasterCustomerIdChanging(global::System.String value);
        partial void OnSegmentOwnerMasterCustomerIdChanged();
        
        private global::System.String _SegmentOwnerSubCustomerId;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SegmentOwnerSubCustomerId
        {
            get
            {
                return _SegmentOwnerSubCustomerId;
            }
            set
            {
                if (_SegmentOwnerSubCustomerId != value)
                {
                    OnSegmentOwnerSubCustomerIdChanging(value);
                    ReportPropertyChanging("SegmentOwnerSubCustomerId");
                    _SegmentOwnerSubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentOwnerSubCustomerId");
                    OnSegmentOwnerSubCustomerIdChanged();
                }
            }
        }
        partial void OnSegmentOwnerSubCustomerIdChanging(global::System.String value);
        partial void OnSegmentOwnerSubCustomerIdChanged();
        
        private global::System.String _SegmentQualifier1;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SegmentQualifier1
        {
            get
            {
                return _SegmentQualifier1;
            }
            set
            {
                if (_SegmentQualifier1 != value)
                {
                    OnSegmentQualifier1Changing(value);
                    ReportPropertyChanging("SegmentQualifier1");
                    _SegmentQualifier1 = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentQualifier1");
                    OnSegmentQualifier1Changed();
                }
            }
        }
        partial void OnSegmentQualifier1Changing(global::System.String value);
        partial void OnSegmentQualifier1Changed();
        
        private global::System.String _SegmentQualifier2;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SegmentQualifier2
        {
            get
            {
                return _SegmentQualifier2;
            }
            set
            {
                if (_SegmentQualifier2 != value)
                {
                    OnSegmentQualifier2Changing(value);
                    ReportPropertyChanging("SegmentQualifier2");
                    _SegmentQualifier2 = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentQualifier2");
                    OnSegmentQualifier2Changed();
                }
            }
        }
        partial void OnSegmentQualifier2Changing(global::System.String value);
        partial void OnSegmentQualifier2Changed();
        
        private global::System.String _SegmentRuleCodeString;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SegmentRuleCodeString
        {
            get
            {
                return _SegmentRuleCodeString;
            }
            set
            {
                if (_SegmentRuleCodeString != value)
                {
                    OnSegmentRuleCodeStringChanging(value);
                    ReportPropertyChanging("SegmentRuleCodeString");
                    _SegmentRuleCodeString = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentRuleCodeString");
                    OnSegmentRuleCodeStringChanged();
                }
            }
        }
        partial void OnSegmentRuleCodeStringChanging(global::System.String value);
        partial void OnSegmentRuleCodeStringChanged();
        
        private global::System.Nullable<global::System.Boolean> _CanAddMemberFlag;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> CanAddMemberFlag
        {
            get
            {
                return _CanAddMemberFlag;
            }
            set
            {
                if (_CanAddMemberFlag != value)
                {
                    OnCanAddMemberFlagChanging(value);
                    ReportPropertyChanging("CanAddMemberFlag");
                    _CanAddMemberFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CanAddMemberFlag");
                    OnCanAddMemberFlagChanged();
                }
            }
        }
        partial void OnCanAddMemberFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnCanAddMemberFlagChanged();
        
        private global::System.Nullable<global::System.Boolean> _CanAssignGroupManagerFlag;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> CanAssignGroupManagerFlag
        {
            get
            {
                return _CanAssignGroupManagerFlag;
            }
            set
            {
                if (_CanAssignGroupManagerFlag != value)
                {
                    OnCanAssignGroupManagerFlagChanging(value);
                    ReportPropertyChanging("CanAssignGroupManagerFlag");
                    _CanAssignGroupManagerFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CanAssignGroupManagerFlag");
                    OnCanAssignGroupManagerFlagChanged();
                }
            }
        }
        partial void OnCanAssignGroupManagerFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnCanAssignGroupManagerFlagChanged();
        
        private global::System.String _CanEditSegmentOwnerFlag;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CanEditSegmentOwnerFlag
        {
            get
            {
                return _CanEditSegmentOwnerFlag;
            }
            set
            {
                if (_CanEditSegmentOwnerFlag != value)
                {
                    OnCanEditSegmentOwnerFlagChanging(value);
                    ReportPropertyChanging("CanEditSegmentOwnerFlag");
                    _CanEditSegmentOwnerFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CanEditSegmentOwnerFlag");
                    OnCanEditSegmentOwnerFlagChanged();
                }
            }
        }
        partial void OnCanEditSegmentOwnerFlagChanging(global::System.String value);
        partial void OnCanEditSegmentOwnerFlagChanged();
        
        private global::System.Nullable<global::System.Boolean> _CanPlaceOrderFlag;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> CanPlaceOrderFlag
        {
            get
            {
                return _CanPlaceOrderFlag;
            }
            set
            {
                if (_CanPlaceOrderFlag != value)
                {
                    OnCanPlaceOrderFlagChanging(value);
                    ReportPropertyChanging("CanPlaceOrderFlag");
                    _CanPlaceOrderFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CanPlaceOrderFlag");
                    OnCanPlaceOrderFlagChanged();
                }
            }
        }
        partial void OnCanPlaceOrderFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnCanPlaceOrderFlagChanged();
        
        private global::System.Nullable<global::System.Boolean> _CanRemoveMemberFlag;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> CanRemoveMemberFlag
        {
            get
            {
                return _CanRemoveMemberFlag;
            }
            set
            {
                if (_CanRemoveMemberFlag != value)
                {
                    OnCanRemoveMemberFlagChanging(value);
                    ReportPropertyChanging("CanRemoveMemberFlag");
                    _CanRemoveMemberFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CanRemoveMemberFlag");
                    OnCanRemoveMemberFlagChanged();
                }
            }
        }
        partial void OnCanRemoveMemberFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnCanRemoveMemberFlagChanged();
        
        private global::System.Nullable<global::System.Boolean> _ReadOnlyFlag;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> ReadOnlyFlag
        {
            get
            {
                return _ReadOnlyFlag;
            }
            set
            {
                if (_ReadOnlyFlag != value)
                {
                    OnReadOnlyFlagChanging(value);
                    ReportPropertyChanging("ReadOnlyFlag");
                    _ReadOnlyFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ReadOnlyFlag");
                    OnReadOnlyFlagChanged();
                }
            }
        }
        partial void OnReadOnlyFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnReadOnlyFlagChanged();
        
        private global::System.String _SegmentActualDescription;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SegmentActualDescription
        {
            get
            {
                return _SegmentActualDescription;
            }
            set
            {
                if (_SegmentActualDescription != value)
                {
                    OnSegmentActualDescriptionChanging(value);
                    ReportPropertyChanging("SegmentActualDescription");
                    _SegmentActualDescription = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentActualDescription");
                    OnSegmentActualDescriptionChanged();
                }
            }
        }
        partial void OnSegmentActualDescriptionChanging(global::System.String value);
        partial void OnSegmentActualDescriptionChanged();
        
        private global::System.String _SegmentDescription;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SegmentDescription
        {
            get
            {
                return _SegmentDescription;
            }
            set
            {
                if (_SegmentDescription != value)
                {
                    OnSegmentDescriptionChanging(value);
                    ReportPropertyChanging("SegmentDescription");
                    _SegmentDescription = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentDescription");
                    OnSegmentDescriptionChanged();
                }
            }
        }
        partial void OnSegmentDescriptionChanging(global::System.String value);
        partial void OnSegmentDescriptionChanged();
        
        private global::System.String _Subsystem;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Subsystem
        {
            get
            {
                return _Subsystem;
            }
            set
            {
                if (_Subsystem != value)
                {
                    OnSubsystemChanging(value);
                    ReportPropertyChanging("Subsystem");
                    _Subsystem = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Subsystem");
                    OnSubsystemChanged();
                }
            }
        }
        partial void OnSubsystemChanging(global::System.String value);
        partial void OnSubsystemChanged();
        
        private global::System.Nullable<global::System.Int64> _CusSegmentControlID;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> CusSegmentControlID
        {
            get
            {
                return _CusSegmentControlID;
            }
            set
            {
                if (_CusSegmentControlID != value)
                {
                    OnCusSegmentControlIDChanging(value);
                    ReportPropertyChanging("CusSegmentControlID");
                    _CusSegmentControlID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CusSegmentControlID");
                    OnCusSegmentControlIDChanged();
                }
            }
        }
        partial void OnCusSegmentControlIDChanging(global::System.Nullable<global::System.Int64> value);
        partial void OnCusSegmentControlIDChanged();

        #endregion
        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.SoapIgnore]
        [global::System.Xml.Serialization.XmlIgnore]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "WebCusSegmentsSegmentsToWebCusSegment", "WebCusSegments")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::Milerel.DataServices.EF.Model.OBNORA.DataModel.WebCusSegments Segments
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.WebCusSegments>("Milerel.DataServices.EF.Model.OBNORA.DataModel.WebCusSegmentsSegmentsToWebCusSegment", "WebCusSegments").Value;
            }
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.WebCusSegments>("Milerel.DataServices.EF.Model.OBNORA.DataModel.WebCusSegmentsSegmentsToWebCusSegment", "WebCusSegments").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.WebCusSegments> SegmentsReference
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.WebCusSegments>("Milerel.DataServices.EF.Model.OBNORA.DataModel.WebCusSegmentsSegmentsToWebCusSegment", "WebCusSegments");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.WebCusSegments>("Milerel.DataServices.EF.Model.OBNORA.DataModel.WebCusSegmentsSegmentsToWebCusSegment", "WebCusSegments", value);
                }
            }
        }

        #endregion
    }
    
    #endregion
    #endregion


}
#pragma warning restore 1591
