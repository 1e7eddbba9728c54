#pragma warning disable 1591

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
	/// <summary>
	/// Input Attribs
	/// </summary>
	[global::System.Serializable()]
	[global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CreateSubOrderLineInput")]
	[global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
	public partial class CreateSubOrderLineInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
	{
		#region Factory Method
	
		/// <summary>
		/// Create a new CreateSubOrderLineInput object.
		/// </summary>
		/// <param name="InternalKey">Initial value of the InternalKey property.</param>
		/// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
		/// <param name="ProductId">Initial value of the ProductId property.</param>
		/// <param name="Quantity">Initial value of the Quantity property.</param>
		/// <param name="ShipMasterCustomerID">Initial value of the ShipMasterCustomerID property.</param>
		/// <param name="ShipSubCustomerID">Initial value of the ShipSubCustomerID property.</param>
		/// <param name="ShipAddressID">Initial value of the ShipAddressID property.</param>
		/// <param name="ShipAddressTypeCode">Initial value of the ShipAddressTypeCode property.</param>
		/// <param name="RateStructure">Initial value of the RateStructure property.</param>
		/// <param name="RateCode">Initial value of the RateCode property.</param>
		/// <param name="BeginDate">Initial value of the BeginDate property.</param>
		/// <param name="EndDate">Initial value of the EndDate property.</param>
		/// <param name="CouponCode">Initial value of the CouponCode property.</param>
		/// <param name="DiscountCode">Initial value of the DiscountCode property.</param>
		/// <param name="ShipViaCode">Initial value of the ShipViaCode property.</param>
		/// <param name="MarketCode">Initial value of the MarketCode property.</param>
		/// <param name="ListCode">Initial value of the ListCode property.</param>
		/// <param name="KeyCode">Initial value of the KeyCode property.</param>
		/// <param name="DiscountAmount">Initial value of the DiscountAmount property.</param>
		/// <param name="ShippingAmount">Initial value of the ShippingAmount property.</param>
		/// <param name="BaseUnitPrice">Initial value of the BaseUnitPrice property.</param>
		/// <param name="AllowBackOrder">Initial value of the AllowBackOrder property.</param>
		public static CreateSubOrderLineInput CreateCreateSubOrderLineInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 ProductId, global::System.Int16 Quantity, global::System.String ShipMasterCustomerID, global::System.Int16 ShipSubCustomerID, global::System.Int32 ShipAddressID, global::System.String ShipAddressTypeCode, global::System.String RateStructure, global::System.String RateCode, global::System.String BeginDate, global::System.String EndDate, global::System.String CouponCode, global::System.String DiscountCode, global::System.String ShipViaCode, global::System.String MarketCode, global::System.String ListCode, global::System.String KeyCode, global::System.Decimal DiscountAmount, global::System.Decimal ShippingAmount, global::System.Decimal BaseUnitPrice, global::System.Boolean AllowBackOrder)
		{
			CreateSubOrderLineInput createSubOrderLineInput = new CreateSubOrderLineInput();
			createSubOrderLineInput.InternalKey = InternalKey;
			createSubOrderLineInput.NavigationKey = NavigationKey;
			createSubOrderLineInput.ProductId = ProductId;
			createSubOrderLineInput.Quantity = Quantity;
			createSubOrderLineInput.ShipMasterCustomerID = ShipMasterCustomerID;
			createSubOrderLineInput.ShipSubCustomerID = ShipSubCustomerID;
			createSubOrderLineInput.ShipAddressID = ShipAddressID;
			createSubOrderLineInput.ShipAddressTypeCode = ShipAddressTypeCode;
			createSubOrderLineInput.RateStructure = RateStructure;
			createSubOrderLineInput.RateCode = RateCode;
			createSubOrderLineInput.BeginDate = BeginDate;
			createSubOrderLineInput.EndDate = EndDate;
			createSubOrderLineInput.CouponCode = CouponCode;
			createSubOrderLineInput.DiscountCode = DiscountCode;
			createSubOrderLineInput.ShipViaCode = ShipViaCode;
			createSubOrderLineInput.MarketCode = MarketCode;
			createSubOrderLineInput.ListCode = ListCode;
			createSubOrderLineInput.KeyCode = KeyCode;
			createSubOrderLineInput.DiscountAmount = DiscountAmount;
			createSubOrderLineInput.ShippingAmount = ShippingAmount;
			createSubOrderLineInput.BaseUnitPrice = BaseUnitPrice;
			createSubOrderLineInput.AllowBackOrder = AllowBackOrder;
			return createSubOrderLineInput;
		}
	  	#endregion
		#region Primitive Properties
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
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
					_InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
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
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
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
					_NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.Int64 ProductId
		{
			get
			{
				return _ProductId;
			}
			set
			{
				if (_ProductId != value)
				{
					OnProductIdChanging(value);
					ReportPropertyChanging("ProductId");
					_ProductId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
					ReportPropertyChanged("ProductId");
					OnProductIdChanged();
				}
			}
		}
		private global::System.Int64 _ProductId;
		partial void OnProductIdChanging(global::System.Int64 value);
		partial void OnProductIdChanged();
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.Nullable<global::System.Int16> Quantity
		{
			get
			{
				return _Quantity;
			}
			set
			{
				if (_Quantity != value)
				{
					OnQuantityChanging(value);
					ReportPropertyChanging("Quantity");
					_Quantity = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
					ReportPropertyChanged("Quantity");
					OnQuantityChanged();
				}
			}
		}
		private global::System.Nullable<global::System.Int16> _Quantity;
		partial void OnQuantityChanging(global::System.Nullable<global::System.Int16> value);
		partial void OnQuantityChanged();
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String ShipMasterCustomerID
		{
			get
			{
				return _ShipMasterCustomerID;
			}
			set
			{
				if (_ShipMasterCustomerID != value)
				{
					OnShipMasterCustomerIDChanging(value);
					ReportPropertyChanging("ShipMasterCustomerID");
					_ShipMasterCustomerID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("ShipMasterCustomerID");
					OnShipMasterCustomerIDChanged();
				}
			}
		}
		private global::System.String _ShipMasterCustomerID;
		partial void OnShipMasterCustomerIDChanging(global::System.String value);
		partial void OnShipMasterCustomerIDChanged();
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.Nullable<global::System.Int16> ShipSubCustomerID
		{
			get
			{
				return _ShipSubCustomerID;
			}
			set
			{
				if (_ShipSubCustomerID != value)
				{
					OnShipSubCustomerIDChanging(value);
					ReportPropertyChanging("ShipSubCustomerID");
					_ShipSubCustomerID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
					ReportPropertyChanged("ShipSubCustomerID");
					OnShipSubCustomerIDChanged();
				}
			}
		}
		private global::System.Nullable<global::System.Int16> _ShipSubCustomerID;
		partial void OnShipSubCustomerIDChanging(global::System.Nullable<global::System.Int16> value);
		partial void OnShipSubCustomerIDChanged();
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.Nullable<global::System.Int32> ShipAddressID
		{
			get
			{
				return _ShipAddressID;
			}
			set
			{
				if (_ShipAddressID != value)
				{
					OnShipAddressIDChanging(value);
					ReportPropertyChanging("ShipAddressID");
					_ShipAddressID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
					ReportPropertyChanged("ShipAddressID");
					OnShipAddressIDChanged();
				}
			}
		}
		private global::System.Nullable<global::System.Int32> _ShipAddressID;
		partial void OnShipAddressIDChanging(global::System.Nullable<global::System.Int32> value);
		partial void OnShipAddressIDChanged();
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String ShipAddressTypeCode
		{
			get
			{
				return _ShipAddressTypeCode;
			}
			set
			{
				if (_ShipAddressTypeCode != value)
				{
					OnShipAddressTypeCodeChanging(value);
					ReportPropertyChanging("ShipAddressTypeCode");
					_ShipAddressTypeCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("ShipAddressTypeCode");
					OnShipAddressTypeCodeChanged();
				}
			}
		}
		private global::System.String _ShipAddressTypeCode;
		partial void OnShipAddressTypeCodeChanging(global::System.String value);
		partial void OnShipAddressTypeCodeChanged();
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String RateStructure
		{
			get
			{
				return _RateStructure;
			}
			set
			{
				if (_RateStructure != value)
				{
					OnRateStructureChanging(value);
					ReportPropertyChanging("RateStructure");
					_RateStructure = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("RateStructure");
					OnRateStructureChanged();
				}
			}
		}
		private global::System.String _RateStructure;
		partial void OnRateStructureChanging(global::System.String value);
		partial void OnRateStructureChanged();
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String RateCode
		{
			get
			{
				return _RateCode;
			}
			set
			{
				if (_RateCode != value)
				{
					OnRateCodeChanging(value);
					ReportPropertyChanging("RateCode");
					_RateCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("RateCode");
					OnRateCodeChanged();
				}
			}
		}
		private global::System.String _RateCode;
		partial void OnRateCodeChanging(global::System.String value);
		partial void OnRateCodeChanged();
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String BeginDate
		{
			get
			{
				return _BeginDate;
			}
			set
			{
				if (_BeginDate != value)
				{
					OnBeginDateChanging(value);
					ReportPropertyChanging("BeginDate");
					_BeginDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("BeginDate");
					OnBeginDateChanged();
				}
			}
		}
		private global::System.String _BeginDate;
		partial void OnBeginDateChanging(global::System.String value);
		partial void OnBeginDateChanged();
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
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
					_EndDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String CouponCode
		{
			get
			{
				return _CouponCode;
			}
			set
			{
				if (_CouponCode != value)
				{
					OnCouponCodeChanging(value);
					ReportPropertyChanging("CouponCode");
					_CouponCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("CouponCode");
					OnCouponCodeChanged();
				}
			}
		}
		private global::System.String _CouponCode;
		partial void OnCouponCodeChanging(global::System.String value);
		partial void OnCouponCodeChanged();
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String DiscountCode
		{
			get
			{
				return _DiscountCode;
			}
			set
			{
				if (_DiscountCode != value)
				{
					OnDiscountCodeChanging(value);
					ReportPropertyChanging("DiscountCode");
					_DiscountCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("DiscountCode");
					OnDiscountCodeChanged();
				}
			}
		}
		private global::System.String _DiscountCode;
		partial void OnDiscountCodeChanging(global::System.String value);
		partial void OnDiscountCodeChanged();
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String ShipViaCode
		{
			get
			{
				return _ShipViaCode;
			}
			set
			{
				if (_ShipViaCode != value)
				{
					OnShipViaCodeChanging(value);
					ReportPropertyChanging("ShipViaCode");
					_ShipViaCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("ShipViaCode");
					OnShipViaCodeChanged();
				}
			}
		}
		private global::System.String _ShipViaCode;
		partial void OnShipViaCodeChanging(global::System.String value);
		partial void OnShipViaCodeChanged();
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String MarketCode
		{
			get
			{
				return _MarketCode;
			}
			set
			{
				if (_MarketCode != value)
				{
					OnMarketCodeChanging(value);
					ReportPropertyChanging("MarketCode");
					_MarketCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("MarketCode");
					OnMarketCodeChanged();
				}
			}
		}
		private global::System.String _MarketCode;
		partial void OnMarketCodeChanging(global::System.String value);
		partial void OnMarketCodeChanged();
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String ListCode
		{
			get
			{
				return _ListCode;
			}
			set
			{
				if (_ListCode != value)
				{
					OnListCodeChanging(value);
					ReportPropertyChanging("ListCode");
					_ListCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("ListCode");
					OnListCodeChanged();
				}
			}
		}
		private global::System.String _ListCode;
		partial void OnListCodeChanging(global::System.String value);
		partial void OnListCodeChanged();
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String KeyCode
		{
			get
			{
				return _KeyCode;
			}
			set
			{
				if (_KeyCode != value)
				{
					OnKeyCodeChanging(value);
					ReportPropertyChanging("KeyCode");
					_KeyCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("KeyCode");
					OnKeyCodeChanged();
				}
			}
		}
		private global::System.String _KeyCode;
		partial void OnKeyCodeChanging(global::System.String value);
		partial void OnKeyCodeChanged();
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.Nullable<global::System.Decimal> DiscountAmount
		{
			get
			{
				return _DiscountAmount;
			}
			set
			{
				if (_DiscountAmount != value)
				{
					OnDiscountAmountChanging(value);
					ReportPropertyChanging("DiscountAmount");
					_DiscountAmount = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
					ReportPropertyChanged("DiscountAmount");
					OnDiscountAmountChanged();
				}
			}
		}
		private global::System.Nullable<global::System.Decimal> _DiscountAmount;
		partial void OnDiscountAmountChanging(global::System.Nullable<global::System.Decimal> value);
		partial void OnDiscountAmountChanged();
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.Nullable<global::System.Decimal> ShippingAmount
		{
			get
			{
				return _ShippingAmount;
			}
			set
			{
				if (_ShippingAmount != value)
				{
					OnShippingAmountChanging(value);
					ReportPropertyChanging("ShippingAmount");
					_ShippingAmount = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
					ReportPropertyChanged("ShippingAmount");
					OnShippingAmountChanged();
				}
			}
		}
		private global::System.Nullable<global::System.Decimal> _ShippingAmount;
		partial void OnShippingAmountChanging(global::System.Nullable<global::System.Decimal> value);
		partial void OnShippingAmountChanged();
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.Nullable<global::System.Decimal> BaseUnitPrice
		{
			get
			{
				return _BaseUnitPrice;
			}
			set
			{
				if (_BaseUnitPrice != value)
				{
					OnBaseUnitPriceChanging(value);
					ReportPropertyChanging("BaseUnitPrice");
					_BaseUnitPrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
					ReportPropertyChanged("BaseUnitPrice");
					OnBaseUnitPriceChanged();
				}
			}
		}
		private global::System.Nullable<global::System.Decimal> _BaseUnitPrice;
		partial void OnBaseUnitPriceChanging(global::System.Nullable<global::System.Decimal> value);
		partial void OnBaseUnitPriceChanged();
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.Nullable<global::System.Boolean> AllowBackOrder
		{
			get
			{
				return _AllowBackOrder;
			}
			set
			{
				if (_AllowBackOrder != value)
				{
					OnAllowBackOrderChanging(value);
					ReportPropertyChanging("AllowBackOrder");
					_AllowBackOrder = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
					ReportPropertyChanged("AllowBackOrder");
					OnAllowBackOrderChanged();
				}
			}
		}
		private global::System.Nullable<global::System.Boolean> _AllowBackOrder;
		partial void OnAllowBackOrderChanging(global::System.Nullable<global::System.Boolean> value);
		partial void OnAllowBackOrderChanged();

		#endregion
		#region Navigation Properties
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "CreateOrderLineInputSubOrderLinesToCreateSubOrderLineInput", "CreateOrderLineInput")]
		[global::System.Xml.Serialization.XmlIgnoreAttribute()]
		[global::System.Xml.Serialization.SoapIgnoreAttribute()]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::Milerel.DataServices.EF.Model.OBNORA.DataModel.CreateOrderLineInput SubOrderLines
		{
			get
			{
				return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.CreateOrderLineInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CreateOrderLineInputSubOrderLinesToCreateSubOrderLineInput", "CreateOrderLineInput").Value;
			}
			set
			{
				((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.CreateOrderLineInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CreateOrderLineInputSubOrderLinesToCreateSubOrderLineInput", "CreateOrderLineInput").Value = value;
			}
		}
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.ComponentModel.BrowsableAttribute(false)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.Data.Objects.DataClasses.EntityReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.CreateOrderLineInput> SubOrderLinesReference
		{
			get
			{
				return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.CreateOrderLineInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CreateOrderLineInputSubOrderLinesToCreateSubOrderLineInput", "CreateOrderLineInput");
			}
			set
			{
				if ((value != null))
				{
					((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.CreateOrderLineInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CreateOrderLineInputSubOrderLinesToCreateSubOrderLineInput", "CreateOrderLineInput", value);
				}
			}
		}

		#endregion
	}
}

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
	/// <summary>
	/// Input Attribs
	/// </summary>
	[global::System.Serializable()]
	[global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
	[global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CreateWebRequestAddressInput")]
	public partial class CreateWebRequestAddressInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
	{
		#region Factory Method
	
		/// <summary>
		/// Create a new CreateWebRequestAddressInput object.
		/// </summary>
		/// <param name="InternalKey">Initial value of the InternalKey property.</param>
		/// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
		/// <param name="FirstName">Initial value of the FirstName property.</param>
		/// <param name="LastName">Initial value of the LastName property.</param>
		/// <param name="Org">Initial value of the Org property.</param>
		/// <param name="AddrLine1">Initial value of the AddrLine1 property.</param>
		/// <param name="City">Initial value of the City property.</param>
		/// <param name="State">Initial value of the State property.</param>
		/// <param name="Zip">Initial value of the Zip property.</param>
		/// <param name="Phone">Initial value of the Phone property.</param>
		/// <param name="Email">Initial value of the Email property.</param>
		/// <param name="Comments">Initial value of the Comments property.</param>
		/// <param name="Category">Initial value of the Category property.</param>
		public static CreateWebRequestAddressInput CreateCreateWebRequestAddressInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String FirstName, global::System.String LastName, global::System.String Org, global::System.String AddrLine1, global::System.String City, global::System.String State, global::System.String Zip, global::System.String Phone, global::System.String Email, global::System.String Comments, global::System.String Category)
		{
			CreateWebRequestAddressInput createWebRequestAddressInput = new CreateWebRequestAddressInput();
			createWebRequestAddressInput.InternalKey = InternalKey;
			createWebRequestAddressInput.NavigationKey = NavigationKey;
			createWebRequestAddressInput.FirstName = FirstName;
			createWebRequestAddressInput.LastName = LastName;
			createWebRequestAddressInput.Org = Org;
			createWebRequestAddressInput.AddrLine1 = AddrLine1;
			createWebRequestAddressInput.City = City;
			createWebRequestAddressInput.State = State;
			createWebRequestAddressInput.Zip = Zip;
			createWebRequestAddressInput.Phone = Phone;
			createWebRequestAddressInput.Email = Email;
			createWebRequestAddressInput.Comments = Comments;
			createWebRequestAddressInput.Category = Category;
			return createWebRequestAddressInput;
		}
	  	#endregion
		#region Primitive Properties
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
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
					_InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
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
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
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
					_NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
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
					_FirstName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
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
					_LastName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String Org
		{
			get
			{
				return _Org;
			}
			set
			{
				if (_Org != value)
				{
					OnOrgChanging(value);
					ReportPropertyChanging("Org");
					_Org = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("Org");
					OnOrgChanged();
				}
			}
		}
		private global::System.String _Org;
		partial void OnOrgChanging(global::System.String value);
		partial void OnOrgChanged();
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String AddrLine1
		{
			get
			{
				return _AddrLine1;
			}
			set
			{
				if (_AddrLine1 != value)
				{
					OnAddrLine1Changing(value);
					ReportPropertyChanging("AddrLine1");
					_AddrLine1 = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("AddrLine1");
					OnAddrLine1Changed();
				}
			}
		}
		private global::System.String _AddrLine1;
		partial void OnAddrLine1Changing(global::System.String value);
		partial void OnAddrLine1Changed();
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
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
					_City = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("City");
					OnCityChanged();
				}
			}
		}
		private global::System.String _City;
		partial void OnCityChanging(global::System.String value);
		partial void OnCityChanged();
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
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
					_State = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String Zip
		{
			get
			{
				return _Zip;
			}
			set
			{
				if (_Zip != value)
				{
					OnZipChanging(value);
					ReportPropertyChanging("Zip");
					_Zip = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("Zip");
					OnZipChanged();
				}
			}
		}
		private global::System.String _Zip;
		partial void OnZipChanging(global::System.String value);
		partial void OnZipChanged();
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String Phone
		{
			get
			{
				return _Phone;
			}
			set
			{
				if (_Phone != value)
				{
					OnPhoneChanging(value);
					ReportPropertyChanging("Phone");
					_Phone = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("Phone");
					OnPhoneChanged();
				}
			}
		}
		private global::System.String _Phone;
		partial void OnPhoneChanging(global::System.String value);
		partial void OnPhoneChanged();
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String Email
		{
			get
			{
				return _Email;
			}
			set
			{
				if (_Email != value)
				{
					OnEmailChanging(value);
					ReportPropertyChanging("Email");
					_Email = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("Email");
					OnEmailChanged();
				}
			}
		}
		private global::System.String _Email;
		partial void OnEmailChanging(global::System.String value);
		partial void OnEmailChanged();
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String Comments
		{
			get
			{
				return _Comments;
			}
			set
			{
				if (_Comments != value)
				{
					OnCommentsChanging(value);
					ReportPropertyChanging("Comments");
					_Comments = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("Comments");
					OnCommentsChanged();
				}
			}
		}
		private global::System.String _Comments;
		partial void OnCommentsChanging(global::System.String value);
		partial void OnCommentsChanged();
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String Category
		{
			get
			{
				return _Category;
			}
			set
			{
				if (_Category != value)
				{
					OnCategoryChanging(value);
					ReportPropertyChanging("Category");
					_Category = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("Category");
					OnCategoryChanged();
				}
			}
		}
		private global::System.String _Category;
		partial void OnCategoryChanging(global::System.String value);
		partial void OnCategoryChanged();

		#endregion

	}
}

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
	/// <summary>
	/// Output Attribs
	/// </summary>
	[global::System.Serializable()]
	[global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CreateWebRequestAddressOutput")]
	[global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
	public partial class CreateWebRequestAddressOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
	{
		#region Factory Method
	
		/// <summary>
		/// Create a new CreateWebRequestAddressOutput object.
		/// </summary>
		/// <param name="InternalKey">Initial value of the InternalKey property.</param>
		/// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
		/// <param name="Success">Initial value of the Success property.</param>
		/// <param name="operationResult">Initial value of the operationResult property.</param>
		public static CreateWebRequestAddressOutput CreateCreateWebRequestAddressOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean Success, global::System.Boolean operationResult)
		{
			CreateWebRequestAddressOutput createWebRequestAddressOutput = new CreateWebRequestAddressOutput();
			createWebRequestAddressOutput.InternalKey = InternalKey;
			createWebRequestAddressOutput.NavigationKey = NavigationKey;
			createWebRequestAddressOutput.Success = Success;
			createWebRequestAddressOutput.operationResult = operationResult;
			return createWebRequestAddressOutput;
		}
	  	#endregion
		#region Primitive Properties
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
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
					_InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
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
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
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
					_NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.Nullable<global::System.Boolean> Success
		{
			get
			{
				return _Success;
			}
			set
			{
				if (_Success != value)
				{
					OnSuccessChanging(value);
					ReportPropertyChanging("Success");
					_Success = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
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
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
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
					OnoperationResultChanging(value);
					ReportPropertyChanging("operationResult");
					_operationResult = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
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
}

#pragma warning restore 1591
