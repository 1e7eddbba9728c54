/*
 * Defines a cart-line entity that the Entity Framework object layer tracks, serializes and links
 * to a parent CartItemSubProducts. Each scalar property keeps its value in a private field, and
 * its setter runs three steps in order: it compares the new value with the old one, announces the
 * change, stores the value through StructuralObject.SetValidValue, and then confirms the change.
 * The static factory fills every scalar through those same setters, so values set there are
 * validated and reported in the same way as later edits. The navigation pair reads and writes one
 * relationship through the inherited relationship manager, using the relationship name and the
 * role name.
 */
using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
	/// <summary>
	/// Entity type mapped by name to the model's ChapterBenefitCartItem. IsReference=true makes the
	/// data contract serializer keep object identity, so the link back from the parent
	/// CartItemSubProducts serializes as a reference instead of recursing without end.
	/// </summary>
	[Serializable()]
	[EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="ChapterBenefitCartItem")]
	[DataContractAttribute(IsReference=true)]
	public class ChapterBenefitCartItem : BusinessEntity
	{
		#region Factory Method
	
		/// <summary>
		/// Create a new ChapterBenefitCartItem object.
		/// </summary>
		/// <param name="InternalKey">Initial value of InternalKey.</param>
		/// <param name="NavigationKey">Initial value of NavigationKey.</param>
		/// <param name="ProductId">Initial value of ProductId.</param>
		/// <param name="RateStructure">Initial value of RateStructure.</param>
		/// <param name="RateCode">Initial value of RateCode.</param>
		/// <param name="Quantity">Initial value of Quantity.</param>
		/// <param name="Subsystem">Initial value of Subsystem.</param>
		/// <param name="Price">Initial value of Price.</param>
		/// <param name="UmbrellaProductId">Initial value of UmbrellaProductId.</param>
		/// <param name="AlwaysRenewFlag">Initial value of AlwaysRenewFlag.</param>
		/// <param name="DeliveryMethodCode">Initial value of DeliveryMethodCode.</param>
		/// <param name="OptedOutFlag">Initial value of OptedOutFlag.</param>
		/// <param name="DoNotAddToOrder">Initial value of DoNotAddToOrder.</param>
		/// <param name="UniqueID">Initial value of UniqueID.</param>
		/// <param name="OrderLineNumber">Initial value of OrderLineNumber.</param>
		/// <param name="MbrSubBenefitFlag">Initial value of MbrSubBenefitFlag.</param>
		public static ChapterBenefitCartItem CreateChapterBenefitCartItem(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 ProductId, global::System.String RateStructure, global::System.String RateCode, global::System.Int32 Quantity, global::System.String Subsystem, global::System.Decimal Price, global::System.Int64 UmbrellaProductId, global::System.Boolean AlwaysRenewFlag, global::System.String DeliveryMethodCode, global::System.Boolean OptedOutFlag, global::System.Boolean DoNotAddToOrder, global::System.Int64 UniqueID, global::System.Int32 OrderLineNumber, global::System.Boolean MbrSubBenefitFlag)
		{
			// Every argument goes through its property setter rather than straight into a field,
			// so key validation and change notification run here too. A fresh object's fields hold
			// defaults, so a default argument such as ProductId 0 finds 0 already stored, fails
			// the != test and raises no notification. The Int32, Decimal, Int64 and Boolean
			// arguments widen implicitly into the nullable properties, so an item built here never
			// starts with a null Quantity, Price, flag or line number; only later setter calls can
			// clear them.
			ChapterBenefitCartItem chapterBenefitCartItem = new ChapterBenefitCartItem();
			chapterBenefitCartItem.InternalKey = InternalKey;
			chapterBenefitCartItem.NavigationKey = NavigationKey;
			chapterBenefitCartItem.ProductId = ProductId;
			chapterBenefitCartItem.RateStructure = RateStructure;
			chapterBenefitCartItem.RateCode = RateCode;
			chapterBenefitCartItem.Quantity = Quantity;
			chapterBenefitCartItem.Subsystem = Subsystem;
			chapterBenefitCartItem.Price = Price;
			chapterBenefitCartItem.UmbrellaProductId = UmbrellaProductId;
			chapterBenefitCartItem.AlwaysRenewFlag = AlwaysRenewFlag;
			chapterBenefitCartItem.DeliveryMethodCode = DeliveryMethodCode;
			chapterBenefitCartItem.OptedOutFlag = OptedOutFlag;
			chapterBenefitCartItem.DoNotAddToOrder = DoNotAddToOrder;
			chapterBenefitCartItem.UniqueID = UniqueID;
			chapterBenefitCartItem.OrderLineNumber = OrderLineNumber;
			chapterBenefitCartItem.MbrSubBenefitFlag = MbrSubBenefitFlag;
			return chapterBenefitCartItem;
		}
		#endregion
		#region Primitive Properties
		
		/// <summary>
		/// Entity key of this type; IsNullable=false on the attribute matches the false passed to
		/// SetValidValue below.
		/// </summary>
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
		public global::System.String InternalKey
		{
			get
			{
				return _InternalKey;
			}
			set
			{
				// String != compares contents, not references, so assigning an equal string is a
				// no-op. That keeps an unchanged value from raising change events or being
				// reported as modified.
				if (_InternalKey != value)
                {
                    // The changing notice must come before the field is written and the changed
                    // notice after it, so the change tracker sees the old value first and the new
                    // one last.
                    ReportPropertyChanging("InternalKey");
                    // SetValidValue with false rejects null with an exception before the field
                    // changes; the ReportPropertyChanged call below is then skipped.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
			}
		}
		private global::System.String _InternalKey;
		
		[DataMemberAttribute()]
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
                    ReportPropertyChanging("NavigationKey");
                    // Passing true lets null through, so NavigationKey can be cleared.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
			}
		}
		private global::System.String _NavigationKey;
		
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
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
                    ReportPropertyChanging("ProductId");
                    // The value-type overload of SetValidValue returns the value unchanged; only
                    // the string overload checks for null.
                    _ProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductId");
                }
			}
		}
		private global::System.Int64 _ProductId;
		
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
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
                    ReportPropertyChanging("RateStructure");
                    _RateStructure = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateStructure");
                }
			}
		}
		private global::System.String _RateStructure;
		
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("RateCode");
                    _RateCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateCode");
                }
			}
		}
		private global::System.String _RateCode;
		
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.Nullable<global::System.Int32> Quantity
		{
			get
			{
				return _Quantity;
			}
			set
			{
				// On Nullable<int>, != is lifted: null against null counts as equal and skips the
				// update, while null against 5 counts as different, so clearing a stored 5 raises
				// both notifications.
				if (_Quantity != value)
                {
                    ReportPropertyChanging("Quantity");
                    _Quantity = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Quantity");
                }
			}
		}
		private Nullable<global::System.Int32> _Quantity;
		
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
		public global::System.String Subsystem
		{
			get
			{
				return _Subsystem;
			}
			set
			{
				if (_Subsystem != value)
                {
                    ReportPropertyChanging("Subsystem");
                    _Subsystem = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Subsystem");
                }
			}
		}
		private global::System.String _Subsystem;
		
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.Nullable<global::System.Decimal> Price
		{
			get
			{
				return _Price;
			}
			set
			{
				if (_Price != value)
                {
                    ReportPropertyChanging("Price");
                    _Price = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Price");
                }
			}
		}
		private Nullable<global::System.Decimal> _Price;
		
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.Nullable<global::System.Int64> UmbrellaProductId
		{
			get
			{
				return _UmbrellaProductId;
			}
			set
			{
				if (_UmbrellaProductId != value)
                {
                    ReportPropertyChanging("UmbrellaProductId");
                    _UmbrellaProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UmbrellaProductId");
                }
			}
		}
		private Nullable<global::System.Int64> _UmbrellaProductId;
		
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.Nullable<global::System.Boolean> AlwaysRenewFlag
		{
			get
			{
				return _AlwaysRenewFlag;
			}
			set
			{
				if (_AlwaysRenewFlag != value)
                {
                    ReportPropertyChanging("AlwaysRenewFlag");
                    _AlwaysRenewFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AlwaysRenewFlag");
                }
			}
		}
		private Nullable<global::System.Boolean> _AlwaysRenewFlag;
		
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.String DeliveryMethodCode
		{
			get
			{
				return _DeliveryMethodCode;
			}
			set
			{
				if (_DeliveryMethodCode != value)
                {
                    ReportPropertyChanging("DeliveryMethodCode");
                    _DeliveryMethodCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DeliveryMethodCode");
                }
			}
		}
		private global::System.String _DeliveryMethodCode;
		
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.Nullable<global::System.Boolean> OptedOutFlag
		{
			get
			{
				return _OptedOutFlag;
			}
			set
			{
				if (_OptedOutFlag != value)
                {
                    ReportPropertyChanging("OptedOutFlag");
                    _OptedOutFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OptedOutFlag");
                }
			}
		}
		private Nullable<global::System.Boolean> _OptedOutFlag;
		
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.Nullable<global::System.Boolean> DoNotAddToOrder
		{
			get
			{
				return _DoNotAddToOrder;
			}
			set
			{
				if (_DoNotAddToOrder != value)
                {
                    ReportPropertyChanging("DoNotAddToOrder");
                    _DoNotAddToOrder = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DoNotAddToOrder");
                }
			}
		}
		private Nullable<global::System.Boolean> _DoNotAddToOrder;
		
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.Nullable<global::System.Int64> UniqueID
		{
			get
			{
				return _UniqueID;
			}
			set
			{
				if (_UniqueID != value)
                {
                    ReportPropertyChanging("UniqueID");
                    _UniqueID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UniqueID");
                }
			}
		}
		private Nullable<global::System.Int64> _UniqueID;
		
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.Nullable<global::System.Int32> OrderLineNumber
		{
			get
			{
				return _OrderLineNumber;
			}
			set
			{
				if (_OrderLineNumber != value)
                {
                    ReportPropertyChanging("OrderLineNumber");
                    _OrderLineNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderLineNumber");
                }
			}
		}
		private Nullable<global::System.Int32> _OrderLineNumber;
		
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.Nullable<global::System.Boolean> MbrSubBenefitFlag
		{
			get
			{
				return _MbrSubBenefitFlag;
			}
			set
			{
				if (_MbrSubBenefitFlag != value)
                {
                    ReportPropertyChanging("MbrSubBenefitFlag");
                    _MbrSubBenefitFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MbrSubBenefitFlag");
                }
			}
		}
		private Nullable<global::System.Boolean> _MbrSubBenefitFlag;

		#endregion

		#region Navigation Properties
		
		/// <summary>
		/// Navigation to the parent CartItemSubProducts. XmlIgnore and SoapIgnore keep it out of
		/// XML and SOAP output, while DataMember keeps it in data contract output. The relationship
		/// name on the attribute must match the one used in the getter and setter, apart from the
		/// namespace prefix.
		/// </summary>
		[XmlIgnore]
		[SoapIgnore]
		[DataMemberAttribute()]
		[EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "CartItemSubProductsChapterBenifitsToChapterBenefitCartItem", "CartItemSubProducts")]
		public Milerel.DataServices.EF.Model.Base.DataModel.CartItemSubProducts ChapterBenifits
		{
			get
			{
				// GetRelatedReference takes the fully qualified relationship name and the target
				// role name. Value yields the related entity, or null when none is linked or
				// loaded.
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.CartItemSubProducts>("Milerel.DataServices.EF.Model.Base.DataModel.CartItemSubProductsChapterBenifitsToChapterBenefitCartItem", "CartItemSubProducts").Value;
			}
			// Assigning Value through the same EntityReference replaces the relationship;
			// assigning null removes the link.
			set
			{
				((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.CartItemSubProducts>("Milerel.DataServices.EF.Model.Base.DataModel.CartItemSubProductsChapterBenifitsToChapterBenefitCartItem", "CartItemSubProducts").Value = value;
			}
		}
    	/// <summary>
    	/// Exposes the EntityReference itself, so callers can use members such as Load or EntityKey
    	/// that the plain navigation property hides. Browsable(false) keeps it out of designer
    	/// property grids.
    	/// </summary>
    	[BrowsableAttribute(false)]
    	[DataMemberAttribute()]
    	public EntityReference<Milerel.DataServices.EF.Model.Base.DataModel.CartItemSubProducts> ChapterBenifitsReference
		{
			get
			{
				// Returns the same reference object that backs ChapterBenifits, so changes made
				// through either property are seen by the other.
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.CartItemSubProducts>("Milerel.DataServices.EF.Model.Base.DataModel.CartItemSubProductsChapterBenifitsToChapterBenefitCartItem", "CartItemSubProducts");
			}
			set
			{
				// A null reference is ignored, so assigning null leaves the current relationship
				// as it was. A non-null reference is handed to the relationship manager as this
				// entity's reference instead of having its Value copied.
				if ((value != null))
				{
					((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.CartItemSubProducts>("Milerel.DataServices.EF.Model.Base.DataModel.CartItemSubProductsChapterBenifitsToChapterBenefitCartItem", "CartItemSubProducts", value);
				}
			}
		}

		#endregion

	}
}
