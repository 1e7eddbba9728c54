/*
 * Holds an order-number request entity for Entity Framework: a required string key, a nullable
 * navigation key, an order number, a nullable boolean result and a collection of related OrderLine
 * entities. The static factory routes every value through the property setters, so each assignment
 * gets the same equality check, validation and change notifications as a later edit. The OrderLine
 * collection is kept by the relationship manager under an association name and role, not in a
 * field.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
	using System;
	using System.Data.EntityClient;
	using System.Data.Objects;
	using System.Data.Objects.DataClasses;
	using System.Runtime.Serialization;
	using System.Xml.Serialization;
	
	
	/// <summary>
	/// No Metadata Documentation available.
	/// </summary>
	[EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="OrderNumberParam")]
	[DataContractAttribute(IsReference=true)]
	[Serializable()]
	public class OrderNumberParam : Milerel.DataServices.Common.Interfaces.BusinessEntity
	{
		#region Factory Method
		
		/// <summary>
		/// Create a new OrderNumberParam object.
		/// </summary>
		/// <param name="InternalKey">Initial value of the InternalKey property.</param>
		/// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
		/// <param name="OrderNumber">Initial value of the OrderNumber property.</param>
		/// <param name="operationResult">Initial value of the operationResult property.</param>
		public static OrderNumberParam CreateOrderNumberParam(global::System.String InternalKey, global::System.String NavigationKey, global::System.String OrderNumber, global::System.Boolean operationResult)
		{
			// The new instance has every field null, so a setter given null here sees no change
			// and returns without notifying or validating.
			OrderNumberParam orderNumberParam = new OrderNumberParam();
			orderNumberParam.InternalKey = InternalKey;
			orderNumberParam.NavigationKey = NavigationKey;
			orderNumberParam.OrderNumber = OrderNumber;
			// The Boolean argument converts implicitly to the Nullable<bool> property, so the
			// factory always stores true or false and never null.
			orderNumberParam.operationResult = operationResult;
			return orderNumberParam;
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
				// String != compares contents, so assigning an equal string raises no change
				// events, and the null check below runs only when the value differs.
				if (_InternalKey != value)
				{
					ReportPropertyChanging("InternalKey");
					// Passing false makes SetValidValue throw ConstraintException on null, which
					// enforces the non-nullable entity key from the attribute above.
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
					// True allows null, matching IsNullable=true on the attribute.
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
		public global::System.String OrderNumber
		{
			get
			{
				return _OrderNumber;
			}
			set
			{
				if (_OrderNumber != value)
				{
					ReportPropertyChanging("OrderNumber");
					_OrderNumber = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("OrderNumber");
				}
			}
		}
		private global::System.String _OrderNumber;
		#endregion
		
		#region Primitive Properties
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.Nullable<global::System.Boolean> operationResult
		{
			get
			{
				return _operationResult;
			}
			set
			{
				// This is a lifted comparison: null against false counts as a change, and null
				// against null does not.
				if (_operationResult != value)
				{
					ReportPropertyChanging("operationResult");
					_operationResult = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("operationResult");
				}
			}
		}
		private Nullable<global::System.Boolean> _operationResult;
		#endregion
		#region Navigation Properties
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[XmlArray("MultipleOrders")]
		[XmlArrayItem(ElementName="OrderLine", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.OrderLine))]
		[SoapIgnore()]
		[DataMemberAttribute()]
		[EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "OrderNumberParamMultipleOrdersToOrderLine", "OrderLine")]
		public EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.OrderLine> MultipleOrders
		{
			get
			{
				// Asks the relationship manager for the collection on the OrderLine end of the
				// named association. The string must match the model metadata, and repeated calls
				// return the collection the manager already holds.
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.OrderLine>("Milerel.DataServices.EF.Model.OBNORA.DataModel.OrderNumberParamMultipleOrdersToOrderLine", "OrderLine");
			}
			set
			{
				// A null assignment is ignored, leaving the manager's collection in place. A
				// non-null collection is handed to InitializeRelatedCollection as this end of the
				// association.
				if ((value != null))
				{
					((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.OrderLine>("Milerel.DataServices.EF.Model.OBNORA.DataModel.OrderNumberParamMultipleOrdersToOrderLine", "OrderLine", value);
				}
			}
		}
		#endregion
	}
}
