using System;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
	#region Entities
	#region WebDeleteCusRegionInput
	/// <summary>
	/// No Metadata Documentation available.
	/// </summary>
	[DataContract(IsReference=true)]
	[Serializable()]
	[EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="WebDeleteCusRegionInput")]
	public partial class WebDeleteCusRegionInput : BusinessEntity
	{
		/// <summary>
		/// Create a new WebDeleteCusRegionInput object.
		/// </summary>
		/// <param name="InternalKey">Initial value of InternalKey.</param>
		/// <param name="NavigationKey">Initial value of NavigationKey.</param>
		/// <param name="CustomerId">Initial value of CustomerId.</param>
		/// <param name="RegionCode">Initial value of RegionCode.</param>
		/// <param name="EndDate">Initial value of EndDate.</param>
		/// <param name="DeletedBy">Initial value of DeletedBy.</param>
		public static WebDeleteCusRegionInput CreateWebDeleteCusRegionInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String CustomerId, global::System.String RegionCode, global::System.String EndDate, global::System.String DeletedBy)
		{
			// Builds a delete-region request. Only InternalKey is part of the entity key, and only
			// InternalKey is non-nullable, so passing null for it throws a ConstraintException.
			WebDeleteCusRegionInput webDeleteCusRegionInput = new WebDeleteCusRegionInput();
			webDeleteCusRegionInput.InternalKey = InternalKey;
			webDeleteCusRegionInput.NavigationKey = NavigationKey;
			webDeleteCusRegionInput.CustomerId = CustomerId;
			webDeleteCusRegionInput.RegionCode = RegionCode;
			// EndDate is a string, not a DateTime, so no format or range is checked here. Any
			// text, empty text or null is accepted.
			webDeleteCusRegionInput.EndDate = EndDate;
			webDeleteCusRegionInput.DeletedBy = DeletedBy;
			return webDeleteCusRegionInput;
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
					// The false argument rejects null for this key member. As a key, it cannot be
					// changed once the entity is attached in a non-Added state.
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
					// NavigationKey is nullable and not part of the key, so it can change freely
					// without affecting identity.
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
		/// Type is String, IsNullable is true
		/// </summary>
		[DataMember()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
					OnCustomerIdChanging(value);
					ReportPropertyChanging("CustomerId");
					_CustomerId = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("CustomerId");
					OnCustomerIdChanged();
				}
			}
		}
		private global::System.String _CustomerId;
		partial void OnCustomerIdChanging(global::System.String value);
		partial void OnCustomerIdChanged();

		/// <summary>
		/// No Metadata Documentation available.
		/// Type is String, IsNullable is true
		/// </summary>
		[DataMember()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.String RegionCode
		{
			get
			{
				return _RegionCode;
			}
			set
			{
				if (_RegionCode != value)
				{
					OnRegionCodeChanging(value);
					ReportPropertyChanging("RegionCode");
					// RegionCode, CustomerId and DeletedBy all allow null; the setter enforces no
					// value is present.
					_RegionCode = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("RegionCode");
					OnRegionCodeChanged();
				}
			}
		}
		private global::System.String _RegionCode;
		partial void OnRegionCodeChanging(global::System.String value);
		partial void OnRegionCodeChanged();

		/// <summary>
		/// No Metadata Documentation available.
		/// Type is String, IsNullable is true
		/// </summary>
		[DataMember()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.String EndDate
		{
			get
			{
				return _EndDate;
			}
			set
			{
				if (_EndDate != value)
				{
					OnEndDateChanging(value);
					ReportPropertyChanging("EndDate");
					_EndDate = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("EndDate");
					OnEndDateChanged();
				}
			}
		}
		private global::System.String _EndDate;
		partial void OnEndDateChanging(global::System.String value);
		partial void OnEndDateChanged();

		/// <summary>
		/// No Metadata Documentation available.
		/// Type is String, IsNullable is true
		/// </summary>
		[DataMember()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.String DeletedBy
		{
			get
			{
				return _DeletedBy;
			}
			set
			{
				if (_DeletedBy != value)
				{
					OnDeletedByChanging(value);
					ReportPropertyChanging("DeletedBy");
					_DeletedBy = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("DeletedBy");
					OnDeletedByChanged();
				}
			}
		}
		private global::System.String _DeletedBy;
		partial void OnDeletedByChanging(global::System.String value);
		partial void OnDeletedByChanged();
		#endregion
	}
	#endregion
	#endregion
}
