/*
 * Defines two entity types for saving a customer. SaveCustomerInput carries the request: name,
 * identifiers, sign-in fields, relationship data and three flags, plus three related collections
 * for addresses, communication entries and consent records. SaveCustomerOutput carries the result:
 * identifiers, a warning text, an existing email and four flags. Either type is built through its
 * static Create method or by setting properties one at a time, and both paths go through the same
 * setters. Each scalar setter checks whether the value has changed, calls ReportPropertyChanging,
 * stores the checked value and then calls ReportPropertyChanged, so the inherited notification
 * methods always see the change in that order. The collections have no backing fields; each access
 * fetches them from the entity's relationship manager by relationship and role name.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Data.EntityClient;
using System.Xml.Serialization;
using System.Runtime.Serialization;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
	#region Entities

	#region SaveCustomerInput
	/// <summary>
	/// No Metadata Documentation available.
	/// </summary>
	[EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="SaveCustomerInput")]
	[Serializable()]
	[DataContractAttribute(IsReference=true)]
	public class SaveCustomerInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
	{
		#region Factory Method
	
		/// <summary>
		/// Create a new SaveCustomerInput object.
		/// </summary>
		/// <param name="InternalKey">Initial value of the InternalKey property.</param>
		/// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
		/// <param name="FirstName">Initial value of the FirstName property.</param>
		/// <param name="LastName">Initial value of the LastName property.</param>
		/// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
		/// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
		/// <param name="CustomerClassCode">Initial value of the CustomerClassCode property.</param>
		/// <param name="WebUserId">Initial value of the WebUserId property.</param>
		/// <param name="WebPassword">Initial value of the WebPassword property.</param>
		/// <param name="SSOToken">Initial value of the SSOToken property.</param>
		/// <param name="RelationshipCode">Initial value of the RelationshipCode property.</param>
		/// <param name="CanSendResetPasswordInfo">Initial value of the CanSendResetPasswordInfo property.</param>
		/// <param name="AddedOrModifiedBy">Initial value of the AddedOrModifiedBy property.</param>
		/// <param name="RelationshipStartDate">Initial value of the RelationshipStartDate property.</param>
		/// <param name="SaveAddressCommunicationOnly">Initial value of the SaveAddressCommunicationOnly property.</param>
		/// <param name="SaveDuplicateCustomer">Initial value of the SaveDuplicateCustomer property.</param>
		public static SaveCustomerInput CreateSaveCustomerInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String FirstName, global::System.String LastName, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String CustomerClassCode, global::System.String WebUserId, global::System.String WebPassword, global::System.String SSOToken, global::System.String RelationshipCode, global::System.Boolean CanSendResetPasswordInfo, global::System.String AddedOrModifiedBy, global::System.DateTime RelationshipStartDate, global::System.Boolean SaveAddressCommunicationOnly, global::System.Boolean SaveDuplicateCustomer)
		{
			// Builds a fully populated input in one call. Each value is assigned through its
			// property setter, not its backing field, so the same null check and change
			// notifications apply here as on any later assignment.
			SaveCustomerInput saveCustomerInput = new SaveCustomerInput();
			// InternalKey is the entity key and its setter rejects null, so a null argument here
			// throws before any object is returned.
			saveCustomerInput.InternalKey = InternalKey;
			saveCustomerInput.NavigationKey = NavigationKey;
			saveCustomerInput.FirstName = FirstName;
			saveCustomerInput.LastName = LastName;
			saveCustomerInput.MasterCustomerId = MasterCustomerId;
			// The parameter is a plain Int32 but the property is Nullable<Int32>, so the implicit
			// conversion means this factory never leaves SubCustomerId null. For example, passing
			// 0 stores 0, not null. A null value can only come from setting the property directly
			// or from deserialization.
			saveCustomerInput.SubCustomerId = SubCustomerId;
			saveCustomerInput.CustomerClassCode = CustomerClassCode;
			saveCustomerInput.WebUserId = WebUserId;
			saveCustomerInput.WebPassword = WebPassword;
			saveCustomerInput.SSOToken = SSOToken;
			saveCustomerInput.RelationshipCode = RelationshipCode;
			// The three Boolean flags widen in the same way. A caller who wants "unknown" (null)
			// instead of false must set the property again after creation.
			saveCustomerInput.CanSendResetPasswordInfo = CanSendResetPasswordInfo;
			saveCustomerInput.AddedOrModifiedBy = AddedOrModifiedBy;
			// DateTime has no null value, so this factory always stores a concrete start date. An
			// empty date is only possible by assigning null to the property afterwards.
			saveCustomerInput.RelationshipStartDate = RelationshipStartDate;
			saveCustomerInput.SaveAddressCommunicationOnly = SaveAddressCommunicationOnly;
			saveCustomerInput.SaveDuplicateCustomer = SaveDuplicateCustomer;
			// The new object is not added to any context here. Its three collections start empty
			// and are filled separately through Addresses, Communication and
			// GDPRConsentOptInOptOuts.
			return saveCustomerInput;
		}
		#endregion
		#region Primitive Properties
	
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
				// The guard uses string value equality, so assigning an equal string, even a
				// different instance, raises no notifications and leaves the entity as it was.
				if (_InternalKey != value)
				{
					// The changing notice must come before the field is written and the changed
					// notice after it, so a listener can read the old value first. If either call
					// is reordered or removed, the inherited tracking falls out of step with the
					// field.
					ReportPropertyChanging("InternalKey");
					// Passing false marks the value as non-nullable, so SetValidValue throws a
					// ConstraintException for null. This matches IsNullable=false in the attribute
					// above.
					_InternalKey = StructuralObject.SetValidValue(value, false);
					ReportPropertyChanged("InternalKey");
				}
			}
		}
		/// <summary>
		/// Backing field for the key. It is null on a new object until the setter or the factory
		/// assigns it, because the class declares no constructor.
		/// </summary>
		private global::System.String _InternalKey;
		#endregion

		#region Primitive Properties
	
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
					ReportPropertyChanging("NavigationKey");
					// The nullable string properties repeat the key's pattern with one difference:
					// SetValidValue is called with true, so null is accepted and stored as null.
					_NavigationKey = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("NavigationKey");
				}
			}
		}
		private global::System.String _NavigationKey;
		#endregion

		#region Primitive Properties
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.String FirstName
		{
			get
			{
				return _FirstName;
			}
			set
			{
				if (_FirstName != value)
				{
					ReportPropertyChanging("FirstName");
					// Null and an empty string are different values to the guard. Replacing a null
					// FirstName with "" therefore reports a change, and so does the reverse.
					_FirstName = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("FirstName");
				}
			}
		}
		private global::System.String _FirstName;
		#endregion

		#region Primitive Properties
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.String LastName
		{
			get
			{
				return _LastName;
			}
			set
			{
				if (_LastName != value)
				{
					ReportPropertyChanging("LastName");
					_LastName = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("LastName");
				}
			}
		}
		private global::System.String _LastName;
		#endregion

		#region Primitive Properties
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
					ReportPropertyChanging("MasterCustomerId");
					_MasterCustomerId = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("MasterCustomerId");
				}
			}
		}
		private global::System.String _MasterCustomerId;
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public Nullable<global::System.Int32> SubCustomerId
		{
			get
			{
				return _SubCustomerId;
			}
			set
			{
				// For Nullable<Int32> the lifted != treats two nulls as equal and null against any
				// number as different. So 5 to null and null to 0 both raise notifications, but
				// null to null does not.
				if (_SubCustomerId != value)
				{
					ReportPropertyChanging("SubCustomerId");
					// The Nullable overload of SetValidValue takes no nullability flag and returns
					// the value unchanged, so null is always allowed here.
					_SubCustomerId = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("SubCustomerId");
				}
			}
		}
		/// <summary>
		/// Holds null until assigned. Only direct assignment or deserialization can put null back
		/// after the factory has set a number.
		/// </summary>
		private Nullable<global::System.Int32> _SubCustomerId;
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.String CustomerClassCode
		{
			get
			{
				return _CustomerClassCode;
			}
			set
			{
				if (_CustomerClassCode != value)
				{
					ReportPropertyChanging("CustomerClassCode");
					// CustomerClassCode is stored as free text with no check against a list of
					// codes; any string, including null, is kept as given.
					_CustomerClassCode = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("CustomerClassCode");
				}
			}
		}
		private global::System.String _CustomerClassCode;
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.String WebUserId
		{
			get
			{
				return _WebUserId;
			}
			set
			{
				if (_WebUserId != value)
				{
					ReportPropertyChanging("WebUserId");
					_WebUserId = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("WebUserId");
				}
			}
		}
		private global::System.String _WebUserId;
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.String WebPassword
		{
			get
			{
				return _WebPassword;
			}
			set
			{
				if (_WebPassword != value)
				{
					ReportPropertyChanging("WebPassword");
					_WebPassword = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("WebPassword");
				}
			}
		}
		private global::System.String _WebPassword;
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.String SSOToken
		{
			get
			{
				return _SSOToken;
			}
			set
			{
				if (_SSOToken != value)
				{
					ReportPropertyChanging("SSOToken");
					_SSOToken = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("SSOToken");
				}
			}
		}
		private global::System.String _SSOToken;
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.String RelationshipCode
		{
			get
			{
				return _RelationshipCode;
			}
			set
			{
				if (_RelationshipCode != value)
				{
					ReportPropertyChanging("RelationshipCode");
					// RelationshipCode and RelationshipStartDate are independent properties.
					// Nothing in this class requires one to be set when the other is.
					_RelationshipCode = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("RelationshipCode");
				}
			}
		}
		private global::System.String _RelationshipCode;
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public Nullable<global::System.Boolean> CanSendResetPasswordInfo
		{
			get
			{
				return _CanSendResetPasswordInfo;
			}
			set
			{
				// A three-state flag: null, false and true are distinct to the guard. Moving from
				// null to false is a real change and is reported.
				if (_CanSendResetPasswordInfo != value)
				{
					ReportPropertyChanging("CanSendResetPasswordInfo");
					_CanSendResetPasswordInfo = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("CanSendResetPasswordInfo");
				}
			}
		}
		private Nullable<global::System.Boolean> _CanSendResetPasswordInfo;
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.String AddedOrModifiedBy
		{
			get
			{
				return _AddedOrModifiedBy;
			}
			set
			{
				if (_AddedOrModifiedBy != value)
				{
					ReportPropertyChanging("AddedOrModifiedBy");
					_AddedOrModifiedBy = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("AddedOrModifiedBy");
				}
			}
		}
		private global::System.String _AddedOrModifiedBy;
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public Nullable<global::System.DateTime> RelationshipStartDate
		{
			get
			{
				return _RelationshipStartDate;
			}
			set
			{
				// DateTime equality compares ticks only. Two values with the same ticks but a
				// different Kind compare equal, so the second assignment is skipped and the stored
				// Kind stays as first set.
				if (_RelationshipStartDate != value)
				{
					ReportPropertyChanging("RelationshipStartDate");
					_RelationshipStartDate = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("RelationshipStartDate");
				}
			}
		}
		private Nullable<global::System.DateTime> _RelationshipStartDate;
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public Nullable<global::System.Boolean> SaveAddressCommunicationOnly
		{
			get
			{
				return _SaveAddressCommunicationOnly;
			}
			set
			{
				if (_SaveAddressCommunicationOnly != value)
				{
					ReportPropertyChanging("SaveAddressCommunicationOnly");
					_SaveAddressCommunicationOnly = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("SaveAddressCommunicationOnly");
				}
			}
		}
		private Nullable<global::System.Boolean> _SaveAddressCommunicationOnly;
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public Nullable<global::System.Boolean> SaveDuplicateCustomer
		{
			get
			{
				return _SaveDuplicateCustomer;
			}
			set
			{
				if (_SaveDuplicateCustomer != value)
				{
					ReportPropertyChanging("SaveDuplicateCustomer");
					// SaveDuplicateCustomer follows the same nullable-flag pattern. A null here is
					// stored as null and not turned into false.
					_SaveDuplicateCustomer = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("SaveDuplicateCustomer");
				}
			}
		}
		private Nullable<global::System.Boolean> _SaveDuplicateCustomer;
		#endregion

		#region Navigation Properties
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[XmlArrayItem(ElementName="SaveAddressInput", Type=typeof(Milerel.DataServices.EF.Model.Base.DataModel.SaveAddressInput))]
		[XmlArray("Addresses")]
		[SoapIgnoreAttribute()]
		[DataMemberAttribute()]
		[EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "SaveCustomerInputAddressesToSaveAddressInput", "SaveAddressInput")]
		public EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.SaveAddressInput> Addresses
		{
			// In XML this collection is written as an Addresses element with one SaveAddressInput
			// child per item. SoapIgnore leaves it out of SOAP-encoded output, and DataMember
			// keeps it in data contract output.
			get
			{
				// The relationship and role names here must match the strings in the setter below,
				// so that reads and assignments reach the same related end.
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.SaveAddressInput>("Milerel.DataServices.EF.Model.Base.DataModel.SaveCustomerInputAddressesToSaveAddressInput", "SaveAddressInput");
			}
			set
			{
				// A null assignment is ignored, so setting null cannot clear or detach the
				// addresses; clearing goes through the collection itself. A non-null collection,
				// such as one built by a deserializer, is registered as the related collection for
				// this relationship.
				if ((value != null))
				{
					((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.SaveAddressInput>("Milerel.DataServices.EF.Model.Base.DataModel.SaveCustomerInputAddressesToSaveAddressInput", "SaveAddressInput", value);
				}
			}
		}

		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[XmlArrayItem(ElementName="CusCommunicationInput", Type=typeof(Milerel.DataServices.EF.Model.Base.DataModel.CusCommunicationInput))]
		[XmlArray("Communication")]
		[SoapIgnoreAttribute()]
		[DataMemberAttribute()]
		[EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "SaveCustomerInputCommunicationToCusCommunicationInput", "CusCommunicationInput")]
		public EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.CusCommunicationInput> Communication
		{
			// Communication entries are serialized as a Communication element with a
			// CusCommunicationInput child per entry, under the same SOAP and data contract rules
			// as Addresses.
			get
			{
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.CusCommunicationInput>("Milerel.DataServices.EF.Model.Base.DataModel.SaveCustomerInputCommunicationToCusCommunicationInput", "CusCommunicationInput");
			}
			set
			{
				// As with Addresses, null is ignored and any other collection is registered with
				// the relationship manager under the communication relationship name.
				if ((value != null))
				{
					((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.CusCommunicationInput>("Milerel.DataServices.EF.Model.Base.DataModel.SaveCustomerInputCommunicationToCusCommunicationInput", "CusCommunicationInput", value);
				}
			}
		}

		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[XmlArrayItem(ElementName="GDPRConsentData", Type=typeof(Milerel.DataServices.EF.Model.Base.DataModel.GDPRConsentData))]
		[XmlArray("GDPRConsentOptInOptOuts")]
		[SoapIgnoreAttribute()]
		[DataMemberAttribute()]
		[EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "SaveCustomerInputGDPRConsentOptInOptOutsToGDPRConsentData", "GDPRConsentData")]
		public EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.GDPRConsentData> GDPRConsentOptInOptOuts
		{
			// Consent records are kept under their own relationship name. Adding or removing one
			// does not affect the address or communication collections.
			get
			{
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.GDPRConsentData>("Milerel.DataServices.EF.Model.Base.DataModel.SaveCustomerInputGDPRConsentOptInOptOutsToGDPRConsentData", "GDPRConsentData");
			}
			set
			{
				// The null guard here means an input that arrives without consent data keeps its
				// current, possibly empty, collection instead of losing it.
				if ((value != null))
				{
					((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.GDPRConsentData>("Milerel.DataServices.EF.Model.Base.DataModel.SaveCustomerInputGDPRConsentOptInOptOutsToGDPRConsentData", "GDPRConsentData", value);
				}
			}
		}
		#endregion
	
	}
	
	#endregion

	#region SaveCustomerOutput
	/// <summary>
	/// No Metadata Documentation available.
	/// </summary>
	[EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="SaveCustomerOutput")]
	[Serializable()]
	[DataContractAttribute(IsReference=true)]
	public class SaveCustomerOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity
	{
		#region Factory Method
	
		/// <summary>
		/// Create a new SaveCustomerOutput object.
		/// </summary>
		/// <param name="InternalKey">Initial value of the InternalKey property.</param>
		/// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
		/// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
		/// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
		/// <param name="WarningMessage">Initial value of the WarningMessage property.</param>
		/// <param name="AlreadyRegisteredWithDifferentEmail">Initial value of the AlreadyRegisteredWithDifferentEmail property.</param>
		/// <param name="ExistingCustomerEmail">Initial value of the ExistingCustomerEmail property.</param>
		/// <param name="ShowDuplicateMessage">Initial value of the ShowDuplicateMessage property.</param>
		/// <param name="ShowDuplicateMessageToContinue">Initial value of the ShowDuplicateMessageToContinue property.</param>
		/// <param name="operationResult">Initial value of the operationResult property.</param>
		public static SaveCustomerOutput CreateSaveCustomerOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String WarningMessage, global::System.Boolean AlreadyRegisteredWithDifferentEmail, global::System.String ExistingCustomerEmail, global::System.Boolean ShowDuplicateMessage, global::System.Boolean ShowDuplicateMessageToContinue, global::System.Boolean operationResult)
		{
			// Builds a result in one call through the setters. As with the input factory, the
			// Int32 and Boolean parameters widen into nullable properties, so a result built here
			// always has a concrete SubCustomerId and concrete values for all four flags.
			SaveCustomerOutput saveCustomerOutput = new SaveCustomerOutput();
			// A null InternalKey throws here, so every result created through this method carries
			// a key.
			saveCustomerOutput.InternalKey = InternalKey;
			saveCustomerOutput.NavigationKey = NavigationKey;
			saveCustomerOutput.MasterCustomerId = MasterCustomerId;
			saveCustomerOutput.SubCustomerId = SubCustomerId;
			saveCustomerOutput.WarningMessage = WarningMessage;
			saveCustomerOutput.AlreadyRegisteredWithDifferentEmail = AlreadyRegisteredWithDifferentEmail;
			saveCustomerOutput.ExistingCustomerEmail = ExistingCustomerEmail;
			saveCustomerOutput.ShowDuplicateMessage = ShowDuplicateMessage;
			saveCustomerOutput.ShowDuplicateMessageToContinue = ShowDuplicateMessageToContinue;
			// Call order within the factory does not change the outcome, because each setter
			// writes and reports only its own property.
			saveCustomerOutput.operationResult = operationResult;
			return saveCustomerOutput;
		}
		#endregion
		#region Primitive Properties
	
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
					ReportPropertyChanging("InternalKey");
					// The key follows the same rules as in the input type: an equal string skips
					// notification, and null is rejected with a ConstraintException.
					_InternalKey = StructuralObject.SetValidValue(value, false);
					ReportPropertyChanged("InternalKey");
				}
			}
		}
		/// <summary>
		/// Backing field for the result's key. It stays null on an object created with new until
		/// the setter assigns it.
		/// </summary>
		private global::System.String _InternalKey;
		#endregion

		#region Primitive Properties
	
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
					ReportPropertyChanging("NavigationKey");
					// NavigationKey accepts null, so a result may carry no navigation key while
					// still having an InternalKey.
					_NavigationKey = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("NavigationKey");
				}
			}
		}
		private global::System.String _NavigationKey;
		#endregion

		#region Primitive Properties
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
					ReportPropertyChanging("MasterCustomerId");
					_MasterCustomerId = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("MasterCustomerId");
				}
			}
		}
		private global::System.String _MasterCustomerId;
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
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
					ReportPropertyChanging("SubCustomerId");
					// The result's SubCustomerId uses the same lifted comparison as the input's,
					// so going from null to a number, or back, is always reported.
					_SubCustomerId = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("SubCustomerId");
				}
			}
		}
		private Nullable<global::System.Int32> _SubCustomerId;
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.String WarningMessage
		{
			get
			{
				return _WarningMessage;
			}
			set
			{
				if (_WarningMessage != value)
				{
					ReportPropertyChanging("WarningMessage");
					// Null and an empty string are different values to the guard, so replacing a
					// null WarningMessage with "" still reports a change.
					_WarningMessage = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("WarningMessage");
				}
			}
		}
		private global::System.String _WarningMessage;
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public Nullable<global::System.Boolean> AlreadyRegisteredWithDifferentEmail
		{
			get
			{
				return _AlreadyRegisteredWithDifferentEmail;
			}
			set
			{
				// Null, false and true are three separate states here. A result built without the
				// factory leaves this flag null rather than false.
				if (_AlreadyRegisteredWithDifferentEmail != value)
				{
					ReportPropertyChanging("AlreadyRegisteredWithDifferentEmail");
					_AlreadyRegisteredWithDifferentEmail = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("AlreadyRegisteredWithDifferentEmail");
				}
			}
		}
		private Nullable<global::System.Boolean> _AlreadyRegisteredWithDifferentEmail;
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.String ExistingCustomerEmail
		{
			get
			{
				return _ExistingCustomerEmail;
			}
			set
			{
				if (_ExistingCustomerEmail != value)
				{
					ReportPropertyChanging("ExistingCustomerEmail");
					// ExistingCustomerEmail is stored independently of
					// AlreadyRegisteredWithDifferentEmail; the setter does not look at the flag.
					_ExistingCustomerEmail = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("ExistingCustomerEmail");
				}
			}
		}
		private global::System.String _ExistingCustomerEmail;
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public Nullable<global::System.Boolean> ShowDuplicateMessage
		{
			get
			{
				return _ShowDuplicateMessage;
			}
			set
			{
				if (_ShowDuplicateMessage != value)
				{
					// The two duplicate-message flags and WarningMessage are set separately.
					// Nothing in this class keeps them consistent with one another.
					ReportPropertyChanging("ShowDuplicateMessage");
					_ShowDuplicateMessage = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("ShowDuplicateMessage");
				}
			}
		}
		private Nullable<global::System.Boolean> _ShowDuplicateMessage;
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public Nullable<global::System.Boolean> ShowDuplicateMessageToContinue
		{
			get
			{
				return _ShowDuplicateMessageToContinue;
			}
			set
			{
				if (_ShowDuplicateMessageToContinue != value)
				{
					// This flag follows the same pattern: the guard, a changing notice, the stored
					// value and then a changed notice.
					ReportPropertyChanging("ShowDuplicateMessageToContinue");
					_ShowDuplicateMessageToContinue = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("ShowDuplicateMessageToContinue");
				}
			}
		}
		private Nullable<global::System.Boolean> _ShowDuplicateMessageToContinue;
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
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
					ReportPropertyChanging("operationResult");
					// The nullable overload stores the value unchanged, so operationResult can
					// hold true, false or null, and callers reading it must handle all three.
					_operationResult = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("operationResult");
				}
			}
		}
		/// <summary>
		/// Backing field for operationResult. Like the other nullable flags, it stays null on an
		/// object built without the factory until something assigns it.
		/// </summary>
		private Nullable<global::System.Boolean> _operationResult;
		#endregion
	
	}
	
	#endregion

	#endregion

}
