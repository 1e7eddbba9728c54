namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
	#region Entities
	
	/// <summary>
	/// Represents a free shipping rule that applies to an order when its conditions are met.
	/// </summary>
	[global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="OrderFreeShipping")]
	[global::System.Serializable()]
	[global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
	public class OrderFreeShipping : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
	{
		#region Factory Method
		/// <summary>
		/// Create a new OrderFreeShipping object.
		/// </summary>
		/// <param name="FreeShippingId">Initial value of the FreeShippingId property.</param>
		/// <param name="OrganizationId">Initial value of the OrganizationId property.</param>
		/// <param name="OrganizationUnitId">Initial value of the OrganizationUnitId property.</param>
		/// <param name="ActiveFlag">Initial value of the ActiveFlag property.</param>
		/// <param name="CouponOnlyFlag">Initial value of the CouponOnlyFlag property.</param>
		/// <param name="Description">Initial value of the Description property.</param>
		/// <param name="MarketCodeOnlyFlag">Initial value of the MarketCodeOnlyFlag property.</param>
		/// <param name="MembersOnlyFlag">Initial value of the MembersOnlyFlag property.</param>
		/// <param name="MembersOnlyOrderTotalAmount">Initial value of the MembersOnlyOrderTotalAmount property.</param>
		/// <param name="OrderTotalAmount">Initial value of the OrderTotalAmount property.</param>
		/// <param name="ValidFromDate">Initial value of the ValidFromDate property.</param>
		/// <param name="ValidToDate">Initial value of the ValidToDate property.</param>
		public static OrderFreeShipping CreateOrderFreeShipping(string FreeShippingId, string OrganizationId, string OrganizationUnitId, bool ActiveFlag, bool CouponOnlyFlag, string Description, bool MarketCodeOnlyFlag, bool MembersOnlyFlag, global::System.Decimal MembersOnlyOrderTotalAmount, global::System.Decimal OrderTotalAmount, global::System.DateTime ValidFromDate, global::System.DateTime ValidToDate)
		{
			OrderFreeShipping orderFreeShipping = new OrderFreeShipping();
			orderFreeShipping.FreeShippingId = FreeShippingId;
			orderFreeShipping.OrganizationId = OrganizationId;
			orderFreeShipping.OrganizationUnitId = OrganizationUnitId;
			orderFreeShipping.ActiveFlag = ActiveFlag;
			orderFreeShipping.CouponOnlyFlag = CouponOnlyFlag;
			orderFreeShipping.Description = Description;
			orderFreeShipping.MarketCodeOnlyFlag = MarketCodeOnlyFlag;
			orderFreeShipping.MembersOnlyFlag = MembersOnlyFlag;
			orderFreeShipping.MembersOnlyOrderTotalAmount = MembersOnlyOrderTotalAmount;
			orderFreeShipping.OrderTotalAmount = OrderTotalAmount;
			orderFreeShipping.ValidFromDate = ValidFromDate;
			orderFreeShipping.ValidToDate = ValidToDate;
			return orderFreeShipping;
		}
		#endregion
		#region Primitive Properties
		
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
		[global::System.Runtime.Serialization.DataMember()]
		public string FreeShippingId
		{
			get
			{
				return _FreeShippingId;
			}
			set
			{
				if (_FreeShippingId != value)
				{
					ReportPropertyChanging("FreeShippingId");
					_FreeShippingId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
					ReportPropertyChanged("FreeShippingId");
				}
			}
		}
		private string _FreeShippingId;
		
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
		[global::System.Runtime.Serialization.DataMember()]
		public string OrganizationId
		{
			get
			{
				return _OrganizationId;
			}
			set
			{
				if (_OrganizationId != value)
				{
					ReportPropertyChanging("OrganizationId");
					_OrganizationId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
					ReportPropertyChanged("OrganizationId");
				}
			}
		}
		private string _OrganizationId;
		
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
		[global::System.Runtime.Serialization.DataMember()]
		public string OrganizationUnitId
		{
			get
			{
				return _OrganizationUnitId;
			}
			set
			{
				if (_OrganizationUnitId != value)
				{
					ReportPropertyChanging("OrganizationUnitId");
					_OrganizationUnitId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
					ReportPropertyChanged("OrganizationUnitId");
				}
			}
		}
		private string _OrganizationUnitId;
		
		/// <summary>
		/// This property indicates whether the free shipping rule is currently active.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMember()]
		public global::System.Nullable<global::System.Boolean> ActiveFlag
		{
			get
			{
				return _ActiveFlag;
			}
			set
			{
				if (_ActiveFlag != value)
				{
					ReportPropertyChanging("ActiveFlag");
					_ActiveFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
					ReportPropertyChanged("ActiveFlag");
				}
			}
		}
		private global::System.Nullable<global::System.Boolean> _ActiveFlag;
		
		/// <summary>
		/// This property indicates whether the free shipping rule is to be applied only when the customer uses a valid coupon code.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMember()]
		public global::System.Nullable<global::System.Boolean> CouponOnlyFlag
		{
			get
			{
				return _CouponOnlyFlag;
			}
			set
			{
				if (_CouponOnlyFlag != value)
				{
					ReportPropertyChanging("CouponOnlyFlag");
					_CouponOnlyFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
					ReportPropertyChanged("CouponOnlyFlag");
				}
			}
		}
		private global::System.Nullable<global::System.Boolean> _CouponOnlyFlag;
		
		/// <summary>
		/// This property stores a general description for the free shipping rule.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMember()]
		public string Description
		{
			get
			{
				return _Description;
			}
			set
			{
				if (_Description != value)
				{
					ReportPropertyChanging("Description");
					_Description = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("Description");
				}
			}
		}
		private string _Description;
		
		/// <summary>
		/// This property indicates whether the free shipping rule is to be applied only when the customer uses a valid Market Code.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMember()]
		public global::System.Nullable<global::System.Boolean> MarketCodeOnlyFlag
		{
			get
			{
				return _MarketCodeOnlyFlag;
			}
			set
			{
				if (_MarketCodeOnlyFlag != value)
				{
					ReportPropertyChanging("MarketCodeOnlyFlag");
					_MarketCodeOnlyFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
					ReportPropertyChanged("MarketCodeOnlyFlag");
				}
			}
		}
		private global::System.Nullable<global::System.Boolean> _MarketCodeOnlyFlag;
		
		/// <summary>
		/// This property indicates whether the free shipping rule is to be applied only for members.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMember()]
		public global::System.Nullable<global::System.Boolean> MembersOnlyFlag
		{
			get
			{
				return _MembersOnlyFlag;
			}
			set
			{
				if (_MembersOnlyFlag != value)
				{
					ReportPropertyChanging("MembersOnlyFlag");
					_MembersOnlyFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
					ReportPropertyChanged("MembersOnlyFlag");
				}
			}
		}
		private global::System.Nullable<global::System.Boolean> _MembersOnlyFlag;
		
		/// <summary>
		/// This property stores the minimum order amount that must be met or exceeded for free shipping to apply for members.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMember()]
		public global::System.Nullable<global::System.Decimal> MembersOnlyOrderTotalAmount
		{
			get
			{
				return _MembersOnlyOrderTotalAmount;
			}
			set
			{
				if (_MembersOnlyOrderTotalAmount != value)
				{
					ReportPropertyChanging("MembersOnlyOrderTotalAmount");
					_MembersOnlyOrderTotalAmount = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
					ReportPropertyChanged("MembersOnlyOrderTotalAmount");
				}
			}
		}
		private global::System.Nullable<global::System.Decimal> _MembersOnlyOrderTotalAmount;
		
		/// <summary>
		/// This property stores the minimum order amount that must be met or exceeded for free shipping to apply.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMember()]
		public global::System.Nullable<global::System.Decimal> OrderTotalAmount
		{
			get
			{
				return _OrderTotalAmount;
			}
			set
			{
				if (_OrderTotalAmount != value)
				{
					ReportPropertyChanging("OrderTotalAmount");
					_OrderTotalAmount = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
					ReportPropertyChanged("OrderTotalAmount");
				}
			}
		}
		private global::System.Nullable<global::System.Decimal> _OrderTotalAmount;
		
		/// <summary>
		/// This property stores the date and time from which the free shipping rule will take effect.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMember()]
		public global::System.Nullable<global::System.DateTime> ValidFromDate
		{
			get
			{
				return _ValidFromDate;
			}
			set
			{
				if (_ValidFromDate != value)
				{
					ReportPropertyChanging("ValidFromDate");
					_ValidFromDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
					ReportPropertyChanged("ValidFromDate");
				}
			}
		}
		private global::System.Nullable<global::System.DateTime> _ValidFromDate;
		
		/// <summary>
		/// This property stores the date and time that the free shipping rule will expire.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMember()]
		public global::System.Nullable<global::System.DateTime> ValidToDate
		{
			get
			{
				return _ValidToDate;
			}
			set
			{
				if (_ValidToDate != value)
				{
					ReportPropertyChanging("ValidToDate");
					_ValidToDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
					ReportPropertyChanged("ValidToDate");
				}
			}
		}
		private global::System.Nullable<global::System.DateTime> _ValidToDate;
		#endregion
	
	
	}

	#endregion
	
}
