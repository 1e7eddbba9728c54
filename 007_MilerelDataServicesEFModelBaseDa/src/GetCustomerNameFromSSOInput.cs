/*
 * Holds a vendor username, a vendor password and a vendor-side customer identifier as strings on
 * an Entity Framework entity, together with the shared InternalKey and NavigationKey. Its factory
 * assigns each argument through the property setter, so construction follows the same checks and
 * notification order as any later assignment. For a changed value, a setter calls its Changing
 * hook, ReportPropertyChanging, SetValidValue, ReportPropertyChanged and then its Changed hook. A
 * value equal to the current one is ignored. Only InternalKey is validated as non-null, and even
 * that applies only when a stored key is replaced.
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
	[EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetCustomerNameFromSSOInput")]
	public partial class GetCustomerNameFromSSOInput : BusinessEntity
	{
		#region Factory Method
		
		/// <summary>
		/// Create a new GetCustomerNameFromSSOInput object.
		/// </summary>
		/// <param name="InternalKey">Initial value of the InternalKey property.</param>
		/// <param name="VendorUsername">Initial value of the VendorUsername property.</param>
		/// <param name="VendorPassword">Initial value of the VendorPassword property.</param>
		/// <param name="VendorCustomerId">Initial value of the VendorCustomerId property.</param>
		public static GetCustomerNameFromSSOInput CreateGetCustomerNameFromSSOInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String VendorUsername, global::System.String VendorPassword, global::System.String VendorCustomerId)
		{
			// All string fields start null, and each setter's guard compares with that.
			GetCustomerNameFromSSOInput getCustomerNameFromSSOInput = new GetCustomerNameFromSSOInput();
			// A null InternalKey equals the initial null and is skipped rather than rejected.
			getCustomerNameFromSSOInput.InternalKey = InternalKey;
			getCustomerNameFromSSOInput.NavigationKey = NavigationKey;
			getCustomerNameFromSSOInput.VendorUsername = VendorUsername;
			getCustomerNameFromSSOInput.VendorPassword = VendorPassword;
			// Assigned last, so it is the final property to raise notifications during
			// construction.
			getCustomerNameFromSSOInput.VendorCustomerId = VendorCustomerId;
			return getCustomerNameFromSSOInput;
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
				// Identical contents, such as "K" replacing "K", skip all notifications.
				if (_InternalKey != value)
				{
					OnInternalKeyChanging(value);
					ReportPropertyChanging("InternalKey");
					// With false, a stored key replaced by null causes SetValidValue to throw
					// ConstraintException after ReportPropertyChanging has already run.
					_InternalKey = StructuralObject.SetValidValue(value, false);
					ReportPropertyChanged("InternalKey");
					OnInternalKeyChanged();
				}
			}
		}
		/// <summary>
		/// Backing field of the sole entity key property.
		/// </summary>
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
					// Passing true permits a null navigation key.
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
		/// There are no comments for VendorUsername in the schema.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
		[DataMember()]
		public global::System.String VendorUsername
		{
			get
			{
				return _VendorUsername;
			}
			set
			{
				// The guard prevents duplicate events when the same username is assigned again.
				if (_VendorUsername != value)
				{
					OnVendorUsernameChanging(value);
					ReportPropertyChanging("VendorUsername");
					// Null is allowed and stored without change.
					_VendorUsername = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("VendorUsername");
					OnVendorUsernameChanged();
				}
			}
		}
		private global::System.String _VendorUsername;
		partial void OnVendorUsernameChanging(global::System.String value);
		partial void OnVendorUsernameChanged();

		/// <summary>
		/// There are no comments for VendorPassword in the schema.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
		[DataMember()]
		public global::System.String VendorPassword
		{
			get
			{
				return _VendorPassword;
			}
			set
			{
				// A password with unchanged contents causes no hook calls.
				if (_VendorPassword != value)
				{
					OnVendorPasswordChanging(value);
					ReportPropertyChanging("VendorPassword");
					// Stored as the supplied string; null is allowed.
					_VendorPassword = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("VendorPassword");
					OnVendorPasswordChanged();
				}
			}
		}
		private global::System.String _VendorPassword;
		partial void OnVendorPasswordChanging(global::System.String value);
		partial void OnVendorPasswordChanged();

		/// <summary>
		/// There are no comments for VendorCustomerId in the schema.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
		[DataMember()]
		public global::System.String VendorCustomerId
		{
			get
			{
				return _VendorCustomerId;
			}
			set
			{
				// Content comparison decides whether the identifier setter does anything.
				if (_VendorCustomerId != value)
				{
					OnVendorCustomerIdChanging(value);
					ReportPropertyChanging("VendorCustomerId");
					// Null is allowed, so an absent identifier stays null.
					_VendorCustomerId = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("VendorCustomerId");
					OnVendorCustomerIdChanged();
				}
			}
		}
		/// <summary>
		/// Backing field for the vendor customer identifier.
		/// </summary>
		private global::System.String _VendorCustomerId;
		partial void OnVendorCustomerIdChanging(global::System.String value);
		/// <summary>
		/// The final hook runs after the new identifier has been stored and reported.
		/// </summary>
		partial void OnVendorCustomerIdChanged();
		#endregion

	}
}
