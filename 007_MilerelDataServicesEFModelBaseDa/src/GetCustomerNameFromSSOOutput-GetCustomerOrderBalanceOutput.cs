using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContract(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetCustomerNameFromSSOOutput")]
    public partial class GetCustomerNameFromSSOOutput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetCustomerNameFromSSOOutput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="isUserValid">Initial value of the IsUserValid property.</param>
        /// <param name="userName">Initial value of the UserName property.</param>
        /// <param name="emailAddress">Initial value of the EmailAddress property.</param>
        /// <param name="isAccountDisabled">Initial value of the IsAccountDisabled property.</param>
        /// <param name="message">Initial value of the Message property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetCustomerNameFromSSOOutput CreateGetCustomerNameFromSSOOutput(global::System.String internalKey, global::System.String navigationKey, global::System.Boolean isUserValid, global::System.String userName, global::System.String emailAddress, global::System.Boolean isAccountDisabled, global::System.String message, global::System.Boolean operationResult)
        {
            // The factory goes through the public setters, so each assignment runs the same
            // validation and change notifications as a later property write.
            GetCustomerNameFromSSOOutput getCustomerNameFromSSOOutput = new GetCustomerNameFromSSOOutput();
            // InternalKey is assigned first. A null internalKey throws before any other property
            // is set, so the factory never returns an object without a key.
            getCustomerNameFromSSOOutput.InternalKey = internalKey;
            getCustomerNameFromSSOOutput.NavigationKey = navigationKey;
            // The factory takes plain Booleans, so objects it creates always have IsUserValid,
            // IsAccountDisabled and operationResult set to true or false. Null appears only
            // through direct assignment or deserialization.
            getCustomerNameFromSSOOutput.IsUserValid = isUserValid;
            getCustomerNameFromSSOOutput.UserName = userName;
            getCustomerNameFromSSOOutput.EmailAddress = emailAddress;
            getCustomerNameFromSSOOutput.IsAccountDisabled = isAccountDisabled;
            getCustomerNameFromSSOOutput.Message = message;
            // operationResult keeps its lower-case name, and that name is also the string passed
            // to ReportPropertyChanging. Both must be renamed together, or change tracking reports
            // a property that does not exist.
            getCustomerNameFromSSOOutput.operationResult = operationResult;
            return getCustomerNameFromSSOOutput;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        //The Metadata for this column could not be located. No Documentation is available for InternalKey.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
    [DataMember()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // The guard skips equal values, so reassigning the same string raises no Changing
                // or Changed notification and does not mark the entity modified.
                if (_InternalKey != value)
                {
                    // The partial hooks compile to nothing unless another part of this partial
                    // class implements them. An implementation of the Changing hook sees the
                    // incoming value while the field still holds the old one.
                    OnInternalKeyChanging(value);
                    // ReportPropertyChanging must run before the field is overwritten, so the
                    // change tracker can record the original value. ReportPropertyChanged must run
                    // after it, or the new value is not seen.
                    ReportPropertyChanging("InternalKey");
                    // SetValidValue is called with isNullable false, so a null InternalKey throws
                    // a ConstraintException here instead of being stored. InternalKey is the
                    // entity key.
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
        //The Metadata for this column could not be located. No Documentation is available for NavigationKey.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    // NavigationKey is nullable, so null is stored as is and does not throw.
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
        //The Metadata for this column could not be located. No Documentation is available for IsUserValid.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMember()]
        public global::System.Nullable<global::System.Boolean> IsUserValid
        {
            get
            {
                return _IsUserValid;
            }
            set
            {
                // This compares Nullable values, so null to null counts as equal and raises no
                // notification, while null to false counts as a change.
                if (_IsUserValid != value)
                {
                    OnIsUserValidChanging(value);
                    ReportPropertyChanging("IsUserValid");
                    _IsUserValid = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsUserValid");
                    OnIsUserValidChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _IsUserValid;
        partial void OnIsUserValidChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnIsUserValidChanged();
        
        /// <summary>
        //The Metadata for this column could not be located. No Documentation is available for UserName.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMember()]
        public global::System.String UserName
        {
            get
            {
                return _UserName;
            }
            set
            {
                if (_UserName != value)
                {
                    OnUserNameChanging(value);
                    ReportPropertyChanging("UserName");
                    _UserName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("UserName");
                    OnUserNameChanged();
                }
            }
        }
        private global::System.String _UserName;
        partial void OnUserNameChanging(global::System.String value);
        partial void OnUserNameChanged();
        
        /// <summary>
        //The Metadata for this column could not be located. No Documentation is available for EmailAddress.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnEmailAddressChanging(value);
                    ReportPropertyChanging("EmailAddress");
                    _EmailAddress = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EmailAddress");
                    OnEmailAddressChanged();
                }
            }
        }
        private global::System.String _EmailAddress;
        partial void OnEmailAddressChanging(global::System.String value);
        partial void OnEmailAddressChanged();
        
        /// <summary>
        //The Metadata for this column could not be located. No Documentation is available for IsAccountDisabled.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMember()]
        public global::System.Nullable<global::System.Boolean> IsAccountDisabled
        {
            get
            {
                return _IsAccountDisabled;
            }
            set
            {
                if (_IsAccountDisabled != value)
                {
                    OnIsAccountDisabledChanging(value);
                    ReportPropertyChanging("IsAccountDisabled");
                    _IsAccountDisabled = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsAccountDisabled");
                    OnIsAccountDisabledChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _IsAccountDisabled;
        partial void OnIsAccountDisabledChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnIsAccountDisabledChanged();
        
        /// <summary>
        //The Metadata for this column could not be located. No Documentation is available for Message.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
        private global::System.String _Message;
        partial void OnMessageChanging(global::System.String value);
        partial void OnMessageChanged();
        
        /// <summary>
        //The Metadata for this column could not be located. No Documentation is available for operationResult.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMember()]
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
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

        #endregion

    
    }
    
    /// <summary>
    //No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContract(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetCustomerNominationsInput")]
    public partial class GetCustomerNominationsInput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetCustomerNominationsInput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="masterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="subCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="pageNumber">Initial value of the PageNumber property.</param>
        /// <param name="pageSize">Initial value of the PageSize property.</param>
        /// <param name="closedNominationsOnly">Initial value of the ClosedNominationsOnly property.</param>
        /// <param name="openNominationsOnly">Initial value of the OpenNominationsOnly property.</param>
        /// <param name="sortKeyword">Initial value of the SortKeyword property.</param>
        /// <param name="currencyCode">Initial value of the CurrencyCode property.</param>
        /// <param name="rateStructuresString">Initial value of the RateStructuresString property.</param>
        public static GetCustomerNominationsInput CreateGetCustomerNominationsInput(global::System.String internalKey, global::System.String navigationKey, global::System.String masterCustomerId, global::System.Int32 subCustomerId, global::System.Int32 pageNumber, global::System.Int32 pageSize, global::System.Boolean closedNominationsOnly, global::System.Boolean openNominationsOnly, global::System.String sortKeyword, global::System.String currencyCode, global::System.String rateStructuresString)
        {
            GetCustomerNominationsInput getCustomerNominationsInput = new GetCustomerNominationsInput();
            getCustomerNominationsInput.InternalKey = internalKey;
            getCustomerNominationsInput.NavigationKey = navigationKey;
            getCustomerNominationsInput.MasterCustomerId = masterCustomerId;
            // SubCustomerId is a non-nullable Int32 on this type. On GetCustomerOrderBalanceInput
            // it is Nullable<Int32>, so code shared between the two inputs cannot assume either
            // shape.
            getCustomerNominationsInput.SubCustomerId = subCustomerId;
            // PageNumber and PageSize are stored without any range check. Zero or negative values
            // are passed through unchanged.
            getCustomerNominationsInput.PageNumber = pageNumber;
            getCustomerNominationsInput.PageSize = pageSize;
            // Both filter flags are set independently. Nothing here stops ClosedNominationsOnly
            // and OpenNominationsOnly from both being true.
            getCustomerNominationsInput.ClosedNominationsOnly = closedNominationsOnly;
            getCustomerNominationsInput.OpenNominationsOnly = openNominationsOnly;
            getCustomerNominationsInput.SortKeyword = sortKeyword;
            getCustomerNominationsInput.CurrencyCode = currencyCode;
            getCustomerNominationsInput.RateStructuresString = rateStructuresString;
            return getCustomerNominationsInput;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        //The Metadata for this column could not be located. No Documentation is available for InternalKey.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
        //The Metadata for this column could not be located. No Documentation is available for NavigationKey.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
        //The Metadata for this column could not be located. No Documentation is available for MasterCustomerId.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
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
                    // The setter passes true to SetValidValue, so a null MasterCustomerId is
                    // accepted here without an exception.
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
        //The Metadata for this column could not be located. No Documentation is available for SubCustomerId.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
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
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        private global::System.Int32 _SubCustomerId;
        partial void OnSubCustomerIdChanging(global::System.Int32 value);
        partial void OnSubCustomerIdChanged();
        
        /// <summary>
        //The Metadata for this column could not be located. No Documentation is available for PageNumber.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
    [DataMember()]
        public global::System.Int32 PageNumber
        {
            get
            {
                return _PageNumber;
            }
            set
            {
                if (_PageNumber != value)
                {
                    OnPageNumberChanging(value);
                    ReportPropertyChanging("PageNumber");
                    _PageNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PageNumber");
                    OnPageNumberChanged();
                }
            }
        }
        private global::System.Int32 _PageNumber;
        partial void OnPageNumberChanging(global::System.Int32 value);
        partial void OnPageNumberChanged();
        
        /// <summary>
        //The Metadata for this column could not be located. No Documentation is available for PageSize.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
    [DataMember()]
        public global::System.Int32 PageSize
        {
            get
            {
                return _PageSize;
            }
            set
            {
                if (_PageSize != value)
                {
                    OnPageSizeChanging(value);
                    ReportPropertyChanging("PageSize");
                    _PageSize = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PageSize");
                    OnPageSizeChanged();
                }
            }
        }
        private global::System.Int32 _PageSize;
        partial void OnPageSizeChanging(global::System.Int32 value);
        partial void OnPageSizeChanged();
        
        /// <summary>
        //The Metadata for this column could not be located. No Documentation is available for ClosedNominationsOnly.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> ClosedNominationsOnly
        {
            get
            {
                return _ClosedNominationsOnly;
            }
            set
            {
                if (_ClosedNominationsOnly != value)
                {
                    OnClosedNominationsOnlyChanging(value);
                    ReportPropertyChanging("ClosedNominationsOnly");
                    _ClosedNominationsOnly = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ClosedNominationsOnly");
                    OnClosedNominationsOnlyChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _ClosedNominationsOnly;
        partial void OnClosedNominationsOnlyChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnClosedNominationsOnlyChanged();
        
        /// <summary>
        //The Metadata for this column could not be located. No Documentation is available for OpenNominationsOnly.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> OpenNominationsOnly
        {
            get
            {
                return _OpenNominationsOnly;
            }
            set
            {
                if (_OpenNominationsOnly != value)
                {
                    OnOpenNominationsOnlyChanging(value);
                    ReportPropertyChanging("OpenNominationsOnly");
                    _OpenNominationsOnly = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OpenNominationsOnly");
                    OnOpenNominationsOnlyChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _OpenNominationsOnly;
        partial void OnOpenNominationsOnlyChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnOpenNominationsOnlyChanged();
        
        /// <summary>
        //The Metadata for this column could not be located. No Documentation is available for SortKeyword.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMember()]
        public global::System.String SortKeyword
        {
            get
            {
                return _SortKeyword;
            }
            set
            {
                if (_SortKeyword != value)
                {
                    OnSortKeywordChanging(value);
                    ReportPropertyChanging("SortKeyword");
                    _SortKeyword = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SortKeyword");
                    OnSortKeywordChanged();
                }
            }
        }
        private global::System.String _SortKeyword;
        partial void OnSortKeywordChanging(global::System.String value);
        partial void OnSortKeywordChanged();
        
        /// <summary>
        //The Metadata for this column could not be located. No Documentation is available for CurrencyCode.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMember()]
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
                    OnCurrencyCodeChanging(value);
                    ReportPropertyChanging("CurrencyCode");
                    _CurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCode");
                    OnCurrencyCodeChanged();
                }
            }
        }
        private global::System.String _CurrencyCode;
        partial void OnCurrencyCodeChanging(global::System.String value);
        partial void OnCurrencyCodeChanged();
        
        /// <summary>
        //The Metadata for this column could not be located. No Documentation is available for RateStructuresString.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String RateStructuresString
        {
            get
            {
                return _RateStructuresString;
            }
            set
            {
                if (_RateStructuresString != value)
                {
                    OnRateStructuresStringChanging(value);
                    ReportPropertyChanging("RateStructuresString");
                    _RateStructuresString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateStructuresString");
                    OnRateStructuresStringChanged();
                }
            }
        }
        private global::System.String _RateStructuresString;
        partial void OnRateStructuresStringChanging(global::System.String value);
        partial void OnRateStructuresStringChanged();

        #endregion

    
    }
    
    /// <summary>
    //No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContract(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetCustomerNominationsOutput")]
    public partial class GetCustomerNominationsOutput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetCustomerNominationsOutput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="totalCount">Initial value of the TotalCount property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetCustomerNominationsOutput CreateGetCustomerNominationsOutput(global::System.String internalKey, global::System.String navigationKey, global::System.Int32 totalCount, global::System.Boolean operationResult)
        {
            GetCustomerNominationsOutput getCustomerNominationsOutput = new GetCustomerNominationsOutput();
            getCustomerNominationsOutput.InternalKey = internalKey;
            getCustomerNominationsOutput.NavigationKey = navigationKey;
            // TotalCount is Nullable<Int32>, but the factory always sets it from an Int32, so a
            // factory-built output never has a null count.
            getCustomerNominationsOutput.TotalCount = totalCount;
            getCustomerNominationsOutput.operationResult = operationResult;
            return getCustomerNominationsOutput;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        //The Metadata for this column could not be located. No Documentation is available for InternalKey.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
        //The Metadata for this column could not be located. No Documentation is available for NavigationKey.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
        //The Metadata for this column could not be located. No Documentation is available for TotalCount.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> TotalCount
        {
            get
            {
                return _TotalCount;
            }
            set
            {
                if (_TotalCount != value)
                {
                    OnTotalCountChanging(value);
                    ReportPropertyChanging("TotalCount");
                    _TotalCount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalCount");
                    OnTotalCountChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _TotalCount;
        partial void OnTotalCountChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnTotalCountChanged();
        
        /// <summary>
        //The Metadata for this column could not be located. No Documentation is available for operationResult.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();
        #endregion
        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetCustomerNominationsOutputNominationItemsToCustomerNominationItem", "CustomerNominationItem")]
        [XmlArray("NominationItems")]
        [XmlArrayItem(Type = typeof(CustomerNominationItem),ElementName = "CustomerNominationItem")]
        [SoapIgnore]
        public EntityCollection<CustomerNominationItem> NominationItems
        {
            get
            {
    
                // The collection comes from the RelationshipManager and is created there on first
                // access, so this getter returns a collection rather than null.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CustomerNominationItem>("Milerel.DataServices.EF.Model.Base.DataModel.GetCustomerNominationsOutputNominationItemsToCustomerNominationItem", "CustomerNominationItem");
            }
            set
            {
                // A null assignment is ignored, and the existing related collection stays in
                // place. Only a non-null collection is handed to InitializeRelatedCollection,
                // which serializers use to attach deserialized items.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CustomerNominationItem>("Milerel.DataServices.EF.Model.Base.DataModel.GetCustomerNominationsOutputNominationItemsToCustomerNominationItem", "CustomerNominationItem", value);
                }
            }
        }

        #endregion

    
    }
    
    /// <summary>
    //No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContract(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetCustomerOrderBalanceInput")]
    public partial class GetCustomerOrderBalanceInput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetCustomerOrderBalanceInput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="masterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="subCustomerId">Initial value of the SubCustomerId property.</param>
        public static GetCustomerOrderBalanceInput CreateGetCustomerOrderBalanceInput(global::System.String internalKey, global::System.String navigationKey, global::System.String masterCustomerId, global::System.Int32 subCustomerId)
        {
            GetCustomerOrderBalanceInput getCustomerOrderBalanceInput = new GetCustomerOrderBalanceInput();
            getCustomerOrderBalanceInput.InternalKey = internalKey;
            getCustomerOrderBalanceInput.NavigationKey = navigationKey;
            getCustomerOrderBalanceInput.MasterCustomerId = masterCustomerId;
            getCustomerOrderBalanceInput.SubCustomerId = subCustomerId;
            return getCustomerOrderBalanceInput;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        //The Metadata for this column could not be located. No Documentation is available for InternalKey.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
        //The Metadata for this column could not be located. No Documentation is available for NavigationKey.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
        //The Metadata for this column could not be located. No Documentation is available for MasterCustomerId.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
        //The Metadata for this column could not be located. No Documentation is available for SubCustomerId.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMember()]
        public global::System.Nullable<global::System.Int32> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // Because SubCustomerId is nullable here, clearing it to null counts as a change
                // and raises notifications, while null to null does not.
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
        private global::System.Nullable<global::System.Int32> _SubCustomerId;
        partial void OnSubCustomerIdChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnSubCustomerIdChanged();

        #endregion

    
    }
    
    /// <summary>
    //No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContract(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetCustomerOrderBalanceOutput")]
    public partial class GetCustomerOrderBalanceOutput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetCustomerOrderBalanceOutput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="orderBalance">Initial value of the OrderBalance property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetCustomerOrderBalanceOutput CreateGetCustomerOrderBalanceOutput(global::System.String internalKey, global::System.String navigationKey, global::System.Decimal orderBalance, global::System.Boolean operationResult)
        {
            GetCustomerOrderBalanceOutput getCustomerOrderBalanceOutput = new GetCustomerOrderBalanceOutput();
            getCustomerOrderBalanceOutput.InternalKey = internalKey;
            getCustomerOrderBalanceOutput.NavigationKey = navigationKey;
            // OrderBalance is Nullable<Decimal>, but the factory always supplies a Decimal value.
            // A zero balance is stored as 0, not as null.
            getCustomerOrderBalanceOutput.OrderBalance = orderBalance;
            getCustomerOrderBalanceOutput.operationResult = operationResult;
            return getCustomerOrderBalanceOutput;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        //The Metadata for this column could not be located. No Documentation is available for InternalKey.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
        //The Metadata for this column could not be located. No Documentation is available for NavigationKey.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
        //The Metadata for this column could not be located. No Documentation is available for OrderBalance.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMember()]
        public global::System.Nullable<global::System.Decimal> OrderBalance
        {
            get
            {
                return _OrderBalance;
            }
            set
            {
                if (_OrderBalance != value)
                {
                    OnOrderBalanceChanging(value);
                    ReportPropertyChanging("OrderBalance");
                    _OrderBalance = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderBalance");
                    OnOrderBalanceChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _OrderBalance;
        partial void OnOrderBalanceChanging(global::System.Nullable<global::System.Decimal> value);
        partial void OnOrderBalanceChanged();
        
        /// <summary>
        //The Metadata for this column could not be located. No Documentation is available for operationResult.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

        #endregion

    
    }
    #endregion

    
}
