/*
 * Defines a serializable data-model entity with one non-null string key, InternalKey, an optional
 * NavigationKey, and two nullable Boolean flags, Success and operationResult. The factory routes
 * each argument through its setter. Each setter acts only on a real change, calling in order its
 * partial Changing hook, the inherited change report, StructuralObject.SetValidValue, the
 * completed report and the Changed hook.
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
	#region WebDeleteCusRegionOutput
	/// <summary>
	/// No Metadata Documentation available.
	/// </summary>
	[DataContract(IsReference=true)]
	[Serializable()]
	[EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="WebDeleteCusRegionOutput")]
	public partial class WebDeleteCusRegionOutput : BusinessEntity
	{
		/// <summary>
		/// Create a new WebDeleteCusRegionOutput object.
		/// </summary>
		/// <param name="InternalKey">Initial value of InternalKey.</param>
		/// <param name="NavigationKey">Initial value of NavigationKey.</param>
		/// <param name="Success">Initial value of Success.</param>
		/// <param name="operationResult">Initial value of operationResult.</param>
		public static WebDeleteCusRegionOutput CreateWebDeleteCusRegionOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean Success, global::System.Boolean operationResult)
		{
			WebDeleteCusRegionOutput webDeleteCusRegionOutput = new WebDeleteCusRegionOutput();
			// A null InternalKey is left null here without an exception. The new object's field is
			// already null, so the setter body and its non-null check never run.
			webDeleteCusRegionOutput.InternalKey = InternalKey;
			webDeleteCusRegionOutput.NavigationKey = NavigationKey;
			// Success is taken as a plain Boolean and widened to Nullable<Boolean>, so the factory
			// never leaves it null. False still differs from the initial null and is reported.
			webDeleteCusRegionOutput.Success = Success;
			webDeleteCusRegionOutput.operationResult = operationResult;
			return webDeleteCusRegionOutput;
		}
		#region Properties
		/// <summary>
		/// No Metadata Documentation available.
		/// Type is String, IsNullable is false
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
					// With false, SetValidValue rejects null. Changing a set key to null throws
					// after the changing report, leaving the old key stored and raising no changed
					// report.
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
		/// No Metadata Documentation available.
		/// Type is String, IsNullable is true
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
		/// No Metadata Documentation available.
		/// Type is Boolean, IsNullable is true
		/// </summary>
		[DataMember()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.Nullable<global::System.Boolean> Success
		{
			get
			{
				return _Success;
			}
			set
			{
				// Lifted comparison: null, true and false are distinct, so moving from null to
				// false runs the hooks and reports.
				if (_Success != value)
				{
					OnSuccessChanging(value);
					ReportPropertyChanging("Success");
					_Success = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("Success");
					OnSuccessChanged();
				}
			}
		}
		private global::System.Nullable<global::System.Boolean> _Success;
		partial void OnSuccessChanging(global::System.Nullable<global::System.Boolean> value);
		partial void OnSuccessChanged();

		/// <summary>
		/// No Metadata Documentation available.
		/// Type is Boolean, IsNullable is true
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
					// The hook name keeps the property's lower-case spelling, so an implementing
					// partial method must be named exactly OnoperationResultChanging to pair with
					// the declaration below.
					OnoperationResultChanging(value);
					// The reported name is the lower-case "operationResult", matching the property
					// exactly; "OperationResult" would name a different member.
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
	#endregion
}
