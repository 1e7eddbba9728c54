namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
	using System;
	using System.Data.Objects.DataClasses;
	using System.ComponentModel;
	using System.Data.EntityClient;
	using System.Runtime.Serialization;
	using Milerel.DataServices.Common.Interfaces;


	/// <summary>
	/// There are no comments for MobileNameValues in the schema.
	/// </summary>
	[global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileNameValues")]
	[Serializable()]
	[global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
	public class MobileNameValues : BusinessEntity
	{
		/// <summary>
		/// Create a new MobileNameValues object.
		/// </summary>
		/// <param name="InternalKey">Initial value of the InternalKey property.</param>
		/// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
		/// <param name="Id">Initial value of the Id property.</param>
		/// <param name="Value">Initial value of the Value property.</param>
		/// <param name="Type">Initial value of the Type property.</param>
		/// <param name="Primary">Initial value of the Primary property.</param>
		/// <param name="MarkForDelete">Initial value of the MarkForDelete property.</param>
		/// <param name="TypeDesc">Initial value of the TypeDesc property.</param>
		public static MobileNameValues CreateMobileNameValues(global::System.String InternalKey, global::System.String NavigationKey, global::System.String Id, global::System.String Value, global::System.String Type, global::System.Boolean Primary, global::System.Boolean MarkForDelete, global::System.String TypeDesc)
		{
			MobileNameValues mobileNameValues = new MobileNameValues();
			mobileNameValues.InternalKey = InternalKey;
			mobileNameValues.NavigationKey = NavigationKey;
			mobileNameValues.Id = Id;
			mobileNameValues.Value = Value;
			mobileNameValues.Type = Type;
			mobileNameValues.Primary = Primary;
			mobileNameValues.MarkForDelete = MarkForDelete;
			mobileNameValues.TypeDesc = TypeDesc;
			return mobileNameValues;
		}
		/// <summary>
		/// There are no comments for Property InternalKey in the schema.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
		[DataMemberAttribute()]
		public global::System.String InternalKey
		{
			get
			{
				return this._InternalKey;
			}
			set
			{
				if (this._InternalKey != value)
				{
					this.ReportPropertyChanging("InternalKey");
					this._InternalKey = StructuralObject.SetValidValue(value, false);
					this.ReportPropertyChanged("InternalKey");
				}
			}
		}
		private global::System.String _InternalKey;

		/// <summary>
		/// There are no comments for Property NavigationKey in the schema.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.String NavigationKey
		{
			get
			{
				return this._NavigationKey;
			}
			set
			{
				if (this._NavigationKey != value)
				{
					this.ReportPropertyChanging("NavigationKey");
					this._NavigationKey = StructuralObject.SetValidValue(value, true);
					this.ReportPropertyChanged("NavigationKey");
				}
			}
		}
		private global::System.String _NavigationKey;

		/// <summary>
		/// There are no comments for Property Id in the schema.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.String Id
		{
			get
			{
				return this._Id;
			}
			set
			{
				if (this._Id != value)
				{
					this.ReportPropertyChanging("Id");
					this._Id = StructuralObject.SetValidValue(value, true);
					this.ReportPropertyChanged("Id");
				}
			}
		}
		private global::System.String _Id;

		/// <summary>
		/// There are no comments for Property Value in the schema.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.String Value
		{
			get
			{
				return this._Value;
			}
			set
			{
				if (this._Value != value)
				{
					this.ReportPropertyChanging("Value");
					this._Value = StructuralObject.SetValidValue(value, true);
					this.ReportPropertyChanged("Value");
				}
			}
		}
		private global::System.String _Value;

		/// <summary>
		/// There are no comments for Property Type in the schema.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.String Type
		{
			get
			{
				return this._Type;
			}
			set
			{
				if (this._Type != value)
				{
					this.ReportPropertyChanging("Type");
					this._Type = StructuralObject.SetValidValue(value, true);
					this.ReportPropertyChanged("Type");
				}
			}
		}
		private global::System.String _Type;

		/// <summary>
		/// There are no comments for Property Primary in the schema.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.Nullable<global::System.Boolean> Primary
		{
			get
			{
				return this._Primary;
			}
			set
			{
				if (this._Primary != value)
				{
					this.ReportPropertyChanging("Primary");
					this._Primary = StructuralObject.SetValidValue(value);
					this.ReportPropertyChanged("Primary");
				}
			}
		}
		private global::System.Nullable<global::System.Boolean> _Primary;

		/// <summary>
		/// There are no comments for Property MarkForDelete in the schema.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.Nullable<global::System.Boolean> MarkForDelete
		{
			get
			{
				return this._MarkForDelete;
			}
			set
			{
				if (this._MarkForDelete != value)
				{
					this.ReportPropertyChanging("MarkForDelete");
					this._MarkForDelete = StructuralObject.SetValidValue(value);
					this.ReportPropertyChanged("MarkForDelete");
				}
			}
		}
		private global::System.Nullable<global::System.Boolean> _MarkForDelete;

		/// <summary>
		/// There are no comments for Property TypeDesc in the schema.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.String TypeDesc
		{
			get
			{
				return this._TypeDesc;
			}
			set
			{
				if (this._TypeDesc != value)
				{
					this.ReportPropertyChanging("TypeDesc");
					this._TypeDesc = StructuralObject.SetValidValue(value, true);
					this.ReportPropertyChanged("TypeDesc");
				}
			}
		}
		private global::System.String _TypeDesc;

		/// <summary>
		/// There are no comments for ProfileEmails in the schema.
		/// </summary>
		[global::System.Xml.Serialization.XmlIgnoreAttribute()]
		[global::System.Xml.Serialization.SoapIgnoreAttribute()]
		[EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileBaseProfileProfileEmailsToMobileNameValues", "MobileBaseProfile")]
		[DataMemberAttribute()]
		public MobileBaseProfile ProfileEmails
		{
			get
			{
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileBaseProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileBaseProfileProfileEmailsToMobileNameValues", "MobileBaseProfile").Value;
			}
			set
			{
				((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileBaseProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileBaseProfileProfileEmailsToMobileNameValues", "MobileBaseProfile").Value = value;
			}
		}
		/// <summary>
		/// There are no comments for ProfileEmailsReference in the schema.
		/// </summary>
		[BrowsableAttribute(false)]
		[DataMemberAttribute()]
		public EntityReference<MobileBaseProfile> ProfileEmailsReference
		{
			get
			{
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileBaseProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileBaseProfileProfileEmailsToMobileNameValues", "MobileBaseProfile");
			}
			set
			{
				if ((value != null))
				{
					((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileBaseProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileBaseProfileProfileEmailsToMobileNameValues", "MobileBaseProfile", value);
				}
			}
		}

		/// <summary>
		/// There are no comments for ProfileRoles in the schema.
		/// </summary>
		[global::System.Xml.Serialization.XmlIgnoreAttribute()]
		[global::System.Xml.Serialization.SoapIgnoreAttribute()]
		[EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileBaseProfileProfileRolesToMobileNameValues", "MobileBaseProfile")]
		[DataMemberAttribute()]
		public MobileBaseProfile ProfileRoles
		{
			get
			{
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileBaseProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileBaseProfileProfileRolesToMobileNameValues", "MobileBaseProfile").Value;
			}
			set
			{
				((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileBaseProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileBaseProfileProfileRolesToMobileNameValues", "MobileBaseProfile").Value = value;
			}
		}
		/// <summary>
		/// There are no comments for ProfileRolesReference in the schema.
		/// </summary>
		[BrowsableAttribute(false)]
		[DataMemberAttribute()]
		public EntityReference<MobileBaseProfile> ProfileRolesReference
		{
			get
			{
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileBaseProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileBaseProfileProfileRolesToMobileNameValues", "MobileBaseProfile");
			}
			set
			{
				if ((value != null))
				{
					((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileBaseProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileBaseProfileProfileRolesToMobileNameValues", "MobileBaseProfile", value);
				}
			}
		}
		/// <summary>
		/// There are no comments for Urls in the schema.
		/// </summary>
		[global::System.Xml.Serialization.XmlIgnoreAttribute()]
		[global::System.Xml.Serialization.SoapIgnoreAttribute()]
		[EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileFullProfileUrlsToMobileNameValues", "MobileFullProfile")]
		[DataMemberAttribute()]
		public MobileFullProfile Urls
		{
			get
			{
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFullProfileUrlsToMobileNameValues", "MobileFullProfile").Value;
			}
			set
			{
				((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFullProfileUrlsToMobileNameValues", "MobileFullProfile").Value = value;
			}
		}
		/// <summary>
		/// There are no comments for UrlsReference in the schema.
		/// </summary>
		[BrowsableAttribute(false)]
		[DataMemberAttribute()]
		public EntityReference<MobileFullProfile> UrlsReference
		{
			get
			{
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFullProfileUrlsToMobileNameValues", "MobileFullProfile");
			}
			set
			{
				if ((value != null))
				{
					((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFullProfileUrlsToMobileNameValues", "MobileFullProfile", value);
				}
			}
		}
		/// <summary>
		/// There are no comments for Emails in the schema.
		/// </summary>
		[global::System.Xml.Serialization.XmlIgnoreAttribute()]
		[global::System.Xml.Serialization.SoapIgnoreAttribute()]
		[EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileFullProfileEmailsToMobileNameValues", "MobileFullProfile")]
		[DataMemberAttribute()]
		public MobileFullProfile Emails
		{
			get
			{
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFullProfileEmailsToMobileNameValues", "MobileFullProfile").Value;
			}
			set
			{
				((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFullProfileEmailsToMobileNameValues", "MobileFullProfile").Value = value;
			}
		}
		/// <summary>
		/// There are no comments for EmailsReference in the schema.
		/// </summary>
		[BrowsableAttribute(false)]
		[DataMemberAttribute()]
		public EntityReference<MobileFullProfile> EmailsReference
		{
			get
			{
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFullProfileEmailsToMobileNameValues", "MobileFullProfile");
			}
			set
			{
				if ((value != null))
				{
					((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFullProfileEmailsToMobileNameValues", "MobileFullProfile", value);
				}
			}
		}
		/// <summary>
		/// There are no comments for Roles in the schema.
		/// </summary>
		[global::System.Xml.Serialization.XmlIgnoreAttribute()]
		[global::System.Xml.Serialization.SoapIgnoreAttribute()]
		[EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileFullProfileRolesToMobileNameValues", "MobileFullProfile")]
		[DataMemberAttribute()]
		public MobileFullProfile Roles
		{
			get
			{
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFullProfileRolesToMobileNameValues", "MobileFullProfile").Value;
			}
			set
			{
				((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFullProfileRolesToMobileNameValues", "MobileFullProfile").Value = value;
			}
		}
		/// <summary>
		/// There are no comments for RolesReference in the schema.
		/// </summary>
		[BrowsableAttribute(false)]
		[DataMemberAttribute()]
		public EntityReference<MobileFullProfile> RolesReference
		{
			get
			{
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFullProfileRolesToMobileNameValues", "MobileFullProfile");
			}
			set
			{
				if ((value != null))
				{
					((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFullProfileRolesToMobileNameValues", "MobileFullProfile", value);
				}
			}
		}
	}
	
	/// <summary>
	/// There are no comments for MobileNotificationMessage in the schema.
	/// </summary>
	[global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileNotificationMessage")]
	[Serializable()]
	[global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
	public class MobileNotificationMessage : BusinessEntity
	{
		/// <summary>
		/// Create a new MobileNotificationMessage object.
		/// </summary>
		/// <param name="MessageId">Initial value of the MessageId property.</param>
		/// <param name="Description">Initial value of the Description property.</param>
		/// <param name="DescriptionDetails">Initial value of the DescriptionDetails property.</param>
		/// <param name="HyperLink">Initial value of the HyperLink property.</param>
		/// <param name="LinkLabel">Initial value of the LinkLabel property.</param>
		/// <param name="MasterCustomerID">Initial value of the MasterCustomerID property.</param>
		/// <param name="SubCustomerID">Initial value of the SubCustomerID property.</param>
		/// <param name="StartDate">Initial value of the StartDate property.</param>
		public static MobileNotificationMessage CreateMobileNotificationMessage(global::System.Int64 MessageId, global::System.String Description, global::System.String DescriptionDetails, global::System.String HyperLink, global::System.String LinkLabel, global::System.String MasterCustomerID, global::System.Int32 SubCustomerID, global::System.DateTime StartDate)
		{
			MobileNotificationMessage mobileNotificationMessage = new MobileNotificationMessage();
			mobileNotificationMessage.MessageId = MessageId;
			mobileNotificationMessage.Description = Description;
			mobileNotificationMessage.DescriptionDetails = DescriptionDetails;
			mobileNotificationMessage.HyperLink = HyperLink;
			mobileNotificationMessage.LinkLabel = LinkLabel;
			mobileNotificationMessage.MasterCustomerID = MasterCustomerID;
			mobileNotificationMessage.SubCustomerID = SubCustomerID;
			mobileNotificationMessage.StartDate = StartDate;
			return mobileNotificationMessage;
		}
		/// <summary>
		/// There are no comments for Property MessageId in the schema.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
		[DataMemberAttribute()]
		public global::System.Int64 MessageId
		{
			get
			{
				return this._MessageId;
			}
			set
			{
				if (this._MessageId != value)
				{
					this.ReportPropertyChanging("MessageId");
					this._MessageId = StructuralObject.SetValidValue(value);
					this.ReportPropertyChanged("MessageId");
				}
			}
		}
		private global::System.Int64 _MessageId;

		/// <summary>
		/// There are no comments for Property Description in the schema.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.String Description
		{
			get
			{
				return this._Description;
			}
			set
			{
				if (this._Description != value)
				{
					this.ReportPropertyChanging("Description");
					this._Description = StructuralObject.SetValidValue(value, true);
					this.ReportPropertyChanged("Description");
				}
			}
		}
		private global::System.String _Description;

		/// <summary>
		/// There are no comments for Property DescriptionDetails in the schema.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.String DescriptionDetails
		{
			get
			{
				return this._DescriptionDetails;
			}
			set
			{
				if (this._DescriptionDetails != value)
				{
					this.ReportPropertyChanging("DescriptionDetails");
					this._DescriptionDetails = StructuralObject.SetValidValue(value, true);
					this.ReportPropertyChanged("DescriptionDetails");
				}
			}
		}
		private global::System.String _DescriptionDetails;

		/// <summary>
		/// There are no comments for Property HyperLink in the schema.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.String HyperLink
		{
			get
			{
				return this._HyperLink;
			}
			set
			{
				if (this._HyperLink != value)
				{
					this.ReportPropertyChanging("HyperLink");
					this._HyperLink = StructuralObject.SetValidValue(value, true);
					this.ReportPropertyChanged("HyperLink");
				}
			}
		}
		private global::System.String _HyperLink;

		/// <summary>
		/// There are no comments for Property LinkLabel in the schema.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.String LinkLabel
		{
			get
			{
				return this._LinkLabel;
			}
			set
			{
				if (this._LinkLabel != value)
				{
					this.ReportPropertyChanging("LinkLabel");
					this._LinkLabel = StructuralObject.SetValidValue(value, true);
					this.ReportPropertyChanged("LinkLabel");
				}
			}
		}
		private global::System.String _LinkLabel;

		/// <summary>
		/// There are no comments for Property MasterCustomerID in the schema.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.String MasterCustomerID
		{
			get
			{
				return this._MasterCustomerID;
			}
			set
			{
				if (this._MasterCustomerID != value)
				{
					this.ReportPropertyChanging("MasterCustomerID");
					this._MasterCustomerID = StructuralObject.SetValidValue(value, true);
					this.ReportPropertyChanged("MasterCustomerID");
				}
			}
		}
		private global::System.String _MasterCustomerID;

		/// <summary>
		/// There are no comments for Property SubCustomerID in the schema.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.Nullable<global::System.Int32> SubCustomerID
		{
			get
			{
				return this._SubCustomerID;
			}
			set
			{
				if (this._SubCustomerID != value)
				{
					this.ReportPropertyChanging("SubCustomerID");
					this._SubCustomerID = StructuralObject.SetValidValue(value);
					this.ReportPropertyChanged("SubCustomerID");
				}
			}
		}
		private global::System.Nullable<global::System.Int32> _SubCustomerID;

		/// <summary>
		/// There are no comments for Property StartDate in the schema.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.Nullable<global::System.DateTime> StartDate
		{
			get
			{
				return this._StartDate;
			}
			set
			{
				if (this._StartDate != value)
				{
					this.ReportPropertyChanging("StartDate");
					this._StartDate = StructuralObject.SetValidValue(value);
					this.ReportPropertyChanged("StartDate");
				}
			}
		}
		private global::System.Nullable<global::System.DateTime> _StartDate;
	}
	
	/// <summary>
	/// There are no comments for MobilePersonalAppointment in the schema.
	/// </summary>
	[global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobilePersonalAppointment")]
	[Serializable()]
	[global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
	public class MobilePersonalAppointment : BusinessEntity
	{
		/// <summary>
		/// Create a new MobilePersonalAppointment object.
		/// </summary>
		/// <param name="InternalKey">Initial value of the InternalKey property.</param>
		/// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
		/// <param name="StartDate">Initial value of the StartDate property.</param>
		/// <param name="EndDate">Initial value of the EndDate property.</param>
		/// <param name="Title">Initial value of the Title property.</param>
		/// <param name="Description">Initial value of the Description property.</param>
		/// <param name="Location">Initial value of the Location property.</param>
		public static MobilePersonalAppointment CreateMobilePersonalAppointment(global::System.String InternalKey, global::System.String NavigationKey, global::System.String StartDate, global::System.String EndDate, global::System.String Title, global::System.String Description, global::System.String Location)
		{
			MobilePersonalAppointment mobilePersonalAppointment = new MobilePersonalAppointment();
			mobilePersonalAppointment.InternalKey = InternalKey;
			mobilePersonalAppointment.NavigationKey = NavigationKey;
			mobilePersonalAppointment.StartDate = StartDate;
			mobilePersonalAppointment.EndDate = EndDate;
			mobilePersonalAppointment.Title = Title;
			mobilePersonalAppointment.Description = Description;
			mobilePersonalAppointment.Location = Location;
			return mobilePersonalAppointment;
		}
		/// <summary>
		/// There are no comments for Property InternalKey in the schema.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
		[DataMemberAttribute()]
		public global::System.String InternalKey
		{
			get
			{
				return this._InternalKey;
			}
			set
			{
				if (this._InternalKey != value)
				{
					this.ReportPropertyChanging("InternalKey");
					this._InternalKey = StructuralObject.SetValidValue(value, false);
					this.ReportPropertyChanged("InternalKey");
				}
			}
		}
		private global::System.String _InternalKey;

		/// <summary>
		/// There are no comments for Property NavigationKey in the schema.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.String NavigationKey
		{
			get
			{
				return this._NavigationKey;
			}
			set
			{
				if (this._NavigationKey != value)
				{
					this.ReportPropertyChanging("NavigationKey");
					this._NavigationKey = StructuralObject.SetValidValue(value, true);
					this.ReportPropertyChanged("NavigationKey");
				}
			}
		}
		private global::System.String _NavigationKey;

		/// <summary>
		/// There are no comments for Property StartDate in the schema.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.String StartDate
		{
			get
			{
				return this._StartDate;
			}
			set
			{
				if (this._StartDate != value)
				{
					this.ReportPropertyChanging("StartDate");
					this._StartDate = StructuralObject.SetValidValue(value, true);
					this.ReportPropertyChanged("StartDate");
				}
			}
		}
		private global::System.String _StartDate;

		/// <summary>
		/// There are no comments for Property EndDate in the schema.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.String EndDate
		{
			get
			{
				return this._EndDate;
			}
			set
			{
				if (this._EndDate != value)
				{
					this.ReportPropertyChanging("EndDate");
					this._EndDate = StructuralObject.SetValidValue(value, true);
					this.ReportPropertyChanged("EndDate");
				}
			}
		}
		private global::System.String _EndDate;

		/// <summary>
		/// There are no comments for Property Title in the schema.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.String Title
		{
			get
			{
				return this._Title;
			}
			set
			{
				if (this._Title != value)
				{
					this.ReportPropertyChanging("Title");
					this._Title = StructuralObject.SetValidValue(value, true);
					this.ReportPropertyChanged("Title");
				}
			}
		}
		private global::System.String _Title;

		/// <summary>
		/// There are no comments for Property Description in the schema.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.String Description
		{
			get
			{
				return this._Description;
			}
			set
			{
				if (this._Description != value)
				{
					this.ReportPropertyChanging("Description");
					this._Description = StructuralObject.SetValidValue(value, true);
					this.ReportPropertyChanged("Description");
				}
			}
		}
		private global::System.String _Description;

		/// <summary>
		/// There are no comments for Property Location in the schema.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.String Location
		{
			get
			{
				return this._Location;
			}
			set
			{
				if (this._Location != value)
				{
					this.ReportPropertyChanging("Location");
					this._Location = StructuralObject.SetValidValue(value, true);
					this.ReportPropertyChanged("Location");
				}
			}
		}
		private global::System.String _Location;

		/// <summary>
		/// There are no comments for AppintmentList in the schema.
		/// </summary>
		[global::System.Xml.Serialization.XmlIgnoreAttribute()]
		[global::System.Xml.Serialization.SoapIgnoreAttribute()]
		[EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileICalendarAppintmentListToMobilePersonalAppointment", "MobileICalendar")]
		[DataMemberAttribute()]
		public MobileICalendar AppintmentList
		{
			get
			{
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileICalendar>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileICalendarAppintmentListToMobilePersonalAppointment", "MobileICalendar").Value;
			}
			set
			{
				((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileICalendar>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileICalendarAppintmentListToMobilePersonalAppointment", "MobileICalendar").Value = value;
			}
		}
		/// <summary>
		/// There are no comments for AppintmentListReference in the schema.
		/// </summary>
		[BrowsableAttribute(false)]
		[DataMemberAttribute()]
		public EntityReference<MobileICalendar> AppintmentListReference
		{
			get
			{
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileICalendar>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileICalendarAppintmentListToMobilePersonalAppointment", "MobileICalendar");
			}
			set
			{
				if ((value != null))
				{
					((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileICalendar>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileICalendarAppintmentListToMobilePersonalAppointment", "MobileICalendar", value);
				}
			}
		}
	}

}
