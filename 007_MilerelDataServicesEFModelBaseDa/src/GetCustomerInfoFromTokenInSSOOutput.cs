/*
 * Holds a customer identifier string and a nullable boolean result as an Entity Framework entity
 * that also carries the shared InternalKey and NavigationKey. The factory assigns through the
 * setters, so the same guard and notification sequence applies as for any later assignment.
 * Because operationResult is nullable, "not yet set" (null) can be told apart from an explicit
 * false. Each setter runs its Changing hook, ReportPropertyChanging, the validated store,
 * ReportPropertyChanged and its Changed hook, and does so only when the value differs from the
 * stored one.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
	[Serializable()]
	[DataContract(IsReference = true)]
	[EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetCustomerInfoFromTokenInSSOOutput")]
	public partial class GetCustomerInfoFromTokenInSSOOutput : BusinessEntity
	{
		#region Factory Method
		
		/// <summary>
		/// Create a new GetCustomerInfoFromTokenInSSOOutput object.
		/// </summary>
		/// <param name="InternalKey">Initial value of the InternalKey property.</param>
		/// <param name="CustomerIdentifier">Initial value of the CustomerIdentifier property.</param>
		/// <param name="operationResult">Initial value of the operationResult property.</param>
		public static GetCustomerInfoFromTokenInSSOOutput CreateGetCustomerInfoFromTokenInSSOOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String CustomerIdentifier, global::System.Boolean operationResult)
		{
			// The new object has null strings and a null operationResult.
			GetCustomerInfoFromTokenInSSOOutput getCustomerInfoFromTokenInSSOOutput = new GetCustomerInfoFromTokenInSSOOutput();
			// A null key equals the initial field and is skipped, so no exception is raised here.
			getCustomerInfoFromTokenInSSOOutput.InternalKey = InternalKey;
			getCustomerInfoFromTokenInSSOOutput.NavigationKey = NavigationKey;
			getCustomerInfoFromTokenInSSOOutput.CustomerIdentifier = CustomerIdentifier;
			// The Boolean argument converts to Nullable<Boolean>. Because null differs from false,
			// even false triggers the full notification sequence, and the factory never leaves the
			// result null.
			getCustomerInfoFromTokenInSSOOutput.operationResult = operationResult;
			return getCustomerInfoFromTokenInSSOOutput;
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
				// String != compares contents, so an identical key is ignored.
				if (_InternalKey != value)
				{
					OnInternalKeyChanging(value);
					ReportPropertyChanging("InternalKey");
					// The false flag makes a change from a stored key to null throw
					// ConstraintException.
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
					// Passing true lets NavigationKey hold null.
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
		/// There are no comments for CustomerIdentifier in the schema.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
		[DataMember()]
		public global::System.String CustomerIdentifier
		{
			get
			{
				return _CustomerIdentifier;
			}
			set
			{
				// An unchanged identifier raises no events.
				if (_CustomerIdentifier != value)
				{
					OnCustomerIdentifierChanging(value);
					ReportPropertyChanging("CustomerIdentifier");
					// A null identifier is stored as null.
					_CustomerIdentifier = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("CustomerIdentifier");
					OnCustomerIdentifierChanged();
				}
			}
		}
		private global::System.String _CustomerIdentifier;
		partial void OnCustomerIdentifierChanging(global::System.String value);
		partial void OnCustomerIdentifierChanged();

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
				// This is a lifted comparison: false against null is a change, while true against
				// true is not.
				if (_operationResult != value)
				{
					OnoperationResultChanging(value);
					ReportPropertyChanging("operationResult");
					// The value is stored as given, including null.
					_operationResult = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("operationResult");
					OnoperationResultChanged();
				}
			}
		}
		/// <summary>
		/// Nullable backing field, so null stays distinct from false.
		/// </summary>
		private Nullable<global::System.Boolean> _operationResult;
		partial void OnoperationResultChanging(Nullable<global::System.Boolean> value);
		/// <summary>
		/// The last hook; it runs after the result has been stored and reported.
		/// </summary>
		partial void OnoperationResultChanged();
		#endregion

	}
}
