namespace Milerel.DataServices.EF.Model.Base.DataModel
{
	#region Entities
	
	/// <summary>
	/// No Metadata Documentation available.
	/// </summary>
	[global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MtgRegCustomerSessionProductListInput")]
	[global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
	[global::System.Serializable()]
	public class MtgRegCustomerSessionProductListInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
	{
		#region Factory Method
	
		/// <summary>
		/// Create a new MtgRegCustomerSessionProductListInput object.
		/// </summary>
		/// <param name="InternalKey">Initial value of the InternalKey property.</param>
		/// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
		/// <param name="CurrencyCode">Initial value of the CurrencyCode property.</param>
		/// <param name="MasterCustomerID">Initial value of the MasterCustomerID property.</param>
		/// <param name="SubCustomerID">Initial value of the SubCustomerID property.</param>
		/// <param name="QualifiedRateStructures">Initial value of the QualifiedRateStructures property.</param>
		/// <param name="IsDailyProductSelected">Initial value of the IsDailyProductSelected property.</param>
		public static MtgRegCustomerSessionProductListInput CreateMtgRegCustomerSessionProductListInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String CurrencyCode, global::System.String MasterCustomerID, global::System.Int16 SubCustomerID, global::System.String QualifiedRateStructures, global::System.Boolean IsDailyProductSelected)
		{
			MtgRegCustomerSessionProductListInput mtgRegCustomerSessionProductListInput = new MtgRegCustomerSessionProductListInput();
			mtgRegCustomerSessionProductListInput.InternalKey = InternalKey;
			mtgRegCustomerSessionProductListInput.NavigationKey = NavigationKey;
			mtgRegCustomerSessionProductListInput.CurrencyCode = CurrencyCode;
			mtgRegCustomerSessionProductListInput.MasterCustomerID = MasterCustomerID;
			mtgRegCustomerSessionProductListInput.SubCustomerID = SubCustomerID;
			mtgRegCustomerSessionProductListInput.QualifiedRateStructures = QualifiedRateStructures;
			mtgRegCustomerSessionProductListInput.IsDailyProductSelected = IsDailyProductSelected;
			return mtgRegCustomerSessionProductListInput;
		}
		#endregion
		#region Simple Properties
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
					ReportPropertyChanging("InternalKey");
					_InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
					ReportPropertyChanged("InternalKey");
				}
			}
		}
		private global::System.String _InternalKey;
		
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
					ReportPropertyChanging("NavigationKey");
					_NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("NavigationKey");
				}
			}
		}
		private global::System.String _NavigationKey;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String CurrencyCode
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
		private global::System.String _CurrencyCode;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String MasterCustomerID
		{
			get
			{
				return _MasterCustomerID;
			}
			set
			{
				if (_MasterCustomerID != value)
				{
					ReportPropertyChanging("MasterCustomerID");
					_MasterCustomerID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("MasterCustomerID");
				}
			}
		}
		private global::System.String _MasterCustomerID;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.Int16 SubCustomerID
		{
			get
			{
				return _SubCustomerID;
			}
			set
			{
				if (_SubCustomerID != value)
				{
					ReportPropertyChanging("SubCustomerID");
					_SubCustomerID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
					ReportPropertyChanged("SubCustomerID");
				}
			}
		}
		private global::System.Int16 _SubCustomerID;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String QualifiedRateStructures
		{
			get
			{
				return _QualifiedRateStructures;
			}
			set
			{
				if (_QualifiedRateStructures != value)
				{
					ReportPropertyChanging("QualifiedRateStructures");
					_QualifiedRateStructures = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("QualifiedRateStructures");
				}
			}
		}
		private global::System.String _QualifiedRateStructures;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.Nullable<global::System.Boolean> IsDailyProductSelected
		{
			get
			{
				return _IsDailyProductSelected;
			}
			set
			{
				if (_IsDailyProductSelected != value)
				{
					ReportPropertyChanging("IsDailyProductSelected");
					_IsDailyProductSelected = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
					ReportPropertyChanged("IsDailyProductSelected");
				}
			}
		}
		private global::System.Nullable<global::System.Boolean> _IsDailyProductSelected;

		#endregion

		#region Navigation Properties
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MtgRegCustomerSessionProductListInputCustomerSelectedProductsToMtgRegCustomerSelectedProduct", "MtgRegCustomerSelectedProduct")]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		[global::System.Xml.Serialization.XmlArrayAttribute("CustomerSelectedProducts")]
		[global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName="MtgRegCustomerSelectedProduct",Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerSelectedProduct))]
		[global::System.Xml.Serialization.SoapIgnore()]
		public global::System.Data.Objects.DataClasses.EntityCollection<MtgRegCustomerSelectedProduct> CustomerSelectedProducts
		{
			get
			{
				return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MtgRegCustomerSelectedProduct>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerSessionProductListInputCustomerSelectedProductsToMtgRegCustomerSelectedProduct", "MtgRegCustomerSelectedProduct");
			}
			set
			{
				if ((value != null))
				{
					((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MtgRegCustomerSelectedProduct>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerSessionProductListInputCustomerSelectedProductsToMtgRegCustomerSelectedProduct", "MtgRegCustomerSelectedProduct", value);
				}
			}
		}
		
		#endregion
	}
	
	/// <summary>
	/// No Metadata Documentation available.
	/// </summary>
	[global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MtgRegCustomerSessionProductListOutput")]
	[global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
	[global::System.Serializable()]
	public class MtgRegCustomerSessionProductListOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity
	{
		#region Factory Method
	
		/// <summary>
		/// Create a new MtgRegCustomerSessionProductListOutput object.
		/// </summary>
		/// <param name="InternalKey">Initial value of the InternalKey property.</param>
		/// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
		/// <param name="MeetingName">Initial value of the MeetingName property.</param>
		/// <param name="operationResult">Initial value of the operationResult property.</param>
		public static MtgRegCustomerSessionProductListOutput CreateMtgRegCustomerSessionProductListOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MeetingName, global::System.Boolean operationResult)
		{
			MtgRegCustomerSessionProductListOutput mtgRegCustomerSessionProductListOutput = new MtgRegCustomerSessionProductListOutput();
			mtgRegCustomerSessionProductListOutput.InternalKey = InternalKey;
			mtgRegCustomerSessionProductListOutput.NavigationKey = NavigationKey;
			mtgRegCustomerSessionProductListOutput.MeetingName = MeetingName;
			mtgRegCustomerSessionProductListOutput.operationResult = operationResult;
			return mtgRegCustomerSessionProductListOutput;
		}
		#endregion
		#region Simple Properties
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
					ReportPropertyChanging("InternalKey");
					_InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
					ReportPropertyChanged("InternalKey");
				}
			}
		}
		private global::System.String _InternalKey;
		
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
					ReportPropertyChanging("NavigationKey");
					_NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("NavigationKey");
				}
			}
		}
		private global::System.String _NavigationKey;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String MeetingName
		{
			get
			{
				return _MeetingName;
			}
			set
			{
				if (_MeetingName != value)
				{
					ReportPropertyChanging("MeetingName");
					_MeetingName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("MeetingName");
				}
			}
		}
		private global::System.String _MeetingName;
		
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
					ReportPropertyChanging("operationResult");
					_operationResult = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
					ReportPropertyChanged("operationResult");
				}
			}
		}
		private global::System.Nullable<global::System.Boolean> _operationResult;

		#endregion

		#region Navigation Properties
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MtgRegCustomerSessionProductListOutputCustomerSessionProductsToMtgRegCustomerSessionProduct", "MtgRegCustomerSessionProduct")]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		[global::System.Xml.Serialization.XmlArrayAttribute("CustomerSessionProducts")]
		[global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName="MtgRegCustomerSessionProduct",Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerSessionProduct))]
		[global::System.Xml.Serialization.SoapIgnore()]
		public global::System.Data.Objects.DataClasses.EntityCollection<MtgRegCustomerSessionProduct> CustomerSessionProducts
		{
			get
			{
				return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MtgRegCustomerSessionProduct>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerSessionProductListOutputCustomerSessionProductsToMtgRegCustomerSessionProduct", "MtgRegCustomerSessionProduct");
			}
			set
			{
				if ((value != null))
				{
					((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MtgRegCustomerSessionProduct>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerSessionProductListOutputCustomerSessionProductsToMtgRegCustomerSessionProduct", "MtgRegCustomerSessionProduct", value);
				}
			}
		}
		
		#endregion
	}
	
	/// <summary>
	/// No Metadata Documentation available.
	/// </summary>
	[global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="NavigationBarInput")]
	[global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
	[global::System.Serializable()]
	public class NavigationBarInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
	{
		#region Factory Method
	
		/// <summary>
		/// Create a new NavigationBarInput object.
		/// </summary>
		/// <param name="InternalKey">Initial value of the InternalKey property.</param>
		/// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
		/// <param name="SearchKeyword">Initial value of the SearchKeyword property.</param>
		/// <param name="ProductType">Initial value of the ProductType property.</param>
		/// <param name="ProductSubType">Initial value of the ProductSubType property.</param>
		/// <param name="Topic">Initial value of the Topic property.</param>
		/// <param name="SubTopic">Initial value of the SubTopic property.</param>
		/// <param name="ItemName">Initial value of the ItemName property.</param>
		/// <param name="Description">Initial value of the Description property.</param>
		/// <param name="ProductKeyword">Initial value of the ProductKeyword property.</param>
		/// <param name="ProductClass">Initial value of the ProductClass property.</param>
		/// <param name="Category">Initial value of the Category property.</param>
		/// <param name="SubCategory">Initial value of the SubCategory property.</param>
		/// <param name="PredefinedProductIds">Initial value of the PredefinedProductIds property.</param>
		/// <param name="PredefinedSubsystems">Initial value of the PredefinedSubsystems property.</param>
		/// <param name="PredefinedProductCategories">Initial value of the PredefinedProductCategories property.</param>
		/// <param name="PredefinedProductClassesInclude">Initial value of the PredefinedProductClassesInclude property.</param>
		/// <param name="ExcludePrimaryMbrGroup">Initial value of the ExcludePrimaryMbrGroup property.</param>
		/// <param name="PredefinedProductClassesExclude">Initial value of the PredefinedProductClassesExclude property.</param>
		public static NavigationBarInput CreateNavigationBarInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String SearchKeyword, global::System.String ProductType, global::System.String ProductSubType, global::System.String Topic, global::System.String SubTopic, global::System.String ItemName, global::System.String Description, global::System.String ProductKeyword, global::System.String ProductClass, global::System.String Category, global::System.String SubCategory, global::System.String PredefinedProductIds, global::System.String PredefinedSubsystems, global::System.String PredefinedProductCategories, global::System.String PredefinedProductClassesInclude, global::System.Boolean ExcludePrimaryMbrGroup, global::System.String PredefinedProductClassesExclude)
		{
			NavigationBarInput navigationBarInput = new NavigationBarInput();
			navigationBarInput.InternalKey = InternalKey;
			navigationBarInput.NavigationKey = NavigationKey;
			navigationBarInput.SearchKeyword = SearchKeyword;
			navigationBarInput.ProductType = ProductType;
			navigationBarInput.ProductSubType = ProductSubType;
			navigationBarInput.Topic = Topic;
			navigationBarInput.SubTopic = SubTopic;
			navigationBarInput.ItemName = ItemName;
			navigationBarInput.Description = Description;
			navigationBarInput.ProductKeyword = ProductKeyword;
			navigationBarInput.ProductClass = ProductClass;
			navigationBarInput.Category = Category;
			navigationBarInput.SubCategory = SubCategory;
			navigationBarInput.PredefinedProductIds = PredefinedProductIds;
			navigationBarInput.PredefinedSubsystems = PredefinedSubsystems;
			navigationBarInput.PredefinedProductCategories = PredefinedProductCategories;
			navigationBarInput.PredefinedProductClassesInclude = PredefinedProductClassesInclude;
			navigationBarInput.ExcludePrimaryMbrGroup = ExcludePrimaryMbrGroup;
			navigationBarInput.PredefinedProductClassesExclude = PredefinedProductClassesExclude;
			return navigationBarInput;
		}
		#endregion
		#region Simple Properties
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
					ReportPropertyChanging("InternalKey");
					_InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
					ReportPropertyChanged("InternalKey");
				}
			}
		}
		private global::System.String _InternalKey;
		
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
					ReportPropertyChanging("NavigationKey");
					_NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("NavigationKey");
				}
			}
		}
		private global::System.String _NavigationKey;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String SearchKeyword
		{
			get
			{
				return _SearchKeyword;
			}
			set
			{
				if (_SearchKeyword != value)
				{
					ReportPropertyChanging("SearchKeyword");
					_SearchKeyword = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("SearchKeyword");
				}
			}
		}
		private global::System.String _SearchKeyword;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String ProductType
		{
			get
			{
				return _ProductType;
			}
			set
			{
				if (_ProductType != value)
				{
					ReportPropertyChanging("ProductType");
					_ProductType = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("ProductType");
				}
			}
		}
		private global::System.String _ProductType;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String ProductSubType
		{
			get
			{
				return _ProductSubType;
			}
			set
			{
				if (_ProductSubType != value)
				{
					ReportPropertyChanging("ProductSubType");
					_ProductSubType = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("ProductSubType");
				}
			}
		}
		private global::System.String _ProductSubType;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String Topic
		{
			get
			{
				return _Topic;
			}
			set
			{
				if (_Topic != value)
				{
					ReportPropertyChanging("Topic");
					_Topic = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("Topic");
				}
			}
		}
		private global::System.String _Topic;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String SubTopic
		{
			get
			{
				return _SubTopic;
			}
			set
			{
				if (_SubTopic != value)
				{
					ReportPropertyChanging("SubTopic");
					_SubTopic = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("SubTopic");
				}
			}
		}
		private global::System.String _SubTopic;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String ItemName
		{
			get
			{
				return _ItemName;
			}
			set
			{
				if (_ItemName != value)
				{
					ReportPropertyChanging("ItemName");
					_ItemName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("ItemName");
				}
			}
		}
		private global::System.String _ItemName;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String Description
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
		private global::System.String _Description;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String ProductKeyword
		{
			get
			{
				return _ProductKeyword;
			}
			set
			{
				if (_ProductKeyword != value)
				{
					ReportPropertyChanging("ProductKeyword");
					_ProductKeyword = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("ProductKeyword");
				}
			}
		}
		private global::System.String _ProductKeyword;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String ProductClass
		{
			get
			{
				return _ProductClass;
			}
			set
			{
				if (_ProductClass != value)
				{
					ReportPropertyChanging("ProductClass");
					_ProductClass = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("ProductClass");
				}
			}
		}
		private global::System.String _ProductClass;
		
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
					ReportPropertyChanging("Category");
					_Category = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("Category");
				}
			}
		}
		private global::System.String _Category;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String SubCategory
		{
			get
			{
				return _SubCategory;
			}
			set
			{
				if (_SubCategory != value)
				{
					ReportPropertyChanging("SubCategory");
					_SubCategory = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("SubCategory");
				}
			}
		}
		private global::System.String _SubCategory;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String PredefinedProductIds
		{
			get
			{
				return _PredefinedProductIds;
			}
			set
			{
				if (_PredefinedProductIds != value)
				{
					ReportPropertyChanging("PredefinedProductIds");
					_PredefinedProductIds = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("PredefinedProductIds");
				}
			}
		}
		private global::System.String _PredefinedProductIds;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String PredefinedSubsystems
		{
			get
			{
				return _PredefinedSubsystems;
			}
			set
			{
				if (_PredefinedSubsystems != value)
				{
					ReportPropertyChanging("PredefinedSubsystems");
					_PredefinedSubsystems = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("PredefinedSubsystems");
				}
			}
		}
		private global::System.String _PredefinedSubsystems;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String PredefinedProductCategories
		{
			get
			{
				return _PredefinedProductCategories;
			}
			set
			{
				if (_PredefinedProductCategories != value)
				{
					ReportPropertyChanging("PredefinedProductCategories");
					_PredefinedProductCategories = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("PredefinedProductCategories");
				}
			}
		}
		private global::System.String _PredefinedProductCategories;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String PredefinedProductClassesInclude
		{
			get
			{
				return _PredefinedProductClassesInclude;
			}
			set
			{
				if (_PredefinedProductClassesInclude != value)
				{
					ReportPropertyChanging("PredefinedProductClassesInclude");
					_PredefinedProductClassesInclude = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("PredefinedProductClassesInclude");
				}
			}
		}
		private global::System.String _PredefinedProductClassesInclude;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.Nullable<global::System.Boolean> ExcludePrimaryMbrGroup
		{
			get
			{
				return _ExcludePrimaryMbrGroup;
			}
			set
			{
				if (_ExcludePrimaryMbrGroup != value)
				{
					ReportPropertyChanging("ExcludePrimaryMbrGroup");
					_ExcludePrimaryMbrGroup = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
					ReportPropertyChanged("ExcludePrimaryMbrGroup");
				}
			}
		}
		private global::System.Nullable<global::System.Boolean> _ExcludePrimaryMbrGroup;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String PredefinedProductClassesExclude
		{
			get
			{
				return _PredefinedProductClassesExclude;
			}
			set
			{
				if (_PredefinedProductClassesExclude != value)
				{
					ReportPropertyChanging("PredefinedProductClassesExclude");
					_PredefinedProductClassesExclude = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("PredefinedProductClassesExclude");
				}
			}
		}
		private global::System.String _PredefinedProductClassesExclude;

		#endregion

	}
	
	/// <summary>
	/// No Metadata Documentation available.
	/// </summary>
	[global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="NavigationBarOutput")]
	[global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
	[global::System.Serializable()]
	public class NavigationBarOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity
	{
		#region Factory Method
	
		/// <summary>
		/// Create a new NavigationBarOutput object.
		/// </summary>
		/// <param name="InternalKey">Initial value of the InternalKey property.</param>
		/// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
		/// <param name="operationResult">Initial value of the operationResult property.</param>
		public static NavigationBarOutput CreateNavigationBarOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean operationResult)
		{
			NavigationBarOutput navigationBarOutput = new NavigationBarOutput();
			navigationBarOutput.InternalKey = InternalKey;
			navigationBarOutput.NavigationKey = NavigationKey;
			navigationBarOutput.operationResult = operationResult;
			return navigationBarOutput;
		}
		#endregion
		#region Simple Properties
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
					ReportPropertyChanging("InternalKey");
					_InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
					ReportPropertyChanged("InternalKey");
				}
			}
		}
		private global::System.String _InternalKey;
		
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
					ReportPropertyChanging("NavigationKey");
					_NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("NavigationKey");
				}
			}
		}
		private global::System.String _NavigationKey;
		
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
					ReportPropertyChanging("operationResult");
					_operationResult = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
					ReportPropertyChanged("operationResult");
				}
			}
		}
		private global::System.Nullable<global::System.Boolean> _operationResult;

		#endregion

		#region Navigation Properties
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "NavigationBarOutputCategoriesToProductType", "ProductType")]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		[global::System.Xml.Serialization.XmlArrayAttribute("Categories")]
		[global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName="ProductType",Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.ProductType))]
		[global::System.Xml.Serialization.SoapIgnore()]
		public global::System.Data.Objects.DataClasses.EntityCollection<ProductType> Categories
		{
			get
			{
				return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ProductType>("Milerel.DataServices.EF.Model.Base.DataModel.NavigationBarOutputCategoriesToProductType", "ProductType");
			}
			set
			{
				if ((value != null))
				{
					((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ProductType>("Milerel.DataServices.EF.Model.Base.DataModel.NavigationBarOutputCategoriesToProductType", "ProductType", value);
				}
			}
		}
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "NavigationBarOutputTopicsToProductType", "ProductType")]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		[global::System.Xml.Serialization.XmlArrayAttribute("Topics")]
		[global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName="ProductType",Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.ProductType))]
		[global::System.Xml.Serialization.SoapIgnore()]
		public global::System.Data.Objects.DataClasses.EntityCollection<ProductType> Topics
		{
			get
			{
				return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ProductType>("Milerel.DataServices.EF.Model.Base.DataModel.NavigationBarOutputTopicsToProductType", "ProductType");
			}
			set
			{
				if ((value != null))
				{
					((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ProductType>("Milerel.DataServices.EF.Model.Base.DataModel.NavigationBarOutputTopicsToProductType", "ProductType", value);
				}
			}
		}
		
		#endregion
	}
	#endregion
}
