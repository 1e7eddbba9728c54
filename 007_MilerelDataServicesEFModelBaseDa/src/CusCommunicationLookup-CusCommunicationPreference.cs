using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="CusCommunicationLookup")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class CusCommunicationLookup : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new CusCommunicationLookup object.
        /// </summary>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="CommTypeCodeString">Initial value of the CommTypeCodeString property.</param>
        /// <param name="CommLocationCodeString">Initial value of the CommLocationCodeString property.</param>
        /// <param name="FormattedPhoneAddress">Initial value of the FormattedPhoneAddress property.</param>
        /// <param name="PhoneAreaCode">Initial value of the PhoneAreaCode property.</param>
        /// <param name="PhoneCountryCode">Initial value of the PhoneCountryCode property.</param>
        /// <param name="PhoneExtension">Initial value of the PhoneExtension property.</param>
        /// <param name="PhoneNumber">Initial value of the PhoneNumber property.</param>
        /// <param name="SearchPhoneAddress">Initial value of the SearchPhoneAddress property.</param>
        public static CusCommunicationLookup CreateCusCommunicationLookup(global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String CommTypeCodeString, global::System.String CommLocationCodeString, global::System.String FormattedPhoneAddress, global::System.String PhoneAreaCode, global::System.String PhoneCountryCode, global::System.String PhoneExtension, global::System.String PhoneNumber, global::System.String SearchPhoneAddress)
        {
            CusCommunicationLookup cusCommunicationLookup = new CusCommunicationLookup();
            cusCommunicationLookup.MasterCustomerId = MasterCustomerId;
            cusCommunicationLookup.SubCustomerId = SubCustomerId;
            cusCommunicationLookup.CommTypeCodeString = CommTypeCodeString;
            cusCommunicationLookup.CommLocationCodeString = CommLocationCodeString;
            cusCommunicationLookup.FormattedPhoneAddress = FormattedPhoneAddress;
            cusCommunicationLookup.PhoneAreaCode = PhoneAreaCode;
            cusCommunicationLookup.PhoneCountryCode = PhoneCountryCode;
            cusCommunicationLookup.PhoneExtension = PhoneExtension;
            cusCommunicationLookup.PhoneNumber = PhoneNumber;
            cusCommunicationLookup.SearchPhoneAddress = SearchPhoneAddress;
            return cusCommunicationLookup;
        }
        #endregion
        #region Simple Properties
        
        private global::System.String _MasterCustomerId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
                    this.ReportPropertyChanging("MasterCustomerId");
                    _MasterCustomerId = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        
        private global::System.Int32 _SubCustomerId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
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
                    this.ReportPropertyChanging("SubCustomerId");
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        
        private global::System.String _CommTypeCodeString;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String CommTypeCodeString
        {
            get
            {
                return _CommTypeCodeString;
            }
            set
            {
                if (_CommTypeCodeString != value)
                {
                    this.ReportPropertyChanging("CommTypeCodeString");
                    _CommTypeCodeString = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("CommTypeCodeString");
                }
            }
        }
        
        private global::System.String _CommLocationCodeString;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String CommLocationCodeString
        {
            get
            {
                return _CommLocationCodeString;
            }
            set
            {
                if (_CommLocationCodeString != value)
                {
                    this.ReportPropertyChanging("CommLocationCodeString");
                    _CommLocationCodeString = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("CommLocationCodeString");
                }
            }
        }
        
        private global::System.String _FormattedPhoneAddress;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String FormattedPhoneAddress
        {
            get
            {
                return _FormattedPhoneAddress;
            }
            set
            {
                if (_FormattedPhoneAddress != value)
                {
                    this.ReportPropertyChanging("FormattedPhoneAddress");
                    _FormattedPhoneAddress = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("FormattedPhoneAddress");
                }
            }
        }
        
        private global::System.String _PhoneAreaCode;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String PhoneAreaCode
        {
            get
            {
                return _PhoneAreaCode;
            }
            set
            {
                if (_PhoneAreaCode != value)
                {
                    this.ReportPropertyChanging("PhoneAreaCode");
                    _PhoneAreaCode = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("PhoneAreaCode");
                }
            }
        }
        
        private global::System.String _PhoneCountryCode;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String PhoneCountryCode
        {
            get
            {
                return _PhoneCountryCode;
            }
            set
            {
                if (_PhoneCountryCode != value)
                {
                    this.ReportPropertyChanging("PhoneCountryCode");
                    _PhoneCountryCode = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("PhoneCountryCode");
                }
            }
        }
        
        private global::System.String _PhoneExtension;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String PhoneExtension
        {
            get
            {
                return _PhoneExtension;
            }
            set
            {
                if (_PhoneExtension != value)
                {
                    this.ReportPropertyChanging("PhoneExtension");
                    _PhoneExtension = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("PhoneExtension");
                }
            }
        }
        
        private global::System.String _PhoneNumber;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String PhoneNumber
        {
            get
            {
                return _PhoneNumber;
            }
            set
            {
                if (_PhoneNumber != value)
                {
                    this.ReportPropertyChanging("PhoneNumber");
                    _PhoneNumber = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("PhoneNumber");
                }
            }
        }
        
        private global::System.String _SearchPhoneAddress;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SearchPhoneAddress
        {
            get
            {
                return _SearchPhoneAddress;
            }
            set
            {
                if (_SearchPhoneAddress != value)
                {
                    this.ReportPropertyChanging("SearchPhoneAddress");
                    _SearchPhoneAddress = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("SearchPhoneAddress");
                }
            }
        }

        #endregion

    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="CusCommunicationMethodInfo")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class CusCommunicationMethodInfo : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new CusCommunicationMethodInfo object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Code">Initial value of the Code property.</param>
        /// <param name="Description">Initial value of the Description property.</param>
        public static CusCommunicationMethodInfo CreateCusCommunicationMethodInfo(global::System.String InternalKey, global::System.String NavigationKey, global::System.String Code, global::System.String Description)
        {
            CusCommunicationMethodInfo cusCommunicationMethodInfo = new CusCommunicationMethodInfo();
            cusCommunicationMethodInfo.InternalKey = InternalKey;
            cusCommunicationMethodInfo.NavigationKey = NavigationKey;
            cusCommunicationMethodInfo.Code = Code;
            cusCommunicationMethodInfo.Description = Description;
            return cusCommunicationMethodInfo;
        }
        #endregion
        #region Simple Properties
        
        private global::System.String _InternalKey;
        /// <summary>
        /// No Metadata Documentation available.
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
                    this.ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        
        private global::System.String _NavigationKey;
        /// <summary>
        /// No Metadata Documentation available.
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
                    this.ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        
        private global::System.String _Code;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String Code
        {
            get
            {
                return _Code;
            }
            set
            {
                if (_Code != value)
                {
                    this.ReportPropertyChanging("Code");
                    _Code = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Code");
                }
            }
        }
        
        private global::System.String _Description;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String Description
        {
            get
            {
                return _Description;
            }
            set
            {
                if (_Description != value)
                {
                    this.ReportPropertyChanging("Description");
                    _Description = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Description");
                }
            }
        }

        #endregion
        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetCusCommunicationMethodListOutputCommunicationMethodListToCusCommunicationMethodInfo", "GetCusCommunicationMethodListOutput")]
        public Milerel.DataServices.EF.Model.Base.DataModel.GetCusCommunicationMethodListOutput CommunicationMethodList
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.GetCusCommunicationMethodListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetCusCommunicationMethodListOutputCommunicationMethodListToCusCommunicationMethodInfo", "GetCusCommunicationMethodListOutput").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.GetCusCommunicationMethodListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetCusCommunicationMethodListOutputCommunicationMethodListToCusCommunicationMethodInfo", "GetCusCommunicationMethodListOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<Milerel.DataServices.EF.Model.Base.DataModel.GetCusCommunicationMethodListOutput> CommunicationMethodListReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.GetCusCommunicationMethodListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetCusCommunicationMethodListOutputCommunicationMethodListToCusCommunicationMethodInfo", "GetCusCommunicationMethodListOutput");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.GetCusCommunicationMethodListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetCusCommunicationMethodListOutputCommunicationMethodListToCusCommunicationMethodInfo", "GetCusCommunicationMethodListOutput", value);
                }
            }
        }
        #endregion
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="CusCommunicationPreference")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class CusCommunicationPreference : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new CusCommunicationPreference object.
        /// </summary>
        /// <param name="EntityGUID">Initial value of the EntityGUID property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="AddedBy">Initial value of the AddedBy property.</param>
        /// <param name="ChangedBy">Initial value of the ChangedBy property.</param>
        /// <param name="AllowEmailFlag">Initial value of the AllowEmailFlag property.</param>
        /// <param name="AllowFaxFlag">Initial value of the AllowFaxFlag property.</param>
        /// <param name="AllowInternalMailFlag">Initial value of the AllowInternalMailFlag property.</param>
        /// <param name="AllowPhoneFlag">Initial value of the AllowPhoneFlag property.</param>
        /// <param name="AllowLabelSalesFlag">Initial value of the AllowLabelSalesFlag property.</param>
        /// <param name="IncludeInDirectoryFlag">Initial value of the IncludeInDirectoryFlag property.</param>
        /// <param name="PreferredCommMethodCode">Initial value of the PreferredCommMethodCode property.</param>
        /// <param name="IncludeInWebMobileDirectoryFlag">Initial value of the IncludeInWebMobileDirectoryFlag property.</param>
        /// <param name="Nickname">Initial value of the Nickname property.</param>
        public static CusCommunicationPreference CreateCusCommunicationPreference(global::System.String EntityGUID, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String AddedBy, global::System.String ChangedBy, global::System.Boolean AllowEmailFlag, global::System.Boolean AllowFaxFlag, global::System.Boolean AllowInternalMailFlag, global::System.Boolean AllowPhoneFlag, global::System.Boolean AllowLabelSalesFlag, global::System.Boolean IncludeInDirectoryFlag, global::System.String PreferredCommMethodCode, global::System.Boolean IncludeInWebMobileDirectoryFlag, global::System.String Nickname)
        {
            CusCommunicationPreference cusCommunicationPreference = new CusCommunicationPreference();
            cusCommunicationPreference.EntityGUID = EntityGUID;
            cusCommunicationPreference.MasterCustomerId = MasterCustomerId;
            cusCommunicationPreference.SubCustomerId = SubCustomerId;
            cusCommunicationPreference.AddedBy = AddedBy;
            cusCommunicationPreference.ChangedBy = ChangedBy;
            cusCommunicationPreference.AllowEmailFlag = AllowEmailFlag;
            cusCommunicationPreference.AllowFaxFlag = AllowFaxFlag;
            cusCommunicationPreference.AllowInternalMailFlag = AllowInternalMailFlag;
            cusCommunicationPreference.AllowPhoneFlag = AllowPhoneFlag;
            cusCommunicationPreference.AllowLabelSalesFlag = AllowLabelSalesFlag;
            cusCommunicationPreference.IncludeInDirectoryFlag = IncludeInDirectoryFlag;
            cusCommunicationPreference.PreferredCommMethodCode = PreferredCommMethodCode;
            cusCommunicationPreference.IncludeInWebMobileDirectoryFlag = IncludeInWebMobileDirectoryFlag;
            cusCommunicationPreference.Nickname = Nickname;
            return cusCommunicationPreference;
        }
        #endregion
        #region Simple Properties
        
        private global::System.String _EntityGUID;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String EntityGUID
        {
            get
            {
                return _EntityGUID;
            }
            set
            {
                if (_EntityGUID != value)
                {
                    this.ReportPropertyChanging("EntityGUID");
                    _EntityGUID = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("EntityGUID");
                }
            }
        }
        
        private global::System.String _MasterCustomerId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
                    this.ReportPropertyChanging("MasterCustomerId");
                    _MasterCustomerId = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        
        private global::System.Int32 _SubCustomerId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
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
                    this.ReportPropertyChanging("SubCustomerId");
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        
        private global::System.String _AddedBy;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String AddedBy
        {
            get
            {
                return _AddedBy;
            }
            set
            {
                if (_AddedBy != value)
                {
                    this.ReportPropertyChanging("AddedBy");
                    _AddedBy = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("AddedBy");
                }
            }
        }
        
        private global::System.String _ChangedBy;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ChangedBy
        {
            get
            {
                return _ChangedBy;
            }
            set
            {
                if (_ChangedBy != value)
                {
                    this.ReportPropertyChanging("ChangedBy");
                    _ChangedBy = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ChangedBy");
                }
            }
        }
        
        private global::System.Nullable<global::System.Boolean> _AllowEmailFlag;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> AllowEmailFlag
        {
            get
            {
                return _AllowEmailFlag;
            }
            set
            {
                if (_AllowEmailFlag != value)
                {
                    this.ReportPropertyChanging("AllowEmailFlag");
                    _AllowEmailFlag = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("AllowEmailFlag");
                }
            }
        }
        
        private global::System.Nullable<global::System.Boolean> _AllowFaxFlag;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> AllowFaxFlag
        {
            get
            {
                return _AllowFaxFlag;
            }
            set
            {
                if (_AllowFaxFlag != value)
                {
                    this.ReportPropertyChanging("AllowFaxFlag");
                    _AllowFaxFlag = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("AllowFaxFlag");
                }
            }
        }
        
        private global::System.Nullable<global::System.Boolean> _AllowInternalMailFlag;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> AllowInternalMailFlag
        {
            get
            {
                return _AllowInternalMailFlag;
            }
            set
            {
                if (_AllowInternalMailFlag != value)
                {
                    this.ReportPropertyChanging("AllowInternalMailFlag");
                    _AllowInternalMailFlag = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("AllowInternalMailFlag");
                }
            }
        }
        
        private global::System.Nullable<global::System.Boolean> _AllowPhoneFlag;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> AllowPhoneFlag
        {
            get
            {
                return _AllowPhoneFlag;
            }
            set
            {
                if (_AllowPhoneFlag != value)
                {
                    this.ReportPropertyChanging("AllowPhoneFlag");
                    _AllowPhoneFlag = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("AllowPhoneFlag");
                }
            }
        }
        
        private global::System.Nullable<global::System.Boolean> _AllowLabelSalesFlag;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> AllowLabelSalesFlag
        {
            get
            {
                return _AllowLabelSalesFlag;
            }
            set
            {
                if (_AllowLabelSalesFlag != value)
                {
                    this.ReportPropertyChanging("AllowLabelSalesFlag");
                    _AllowLabelSalesFlag = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("AllowLabelSalesFlag");
                }
            }
        }
        
        private global::System.Nullable<global::System.Boolean> _IncludeInDirectoryFlag;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> IncludeInDirectoryFlag
        {
            get
            {
                return _IncludeInDirectoryFlag;
            }
            set
            {
                if (_IncludeInDirectoryFlag != value)
                {
                    this.ReportPropertyChanging("IncludeInDirectoryFlag");
                    _IncludeInDirectoryFlag = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("IncludeInDirectoryFlag");
                }
            }
        }
        
        private global::System.String _PreferredCommMethodCode;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String PreferredCommMethodCode
        {
            get
            {
                return _PreferredCommMethodCode;
            }
            set
            {
                if (_PreferredCommMethodCode != value)
                {
                    this.ReportPropertyChanging("PreferredCommMethodCode");
                    _PreferredCommMethodCode = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("PreferredCommMethodCode");
                }
            }
        }
        
        private global::System.Nullable<global::System.Boolean> _IncludeInWebMobileDirectoryFlag;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> IncludeInWebMobileDirectoryFlag
        {
            get
            {
                return _IncludeInWebMobileDirectoryFlag;
            }
            set
            {
                if (_IncludeInWebMobileDirectoryFlag != value)
                {
                    this.ReportPropertyChanging("IncludeInWebMobileDirectoryFlag");
                    _IncludeInWebMobileDirectoryFlag = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("IncludeInWebMobileDirectoryFlag");
                }
            }
        }
        
        private global::System.String _Nickname;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Nickname
        {
            get
            {
                return _Nickname;
            }
            set
            {
                if (_Nickname != value)
                {
                    this.ReportPropertyChanging("Nickname");
                    _Nickname = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Nickname");
                }
            }
        }

        #endregion

    }
    
    #endregion
    
}
