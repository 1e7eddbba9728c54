namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
	#region Entities
	
	/// <summary>
	/// Free Shipping Info View
	/// </summary>
	[global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="OrderFreeShippingInfoView")]
	[global::System.Serializable()]
	[global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
	public class OrderFreeShippingInfoView : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
	{
		#region Factory Method
		
		/// <summary>
		/// Create a new OrderFreeShippingInfoView object.
		/// </summary>
		/// <param name="OrganizationId">Initial value of the OrganizationId property.</param>
		/// <param name="OrganizationUnitId">Initial value of the OrganizationUnitId property.</param>
		/// <param name="FreeShippingDomesticOnlyFlag">Initial value of the FreeShippingDomesticOnlyFlag property.</param>
		/// <param name="FreeShippingDomesticShipViaDescription">Initial value of the FreeShippingDomesticShipViaDescription property.</param>
		/// <param name="FreeShippingInternationalShipViaDescription">Initial value of the FreeShippingInternationalShipViaDescription property.</param>
		/// <param name="FreeShippingOnlineOnlyFlag">Initial value of the FreeShippingOnlineOnlyFlag property.</param>
		/// <param name="MobileLine1Text">Initial value of the MobileLine1Text property.</param>
		/// <param name="MobileLine2Text">Initial value of the MobileLine2Text property.</param>
		/// <param name="MobileShippingDetailUrl">Initial value of the MobileShippingDetailUrl property.</param>
		/// <param name="UseFreeShippingFlag">Initial value of the UseFreeShippingFlag property.</param>
		/// <param name="WebLine1Text">Initial value of the WebLine1Text property.</param>
		/// <param name="WebLine2Text">Initial value of the WebLine2Text property.</param>
		/// <param name="WebShippingDetailUrl">Initial value of the WebShippingDetailUrl property.</param>
		/// <param name="CurrencyCode">Initial value of the CurrencyCode property.</param>
		/// <param name="CurrencySymbol">Initial value of the CurrencySymbol property.</param>
		/// <param name="CurrencyPrecision">Initial value of the CurrencyPrecision property.</param>
		/// <param name="FreeShippingTextId">Initial value of the FreeShippingTextId property.</param>
		public static OrderFreeShippingInfoView CreateOrderFreeShippingInfoView(string OrganizationId, string OrganizationUnitId, bool FreeShippingDomesticOnlyFlag, string FreeShippingDomesticShipViaDescription, string FreeShippingInternationalShipViaDescription, bool FreeShippingOnlineOnlyFlag, string MobileLine1Text, string MobileLine2Text, string MobileShippingDetailUrl, bool UseFreeShippingFlag, string WebLine1Text, string WebLine2Text, string WebShippingDetailUrl, string CurrencyCode, string CurrencySymbol, global::System.Decimal CurrencyPrecision, global::System.Int64 FreeShippingTextId)
		{
			OrderFreeShippingInfoView orderFreeShippingInfoView = new OrderFreeShippingInfoView();
			orderFreeShippingInfoView.OrganizationId = OrganizationId;
			orderFreeShippingInfoView.OrganizationUnitId = OrganizationUnitId;
			orderFreeShippingInfoView.FreeShippingDomesticOnlyFlag = FreeShippingDomesticOnlyFlag;
			orderFreeShippingInfoView.FreeShippingDomesticShipViaDescription = FreeShippingDomesticShipViaDescription;
			orderFreeShippingInfoView.FreeShippingInternationalShipViaDescription = FreeShippingInternationalShipViaDescription;
			orderFreeShippingInfoView.FreeShippingOnlineOnlyFlag = FreeShippingOnlineOnlyFlag;
			orderFreeShippingInfoView.MobileLine1Text = MobileLine1Text;
			orderFreeShippingInfoView.MobileLine2Text = MobileLine2Text;
			orderFreeShippingInfoView.MobileShippingDetailUrl = MobileShippingDetailUrl;
			orderFreeShippingInfoView.UseFreeShippingFlag = UseFreeShippingFlag;
			orderFreeShippingInfoView.WebLine1Text = WebLine1Text;
			orderFreeShippingInfoView.WebLine2Text = WebLine2Text;
			orderFreeShippingInfoView.WebShippingDetailUrl = WebShippingDetailUrl;
			orderFreeShippingInfoView.CurrencyCode = CurrencyCode;
			orderFreeShippingInfoView.CurrencySymbol = CurrencySymbol;
			orderFreeShippingInfoView.CurrencyPrecision = CurrencyPrecision;
			orderFreeShippingInfoView.FreeShippingTextId = FreeShippingTextId;
			return orderFreeShippingInfoView;
		}
		#endregion
		#region Primitive Properties
		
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
		
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMember()]
		public global::System.Nullable<global::System.Boolean> FreeShippingDomesticOnlyFlag
		{
			get
			{
				return _FreeShippingDomesticOnlyFlag;
			}
			set
			{
				if (_FreeShippingDomesticOnlyFlag != value)
				{
					ReportPropertyChanging("FreeShippingDomesticOnlyFlag");
					_FreeShippingDomesticOnlyFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
					ReportPropertyChanged("FreeShippingDomesticOnlyFlag");
				}
			}
		}
		private global::System.Nullable<global::System.Boolean> _FreeShippingDomesticOnlyFlag;
		
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMember()]
		public string FreeShippingDomesticShipViaDescription
		{
			get
			{
				return _FreeShippingDomesticShipViaDescription;
			}
			set
			{
				if (_FreeShippingDomesticShipViaDescription != value)
				{
					ReportPropertyChanging("FreeShippingDomesticShipViaDescription");
					_FreeShippingDomesticShipViaDescription = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("FreeShippingDomesticShipViaDescription");
				}
			}
		}
		private string _FreeShippingDomesticShipViaDescription;
		
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMember()]
		public string FreeShippingInternationalShipViaDescription
		{
			get
			{
				return _FreeShippingInternationalShipViaDescription;
			}
			set
			{
				if (_FreeShippingInternationalShipViaDescription != value)
				{
					ReportPropertyChanging("FreeShippingInternationalShipViaDescription");
					_FreeShippingInternationalShipViaDescription = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("FreeShippingInternationalShipViaDescription");
				}
			}
		}
		private string _FreeShippingInternationalShipViaDescription;
		
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMember()]
		public global::System.Nullable<global::System.Boolean> FreeShippingOnlineOnlyFlag
		{
			get
			{
				return _FreeShippingOnlineOnlyFlag;
			}
			set
			{
				if (_FreeShippingOnlineOnlyFlag != value)
				{
					ReportPropertyChanging("FreeShippingOnlineOnlyFlag");
					_FreeShippingOnlineOnlyFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
					ReportPropertyChanged("FreeShippingOnlineOnlyFlag");
				}
			}
		}
		private global::System.Nullable<global::System.Boolean> _FreeShippingOnlineOnlyFlag;
		
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMember()]
		public string MobileLine1Text
		{
			get
			{
				return _MobileLine1Text;
			}
			set
			{
				if (_MobileLine1Text != value)
				{
					ReportPropertyChanging("MobileLine1Text");
					_MobileLine1Text = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("MobileLine1Text");
				}
			}
		}
		private string _MobileLine1Text;
		
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMember()]
		public string MobileLine2Text
		{
			get
			{
				return _MobileLine2Text;
			}
			set
			{
				if (_MobileLine2Text != value)
				{
					ReportPropertyChanging("MobileLine2Text");
					_MobileLine2Text = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("MobileLine2Text");
				}
			}
		}
		private string _MobileLine2Text;
		
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMember()]
		public string MobileShippingDetailUrl
		{
			get
			{
				return _MobileShippingDetailUrl;
			}
			set
			{
				if (_MobileShippingDetailUrl != value)
				{
					ReportPropertyChanging("MobileShippingDetailUrl");
					_MobileShippingDetailUrl = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("MobileShippingDetailUrl");
				}
			}
		}
		private string _MobileShippingDetailUrl;
		
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMember()]
		public global::System.Nullable<global::System.Boolean> UseFreeShippingFlag
		{
			get
			{
				return _UseFreeShippingFlag;
			}
			set
			{
				if (_UseFreeShippingFlag != value)
				{
					ReportPropertyChanging("UseFreeShippingFlag");
					_UseFreeShippingFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
					ReportPropertyChanged("UseFreeShippingFlag");
				}
			}
		}
		private global::System.Nullable<global::System.Boolean> _UseFreeShippingFlag;
		
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMember()]
		public string WebLine1Text
		{
			get
			{
				return _WebLine1Text;
			}
			set
			{
				if (_WebLine1Text != value)
				{
					ReportPropertyChanging("WebLine1Text");
					_WebLine1Text = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("WebLine1Text");
				}
			}
		}
		private string _WebLine1Text;
		
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMember()]
		public string WebLine2Text
		{
			get
			{
				return _WebLine2Text;
			}
			set
			{
				if (_WebLine2Text != value)
				{
					ReportPropertyChanging("WebLine2Text");
					_WebLine2Text = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("WebLine2Text");
				}
			}
		}
		private string _WebLine2Text;
		
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMember()]
		public string WebShippingDetailUrl
		{
			get
			{
				return _WebShippingDetailUrl;
			}
			set
			{
				if (_WebShippingDetailUrl != value)
				{
					ReportPropertyChanging("WebShippingDetailUrl");
					_WebShippingDetailUrl = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("WebShippingDetailUrl");
				}
			}
		}
		private string _WebShippingDetailUrl;
		
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMember()]
		public string CurrencyCode
		{
			get
			{
				return _CurrencyCode;
			}
			set
			{
				if (_CurrencyCode != value)
				{
					ReportPropertyChanging("CurrencyCode");
					_CurrencyCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("CurrencyCode");
				}
			}
		}
		private string _CurrencyCode;
		
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMember()]
		public string CurrencySymbol
		{
			get
			{
				return _CurrencySymbol;
			}
			set
			{
				if (_CurrencySymbol != value)
				{
					ReportPropertyChanging("CurrencySymbol");
					_CurrencySymbol = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("CurrencySymbol");
				}
			}
		}
		private string _CurrencySymbol;
		
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMember()]
		public global::System.Nullable<global::System.Decimal> CurrencyPrecision
		{
			get
			{
				return _CurrencyPrecision;
			}
			set
			{
				if (_CurrencyPrecision != value)
				{
					ReportPropertyChanging("CurrencyPrecision");
					_CurrencyPrecision = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
					ReportPropertyChanged("CurrencyPrecision");
				}
			}
		}
		private global::System.Nullable<global::System.Decimal> _CurrencyPrecision;
		
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMember()]
		public global::System.Nullable<global::System.Int64> FreeShippingTextId
		{
			get
			{
				return _FreeShippingTextId;
			}
			set
			{
				if (_FreeShippingTextId != value)
				{
					ReportPropertyChanging("FreeShippingTextId");
					_FreeShippingTextId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
					ReportPropertyChanged("FreeShippingTextId");
				}
			}
		}
		private global::System.Nullable<global::System.Int64> _FreeShippingTextId;
		#endregion
	
	
	}

	#endregion
	
}
