/*
 * Carries a customer identifier pair, together with the same two keys the neighbouring models use,
 * as an Entity Framework entity. The factory assigns each argument through its setter, so the
 * change check, null rule and notifications apply from construction onward. Every setter follows
 * one fixed order: Changing hook, ReportPropertyChanging, validated store, ReportPropertyChanged,
 * Changed hook. Only InternalKey rejects null when it is set.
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
	[EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetCustomerAuditInfoInput")]
	public partial class GetCustomerAuditInfoInput : BusinessEntity
	{
		#region Factory Method
		
		/// <summary>
		/// Create a new GetCustomerAuditInfoInput object.
		/// </summary>
		/// <param name="InternalKey">Initial value of the InternalKey property.</param>
		/// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
		/// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
		public static GetCustomerAuditInfoInput CreateGetCustomerAuditInfoInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId)
		{
			// Starts with null strings and a null SubCustomerId; the setter checks compare against
			// these values.
			GetCustomerAuditInfoInput getCustomerAuditInfoInput = new GetCustomerAuditInfoInput();
			// A null key equals the initial null field, so the factory neither stores nor rejects
			// it.
			getCustomerAuditInfoInput.InternalKey = InternalKey;
			getCustomerAuditInfoInput.NavigationKey = NavigationKey;
			getCustomerAuditInfoInput.MasterCustomerId = MasterCustomerId;
			// The Int32 argument widens to Nullable<Int32>, so SubCustomerId is never null
			// directly after the factory, even when the argument is 0.
			getCustomerAuditInfoInput.SubCustomerId = SubCustomerId;
			return getCustomerAuditInfoInput;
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
				// Equal contents, for example "X" replaced by "X", cause no notifications at all.
				if (_InternalKey != value)
				{
					OnInternalKeyChanging(value);
					ReportPropertyChanging("InternalKey");
					// The false flag makes a non-null to null change throw ConstraintException
					// after the changing notice has already been raised.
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
					// Passing true keeps null a valid value for NavigationKey.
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
		/// There are no comments for MasterCustomerId in the schema.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
		[DataMember()]
		public global::System.String MasterCustomerId
		{
			get
			{
				return _MasterCustomerId;
			}
			set
			{
				// This guard stops repeated identical assignments from producing duplicate change
				// events.
				if (_MasterCustomerId != value)
				{
					OnMasterCustomerIdChanging(value);
					ReportPropertyChanging("MasterCustomerId");
					// Null passes through unchanged, so an absent master identifier is kept as
					// null.
					_MasterCustomerId = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("MasterCustomerId");
					OnMasterCustomerIdChanged();
				}
			}
		}
		private global::System.String _MasterCustomerId;
		partial void OnMasterCustomerIdChanging(global::System.String value);
		partial void OnMasterCustomerIdChanged();

		/// <summary>
		/// There are no comments for SubCustomerId in the schema.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
		[DataMember()]
		public Nullable<global::System.Int32> SubCustomerId
		{
			get
			{
				return _SubCustomerId;
			}
			set
			{
				// The lifted comparison treats null against null as no change, while null against
				// 3 counts as a change.
				if (_SubCustomerId != value)
				{
					OnSubCustomerIdChanging(value);
					ReportPropertyChanging("SubCustomerId");
					// The Nullable overload returns the value unchanged, so both null and negative
					// numbers are stored.
					_SubCustomerId = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("SubCustomerId");
					OnSubCustomerIdChanged();
				}
			}
		}
		/// <summary>
		/// Nullable field, so "no sub-customer" is represented as null rather than 0.
		/// </summary>
		private Nullable<global::System.Int32> _SubCustomerId;
		partial void OnSubCustomerIdChanging(Nullable<global::System.Int32> value);
		/// <summary>
		/// Runs last, after the new value has been stored and reported.
		/// </summary>
		partial void OnSubCustomerIdChanged();
		#endregion

	}
}
