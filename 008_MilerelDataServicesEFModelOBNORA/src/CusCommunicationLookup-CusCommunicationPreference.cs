namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
	#region Entity Classes
	
	/// <summary>
	/// No Metadata Documentation available.
	/// </summary>
	[global::System.Serializable()]
	[global::System.Data.Objects.DataClasses.EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CusCommunicationLookup")]
	[global::System.Runtime.Serialization.DataContract(IsReference=true)]
	public class CusCommunicationLookup : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
	{

		/// <summary>
		/// Create a new CusCommunicationLookup object.
		/// </summary>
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

        #region Primitive Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMember()]
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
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
                    _MasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        private global::System.String _MasterCustomerId;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMember()]
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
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
                    ReportPropertyChanging("SubCustomerId");
                    _SubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        private global::System.Int32 _SubCustomerId;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMember()]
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
                    ReportPropertyChanging("CommTypeCodeString");
                    _CommTypeCodeString = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("CommTypeCodeString");
                }
            }
        }
        private global::System.String _CommTypeCodeString;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMember()]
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
                    ReportPropertyChanging("CommLocationCodeString");
                    _CommLocationCodeString = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("CommLocationCodeString");
                }
            }
        }
        private global::System.String _CommLocationCodeString;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMember()]
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("FormattedPhoneAddress");
                    _FormattedPhoneAddress = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FormattedPhoneAddress");
                }
            }
        }
        private global::System.String _FormattedPhoneAddress;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMember()]
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("PhoneAreaCode");
                    _PhoneAreaCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PhoneAreaCode");
                }
            }
        }
        private global::System.String _PhoneAreaCode;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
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
                    ReportPropertyChanging("PhoneCountryCode");
                    _PhoneCountryCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PhoneCountryCode");
                }
            }
        }
        private global::System.String _PhoneCountryCode;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMember()]
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("PhoneExtension");
                    _PhoneExtension = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PhoneExtension");
                }
            }
        }
        private global::System.String _PhoneExtension;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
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
                    ReportPropertyChanging("PhoneNumber");
                    _PhoneNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PhoneNumber");
                }
            }
        }
        private global::System.String _PhoneNumber;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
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
                    ReportPropertyChanging("SearchPhoneAddress");
                    _SearchPhoneAddress = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SearchPhoneAddress");
                }
            }
        }
        private global::System.String _SearchPhoneAddress;

        #endregion

    }
	
	/// <summary>
	/// No Metadata Documentation available.
	/// </summary>
	[global::System.Serializable()]
	[global::System.Data.Objects.DataClasses.EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CusCommunicationMethodInfo")]
	[global::System.Runtime.Serialization.DataContract(IsReference=true)]
	public class CusCommunicationMethodInfo : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
	{

		/// <summary>
		/// Create a new CusCommunicationMethodInfo object.
		/// </summary>
		public static CusCommunicationMethodInfo CreateCusCommunicationMethodInfo(global::System.String InternalKey, global::System.String NavigationKey, global::System.String Code, global::System.String Description)
	{
	    CusCommunicationMethodInfo cusCommunicationMethodInfo = new CusCommunicationMethodInfo();
	    cusCommunicationMethodInfo.InternalKey = InternalKey;
	    cusCommunicationMethodInfo.NavigationKey = NavigationKey;
	    cusCommunicationMethodInfo.Code = Code;
	    cusCommunicationMethodInfo.Description = Description;
	    return cusCommunicationMethodInfo;
	}

        #region Primitive Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMember()]
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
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
        [global::System.Runtime.Serialization.DataMember()]
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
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
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMember()]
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
                    ReportPropertyChanging("Code");
                    _Code = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Code");
                }
            }
        }
        private global::System.String _Code;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMember()]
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
                    ReportPropertyChanging("Description");
                    _Description = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                }
            }
        }
        private global::System.String _Description;

        #endregion

        #region Navigation Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
		[global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetCusCommunicationMethodListOutputCommunicationMethodListToCusCommunicationMethodInfo", "GetCusCommunicationMethodListOutput")]
		[global::System.Xml.Serialization.XmlIgnoreAttribute()]
		[global::System.Xml.Serialization.SoapIgnoreAttribute()]
		[global::System.Runtime.Serialization.DataMember()]
		public GetCusCommunicationMethodListOutput CommunicationMethodList
        {
			get
			{
				return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetCusCommunicationMethodListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetCusCommunicationMethodListOutputCommunicationMethodListToCusCommunicationMethodInfo", "GetCusCommunicationMethodListOutput").Value;
			}
			set
			{
				((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetCusCommunicationMethodListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetCusCommunicationMethodListOutputCommunicationMethodListToCusCommunicationMethodInfo", "GetCusCommunicationMethodListOutput").Value = value;
			}
		}

		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Runtime.Serialization.DataMember()]
		[global::System.ComponentModel.Browsable(false)]
		public global::System.Data.Objects.DataClasses.EntityReference<GetCusCommunicationMethodListOutput> CommunicationMethodListReference
        {
			get
			{
				return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetCusCommunicationMethodListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetCusCommunicationMethodListOutputCommunicationMethodListToCusCommunicationMethodInfo", "GetCusCommunicationMethodListOutput");
			}
			set
			{
				if ((value != null))
				{
					((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetCusCommunicationMethodListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetCusCommunicationMethodListOutputCommunicationMethodListToCusCommunicationMethodInfo", "GetCusCommunicationMethodListOutput", value);
				}
			}
		}

        #endregion

    }
	
	/// <summary>
	/// No Metadata Documentation available.
	/// </summary>
	[global::System.Serializable()]
	[global::System.Data.Objects.DataClasses.EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CusCommunicationPreference")]
	[global::System.Runtime.Serialization.DataContract(IsReference=true)]
	public class CusCommunicationPreference : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
	{

		/// <summary>
		/// Create a new CusCommunicationPreference object.
		/// </summary>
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

        #region Primitive Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMember()]
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("EntityGUID");
                    _EntityGUID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EntityGUID");
                }
            }
        }
        private global::System.String _EntityGUID;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMember()]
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
                    _MasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        private global::System.String _MasterCustomerId;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMember()]
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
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
                    ReportPropertyChanging("SubCustomerId");
                    _SubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        private global::System.Int32 _SubCustomerId;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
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
                    ReportPropertyChanging("AddedBy");
                    _AddedBy = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedBy");
                }
            }
        }
        private global::System.String _AddedBy;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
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
                    ReportPropertyChanging("ChangedBy");
                    _ChangedBy = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ChangedBy");
                }
            }
        }
        private global::System.String _ChangedBy;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMember()]
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Boolean? AllowEmailFlag
        {
            get
            {
                return _AllowEmailFlag;
            }
            set
            {
                if (_AllowEmailFlag != value)
                {
                    ReportPropertyChanging("AllowEmailFlag");
                    _AllowEmailFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AllowEmailFlag");
                }
            }
        }
        private global::System.Boolean? _AllowEmailFlag;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Boolean? AllowFaxFlag
        {
            get
            {
                return _AllowFaxFlag;
            }
            set
            {
                if (_AllowFaxFlag != value)
                {
                    ReportPropertyChanging("AllowFaxFlag");
                    _AllowFaxFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AllowFaxFlag");
                }
            }
        }
        private global::System.Boolean? _AllowFaxFlag;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Boolean? AllowInternalMailFlag
        {
            get
            {
                return _AllowInternalMailFlag;
            }
            set
            {
                if (_AllowInternalMailFlag != value)
                {
                    ReportPropertyChanging("AllowInternalMailFlag");
                    _AllowInternalMailFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AllowInternalMailFlag");
                }
            }
        }
        private global::System.Boolean? _AllowInternalMailFlag;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMember()]
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Boolean? AllowPhoneFlag
        {
            get
            {
                return _AllowPhoneFlag;
            }
            set
            {
                if (_AllowPhoneFlag != value)
                {
                    ReportPropertyChanging("AllowPhoneFlag");
                    _AllowPhoneFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AllowPhoneFlag");
                }
            }
        }
        private global::System.Boolean? _AllowPhoneFlag;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMember()]
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Boolean? AllowLabelSalesFlag
        {
            get
            {
                return _AllowLabelSalesFlag;
            }
            set
            {
                if (_AllowLabelSalesFlag != value)
                {
                    ReportPropertyChanging("AllowLabelSalesFlag");
                    _AllowLabelSalesFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AllowLabelSalesFlag");
                }
            }
        }
        private global::System.Boolean? _AllowLabelSalesFlag;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMember()]
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Boolean? IncludeInDirectoryFlag
        {
            get
            {
                return _IncludeInDirectoryFlag;
            }
            set
            {
                if (_IncludeInDirectoryFlag != value)
                {
                    ReportPropertyChanging("IncludeInDirectoryFlag");
                    _IncludeInDirectoryFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IncludeInDirectoryFlag");
                }
            }
        }
        private global::System.Boolean? _IncludeInDirectoryFlag;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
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
                    ReportPropertyChanging("PreferredCommMethodCode");
                    _PreferredCommMethodCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PreferredCommMethodCode");
                }
            }
        }
        private global::System.String _PreferredCommMethodCode;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Boolean? IncludeInWebMobileDirectoryFlag
        {
            get
            {
                return _IncludeInWebMobileDirectoryFlag;
            }
            set
            {
                if (_IncludeInWebMobileDirectoryFlag != value)
                {
                    ReportPropertyChanging("IncludeInWebMobileDirectoryFlag");
                    _IncludeInWebMobileDirectoryFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IncludeInWebMobileDirectoryFlag");
                }
            }
        }
        private global::System.Boolean? _IncludeInWebMobileDirectoryFlag;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMember()]
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("Nickname");
                    _Nickname = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Nickname");
                }
            }
        }
        private global::System.String _Nickname;

        #endregion

    }

	#endregion

}
