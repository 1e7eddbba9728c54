/*
 * Holds a payment receipt entity for Entity Framework: a required string key, currency, type,
 * amount, partial card and bank account numbers, a date and a PayPal flag, with a link back to one
 * DonationOrderSummaryOutput. The static factory sets every field through its property setter, so
 * each value passes the same equality check, validation and change-notification calls as any later
 * edit. Scalars live in private backing fields. The link to the summary is held by the
 * relationship manager and reached through two properties: one for the related object and one for
 * the EntityReference that wraps it.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
	using System;
	using System.ComponentModel;
	using System.Data.EntityClient;
	using System.Data.Objects;
	using System.Data.Objects.DataClasses;
	using System.Runtime.Serialization;
	using System.Xml.Serialization;
	
	
	/// <summary>
	/// No Metadata Documentation available.
	/// </summary>
	[EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="OrderPaymentDetail")]
	[DataContractAttribute(IsReference=true)]
	[Serializable()]
	public class OrderPaymentDetail : Milerel.DataServices.Common.Interfaces.BusinessEntity
	{
		#region Factory Method
		
		/// <summary>
		/// Create a new OrderPaymentDetail object.
		/// </summary>
		/// <param name="InternalKey">Initial value of the InternalKey property.</param>
		/// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
		/// <param name="ReceiptCurrency">Initial value of the ReceiptCurrency property.</param>
		/// <param name="ReceiptType">Initial value of the ReceiptType property.</param>
		/// <param name="ReceiptAmount">Initial value of the ReceiptAmount property.</param>
		/// <param name="PartialCrediCardNumber">Initial value of the PartialCrediCardNumber property.</param>
		/// <param name="PartialBankAccountNumber">Initial value of the PartialBankAccountNumber property.</param>
		/// <param name="ReceiptDate">Initial value of the ReceiptDate property.</param>
		/// <param name="PayPalFlag">Initial value of the PayPalFlag property.</param>
		public static OrderPaymentDetail CreateOrderPaymentDetail(global::System.String InternalKey, global::System.String NavigationKey, global::System.String ReceiptCurrency, global::System.String ReceiptType, global::System.Decimal ReceiptAmount, global::System.String PartialCrediCardNumber, global::System.String PartialBankAccountNumber, global::System.DateTime ReceiptDate, global::System.Boolean PayPalFlag)
		{
			// Fields start null, so a null string argument leaves its field null without reaching
			// SetValidValue. For InternalKey this means the factory accepts a null key, although a
			// later setter call that replaces a non-null key with null would throw.
			OrderPaymentDetail orderPaymentDetail = new OrderPaymentDetail();
			orderPaymentDetail.InternalKey = InternalKey;
			orderPaymentDetail.NavigationKey = NavigationKey;
			orderPaymentDetail.ReceiptCurrency = ReceiptCurrency;
			orderPaymentDetail.ReceiptType = ReceiptType;
			// The Decimal, DateTime and Boolean arguments convert to their Nullable property
			// types, so the factory always stores an amount, date and flag. A null can only be set
			// afterwards through the property.
			orderPaymentDetail.ReceiptAmount = ReceiptAmount;
			orderPaymentDetail.PartialCrediCardNumber = PartialCrediCardNumber;
			orderPaymentDetail.PartialBankAccountNumber = PartialBankAccountNumber;
			orderPaymentDetail.ReceiptDate = ReceiptDate;
			orderPaymentDetail.PayPalFlag = PayPalFlag;
			return orderPaymentDetail;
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
				// Equal strings skip the whole block, so no change events fire and no validation
				// runs.
				if (_InternalKey != value)
				{
					ReportPropertyChanging("InternalKey");
					// SetValidValue with false throws ConstraintException for null, which enforces
					// IsNullable=false on this key.
					_InternalKey = StructuralObject.SetValidValue(value, false);
					ReportPropertyChanged("InternalKey");
				}
			}
		}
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
		public global::System.String ReceiptCurrency
		{
			get
			{
				return _ReceiptCurrency;
			}
			set
			{
				if (_ReceiptCurrency != value)
				{
					ReportPropertyChanging("ReceiptCurrency");
					// Passing true lets null through, and the currency text is stored as given
					// with no format or length check here.
					_ReceiptCurrency = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("ReceiptCurrency");
				}
			}
		}
		private global::System.String _ReceiptCurrency;
		#endregion
		
		#region Primitive Properties
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.String ReceiptType
		{
			get
			{
				return _ReceiptType;
			}
			set
			{
				if (_ReceiptType != value)
				{
					ReportPropertyChanging("ReceiptType");
					_ReceiptType = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("ReceiptType");
				}
			}
		}
		private global::System.String _ReceiptType;
		#endregion
		
		#region Primitive Properties
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.Nullable<global::System.Decimal> ReceiptAmount
		{
			get
			{
				return _ReceiptAmount;
			}
			set
			{
				// Decimal equality ignores scale, so assigning 10.00m over a stored 10.0m counts
				// as no change, and the stored value keeps its single decimal place.
				if (_ReceiptAmount != value)
				{
					ReportPropertyChanging("ReceiptAmount");
					// The Nullable overload of SetValidValue returns its argument, so zero or
					// negative amounts are stored unchanged.
					_ReceiptAmount = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("ReceiptAmount");
				}
			}
		}
		private Nullable<global::System.Decimal> _ReceiptAmount;
		#endregion
		
		#region Primitive Properties
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.String PartialCrediCardNumber
		{
			get
			{
				return _PartialCrediCardNumber;
			}
			set
			{
				if (_PartialCrediCardNumber != value)
				{
					ReportPropertyChanging("PartialCrediCardNumber");
					// The text is stored exactly as supplied, and nothing here masks or trims it.
					_PartialCrediCardNumber = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("PartialCrediCardNumber");
				}
			}
		}
		private global::System.String _PartialCrediCardNumber;
		#endregion
		
		#region Primitive Properties
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.String PartialBankAccountNumber
		{
			get
			{
				return _PartialBankAccountNumber;
			}
			set
			{
				if (_PartialBankAccountNumber != value)
				{
					ReportPropertyChanging("PartialBankAccountNumber");
					_PartialBankAccountNumber = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("PartialBankAccountNumber");
				}
			}
		}
		private global::System.String _PartialBankAccountNumber;
		#endregion
		
		#region Primitive Properties
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.Nullable<global::System.DateTime> ReceiptDate
		{
			get
			{
				return _ReceiptDate;
			}
			set
			{
				// DateTime equality compares ticks only, so the same ticks with a different Kind
				// count as no change and the old Kind stays.
				if (_ReceiptDate != value)
				{
					ReportPropertyChanging("ReceiptDate");
					_ReceiptDate = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("ReceiptDate");
				}
			}
		}
		private Nullable<global::System.DateTime> _ReceiptDate;
		#endregion
		
		#region Primitive Properties
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.Nullable<global::System.Boolean> PayPalFlag
		{
			get
			{
				return _PayPalFlag;
			}
			set
			{
				// Setting null over true or false counts as a change and is stored, so the flag
				// has three states.
				if (_PayPalFlag != value)
				{
					ReportPropertyChanging("PayPalFlag");
					_PayPalFlag = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("PayPalFlag");
				}
			}
		}
		private Nullable<global::System.Boolean> _PayPalFlag;

		#endregion
		#region Navigation Properties
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[XmlIgnore()]
		[SoapIgnore()]
		[DataMemberAttribute()]
		[EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "DonationOrderSummaryOutputPaymentDetailsToOrderPaymentDetail", "DonationOrderSummaryOutput")]
		public global::Milerel.DataServices.EF.Model.OBNORA.DataModel.DonationOrderSummaryOutput PaymentDetails
		{
			// XmlIgnore keeps the XML serializer from following this link back to the summary.
			// DataMember still includes it in data-contract output, where IsReference=true on the
			// class writes shared objects as references.
			get
			{
				// Reads Value from the EntityReference for the DonationOrderSummaryOutput end. The
				// result is null when nothing is attached or the related entity has not been
				// loaded.
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.DonationOrderSummaryOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.DonationOrderSummaryOutputPaymentDetailsToOrderPaymentDetail", "DonationOrderSummaryOutput").Value;
			}
			// Assigning Value adds or replaces the relationship, and assigning null removes it.
			set
			{
				((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.DonationOrderSummaryOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.DonationOrderSummaryOutputPaymentDetailsToOrderPaymentDetail", "DonationOrderSummaryOutput").Value = value;
			}
		}
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[BrowsableAttribute(false)]
		[DataMemberAttribute()]
		public EntityReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.DonationOrderSummaryOutput> PaymentDetailsReference
		{
			get
			{
				// Returns the EntityReference itself, which gives access to loading and the
				// related entity key. It uses the same association and role strings as
				// PaymentDetails, so both properties describe one end.
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.DonationOrderSummaryOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.DonationOrderSummaryOutputPaymentDetailsToOrderPaymentDetail", "DonationOrderSummaryOutput");
			}
			set
			{
				// Null is ignored. A non-null reference is attached through
				// InitializeRelatedReference as this entity's end of the association.
				if ((value != null))
				{
					((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.DonationOrderSummaryOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.DonationOrderSummaryOutputPaymentDetailsToOrderPaymentDetail", "DonationOrderSummaryOutput", value);
				}
			}
		}
		#endregion
	}
}
