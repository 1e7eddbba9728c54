using System.Data.Objects.DataClasses;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
	#region Entities

	/// <summary>
	/// No Metadata Documentation available.
	/// </summary>
	[global::System.Data.Objects.DataClasses.EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ShptCheckboxStatus")]
	[global::System.Serializable()]
	[global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
	public class ShptCheckboxStatus : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
	{
		#region Factory Method
	
	    /// <summary>
	    /// Create a new ShptCheckboxStatus object.
	    /// </summary>
	    /// <param name="MilerelUserId">Initial value of the MilerelUserId property.</param>
	    /// <param name="MyMemberSubscriptionFlag">Initial value of the MyMemberSubscriptionFlag property.</param>
	    /// <param name="NetworkUserId">Initial value of the NetworkUserId property.</param>
	    /// <param name="QuickLinkSubscriptionFlag">Initial value of the QuickLinkSubscriptionFlag property.</param>
	    /// <param name="UserName">Initial value of the UserName property.</param>
	    public static ShptCheckboxStatus CreateShptCheckboxStatus(global::System.String MilerelUserId, global::System.Boolean MyMemberSubscriptionFlag, global::System.String NetworkUserId, global::System.Boolean QuickLinkSubscriptionFlag, global::System.String UserName)
	    {
	        ShptCheckboxStatus shptCheckboxStatus = new ShptCheckboxStatus();
	        shptCheckboxStatus.MilerelUserId = MilerelUserId;
	        shptCheckboxStatus.MyMemberSubscriptionFlag = MyMemberSubscriptionFlag;
	        shptCheckboxStatus.NetworkUserId = NetworkUserId;
	        shptCheckboxStatus.QuickLinkSubscriptionFlag = QuickLinkSubscriptionFlag;
	        shptCheckboxStatus.UserName = UserName;
	        return shptCheckboxStatus;
	    }

		#endregion
		#region Scalar Properties

		private global::System.String _MilerelUserId;
		/// <summary>
		/// There are no comments for MilerelUserId in the schema.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String MilerelUserId
		{
			get
			{
				return _MilerelUserId;
			}
			set
			{
				if (_MilerelUserId != value)
				{
					ReportPropertyChanging("MilerelUserId");
					_MilerelUserId = StructuralObject.SetValidValue(value, false);
					ReportPropertyChanged("MilerelUserId");
				}
			}
		}

		private global::System.Nullable<global::System.Boolean> _MyMemberSubscriptionFlag;
		/// <summary>
		/// There are no comments for MyMemberSubscriptionFlag in the schema.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.Nullable<global::System.Boolean> MyMemberSubscriptionFlag
		{
			get
			{
				return _MyMemberSubscriptionFlag;
			}
			set
			{
				if (_MyMemberSubscriptionFlag != value)
				{
					ReportPropertyChanging("MyMemberSubscriptionFlag");
					_MyMemberSubscriptionFlag = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("MyMemberSubscriptionFlag");
				}
			}
		}

		private global::System.String _NetworkUserId;
		/// <summary>
		/// There are no comments for NetworkUserId in the schema.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String NetworkUserId
		{
			get
			{
				return _NetworkUserId;
			}
			set
			{
				if (_NetworkUserId != value)
				{
					ReportPropertyChanging("NetworkUserId");
					_NetworkUserId = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("NetworkUserId");
				}
			}
		}

		private global::System.Nullable<global::System.Boolean> _QuickLinkSubscriptionFlag;
		/// <summary>
		/// There are no comments for QuickLinkSubscriptionFlag in the schema.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.Nullable<global::System.Boolean> QuickLinkSubscriptionFlag
		{
			get
			{
				return _QuickLinkSubscriptionFlag;
			}
			set
			{
				if (_QuickLinkSubscriptionFlag != value)
				{
					ReportPropertyChanging("QuickLinkSubscriptionFlag");
					_QuickLinkSubscriptionFlag = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("QuickLinkSubscriptionFlag");
				}
			}
		}

		private global::System.String _UserName;
		/// <summary>
		/// There are no comments for UserName in the schema.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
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
					ReportPropertyChanging("UserName");
					_UserName = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("UserName");
				}
			}
		}

		#endregion

	}

	/// <summary>
	/// No Metadata Documentation available.
	/// </summary>
	[global::System.Data.Objects.DataClasses.EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ShptCustomerInformation")]
	[global::System.Serializable()]
	[global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
	public class ShptCustomerInformation : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
	{
		#region Factory Method
	
	    /// <summary>
	    /// Create a new ShptCustomerInformation object.
	    /// </summary>
	    /// <param name="CustomerId">Initial value of the CustomerId property.</param>
	    /// <param name="AnniversaryDate">Initial value of the AnniversaryDate property.</param>
	    /// <param name="CityState">Initial value of the CityState property.</param>
	    /// <param name="DuesAmount">Initial value of the DuesAmount property.</param>
	    /// <param name="MailGoogleLink">Initial value of the MailGoogleLink property.</param>
	    /// <param name="MainContact">Initial value of the MainContact property.</param>
	    /// <param name="MainContactEmail">Initial value of the MainContactEmail property.</param>
	    /// <param name="MainContactPhone">Initial value of the MainContactPhone property.</param>
	    /// <param name="MemberStatus">Initial value of the MemberStatus property.</param>
	    /// <param name="OrganizationName">Initial value of the OrganizationName property.</param>
	    /// <param name="ParentCustomerId">Initial value of the ParentCustomerId property.</param>
	    /// <param name="ParentOrganizationName">Initial value of the ParentOrganizationName property.</param>
	    /// <param name="ParentSiteCollection">Initial value of the ParentSiteCollection property.</param>
	    /// <param name="ParentUrl">Initial value of the ParentUrl property.</param>
	    /// <param name="PhysicalGoogleLink">Initial value of the PhysicalGoogleLink property.</param>
	    /// <param name="SiteCollection">Initial value of the SiteCollection property.</param>
	    /// <param name="SiteUrl">Initial value of the SiteUrl property.</param>
	    /// <param name="StaffAssigned">Initial value of the StaffAssigned property.</param>
	    /// <param name="StaffAssignedCustomerId">Initial value of the StaffAssignedCustomerId property.</param>
	    /// <param name="StaffAssignedEmail">Initial value of the StaffAssignedEmail property.</param>
	    /// <param name="TimeslipHoursLastYear">Initial value of the TimeslipHoursLastYear property.</param>
	    /// <param name="UltimateParentCustomerId">Initial value of the UltimateParentCustomerId property.</param>
	    /// <param name="UltimateParentOrganizationName">Initial value of the UltimateParentOrganizationName property.</param>
	    /// <param name="UpSiteCollection">Initial value of the UpSiteCollection property.</param>
	    /// <param name="UpSiteUrl">Initial value of the UpSiteUrl property.</param>
	    public static ShptCustomerInformation CreateShptCustomerInformation(global::System.String CustomerId, global::System.String AnniversaryDate, global::System.String CityState, global::System.String DuesAmount, global::System.String MailGoogleLink, global::System.String MainContact, global::System.String MainContactEmail, global::System.String MainContactPhone, global::System.String MemberStatus, global::System.String OrganizationName, global::System.String ParentCustomerId, global::System.String ParentOrganizationName, global::System.String ParentSiteCollection, global::System.String ParentUrl, global::System.String PhysicalGoogleLink, global::System.String SiteCollection, global::System.String SiteUrl, global::System.String StaffAssigned, global::System.String StaffAssignedCustomerId, global::System.String StaffAssignedEmail, global::System.String TimeslipHoursLastYear, global::System.String UltimateParentCustomerId, global::System.String UltimateParentOrganizationName, global::System.String UpSiteCollection, global::System.String UpSiteUrl)
	    {
	        ShptCustomerInformation shptCustomerInformation = new ShptCustomerInformation();
	        shptCustomerInformation.CustomerId = CustomerId;
	        shptCustomerInformation.AnniversaryDate = AnniversaryDate;
	        shptCustomerInformation.CityState = CityState;
	        shptCustomerInformation.DuesAmount = DuesAmount;
	        shptCustomerInformation.MailGoogleLink = MailGoogleLink;
	        shptCustomerInformation.MainContact = MainContact;
	        shptCustomerInformation.MainContactEmail = MainContactEmail;
	        shptCustomerInformation.MainContactPhone = MainContactPhone;
	        shptCustomerInformation.MemberStatus = MemberStatus;
	        shptCustomerInformation.OrganizationName = OrganizationName;
	        shptCustomerInformation.ParentCustomerId = ParentCustomerId;
	        shptCustomerInformation.ParentOrganizationName = ParentOrganizationName;
	        shptCustomerInformation.ParentSiteCollection = ParentSiteCollection;
	        shptCustomerInformation.ParentUrl = ParentUrl;
	        shptCustomerInformation.PhysicalGoogleLink = PhysicalGoogleLink;
	        shptCustomerInformation.SiteCollection = SiteCollection;
	        shptCustomerInformation.SiteUrl = SiteUrl;
	        shptCustomerInformation.StaffAssigned = StaffAssigned;
	        shptCustomerInformation.StaffAssignedCustomerId = StaffAssignedCustomerId;
	        shptCustomerInformation.StaffAssignedEmail = StaffAssignedEmail;
	        shptCustomerInformation.TimeslipHoursLastYear = TimeslipHoursLastYear;
	        shptCustomerInformation.UltimateParentCustomerId = UltimateParentCustomerId;
	        shptCustomerInformation.UltimateParentOrganizationName = UltimateParentOrganizationName;
	        shptCustomerInformation.UpSiteCollection = UpSiteCollection;
	        shptCustomerInformation.UpSiteUrl = UpSiteUrl;
	        return shptCustomerInformation;
	    }

		#endregion
		#region Scalar Properties

		private global::System.String _CustomerId;
		/// <summary>
		/// There are no comments for CustomerId in the schema.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String CustomerId
		{
			get
			{
				return _CustomerId;
			}
			set
			{
				if (_CustomerId != value)
				{
					ReportPropertyChanging("CustomerId");
					_CustomerId = StructuralObject.SetValidValue(value, false);
					ReportPropertyChanged("CustomerId");
				}
			}
		}

		private global::System.String _AnniversaryDate;
		/// <summary>
		/// There are no comments for AnniversaryDate in the schema.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String AnniversaryDate
		{
			get
			{
				return _AnniversaryDate;
			}
			set
			{
				if (_AnniversaryDate != value)
				{
					ReportPropertyChanging("AnniversaryDate");
					_AnniversaryDate = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("AnniversaryDate");
				}
			}
		}

		private global::System.String _CityState;
		/// <summary>
		/// There are no comments for CityState in the schema.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String CityState
		{
			get
			{
				return _CityState;
			}
			set
			{
				if (_CityState != value)
				{
					ReportPropertyChanging("CityState");
					_CityState = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("CityState");
				}
			}
		}

		private global::System.String _DuesAmount;
		/// <summary>
		/// There are no comments for DuesAmount in the schema.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String DuesAmount
		{
			get
			{
				return _DuesAmount;
			}
			set
			{
				if (_DuesAmount != value)
				{
					ReportPropertyChanging("DuesAmount");
					_DuesAmount = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("DuesAmount");
				}
			}
		}

		private global::System.String _MailGoogleLink;
		/// <summary>
		/// There are no comments for MailGoogleLink in the schema.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String MailGoogleLink
		{
			get
			{
				return _MailGoogleLink;
			}
			set
			{
				if (_MailGoogleLink != value)
				{
					ReportPropertyChanging("MailGoogleLink");
					_MailGoogleLink = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("MailGoogleLink");
				}
			}
		}

		private global::System.String _MainContact;
		/// <summary>
		/// There are no comments for MainContact in the schema.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String MainContact
		{
			get
			{
				return _MainContact;
			}
			set
			{
				if (_MainContact != value)
				{
					ReportPropertyChanging("MainContact");
					_MainContact = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("MainContact");
				}
			}
		}

		private global::System.String _MainContactEmail;
		/// <summary>
		/// There are no comments for MainContactEmail in the schema.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String MainContactEmail
		{
			get
			{
				return _MainContactEmail;
			}
			set
			{
				if (_MainContactEmail != value)
				{
					ReportPropertyChanging("MainContactEmail");
					_MainContactEmail = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("MainContactEmail");
				}
			}
		}

		private global::System.String _MainContactPhone;
		/// <summary>
		/// There are no comments for MainContactPhone in the schema.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String MainContactPhone
		{
			get
			{
				return _MainContactPhone;
			}
			set
			{
				if (_MainContactPhone != value)
				{
					ReportPropertyChanging("MainContactPhone");
					_MainContactPhone = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("MainContactPhone");
				}
			}
		}

		private global::System.String _MemberStatus;
		/// <summary>
		/// There are no comments for MemberStatus in the schema.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String MemberStatus
		{
			get
			{
				return _MemberStatus;
			}
			set
			{
				if (_MemberStatus != value)
				{
					ReportPropertyChanging("MemberStatus");
					_MemberStatus = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("MemberStatus");
				}
			}
		}

		private global::System.String _OrganizationName;
		/// <summary>
		/// There are no comments for OrganizationName in the schema.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String OrganizationName
		{
			get
			{
				return _OrganizationName;
			}
			set
			{
				if (_OrganizationName != value)
				{
					ReportPropertyChanging("OrganizationName");
					_OrganizationName = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("OrganizationName");
				}
			}
		}

		private global::System.String _ParentCustomerId;
		/// <summary>
		/// There are no comments for ParentCustomerId in the schema.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String ParentCustomerId
		{
			get
			{
				return _ParentCustomerId;
			}
			set
			{
				if (_ParentCustomerId != value)
				{
					ReportPropertyChanging("ParentCustomerId");
					_ParentCustomerId = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("ParentCustomerId");
				}
			}
		}

		private global::System.String _ParentOrganizationName;
		/// <summary>
		/// There are no comments for ParentOrganizationName in the schema.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String ParentOrganizationName
		{
			get
			{
				return _ParentOrganizationName;
			}
			set
			{
				if (_ParentOrganizationName != value)
				{
					ReportPropertyChanging("ParentOrganizationName");
					_ParentOrganizationName = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("ParentOrganizationName");
				}
			}
		}

		private global::System.String _ParentSiteCollection;
		/// <summary>
		/// There are no comments for ParentSiteCollection in the schema.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String ParentSiteCollection
		{
			get
			{
				return _ParentSiteCollection;
			}
			set
			{
				if (_ParentSiteCollection != value)
				{
					ReportPropertyChanging("ParentSiteCollection");
					_ParentSiteCollection = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("ParentSiteCollection");
				}
			}
		}

		private global::System.String _ParentUrl;
		/// <summary>
		/// There are no comments for ParentUrl in the schema.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String ParentUrl
		{
			get
			{
				return _ParentUrl;
			}
			set
			{
				if (_ParentUrl != value)
				{
					ReportPropertyChanging("ParentUrl");
					_ParentUrl = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("ParentUrl");
				}
			}
		}

		private global::System.String _PhysicalGoogleLink;
		/// <summary>
		/// There are no comments for PhysicalGoogleLink in the schema.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String PhysicalGoogleLink
		{
			get
			{
				return _PhysicalGoogleLink;
			}
			set
			{
				if (_PhysicalGoogleLink != value)
				{
					ReportPropertyChanging("PhysicalGoogleLink");
					_PhysicalGoogleLink = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("PhysicalGoogleLink");
				}
			}
		}

		private global::System.String _SiteCollection;
		/// <summary>
		/// There are no comments for SiteCollection in the schema.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String SiteCollection
		{
			get
			{
				return _SiteCollection;
			}
			set
			{
				if (_SiteCollection != value)
				{
					ReportPropertyChanging("SiteCollection");
					_SiteCollection = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("SiteCollection");
				}
			}
		}

		private global::System.String _SiteUrl;
		/// <summary>
		/// There are no comments for SiteUrl in the schema.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String SiteUrl
		{
			get
			{
				return _SiteUrl;
			}
			set
			{
				if (_SiteUrl != value)
				{
					ReportPropertyChanging("SiteUrl");
					_SiteUrl = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("SiteUrl");
				}
			}
		}

		private global::System.String _StaffAssigned;
		/// <summary>
		/// There are no comments for StaffAssigned in the schema.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String StaffAssigned
		{
			get
			{
				return _StaffAssigned;
			}
			set
			{
				if (_StaffAssigned != value)
				{
					ReportPropertyChanging("StaffAssigned");
					_StaffAssigned = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("StaffAssigned");
				}
			}
		}

		private global::System.String _StaffAssignedCustomerId;
		/// <summary>
		/// There are no comments for StaffAssignedCustomerId in the schema.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String StaffAssignedCustomerId
		{
			get
			{
				return _StaffAssignedCustomerId;
			}
			set
			{
				if (_StaffAssignedCustomerId != value)
				{
					ReportPropertyChanging("StaffAssignedCustomerId");
					_StaffAssignedCustomerId = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("StaffAssignedCustomerId");
				}
			}
		}

		private global::System.String _StaffAssignedEmail;
		/// <summary>
		/// There are no comments for StaffAssignedEmail in the schema.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String StaffAssignedEmail
		{
			get
			{
				return _StaffAssignedEmail;
			}
			set
			{
				if (_StaffAssignedEmail != value)
				{
					ReportPropertyChanging("StaffAssignedEmail");
					_StaffAssignedEmail = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("StaffAssignedEmail");
				}
			}
		}

		private global::System.String _TimeslipHoursLastYear;
		/// <summary>
		/// There are no comments for TimeslipHoursLastYear in the schema.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String TimeslipHoursLastYear
		{
			get
			{
				return _TimeslipHoursLastYear;
			}
			set
			{
				if (_TimeslipHoursLastYear != value)
				{
					ReportPropertyChanging("TimeslipHoursLastYear");
					_TimeslipHoursLastYear = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("TimeslipHoursLastYear");
				}
			}
		}

		private global::System.String _UltimateParentCustomerId;
		/// <summary>
		/// There are no comments for UltimateParentCustomerId in the schema.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String UltimateParentCustomerId
		{
			get
			{
				return _UltimateParentCustomerId;
			}
			set
			{
				if (_UltimateParentCustomerId != value)
				{
					ReportPropertyChanging("UltimateParentCustomerId");
					_UltimateParentCustomerId = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("UltimateParentCustomerId");
				}
			}
		}

		private global::System.String _UltimateParentOrganizationName;
		/// <summary>
		/// There are no comments for UltimateParentOrganizationName in the schema.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String UltimateParentOrganizationName
		{
			get
			{
				return _UltimateParentOrganizationName;
			}
			set
			{
				if (_UltimateParentOrganizationName != value)
				{
					ReportPropertyChanging("UltimateParentOrganizationName");
					_UltimateParentOrganizationName = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("UltimateParentOrganizationName");
				}
			}
		}

		private global::System.String _UpSiteCollection;
		/// <summary>
		/// There are no comments for UpSiteCollection in the schema.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String UpSiteCollection
		{
			get
			{
				return _UpSiteCollection;
			}
			set
			{
				if (_UpSiteCollection != value)
				{
					ReportPropertyChanging("UpSiteCollection");
					_UpSiteCollection = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("UpSiteCollection");
				}
			}
		}

		private global::System.String _UpSiteUrl;
		/// <summary>
		/// There are no comments for UpSiteUrl in the schema.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String UpSiteUrl
		{
			get
			{
				return _UpSiteUrl;
			}
			set
			{
				if (_UpSiteUrl != value)
				{
					ReportPropertyChanging("UpSiteUrl");
					_UpSiteUrl = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("UpSiteUrl");
				}
			}
		}

		#endregion

	}

	/// <summary>
	/// No Metadata Documentation available.
	/// </summary>
	[global::System.Data.Objects.DataClasses.EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ShptGetQuickLinks")]
	[global::System.Serializable()]
	[global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
	public class ShptGetQuickLinks : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
	{
		#region Factory Method
	
	    /// <summary>
	    /// Create a new ShptGetQuickLinks object.
	    /// </summary>
	    /// <param name="MilerelUserId">Initial value of the MilerelUserId property.</param>
	    /// <param name="CustomerId">Initial value of the CustomerId property.</param>
	    /// <param name="CustomerName">Initial value of the CustomerName property.</param>
	    /// <param name="NetworkUserId">Initial value of the NetworkUserId property.</param>
	    /// <param name="StaffName">Initial value of the StaffName property.</param>
	    public static ShptGetQuickLinks CreateShptGetQuickLinks(global::System.String MilerelUserId, global::System.String CustomerId, global::System.String CustomerName, global::System.String NetworkUserId, global::System.String StaffName)
	    {
	        ShptGetQuickLinks shptGetQuickLinks = new ShptGetQuickLinks();
	        shptGetQuickLinks.MilerelUserId = MilerelUserId;
	        shptGetQuickLinks.CustomerId = CustomerId;
	        shptGetQuickLinks.CustomerName = CustomerName;
	        shptGetQuickLinks.NetworkUserId = NetworkUserId;
	        shptGetQuickLinks.StaffName = StaffName;
	        return shptGetQuickLinks;
	    }

		#endregion
		#region Scalar Properties

		private global::System.String _MilerelUserId;
		/// <summary>
		/// There are no comments for MilerelUserId in the schema.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String MilerelUserId
		{
			get
			{
				return _MilerelUserId;
			}
			set
			{
				if (_MilerelUserId != value)
				{
					ReportPropertyChanging("MilerelUserId");
					_MilerelUserId = StructuralObject.SetValidValue(value, false);
					ReportPropertyChanged("MilerelUserId");
				}
			}
		}

		private global::System.String _CustomerId;
		/// <summary>
		/// There are no comments for CustomerId in the schema.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String CustomerId
		{
			get
			{
				return _CustomerId;
			}
			set
			{
				if (_CustomerId != value)
				{
					ReportPropertyChanging("CustomerId");
					_CustomerId = StructuralObject.SetValidValue(value, false);
					ReportPropertyChanged("CustomerId");
				}
			}
		}

		private global::System.String _CustomerName;
		/// <summary>
		/// There are no comments for CustomerName in the schema.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String CustomerName
		{
			get
			{
				return _CustomerName;
			}
			set
			{
				if (_CustomerName != value)
				{
					ReportPropertyChanging("CustomerName");
					_CustomerName = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("CustomerName");
				}
			}
		}

		private global::System.String _NetworkUserId;
		/// <summary>
		/// There are no comments for NetworkUserId in the schema.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String NetworkUserId
		{
			get
			{
				return _NetworkUserId;
			}
			set
			{
				if (_NetworkUserId != value)
				{
					ReportPropertyChanging("NetworkUserId");
					_NetworkUserId = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("NetworkUserId");
				}
			}
		}

		private global::System.String _StaffName;
		/// <summary>
		/// There are no comments for StaffName in the schema.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String StaffName
		{
			get
			{
				return _StaffName;
			}
			set
			{
				if (_StaffName != value)
				{
					ReportPropertyChanging("StaffName");
					_StaffName = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("StaffName");
				}
			}
		}

		#endregion

	}

	/// <summary>
	/// No Metadata Documentation available.
	/// </summary>
	[global::System.Data.Objects.DataClasses.EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ShptMemberSearchInput")]
	[global::System.Serializable()]
	[global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
	public class ShptMemberSearchInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
	{
		#region Factory Method
	
	    /// <summary>
	    /// Create a new ShptMemberSearchInput object.
	    /// </summary>
	    /// <param name="InternalKey">Initial value of the InternalKey property.</param>
	    /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
	    /// <param name="CustomerId">Initial value of the CustomerId property.</param>
	    /// <param name="Name">Initial value of the Name property.</param>
	    public static ShptMemberSearchInput CreateShptMemberSearchInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String CustomerId, global::System.String Name)
	    {
	        ShptMemberSearchInput shptMemberSearchInput = new ShptMemberSearchInput();
	        shptMemberSearchInput.InternalKey = InternalKey;
	        shptMemberSearchInput.NavigationKey = NavigationKey;
	        shptMemberSearchInput.CustomerId = CustomerId;
	        shptMemberSearchInput.Name = Name;
	        return shptMemberSearchInput;
	    }

		#endregion
		#region Scalar Properties

		private global::System.String _InternalKey;
		/// <summary>
		/// There are no comments for InternalKey in the schema.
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
					_InternalKey = StructuralObject.SetValidValue(value, false);
					ReportPropertyChanged("InternalKey");
				}
			}
		}

		private global::System.String _NavigationKey;
		/// <summary>
		/// There are no comments for NavigationKey in the schema.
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
					_NavigationKey = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("NavigationKey");
				}
			}
		}

		private global::System.String _CustomerId;
		/// <summary>
		/// There are no comments for CustomerId in the schema.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String CustomerId
		{
			get
			{
				return _CustomerId;
			}
			set
			{
				if (_CustomerId != value)
				{
					ReportPropertyChanging("CustomerId");
					_CustomerId = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("CustomerId");
				}
			}
		}

		private global::System.String _Name;
		/// <summary>
		/// There are no comments for Name in the schema.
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
					_Name = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("Name");
				}
			}
		}

		#endregion

	}

	#endregion

}
