#pragma warning disable 1591

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities

    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetBiographyInfoOutput")]
    [global::System.Serializable()]
    public class GetBiographyInfoOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Create a new GetBiographyInfoOutput object.
        /// 
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="CustomerID">Initial value of the CustomerID property.</param>
        /// <param name="SubCustomerID">Initial value of the SubCustomerID property.</param>
        /// <param name="LabelName">Initial value of the LabelName property.</param>
        /// <param name="EmployerName">Initial value of the EmployerName property.</param>
        /// <param name="CustomerType">Initial value of the CustomerType property.</param>
        /// <param name="CustomerAddress">Initial value of the CustomerAddress property.</param>
        /// <param name="CustomerTitle">Initial value of the CustomerTitle property.</param>
        /// <param name="EmailAddress">Initial value of the EmailAddress property.</param>
        /// <param name="CustomerURL">Initial value of the CustomerURL property.</param>
        /// <param name="CustomerImageName">Initial value of the CustomerImageName property.</param>
        /// <param name="CustomerImagePath">Initial value of the CustomerImagePath property.</param>
        /// <param name="BiographyInformation">Initial value of the BiographyInformation property.</param>
        /// <param name="PrimaryPhone">Initial value of the PrimaryPhone property.</param>
        /// <param name="PrimaryFax">Initial value of the PrimaryFax property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetBiographyInfoOutput CreateGetBiographyInfoOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String CustomerID, global::System.Int16 SubCustomerID, global::System.String LabelName, global::System.String EmployerName, global::System.String CustomerType, global::System.String CustomerAddress, global::System.String CustomerTitle, global::System.String EmailAddress, global::System.String CustomerURL, global::System.String CustomerImageName, global::System.String CustomerImagePath, global::System.String BiographyInformation, global::System.String PrimaryPhone, global::System.String PrimaryFax, global::System.Boolean operationResult)
        {
            GetBiographyInfoOutput getBiographyInfoOutput = new GetBiographyInfoOutput();
            getBiographyInfoOutput.InternalKey = InternalKey;
            getBiographyInfoOutput.NavigationKey = NavigationKey;
            getBiographyInfoOutput.CustomerID = CustomerID;
            getBiographyInfoOutput.SubCustomerID = SubCustomerID;
            getBiographyInfoOutput.LabelName = LabelName;
            getBiographyInfoOutput.EmployerName = EmployerName;
            getBiographyInfoOutput.CustomerType = CustomerType;
            getBiographyInfoOutput.CustomerAddress = CustomerAddress;
            getBiographyInfoOutput.CustomerTitle = CustomerTitle;
            getBiographyInfoOutput.EmailAddress = EmailAddress;
            getBiographyInfoOutput.CustomerURL = CustomerURL;
            getBiographyInfoOutput.CustomerImageName = CustomerImageName;
            getBiographyInfoOutput.CustomerImagePath = CustomerImagePath;
            getBiographyInfoOutput.BiographyInformation = BiographyInformation;
            getBiographyInfoOutput.PrimaryPhone = PrimaryPhone;
            getBiographyInfoOutput.PrimaryFax = PrimaryFax;
            getBiographyInfoOutput.operationResult = operationResult;
            return getBiographyInfoOutput;
        }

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
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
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
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String CustomerID
        {
            get
            {
                return _CustomerID;
            }
            set
            {
                if (_CustomerID != value)
                {
                    ReportPropertyChanging("CustomerID");
                    _CustomerID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CustomerID");
                }
            }
        }
        private global::System.String _CustomerID;
    
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int16> SubCustomerID
        {
            get
            {
                return _SubCustomerID;
            }
            set
            {
                if (_SubCustomerID != value)
                {
                    ReportPropertyChanging("SubCustomerID");
                    _SubCustomerID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerID");
                }
            }
        }
        private global::System.Nullable<global::System.Int16> _SubCustomerID;
    
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("LabelName");
                    _LabelName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LabelName");
                }
            }
        }
        private global::System.String _LabelName;
    
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String EmployerName
        {
            get
            {
                return _EmployerName;
            }
            set
            {
                if (_EmployerName != value)
                {
                    ReportPropertyChanging("EmployerName");
                    _EmployerName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EmployerName");
                }
            }
        }
        private global::System.String _EmployerName;
    
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String CustomerType
        {
            get
            {
                return _CustomerType;
            }
            set
            {
                if (_CustomerType != value)
                {
                    ReportPropertyChanging("CustomerType");
                    _CustomerType = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CustomerType");
                }
            }
        }
        private global::System.String _CustomerType;
    
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String CustomerAddress
        {
            get
            {
                return _CustomerAddress;
            }
            set
            {
                if (_CustomerAddress != value)
                {
                    ReportPropertyChanging("CustomerAddress");
                    _CustomerAddress = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CustomerAddress");
                }
            }
        }
        private global::System.String _CustomerAddress;
    
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String CustomerTitle
        {
            get
            {
                return _CustomerTitle;
            }
            set
            {
                if (_CustomerTitle != value)
                {
                    ReportPropertyChanging("CustomerTitle");
                    _CustomerTitle = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CustomerTitle");
                }
            }
        }
        private global::System.String _CustomerTitle;
    
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String EmailAddress
        {
            get
            {
                return _EmailAddress;
            }
            set
            {
                if (_EmailAddress != value)
                {
                    ReportPropertyChanging("EmailAddress");
                    _EmailAddress = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EmailAddress");
                }
            }
        }
        private global::System.String _EmailAddress;
    
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String CustomerURL
        {
            get
            {
                return _CustomerURL;
            }
            set
            {
                if (_CustomerURL != value)
                {
                    ReportPropertyChanging("CustomerURL");
                    _CustomerURL = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CustomerURL");
                }
            }
        }
        private global::System.String _CustomerURL;
    
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String CustomerImageName
        {
            get
            {
                return _CustomerImageName;
            }
            set
            {
                if (_CustomerImageName != value)
                {
                    ReportPropertyChanging("CustomerImageName");
                    _CustomerImageName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CustomerImageName");
                }
            }
        }
        private global::System.String _CustomerImageName;
    
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String CustomerImagePath
        {
            get
            {
                return _CustomerImagePath;
            }
            set
            {
                if (_CustomerImagePath != value)
                {
                    ReportPropertyChanging("CustomerImagePath");
                    _CustomerImagePath = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CustomerImagePath");
                }
            }
        }
        private global::System.String _CustomerImagePath;
    
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String BiographyInformation
        {
            get
            {
                return _BiographyInformation;
            }
            set
            {
                if (_BiographyInformation != value)
                {
                    ReportPropertyChanging("BiographyInformation");
                    _BiographyInformation = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BiographyInformation");
                }
            }
        }
        private global::System.String _BiographyInformation;
    
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
    
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String PrimaryFax
        {
            get
            {
                return _PrimaryFax;
            }
            set
            {
                if (_PrimaryFax != value)
                {
                    ReportPropertyChanging("PrimaryFax");
                    _PrimaryFax = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PrimaryFax");
                }
            }
        }
        private global::System.String _PrimaryFax;
    
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("operationResult");
                    _operationResult = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _operationResult;
    }
    
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetBoughtThisBoughtThatInput")]
    [global::System.Serializable()]
    public class GetBoughtThisBoughtThatInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Create a new GetBoughtThisBoughtThatInput object.
        /// 
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerID">Initial value of the MasterCustomerID property.</param>
        /// <param name="SubCustomerID">Initial value of the SubCustomerID property.</param>
        /// <param name="TopCount">Initial value of the TopCount property.</param>
        /// <param name="ProductID">Initial value of the ProductID property.</param>
        /// <param name="CurrencyCode">Initial value of the CurrencyCode property.</param>
        /// <param name="RateStructures">Initial value of the RateStructures property.</param>
        /// <param name="SortBy">Initial value of the SortBy property.</param>
        public static GetBoughtThisBoughtThatInput CreateGetBoughtThisBoughtThatInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerID, global::System.Int16 SubCustomerID, global::System.Int32 TopCount, global::System.Int32 ProductID, global::System.String CurrencyCode, global::System.String RateStructures, global::System.String SortBy)
        {
            GetBoughtThisBoughtThatInput getBoughtThisBoughtThatInput = new GetBoughtThisBoughtThatInput();
            getBoughtThisBoughtThatInput.InternalKey = InternalKey;
            getBoughtThisBoughtThatInput.NavigationKey = NavigationKey;
            getBoughtThisBoughtThatInput.MasterCustomerID = MasterCustomerID;
            getBoughtThisBoughtThatInput.SubCustomerID = SubCustomerID;
            getBoughtThisBoughtThatInput.TopCount = TopCount;
            getBoughtThisBoughtThatInput.ProductID = ProductID;
            getBoughtThisBoughtThatInput.CurrencyCode = CurrencyCode;
            getBoughtThisBoughtThatInput.RateStructures = RateStructures;
            getBoughtThisBoughtThatInput.SortBy = SortBy;
            return getBoughtThisBoughtThatInput;
        }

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
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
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
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String MasterCustomerID
        {
            get
            {
                return _MasterCustomerID;
            }
            set
            {
                if (_MasterCustomerID != value)
                {
                    ReportPropertyChanging("MasterCustomerID");
                    _MasterCustomerID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerID");
                }
            }
        }
        private global::System.String _MasterCustomerID;
    
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int16> SubCustomerID
        {
            get
            {
                return _SubCustomerID;
            }
            set
            {
                if (_SubCustomerID != value)
                {
                    ReportPropertyChanging("SubCustomerID");
                    _SubCustomerID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerID");
                }
            }
        }
        private global::System.Nullable<global::System.Int16> _SubCustomerID;
    
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> TopCount
        {
            get
            {
                return _TopCount;
            }
            set
            {
                if (_TopCount != value)
                {
                    ReportPropertyChanging("TopCount");
                    _TopCount = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TopCount");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _TopCount;
    
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        public global::System.Int32 ProductID
        {
            get
            {
                return _ProductID;
            }
            set
            {
                if (_ProductID != value)
                {
                    ReportPropertyChanging("ProductID");
                    _ProductID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductID");
                }
            }
        }
        private global::System.Int32 _ProductID;
    
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        public global::System.String CurrencyCode
        {
            get
            {
                return _CurrencyCode;
            }
            set
            {
                if (_CurrencyCode != value)
                {
                    ReportPropertyChanging("CurrencyCode");
                    _CurrencyCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCode");
                }
            }
        }
        private global::System.String _CurrencyCode;
    
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        public global::System.String RateStructures
        {
            get
            {
                return _RateStructures;
            }
            set
            {
                if (_RateStructures != value)
                {
                    ReportPropertyChanging("RateStructures");
                    _RateStructures = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateStructures");
                }
            }
        }
        private global::System.String _RateStructures;
    
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        public global::System.String SortBy
        {
            get
            {
                return _SortBy;
            }
            set
            {
                if (_SortBy != value)
                {
                    ReportPropertyChanging("SortBy");
                    _SortBy = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SortBy");
                }
            }
        }
        private global::System.String _SortBy;
    }
    
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetCacheStatusInput")]
    [global::System.Serializable()]
    public class GetCacheStatusInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Create a new GetCacheStatusInput object.
        /// 
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="CacheItemKey">Initial value of the CacheItemKey property.</param>
        public static GetCacheStatusInput CreateGetCacheStatusInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String CacheItemKey)
        {
            GetCacheStatusInput getCacheStatusInput = new GetCacheStatusInput();
            getCacheStatusInput.InternalKey = InternalKey;
            getCacheStatusInput.NavigationKey = NavigationKey;
            getCacheStatusInput.CacheItemKey = CacheItemKey;
            return getCacheStatusInput;
        }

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
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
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
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String CacheItemKey
        {
            get
            {
                return _CacheItemKey;
            }
            set
            {
                if (_CacheItemKey != value)
                {
                    ReportPropertyChanging("CacheItemKey");
                    _CacheItemKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CacheItemKey");
                }
            }
        }
        private global::System.String _CacheItemKey;
    }
    
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetCacheStatusOutput")]
    [global::System.Serializable()]
    public class GetCacheStatusOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Create a new GetCacheStatusOutput object.
        /// 
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="RefreshNeeded">Initial value of the RefreshNeeded property.</param>
        /// <param name="Success">Initial value of the Success property.</param>
        /// <param name="ErrorMessage">Initial value of the ErrorMessage property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetCacheStatusOutput CreateGetCacheStatusOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean RefreshNeeded, global::System.Boolean Success, global::System.String ErrorMessage, global::System.Boolean operationResult)
        {
            GetCacheStatusOutput getCacheStatusOutput = new GetCacheStatusOutput();
            getCacheStatusOutput.InternalKey = InternalKey;
            getCacheStatusOutput.NavigationKey = NavigationKey;
            getCacheStatusOutput.RefreshNeeded = RefreshNeeded;
            getCacheStatusOutput.Success = Success;
            getCacheStatusOutput.ErrorMessage = ErrorMessage;
            getCacheStatusOutput.operationResult = operationResult;
            return getCacheStatusOutput;
        }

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
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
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
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> RefreshNeeded
        {
            get
            {
                return _RefreshNeeded;
            }
            set
            {
                if (_RefreshNeeded != value)
                {
                    ReportPropertyChanging("RefreshNeeded");
                    _RefreshNeeded = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RefreshNeeded");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _RefreshNeeded;
    
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> Success
        {
            get
            {
                return _Success;
            }
            set
            {
                if (_Success != value)
                {
                    ReportPropertyChanging("Success");
                    _Success = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Success");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _Success;
    
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ErrorMessage
        {
            get
            {
                return _ErrorMessage;
            }
            set
            {
                if (_ErrorMessage != value)
                {
                    ReportPropertyChanging("ErrorMessage");
                    _ErrorMessage = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ErrorMessage");
                }
            }
        }
        private global::System.String _ErrorMessage;
    
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("operationResult");
                    _operationResult = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _operationResult;
    }
    
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetCommitteeDefaultsInput")]
    [global::System.Serializable()]
    public class GetCommitteeDefaultsInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Create a new GetCommitteeDefaultsInput object.
        /// 
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="CommitteeMasterCustomerId">Initial value of the CommitteeMasterCustomerId property.</param>
        /// <param name="CommitteeSubCustomerId">Initial value of the CommitteeSubCustomerId property.</param>
        /// <param name="MemberMasterCustomerId">Initial value of the MemberMasterCustomerId property.</param>
        /// <param name="MemberSubCustomerId">Initial value of the MemberSubCustomerId property.</param>
        public static GetCommitteeDefaultsInput CreateGetCommitteeDefaultsInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String CommitteeMasterCustomerId, global::System.Int32 CommitteeSubCustomerId, global::System.String MemberMasterCustomerId, global::System.Int32 MemberSubCustomerId)
        {
            GetCommitteeDefaultsInput getCommitteeDefaultsInput = new GetCommitteeDefaultsInput();
            getCommitteeDefaultsInput.InternalKey = InternalKey;
            getCommitteeDefaultsInput.NavigationKey = NavigationKey;
            getCommitteeDefaultsInput.CommitteeMasterCustomerId = CommitteeMasterCustomerId;
            getCommitteeDefaultsInput.CommitteeSubCustomerId = CommitteeSubCustomerId;
            getCommitteeDefaultsInput.MemberMasterCustomerId = MemberMasterCustomerId;
            getCommitteeDefaultsInput.MemberSubCustomerId = MemberSubCustomerId;
            return getCommitteeDefaultsInput;
        }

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
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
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
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String CommitteeMasterCustomerId
        {
            get
            {
                return _CommitteeMasterCustomerId;
            }
            set
            {
                if (_CommitteeMasterCustomerId != value)
                {
                    ReportPropertyChanging("CommitteeMasterCustomerId");
                    _CommitteeMasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CommitteeMasterCustomerId");
                }
            }
        }
        private global::System.String _CommitteeMasterCustomerId;
    
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> CommitteeSubCustomerId
        {
            get
            {
                return _CommitteeSubCustomerId;
            }
            set
            {
                if (_CommitteeSubCustomerId != value)
                {
                    ReportPropertyChanging("CommitteeSubCustomerId");
                    _CommitteeSubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CommitteeSubCustomerId");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _CommitteeSubCustomerId;
    
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String MemberMasterCustomerId
        {
            get
            {
                return _MemberMasterCustomerId;
            }
            set
            {
                if (_MemberMasterCustomerId != value)
                {
                    ReportPropertyChanging("MemberMasterCustomerId");
                    _MemberMasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MemberMasterCustomerId");
                }
            }
        }
        private global::System.String _MemberMasterCustomerId;
    
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> MemberSubCustomerId
        {
            get
            {
                return _MemberSubCustomerId;
            }
            set
            {
                if (_MemberSubCustomerId != value)
                {
                    ReportPropertyChanging("MemberSubCustomerId");
                    _MemberSubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MemberSubCustomerId");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _MemberSubCustomerId;
    }

    #endregion
}

#pragma warning restore 1591
