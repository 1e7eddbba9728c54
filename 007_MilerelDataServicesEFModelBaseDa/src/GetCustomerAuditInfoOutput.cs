using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
	[Serializable()]
	[DataContract(IsReference = true)]
	[EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetCustomerAuditInfoOutput")]
	public partial class GetCustomerAuditInfoOutput : BusinessEntity
	{
		#region Factory Method
		
		/// <summary>
		/// Create a new GetCustomerAuditInfoOutput object.
		/// </summary>
		/// <param name="InternalKey">Initial value of the InternalKey property.</param>
		/// <param name="IndustryCode">Initial value of the IndustryCode property.</param>
		/// <param name="CompanySizeCode">Initial value of the CompanySizeCode property.</param>
		/// <param name="SicCode">Initial value of the SicCode property.</param>
		/// <param name="JobFunctionCode">Initial value of the JobFunctionCode property.</param>
		/// <param name="JobTitleCode">Initial value of the JobTitleCode property.</param>
		/// <param name="PersonalInfo">Initial value of the PersonalInfo property.</param>
		/// <param name="ResponderName">Initial value of the ResponderName property.</param>
		/// <param name="PersonalInfoQuestion">Initial value of the PersonalInfoQuestion property.</param>
		/// <param name="operationResult">Initial value of the operationResult property.</param>
		public static GetCustomerAuditInfoOutput CreateGetCustomerAuditInfoOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String IndustryCode, global::System.String CompanySizeCode, global::System.String SicCode, global::System.String JobFunctionCode, global::System.String JobTitleCode, global::System.String PersonalInfo, global::System.String ResponderName, global::System.String PersonalInfoQuestion, global::System.Boolean operationResult)
		{
			// All values are set through the public setters, so each assignment is validated and
			// reported just as it would be after construction.
			GetCustomerAuditInfoOutput getCustomerAuditInfoOutput = new GetCustomerAuditInfoOutput();
			// The key field starts null, so a null key passed to the factory matches the current
			// value and is never validated.
			getCustomerAuditInfoOutput.InternalKey = InternalKey;
			getCustomerAuditInfoOutput.NavigationKey = NavigationKey;
			getCustomerAuditInfoOutput.IndustryCode = IndustryCode;
			getCustomerAuditInfoOutput.CompanySizeCode = CompanySizeCode;
			getCustomerAuditInfoOutput.SicCode = SicCode;
			getCustomerAuditInfoOutput.JobFunctionCode = JobFunctionCode;
			getCustomerAuditInfoOutput.JobTitleCode = JobTitleCode;
			getCustomerAuditInfoOutput.PersonalInfo = PersonalInfo;
			getCustomerAuditInfoOutput.ResponderName = ResponderName;
			getCustomerAuditInfoOutput.PersonalInfoQuestion = PersonalInfoQuestion;
			// The factory takes a plain Boolean, so a factory-built result always carries true or
			// false; null can only come from the setter or from deserialization.
			getCustomerAuditInfoOutput.operationResult = operationResult;
			return getCustomerAuditInfoOutput;
		}

		#endregion

		#region Primitive Properties
	
		/// <summary>
		/// There are no comments for InternalKey in the schema.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty = true, IsNullable = false)]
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
					// The Changing hook runs before the tracker is told, and the Changed hook runs
					// after the new value is stored, so handlers see the old value and then the
					// new one.
					OnInternalKeyChanging(value);
					// Changing the key of an entity that Entity Framework is tracking throws, so
					// only assign the key before the entity is attached.
					ReportPropertyChanging("InternalKey");
					// With false, SetValidValue throws on null, so once the key is set it cannot
					// be cleared.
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
		/// There are no comments for NavigationKey in the schema.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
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
					// Null is allowed here and stored as is.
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
		/// There are no comments for IndustryCode in the schema.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
		[DataMember()]
		public global::System.String IndustryCode
		{
			get
			{
				return _IndustryCode;
			}
			set
			{
				// Strings are compared by value, so writing back the same code does not mark the
				// entity as modified.
				if (_IndustryCode != value)
				{
					OnIndustryCodeChanging(value);
					ReportPropertyChanging("IndustryCode");
					// Codes are stored verbatim; the setter does not check them against any list.
					_IndustryCode = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("IndustryCode");
					OnIndustryCodeChanged();
				}
			}
		}
		private global::System.String _IndustryCode;
		partial void OnIndustryCodeChanging(global::System.String value);
		partial void OnIndustryCodeChanged();

		/// <summary>
		/// There are no comments for CompanySizeCode in the schema.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
		[DataMember()]
		public global::System.String CompanySizeCode
		{
			get
			{
				return _CompanySizeCode;
			}
			set
			{
				if (_CompanySizeCode != value)
				{
					OnCompanySizeCodeChanging(value);
					ReportPropertyChanging("CompanySizeCode");
					// Null is allowed, so a missing size code reads as null rather than as an
					// empty string.
					_CompanySizeCode = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("CompanySizeCode");
					OnCompanySizeCodeChanged();
				}
			}
		}
		private global::System.String _CompanySizeCode;
		partial void OnCompanySizeCodeChanging(global::System.String value);
		partial void OnCompanySizeCodeChanged();

		/// <summary>
		/// There are no comments for SicCode in the schema.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
		[DataMember()]
		public global::System.String SicCode
		{
			get
			{
				return _SicCode;
			}
			set
			{
				if (_SicCode != value)
				{
					OnSicCodeChanging(value);
					ReportPropertyChanging("SicCode");
					// Null is allowed and no format is checked.
					_SicCode = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("SicCode");
					OnSicCodeChanged();
				}
			}
		}
		private global::System.String _SicCode;
		partial void OnSicCodeChanging(global::System.String value);
		partial void OnSicCodeChanged();

		/// <summary>
		/// There are no comments for JobFunctionCode in the schema.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
		[DataMember()]
		public global::System.String JobFunctionCode
		{
			get
			{
				return _JobFunctionCode;
			}
			set
			{
				if (_JobFunctionCode != value)
				{
					OnJobFunctionCodeChanging(value);
					ReportPropertyChanging("JobFunctionCode");
					// Null is allowed; the value is not checked against any known list.
					_JobFunctionCode = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("JobFunctionCode");
					OnJobFunctionCodeChanged();
				}
			}
		}
		private global::System.String _JobFunctionCode;
		partial void OnJobFunctionCodeChanging(global::System.String value);
		partial void OnJobFunctionCodeChanged();

		/// <summary>
		/// There are no comments for JobTitleCode in the schema.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
		[DataMember()]
		public global::System.String JobTitleCode
		{
			get
			{
				return _JobTitleCode;
			}
			set
			{
				if (_JobTitleCode != value)
				{
					OnJobTitleCodeChanging(value);
					ReportPropertyChanging("JobTitleCode");
					// Null is allowed; the value is not checked against any known list.
					_JobTitleCode = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("JobTitleCode");
					OnJobTitleCodeChanged();
				}
			}
		}
		private global::System.String _JobTitleCode;
		partial void OnJobTitleCodeChanging(global::System.String value);
		partial void OnJobTitleCodeChanged();

		/// <summary>
		/// There are no comments for PersonalInfo in the schema.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
		[DataMember()]
		public global::System.String PersonalInfo
		{
			get
			{
				return _PersonalInfo;
			}
			set
			{
				if (_PersonalInfo != value)
				{
					OnPersonalInfoChanging(value);
					ReportPropertyChanging("PersonalInfo");
					// This free-text value has no length or content check in the setter.
					_PersonalInfo = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("PersonalInfo");
					OnPersonalInfoChanged();
				}
			}
		}
		private global::System.String _PersonalInfo;
		partial void OnPersonalInfoChanging(global::System.String value);
		partial void OnPersonalInfoChanged();

		/// <summary>
		/// There are no comments for ResponderName in the schema.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
		[DataMember()]
		public global::System.String ResponderName
		{
			get
			{
				return _ResponderName;
			}
			set
			{
				if (_ResponderName != value)
				{
					OnResponderNameChanging(value);
					ReportPropertyChanging("ResponderName");
					// Null is allowed and no trimming is applied.
					_ResponderName = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("ResponderName");
					OnResponderNameChanged();
				}
			}
		}
		private global::System.String _ResponderName;
		partial void OnResponderNameChanging(global::System.String value);
		partial void OnResponderNameChanged();

		/// <summary>
		/// There are no comments for PersonalInfoQuestion in the schema.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
		[DataMember()]
		public global::System.String PersonalInfoQuestion
		{
			get
			{
				return _PersonalInfoQuestion;
			}
			set
			{
				if (_PersonalInfoQuestion != value)
				{
					OnPersonalInfoQuestionChanging(value);
					ReportPropertyChanging("PersonalInfoQuestion");
					// This free-text value is stored exactly as given.
					_PersonalInfoQuestion = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("PersonalInfoQuestion");
					OnPersonalInfoQuestionChanged();
				}
			}
		}
		private global::System.String _PersonalInfoQuestion;
		partial void OnPersonalInfoQuestionChanging(global::System.String value);
		partial void OnPersonalInfoQuestionChanged();

		/// <summary>
		/// There are no comments for operationResult in the schema.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
		[DataMember()]
		public Nullable<global::System.Boolean> operationResult
		{
			get
			{
				return _operationResult;
			}
			set
			{
				// Nullable Boolean has three states: null, true and false. Any move between them
				// counts as a change, including from null to false.
				if (_operationResult != value)
				{
					OnoperationResultChanging(value);
					ReportPropertyChanging("operationResult");
					// Nullable values pass through SetValidValue without a null check.
					_operationResult = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("operationResult");
					OnoperationResultChanged();
				}
			}
		}
		private Nullable<global::System.Boolean> _operationResult;
		partial void OnoperationResultChanging(Nullable<global::System.Boolean> value);
		partial void OnoperationResultChanged();
		#endregion

	}
}
