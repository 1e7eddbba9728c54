/*
 * Holds a vendor username, a vendor password and a customer token as string properties of an
 * Entity Framework entity, alongside the InternalKey and NavigationKey used by the other models
 * here. The static factory assigns each argument through its property setter rather than its
 * field, so every value passes the same guard and notification path. Each setter skips work for an
 * unchanged value; otherwise it runs its Changing hook, reports the pending change, stores the
 * value, reports the completed change and runs its Changed hook. Every property except InternalKey
 * accepts null.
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
	[EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetCustomerInfoFromTokenInSSOInput")]
	public partial class GetCustomerInfoFromTokenInSSOInput : BusinessEntity
	{
		#region Factory Method
		
		/// <summary>
		/// Create a new GetCustomerInfoFromTokenInSSOInput object.
		/// </summary>
		/// <param name="InternalKey">Initial value of the InternalKey property.</param>
		/// <param name="VendorUsername">Initial value of the VendorUsername property.</param>
		/// <param name="VendorPassword">Initial value of the VendorPassword property.</param>
		/// <param name="CustomerToken">Initial value of the CustomerToken property.</param>
		public static GetCustomerInfoFromTokenInSSOInput CreateGetCustomerInfoFromTokenInSSOInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String VendorUsername, global::System.String VendorPassword, global::System.String CustomerToken)
		{
			// Every backing field starts null, and the equality guards below compare against that.
			GetCustomerInfoFromTokenInSSOInput getCustomerInfoFromTokenInSSOInput = new GetCustomerInfoFromTokenInSSOInput();
			// A null key matches the initial null field, so it is skipped here instead of being
			// rejected.
			getCustomerInfoFromTokenInSSOInput.InternalKey = InternalKey;
			getCustomerInfoFromTokenInSSOInput.NavigationKey = NavigationKey;
			getCustomerInfoFromTokenInSSOInput.VendorUsername = VendorUsername;
			// The password is kept as an ordinary string field, exactly as supplied.
			getCustomerInfoFromTokenInSSOInput.VendorPassword = VendorPassword;
			// Being assigned last, the token is the final property to raise change notifications
			// during construction.
			getCustomerInfoFromTokenInSSOInput.CustomerToken = CustomerToken;
			return getCustomerInfoFromTokenInSSOInput;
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
				// Assigning a string with the same contents does nothing.
				if (_InternalKey != value)
				{
					OnInternalKeyChanging(value);
					ReportPropertyChanging("InternalKey");
					// With false, SetValidValue throws ConstraintException for null; this can only
					// happen when an existing key is replaced by null.
					_InternalKey = StructuralObject.SetValidValue(value, false);
					ReportPropertyChanged("InternalKey");
					OnInternalKeyChanged();
				}
			}
		}
		/// <summary>
		/// Backing field of the only property declared as the entity key.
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
					// Passing true allows the navigation key to be cleared to null.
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
				// The guard means a repeated identical username raises no PropertyChanging or
				// PropertyChanged events.
				if (_VendorUsername != value)
				{
					OnVendorUsernameChanging(value);
					ReportPropertyChanging("VendorUsername");
					// Null is stored as null; no trimming or length check is applied.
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
				// As with the other strings, the password setter does nothing when the contents
				// match the stored value.
				if (_VendorPassword != value)
				{
					OnVendorPasswordChanging(value);
					ReportPropertyChanging("VendorPassword");
					// Null is accepted, so the password can be cleared to null after it has been
					// set.
					_VendorPassword = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("VendorPassword");
					OnVendorPasswordChanged();
				}
			}
		}
		/// <summary>
		/// This field is also written during serialization, because the property carries
		/// DataMember.
		/// </summary>
		private global::System.String _VendorPassword;
		partial void OnVendorPasswordChanging(global::System.String value);
		partial void OnVendorPasswordChanged();

		/// <summary>
		/// There are no comments for CustomerToken in the schema.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
		[DataMember()]
		public global::System.String CustomerToken
		{
			get
			{
				return _CustomerToken;
			}
			set
			{
				// Content equality decides whether the token setter does anything; the same token
				// string assigned twice changes nothing.
				if (_CustomerToken != value)
				{
					OnCustomerTokenChanging(value);
					ReportPropertyChanging("CustomerToken");
					// The token is stored exactly as given, and null is allowed.
					_CustomerToken = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("CustomerToken");
					OnCustomerTokenChanged();
				}
			}
		}
		/// <summary>
		/// Backing field for the token.
		/// </summary>
		private global::System.String _CustomerToken;
		partial void OnCustomerTokenChanging(global::System.String value);
		/// <summary>
		/// Runs after the stored token has been reported as changed.
		/// </summary>
		partial void OnCustomerTokenChanged();
		#endregion

	}
}
