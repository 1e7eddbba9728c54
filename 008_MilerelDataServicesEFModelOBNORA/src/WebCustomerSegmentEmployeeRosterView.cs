/*
 * Defines a serializable data-model entity for one employee roster row within a customer segment.
 * Seven identifier properties together form the entity key, followed by nullable text for contact,
 * address, job and relationship details, and three nullable Boolean flags. The static factory
 * builds an instance by routing each argument through its public setter rather than writing the
 * backing fields. Every setter follows one sequence: it compares the value with the stored field
 * and, only when they differ, calls the partial Changing hook, reports the pending change through
 * the inherited ReportPropertyChanging, stores the value via StructuralObject.SetValidValue,
 * reports the completed change, then calls the partial Changed hook.
 */
using System;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
	#region Entities
	#region WebCustomerSegmentEmployeeRosterView
	/// <summary>
	/// No Metadata Documentation available.
	/// </summary>
	[DataContract(IsReference=true)]
	[Serializable()]
	[EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="WebCustomerSegmentEmployeeRosterView")]
	public partial class WebCustomerSegmentEmployeeRosterView : BusinessEntity
	{
		/// <summary>
		/// Create a new WebCustomerSegmentEmployeeRosterView object.
		/// </summary>
		/// <param name="CustomerSegmentID">Initial value of CustomerSegmentID.</param>
		/// <param name="OrganizationId">Initial value of OrganizationId.</param>
		/// <param name="OrganizationUnitId">Initial value of OrganizationUnitId.</param>
		/// <param name="EmployerMasterCustomerId">Initial value of EmployerMasterCustomerId.</param>
		/// <param name="EmployerSubCustomerId">Initial value of EmployerSubCustomerId.</param>
		/// <param name="MasterCustomerId">Initial value of MasterCustomerId.</param>
		/// <param name="SubCustomerId">Initial value of SubCustomerId.</param>
		/// <param name="City">Initial value of City.</param>
		/// <param name="CountryCode">Initial value of CountryCode.</param>
		/// <param name="CountryDescription">Initial value of CountryDescription.</param>
		/// <param name="FirstName">Initial value of FirstName.</param>
		/// <param name="FormattedAddress">Initial value of FormattedAddress.</param>
		/// <param name="LastName">Initial value of LastName.</param>
		/// <param name="Name">Initial value of Name.</param>
		/// <param name="PostalCode">Initial value of PostalCode.</param>
		/// <param name="PrimaryEmailAddress">Initial value of PrimaryEmailAddress.</param>
		/// <param name="PrimaryJobTitle">Initial value of PrimaryJobTitle.</param>
		/// <param name="PrimaryPhone">Initial value of PrimaryPhone.</param>
		/// <param name="RelationshipCode">Initial value of RelationshipCode.</param>
		/// <param name="SegmentLinkId1">Initial value of SegmentLinkId1.</param>
		/// <param name="State">Initial value of State.</param>
		/// <param name="Status">Initial value of Status.</param>
		/// <param name="CensusContactRelationshipCodeString">Initial value of CensusContactRelationshipCodeString.</param>
		/// <param name="CensusContactRelationshipCode">Initial value of CensusContactRelationshipCode.</param>
		/// <param name="JobFunctionCodeString">Initial value of JobFunctionCodeString.</param>
		/// <param name="HasOBNORAServicesRelationship">Initial value of HasOBNORAServicesRelationship.</param>
		/// <param name="HasOBNORASurveyInfoRelationship">Initial value of HasOBNORASurveyInfoRelationship.</param>
		/// <param name="HasOBNORAWebAccessRelationship">Initial value of HasOBNORAWebAccessRelationship.</param>
		public static WebCustomerSegmentEmployeeRosterView CreateWebCustomerSegmentEmployeeRosterView(global::System.Int64 CustomerSegmentID, global::System.String OrganizationId, global::System.String OrganizationUnitId, global::System.String EmployerMasterCustomerId, global::System.Int32 EmployerSubCustomerId, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String City, global::System.String CountryCode, global::System.String CountryDescription, global::System.String FirstName, global::System.String FormattedAddress, global::System.String LastName, global::System.String Name, global::System.String PostalCode, global::System.String PrimaryEmailAddress, global::System.String PrimaryJobTitle, global::System.String PrimaryPhone, global::System.String RelationshipCode, global::System.String SegmentLinkId1, global::System.String State, global::System.String Status, global::System.String CensusContactRelationshipCodeString, global::System.String CensusContactRelationshipCode, global::System.String JobFunctionCodeString, global::System.Boolean HasOBNORAServicesRelationship, global::System.Boolean HasOBNORASurveyInfoRelationship, global::System.Boolean HasOBNORAWebAccessRelationship)
		{
			// A new instance starts with defaults: zero for CustomerSegmentID,
			// EmployerSubCustomerId and SubCustomerId, and null for every string and for the three
			// flags. Each setter skips its body when the value equals the stored field, so an
			// argument equal to that default triggers no hook and no change report. For example,
			// CustomerSegmentID 0 does nothing.
			WebCustomerSegmentEmployeeRosterView webCustomerSegmentEmployeeRosterView = new WebCustomerSegmentEmployeeRosterView();
			// Because this assigns through the property rather than _CustomerSegmentID, any
			// Changing or Changed hook implemented in another part of this class also runs during
			// construction.
			webCustomerSegmentEmployeeRosterView.CustomerSegmentID = CustomerSegmentID;
			// A null OrganizationId is not rejected here. The field is already null, so the
			// inequality test is false and the non-null check in SetValidValue is never reached,
			// leaving this key part null. The same trace applies to the other key strings assigned
			// below.
			webCustomerSegmentEmployeeRosterView.OrganizationId = OrganizationId;
			webCustomerSegmentEmployeeRosterView.OrganizationUnitId = OrganizationUnitId;
			webCustomerSegmentEmployeeRosterView.EmployerMasterCustomerId = EmployerMasterCustomerId;
			// EmployerSubCustomerId is an Int32 key part. A value of 0 matches the initial field
			// and is stored silently, while any other value, negatives included, goes through the
			// full setter sequence.
			webCustomerSegmentEmployeeRosterView.EmployerSubCustomerId = EmployerSubCustomerId;
			webCustomerSegmentEmployeeRosterView.MasterCustomerId = MasterCustomerId;
			webCustomerSegmentEmployeeRosterView.SubCustomerId = SubCustomerId;
			// From City onward every string property is nullable. Null arguments are left in
			// place, while any non-null text differs from the initial null and is reported as a
			// change.
			webCustomerSegmentEmployeeRosterView.City = City;
			webCustomerSegmentEmployeeRosterView.CountryCode = CountryCode;
			webCustomerSegmentEmployeeRosterView.CountryDescription = CountryDescription;
			webCustomerSegmentEmployeeRosterView.FirstName = FirstName;
			webCustomerSegmentEmployeeRosterView.FormattedAddress = FormattedAddress;
			webCustomerSegmentEmployeeRosterView.LastName = LastName;
			// Name is assigned independently of FirstName and LastName; nothing in this class
			// derives one from the others.
			webCustomerSegmentEmployeeRosterView.Name = Name;
			webCustomerSegmentEmployeeRosterView.PostalCode = PostalCode;
			webCustomerSegmentEmployeeRosterView.PrimaryEmailAddress = PrimaryEmailAddress;
			webCustomerSegmentEmployeeRosterView.PrimaryJobTitle = PrimaryJobTitle;
			webCustomerSegmentEmployeeRosterView.PrimaryPhone = PrimaryPhone;
			webCustomerSegmentEmployeeRosterView.RelationshipCode = RelationshipCode;
			webCustomerSegmentEmployeeRosterView.SegmentLinkId1 = SegmentLinkId1;
			webCustomerSegmentEmployeeRosterView.State = State;
			// Each setter touches only its own field, so reordering these assignments changes only
			// the order in which the change reports are raised.
			webCustomerSegmentEmployeeRosterView.Status = Status;
			webCustomerSegmentEmployeeRosterView.CensusContactRelationshipCodeString = CensusContactRelationshipCodeString;
			webCustomerSegmentEmployeeRosterView.CensusContactRelationshipCode = CensusContactRelationshipCode;
			webCustomerSegmentEmployeeRosterView.JobFunctionCodeString = JobFunctionCodeString;
			// The parameter is a plain Boolean while the property is Nullable<Boolean>. The
			// implicit conversion means the factory always stores true or false, never null. Even
			// false differs from the initial null, so the setter body runs.
			webCustomerSegmentEmployeeRosterView.HasOBNORAServicesRelationship = HasOBNORAServicesRelationship;
			webCustomerSegmentEmployeeRosterView.HasOBNORASurveyInfoRelationship = HasOBNORASurveyInfoRelationship;
			webCustomerSegmentEmployeeRosterView.HasOBNORAWebAccessRelationship = HasOBNORAWebAccessRelationship;
			// The instance is returned without being attached to any context or collection;
			// attaching or adding it is left to the caller.
			return webCustomerSegmentEmployeeRosterView;
		}
		#region Properties
		/// <summary>
		/// No Metadata Documentation available.
		/// Type is Int64, IsNullable is false
		/// </summary>
		[DataMember()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
		public global::System.Int64 CustomerSegmentID
		{
			// Returns the backing field directly; reading never triggers hooks or change reports.
			get
			{
				return _CustomerSegmentID;
			}
			set
			{
				// Setting the same value again does nothing. For example, assigning 42 when
				// _CustomerSegmentID already holds 42 runs neither hook nor report.
				if (_CustomerSegmentID != value)
				{
					// Runs first, while _CustomerSegmentID still holds the old value and the new
					// one is only the argument. If no other part of the partial class implements
					// it, the call has no effect.
					OnCustomerSegmentIDChanging(value);
					// The string argument has to name this property exactly for the report to
					// refer to it; renaming the property means updating both report calls.
					ReportPropertyChanging("CustomerSegmentID");
					// For a non-nullable value type, SetValidValue hands the value back unchanged,
					// so any Int64, zero and negatives included, is stored as given.
					_CustomerSegmentID = StructuralObject.SetValidValue(value);
					// Raised only after the field holds the new value, so a handler reading
					// CustomerSegmentID at this point sees the updated key.
					ReportPropertyChanged("CustomerSegmentID");
					// The Changed hook comes last, after both reports, so an implementation can
					// rely on the new value being stored and announced.
					OnCustomerSegmentIDChanged();
				}
			}
		}
		/// <summary>
		/// Backing field for one of the seven entity key parts. The others are OrganizationId,
		/// OrganizationUnitId, EmployerMasterCustomerId, EmployerSubCustomerId, MasterCustomerId
		/// and SubCustomerId, all marked EntityKeyProperty=true.
		/// </summary>
		private global::System.Int64 _CustomerSegmentID;
		/// <summary>
		/// Declared without a body; an implementation in another part of this partial class
		/// receives the incoming value before anything is reported or stored.
		/// </summary>
		partial void OnCustomerSegmentIDChanging(global::System.Int64 value);
		partial void OnCustomerSegmentIDChanged();

		/// <summary>
		/// No Metadata Documentation available.
		/// Type is String, IsNullable is false
		/// </summary>
		[DataMember()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
		public global::System.String OrganizationId
		{
			get
			{
				return _OrganizationId;
			}
			set
			{
				// String inequality compares contents, so a different string instance with the
				// same characters counts as no change, while null against any text counts as a
				// change.
				if (_OrganizationId != value)
				{
					OnOrganizationIdChanging(value);
					ReportPropertyChanging("OrganizationId");
					// The false argument marks the value as non-nullable, so SetValidValue throws
					// for null. Tracing "A" to null: the guard passes, the Changing hook and
					// ReportPropertyChanging run, then SetValidValue throws. _OrganizationId keeps
					// "A" and the changed report is never raised.
					_OrganizationId = StructuralObject.SetValidValue(value, false);
					ReportPropertyChanged("OrganizationId");
					OnOrganizationIdChanged();
				}
			}
		}
		/// <summary>
		/// Backing field; it stays null on a fresh instance until a non-null value is assigned.
		/// </summary>
		private global::System.String _OrganizationId;
		partial void OnOrganizationIdChanging(global::System.String value);
		partial void OnOrganizationIdChanged();

		/// <summary>
		/// No Metadata Documentation available.
		/// Type is String, IsNullable is false
		/// </summary>
		[DataMember()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
		public global::System.String OrganizationUnitId
		{
			get
			{
				return _OrganizationUnitId;
			}
			set
			{
				// Same guard as OrganizationId: only a differing value, including a change between
				// null and text, enters the body.
				if (_OrganizationUnitId != value)
				{
					OnOrganizationUnitIdChanging(value);
					ReportPropertyChanging("OrganizationUnitId");
					// Applies the same non-null rule as OrganizationId. When it throws,
					// ReportPropertyChanged and OnOrganizationUnitIdChanged are skipped for this
					// assignment.
					_OrganizationUnitId = StructuralObject.SetValidValue(value, false);
					ReportPropertyChanged("OrganizationUnitId");
					OnOrganizationUnitIdChanged();
				}
			}
		}
		private global::System.String _OrganizationUnitId;
		partial void OnOrganizationUnitIdChanging(global::System.String value);
		partial void OnOrganizationUnitIdChanged();

		/// <summary>
		/// No Metadata Documentation available.
		/// Type is String, IsNullable is false
		/// </summary>
		[DataMember()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
		public global::System.String EmployerMasterCustomerId
		{
			get
			{
				return _EmployerMasterCustomerId;
			}
			set
			{
				if (_EmployerMasterCustomerId != value)
				{
					// The hook still sees the old value in the field, which lets an implementation
					// compare old and new before the change is announced.
					OnEmployerMasterCustomerIdChanging(value);
					ReportPropertyChanging("EmployerMasterCustomerId");
					// Rejects null like the other key strings; any non-null text is stored as
					// given.
					_EmployerMasterCustomerId = StructuralObject.SetValidValue(value, false);
					ReportPropertyChanged("EmployerMasterCustomerId");
					OnEmployerMasterCustomerIdChanged();
				}
			}
		}
		private global::System.String _EmployerMasterCustomerId;
		partial void OnEmployerMasterCustomerIdChanging(global::System.String value);
		partial void OnEmployerMasterCustomerIdChanged();

		/// <summary>
		/// No Metadata Documentation available.
		/// Type is Int32, IsNullable is false
		/// </summary>
		[DataMember()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
		public global::System.Int32 EmployerSubCustomerId
		{
			get
			{
				return _EmployerSubCustomerId;
			}
			set
			{
				// Int32 comparison against the stored field. A fresh instance holds 0, so
				// assigning 0 never enters the body.
				if (_EmployerSubCustomerId != value)
				{
					OnEmployerSubCustomerIdChanging(value);
					ReportPropertyChanging("EmployerSubCustomerId");
					// Integer values need no null check, so SetValidValue returns the value
					// unchanged.
					_EmployerSubCustomerId = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("EmployerSubCustomerId");
					OnEmployerSubCustomerIdChanged();
				}
			}
		}
		private global::System.Int32 _EmployerSubCustomerId;
		partial void OnEmployerSubCustomerIdChanging(global::System.Int32 value);
		partial void OnEmployerSubCustomerIdChanged();

		/// <summary>
		/// No Metadata Documentation available.
		/// Type is String, IsNullable is false
		/// </summary>
		[DataMember()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
					// The non-null rule applies, so MasterCustomerId cannot be changed to null
					// once set. The attempt throws after the changing report has already been
					// raised.
					_MasterCustomerId = StructuralObject.SetValidValue(value, false);
					ReportPropertyChanged("MasterCustomerId");
					OnMasterCustomerIdChanged();
				}
			}
		}
		private global::System.String _MasterCustomerId;
		partial void OnMasterCustomerIdChanging(global::System.String value);
		partial void OnMasterCustomerIdChanged();

		/// <summary>
		/// No Metadata Documentation available.
		/// Type is Int32, IsNullable is false
		/// </summary>
		[DataMember()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
		public global::System.Int32 SubCustomerId
		{
			get
			{
				return _SubCustomerId;
			}
			set
			{
				// Int32 equality test; reassigning the current value is ignored.
				if (_SubCustomerId != value)
				{
					OnSubCustomerIdChanging(value);
					ReportPropertyChanging("SubCustomerId");
					// Stored as given with no range check, so negative values are accepted.
					_SubCustomerId = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("SubCustomerId");
					OnSubCustomerIdChanged();
				}
			}
		}
		/// <summary>
		/// Backing field for the last of the seven key parts.
		/// </summary>
		private global::System.Int32 _SubCustomerId;
		partial void OnSubCustomerIdChanging(global::System.Int32 value);
		partial void OnSubCustomerIdChanged();

		/// <summary>
		/// No Metadata Documentation available.
		/// Type is String, IsNullable is true
		/// </summary>
		[DataMember()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.String City
		{
			get
			{
				return _City;
			}
			set
			{
				if (_City != value)
				{
					OnCityChanging(value);
					ReportPropertyChanging("City");
					// The true argument allows null, so SetValidValue returns null or the text as
					// given. Clearing City to null is a valid change and is reported like any
					// other.
					_City = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("City");
					OnCityChanged();
				}
			}
		}
		/// <summary>
		/// Backing field; null on a fresh instance and whenever the factory or a caller passes
		/// null.
		/// </summary>
		private global::System.String _City;
		partial void OnCityChanging(global::System.String value);
		partial void OnCityChanged();

		/// <summary>
		/// No Metadata Documentation available.
		/// Type is String, IsNullable is true
		/// </summary>
		[DataMember()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.String CountryCode
		{
			get
			{
				return _CountryCode;
			}
			set
			{
				if (_CountryCode != value)
				{
					OnCountryCodeChanging(value);
					ReportPropertyChanging("CountryCode");
					// Nullable like City. CountryCode and CountryDescription are stored
					// independently, with no check that they agree.
					_CountryCode = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("CountryCode");
					OnCountryCodeChanged();
				}
			}
		}
		private global::System.String _CountryCode;
		partial void OnCountryCodeChanging(global::System.String value);
		partial void OnCountryCodeChanged();

		/// <summary>
		/// No Metadata Documentation available.
		/// Type is String, IsNullable is true
		/// </summary>
		[DataMember()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.String CountryDescription
		{
			get
			{
				return _CountryDescription;
			}
			set
			{
				if (_CountryDescription != value)
				{
					OnCountryDescriptionChanging(value);
					ReportPropertyChanging("CountryDescription");
					_CountryDescription = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("CountryDescription");
					OnCountryDescriptionChanged();
				}
			}
		}
		private global::System.String _CountryDescription;
		partial void OnCountryDescriptionChanging(global::System.String value);
		partial void OnCountryDescriptionChanged();

		/// <summary>
		/// No Metadata Documentation available.
		/// Type is String, IsNullable is true
		/// </summary>
		[DataMember()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
					OnFirstNameChanging(value);
					ReportPropertyChanging("FirstName");
					// Nullable; changing FirstName from null to text, or from text to null, runs
					// both hooks and both reports.
					_FirstName = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("FirstName");
					OnFirstNameChanged();
				}
			}
		}
		private global::System.String _FirstName;
		partial void OnFirstNameChanging(global::System.String value);
		partial void OnFirstNameChanged();

		/// <summary>
		/// No Metadata Documentation available.
		/// Type is String, IsNullable is true
		/// </summary>
		[DataMember()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.String FormattedAddress
		{
			get
			{
				return _FormattedAddress;
			}
			set
			{
				if (_FormattedAddress != value)
				{
					OnFormattedAddressChanging(value);
					ReportPropertyChanging("FormattedAddress");
					// FormattedAddress is a separate column from City, State and PostalCode;
					// nothing here rebuilds it when those change.
					_FormattedAddress = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("FormattedAddress");
					OnFormattedAddressChanged();
				}
			}
		}
		private global::System.String _FormattedAddress;
		partial void OnFormattedAddressChanging(global::System.String value);
		partial void OnFormattedAddressChanged();

		/// <summary>
		/// No Metadata Documentation available.
		/// Type is String, IsNullable is true
		/// </summary>
		[DataMember()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
					OnLastNameChanging(value);
					ReportPropertyChanging("LastName");
					_LastName = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("LastName");
					OnLastNameChanged();
				}
			}
		}
		private global::System.String _LastName;
		partial void OnLastNameChanging(global::System.String value);
		partial void OnLastNameChanged();

		/// <summary>
		/// No Metadata Documentation available.
		/// Type is String, IsNullable is true
		/// </summary>
		[DataMember()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
					OnNameChanging(value);
					ReportPropertyChanging("Name");
					// Accepts null or any text; no other property in this class is updated when
					// Name changes.
					_Name = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("Name");
					OnNameChanged();
				}
			}
		}
		private global::System.String _Name;
		partial void OnNameChanging(global::System.String value);
		partial void OnNameChanged();

		/// <summary>
		/// No Metadata Documentation available.
		/// Type is String, IsNullable is true
		/// </summary>
		[DataMember()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.String PostalCode
		{
			get
			{
				return _PostalCode;
			}
			set
			{
				if (_PostalCode != value)
				{
					OnPostalCodeChanging(value);
					ReportPropertyChanging("PostalCode");
					_PostalCode = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("PostalCode");
					OnPostalCodeChanged();
				}
			}
		}
		private global::System.String _PostalCode;
		partial void OnPostalCodeChanging(global::System.String value);
		partial void OnPostalCodeChanged();

		/// <summary>
		/// No Metadata Documentation available.
		/// Type is String, IsNullable is true
		/// </summary>
		[DataMember()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.String PrimaryEmailAddress
		{
			get
			{
				return _PrimaryEmailAddress;
			}
			set
			{
				if (_PrimaryEmailAddress != value)
				{
					OnPrimaryEmailAddressChanging(value);
					ReportPropertyChanging("PrimaryEmailAddress");
					// Stored as given; SetValidValue applies no format check to the address text.
					_PrimaryEmailAddress = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("PrimaryEmailAddress");
					OnPrimaryEmailAddressChanged();
				}
			}
		}
		private global::System.String _PrimaryEmailAddress;
		partial void OnPrimaryEmailAddressChanging(global::System.String value);
		partial void OnPrimaryEmailAddressChanged();

		/// <summary>
		/// No Metadata Documentation available.
		/// Type is String, IsNullable is true
		/// </summary>
		[DataMember()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.String PrimaryJobTitle
		{
			get
			{
				return _PrimaryJobTitle;
			}
			set
			{
				if (_PrimaryJobTitle != value)
				{
					OnPrimaryJobTitleChanging(value);
					ReportPropertyChanging("PrimaryJobTitle");
					_PrimaryJobTitle = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("PrimaryJobTitle");
					OnPrimaryJobTitleChanged();
				}
			}
		}
		private global::System.String _PrimaryJobTitle;
		partial void OnPrimaryJobTitleChanging(global::System.String value);
		partial void OnPrimaryJobTitleChanged();

		/// <summary>
		/// No Metadata Documentation available.
		/// Type is String, IsNullable is true
		/// </summary>
		[DataMember()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
					OnPrimaryPhoneChanging(value);
					ReportPropertyChanging("PrimaryPhone");
					// Stored as free text; SetValidValue performs only the null check, and that
					// check is switched off here.
					_PrimaryPhone = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("PrimaryPhone");
					OnPrimaryPhoneChanged();
				}
			}
		}
		private global::System.String _PrimaryPhone;
		partial void OnPrimaryPhoneChanging(global::System.String value);
		partial void OnPrimaryPhoneChanged();

		/// <summary>
		/// No Metadata Documentation available.
		/// Type is String, IsNullable is true
		/// </summary>
		[DataMember()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
					OnRelationshipCodeChanging(value);
					ReportPropertyChanging("RelationshipCode");
					// Nullable text, compared by value before the hooks run.
					_RelationshipCode = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("RelationshipCode");
					OnRelationshipCodeChanged();
				}
			}
		}
		private global::System.String _RelationshipCode;
		partial void OnRelationshipCodeChanging(global::System.String value);
		partial void OnRelationshipCodeChanged();

		/// <summary>
		/// No Metadata Documentation available.
		/// Type is String, IsNullable is true
		/// </summary>
		[DataMember()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.String SegmentLinkId1
		{
			get
			{
				return _SegmentLinkId1;
			}
			set
			{
				if (_SegmentLinkId1 != value)
				{
					OnSegmentLinkId1Changing(value);
					ReportPropertyChanging("SegmentLinkId1");
					// Nullable like the other non-key strings; the field keeps null until a caller
					// assigns text.
					_SegmentLinkId1 = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("SegmentLinkId1");
					OnSegmentLinkId1Changed();
				}
			}
		}
		private global::System.String _SegmentLinkId1;
		partial void OnSegmentLinkId1Changing(global::System.String value);
		partial void OnSegmentLinkId1Changed();

		/// <summary>
		/// No Metadata Documentation available.
		/// Type is String, IsNullable is true
		/// </summary>
		[DataMember()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.String State
		{
			get
			{
				return _State;
			}
			set
			{
				if (_State != value)
				{
					OnStateChanging(value);
					ReportPropertyChanging("State");
					// State here is a stored text column like City, not any tracking state of the
					// entity.
					_State = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("State");
					OnStateChanged();
				}
			}
		}
		private global::System.String _State;
		partial void OnStateChanging(global::System.String value);
		partial void OnStateChanged();

		/// <summary>
		/// No Metadata Documentation available.
		/// Type is String, IsNullable is true
		/// </summary>
		[DataMember()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.String Status
		{
			get
			{
				return _Status;
			}
			set
			{
				if (_Status != value)
				{
					OnStatusChanging(value);
					ReportPropertyChanging("Status");
					// Status accepts null or any text; no set of allowed values is enforced here.
					_Status = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("Status");
					OnStatusChanged();
				}
			}
		}
		private global::System.String _Status;
		partial void OnStatusChanging(global::System.String value);
		partial void OnStatusChanged();

		/// <summary>
		/// No Metadata Documentation available.
		/// Type is String, IsNullable is true
		/// </summary>
		[DataMember()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.String CensusContactRelationshipCodeString
		{
			get
			{
				return _CensusContactRelationshipCodeString;
			}
			set
			{
				if (_CensusContactRelationshipCodeString != value)
				{
					OnCensusContactRelationshipCodeStringChanging(value);
					ReportPropertyChanging("CensusContactRelationshipCodeString");
					// CensusContactRelationshipCodeString and CensusContactRelationshipCode are
					// separate columns; setting one does not touch the other.
					_CensusContactRelationshipCodeString = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("CensusContactRelationshipCodeString");
					OnCensusContactRelationshipCodeStringChanged();
				}
			}
		}
		private global::System.String _CensusContactRelationshipCodeString;
		partial void OnCensusContactRelationshipCodeStringChanging(global::System.String value);
		partial void OnCensusContactRelationshipCodeStringChanged();

		/// <summary>
		/// No Metadata Documentation available.
		/// Type is String, IsNullable is true
		/// </summary>
		[DataMember()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.String CensusContactRelationshipCode
		{
			get
			{
				return _CensusContactRelationshipCode;
			}
			set
			{
				if (_CensusContactRelationshipCode != value)
				{
					OnCensusContactRelationshipCodeChanging(value);
					ReportPropertyChanging("CensusContactRelationshipCode");
					// Nullable text, stored as given once it differs from the current value.
					_CensusContactRelationshipCode = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("CensusContactRelationshipCode");
					OnCensusContactRelationshipCodeChanged();
				}
			}
		}
		private global::System.String _CensusContactRelationshipCode;
		partial void OnCensusContactRelationshipCodeChanging(global::System.String value);
		partial void OnCensusContactRelationshipCodeChanged();

		/// <summary>
		/// No Metadata Documentation available.
		/// Type is String, IsNullable is true
		/// </summary>
		[DataMember()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.String JobFunctionCodeString
		{
			get
			{
				return _JobFunctionCodeString;
			}
			set
			{
				if (_JobFunctionCodeString != value)
				{
					OnJobFunctionCodeStringChanging(value);
					ReportPropertyChanging("JobFunctionCodeString");
					// Last of the nullable strings, using the same null-allowed SetValidValue call
					// as City.
					_JobFunctionCodeString = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("JobFunctionCodeString");
					OnJobFunctionCodeStringChanged();
				}
			}
		}
		private global::System.String _JobFunctionCodeString;
		partial void OnJobFunctionCodeStringChanging(global::System.String value);
		partial void OnJobFunctionCodeStringChanged();

		/// <summary>
		/// No Metadata Documentation available.
		/// Type is Boolean, IsNullable is true
		/// </summary>
		[DataMember()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.Nullable<global::System.Boolean> HasOBNORAServicesRelationship
		{
			get
			{
				return _HasOBNORAServicesRelationship;
			}
			set
			{
				// Comparison on Nullable<Boolean> is lifted, so null, true and false are three
				// distinct states. Changing null to false enters the body, while false to false
				// does not.
				if (_HasOBNORAServicesRelationship != value)
				{
					OnHasOBNORAServicesRelationshipChanging(value);
					ReportPropertyChanging("HasOBNORAServicesRelationship");
					// For a nullable Boolean, SetValidValue passes the value through, null
					// included, so the flag can be cleared back to null.
					_HasOBNORAServicesRelationship = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("HasOBNORAServicesRelationship");
					OnHasOBNORAServicesRelationshipChanged();
				}
			}
		}
		/// <summary>
		/// Starts null on a fresh instance, but the factory always replaces it with true or false.
		/// </summary>
		private global::System.Nullable<global::System.Boolean> _HasOBNORAServicesRelationship;
		partial void OnHasOBNORAServicesRelationshipChanging(global::System.Nullable<global::System.Boolean> value);
		partial void OnHasOBNORAServicesRelationshipChanged();

		/// <summary>
		/// No Metadata Documentation available.
		/// Type is Boolean, IsNullable is true
		/// </summary>
		[DataMember()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.Nullable<global::System.Boolean> HasOBNORASurveyInfoRelationship
		{
			get
			{
				return _HasOBNORASurveyInfoRelationship;
			}
			set
			{
				if (_HasOBNORASurveyInfoRelationship != value)
				{
					OnHasOBNORASurveyInfoRelationshipChanging(value);
					ReportPropertyChanging("HasOBNORASurveyInfoRelationship");
					// Same pass-through as the services flag. The three flags are set
					// independently, and no combination of them is checked.
					_HasOBNORASurveyInfoRelationship = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("HasOBNORASurveyInfoRelationship");
					OnHasOBNORASurveyInfoRelationshipChanged();
				}
			}
		}
		private global::System.Nullable<global::System.Boolean> _HasOBNORASurveyInfoRelationship;
		partial void OnHasOBNORASurveyInfoRelationshipChanging(global::System.Nullable<global::System.Boolean> value);
		partial void OnHasOBNORASurveyInfoRelationshipChanged();

		/// <summary>
		/// No Metadata Documentation available.
		/// Type is Boolean, IsNullable is true
		/// </summary>
		[DataMember()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.Nullable<global::System.Boolean> HasOBNORAWebAccessRelationship
		{
			get
			{
				return _HasOBNORAWebAccessRelationship;
			}
			set
			{
				if (_HasOBNORAWebAccessRelationship != value)
				{
					OnHasOBNORAWebAccessRelationshipChanging(value);
					ReportPropertyChanging("HasOBNORAWebAccessRelationship");
					// Null, true and false are all accepted and stored as given.
					_HasOBNORAWebAccessRelationship = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("HasOBNORAWebAccessRelationship");
					OnHasOBNORAWebAccessRelationshipChanged();
				}
			}
		}
		/// <summary>
		/// Backing field for the last flag; like the other two, it ends up non-null when the object
		/// is built through the factory.
		/// </summary>
		private global::System.Nullable<global::System.Boolean> _HasOBNORAWebAccessRelationship;
		partial void OnHasOBNORAWebAccessRelationshipChanging(global::System.Nullable<global::System.Boolean> value);
		partial void OnHasOBNORAWebAccessRelationshipChanged();
		#endregion
	}
	#endregion
	#endregion
}
