/*
 * Defines a shopping-cart line entity for the Entity Framework object-services model. It carries
 * the product, rate, quantity, price, shipping and membership values, links to the input and
 * output objects that own it, and child collections of sub-products and meeting badges. Each
 * scalar setter compares the new value with its backing field, and only when they differ does it
 * wrap the store in ReportPropertyChanging and ReportPropertyChanged, so change tracking sees both
 * the old and the new value. Navigation members keep no fields of their own; they reach the
 * relationship manager by association name and role name, so those strings must match the model
 * exactly. The static factory fills a new instance by running every scalar setter in turn.
 */
using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;


namespace Milerel.DataServices.EF.Model.Base.DataModel
{
/// <summary>
/// Serializable and a data contract with IsReference=true, so the data-contract serializer writes a
/// shared instance once and refers back to it later. That lets the parent and child links between
/// these entities form cycles without endless output. The EdmEntityType attribute binds this class
/// to the CartItemProduct entity type in the named conceptual namespace.
/// </summary>
[global::System.Serializable]
[global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
[global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="CartItemProduct")]
public class CartItemProduct : Milerel.DataServices.Common.Interfaces.BusinessEntity
{
    #region Factory Method
    
    /// <summary>
    /// Create a new CartItemProduct object.
    /// </summary>
    /// <param name="InternalKey">Initial value of the InternalKey property.</param>
    /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
    /// <param name="ProductId">Initial value of the ProductId property.</param>
    /// <param name="ShipMasterCustomerId">Initial value of the ShipMasterCustomerId property.</param>
    /// <param name="ShipSubCustomerId">Initial value of the ShipSubCustomerId property.</param>
    /// <param name="RateStructure">Initial value of the RateStructure property.</param>
    /// <param name="RateCode">Initial value of the RateCode property.</param>
    /// <param name="Quantity">Initial value of the Quantity property.</param>
    /// <param name="Subsystem">Initial value of the Subsystem property.</param>
    /// <param name="Price">Initial value of the Price property.</param>
    /// <param name="UmbrellaProductId">Initial value of the UmbrellaProductId property.</param>
    /// <param name="QualifiedRateStructures">Initial value of the QualifiedRateStructures property.</param>
    /// <param name="AlwaysRenewFlag">Initial value of the AlwaysRenewFlag property.</param>
    /// <param name="DeliveryMethodCode">Initial value of the DeliveryMethodCode property.</param>
    /// <param name="OptedOutFlag">Initial value of the OptedOutFlag property.</param>
    /// <param name="MembershipStartDate">Initial value of the MembershipStartDate property.</param>
    /// <param name="MembershipEndDate">Initial value of the MembershipEndDate property.</param>
    /// <param name="AnonymousUserId">Initial value of the AnonymousUserId property.</param>
    /// <param name="UniqueID">Initial value of the UniqueID property.</param>
    /// <param name="ShipLabelName">Initial value of the ShipLabelName property.</param>
    /// <param name="OrderLineNumber">Initial value of the OrderLineNumber property.</param>
    public static CartItemProduct CreateCartItemProduct(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 ProductId, global::System.String ShipMasterCustomerId, global::System.Int32 ShipSubCustomerId, global::System.String RateStructure, global::System.String RateCode, global::System.Int32 Quantity, global::System.String Subsystem, global::System.Decimal Price, global::System.Int64 UmbrellaProductId, global::System.String QualifiedRateStructures, global::System.Boolean AlwaysRenewFlag, global::System.String DeliveryMethodCode, global::System.Boolean OptedOutFlag, global::System.DateTime MembershipStartDate, global::System.DateTime MembershipEndDate, global::System.String AnonymousUserId, global::System.Int64 UniqueID, global::System.String ShipLabelName, global::System.Int32 OrderLineNumber)
    {
        // Builds an item from every scalar value at once. Each assignment below runs the public
        // setter, so a created item passes through the same validation and change reports as a
        // later edit. The parameters are non-nullable and widen implicitly into the nullable
        // properties, so an item made here never starts with a null Quantity, Price, flag, date or
        // UniqueID. Callers who need nulls must assign them afterwards.
        CartItemProduct cartItemProduct = new CartItemProduct();
        // InternalKey is assigned first. A null key makes SetValidValue throw ConstraintException
        // right here, before any other property is set, and the partly built instance is never
        // returned.
        cartItemProduct.InternalKey = InternalKey;
        cartItemProduct.NavigationKey = NavigationKey;
        // The backing field starts at 0. Passing 0 for ProductId therefore takes the setter's
        // no-change branch and raises no notifications, while any other id raises both.
        cartItemProduct.ProductId = ProductId;
        cartItemProduct.ShipMasterCustomerId = ShipMasterCustomerId;
        // ShipSubCustomerId receives an int but stores an Int32?, so passing 0 gives a non-null 0.
        // Because the field starts as null, that counts as a change and is reported.
        cartItemProduct.ShipSubCustomerId = ShipSubCustomerId;
        cartItemProduct.RateStructure = RateStructure;
        cartItemProduct.RateCode = RateCode;
        cartItemProduct.Quantity = Quantity;
        cartItemProduct.Subsystem = Subsystem;
        // Price widens from decimal to decimal?, so a caller cannot create an item with no price
        // through this method, only with an explicit amount such as 0m.
        cartItemProduct.Price = Price;
        cartItemProduct.UmbrellaProductId = UmbrellaProductId;
        cartItemProduct.QualifiedRateStructures = QualifiedRateStructures;
        cartItemProduct.AlwaysRenewFlag = AlwaysRenewFlag;
        cartItemProduct.DeliveryMethodCode = DeliveryMethodCode;
        cartItemProduct.OptedOutFlag = OptedOutFlag;
        cartItemProduct.MembershipStartDate = MembershipStartDate;
        cartItemProduct.MembershipEndDate = MembershipEndDate;
        cartItemProduct.AnonymousUserId = AnonymousUserId;
        cartItemProduct.UniqueID = UniqueID;
        cartItemProduct.ShipLabelName = ShipLabelName;
        cartItemProduct.OrderLineNumber = OrderLineNumber;
        // The item is returned detached. Nothing in this method adds it to an object context, so
        // it is tracked only after a caller adds or attaches it.
        return cartItemProduct;
    }
    #endregion
    #region Primitive Properties
    
    /// <summary>
    /// This is the only EntityKeyProperty in the type, so it identifies the item to the object
    /// context. Its setter is the only one here that passes false to SetValidValue, so it alone
    /// refuses null.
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
            // String inequality compares contents, not references. Assigning an equal string, even
            // a different instance, is a no-op with no change events. An empty string differs from
            // null, so setting "" on a new item is reported.
            if (_InternalKey != value)
            {
                // Must run before the field is overwritten, so the tracker can record the original
                // value. ReportPropertyChanged must then follow with the same property name.
                this.ReportPropertyChanging("InternalKey");
                // With false as the nullability flag, SetValidValue throws ConstraintException for
                // null. An empty string is accepted unchanged.
                _InternalKey = StructuralObject.SetValidValue(value, false);
                this.ReportPropertyChanged("InternalKey");
            }
        }
    }
    /// <summary>
    /// Backing store for the key. Writing it directly would skip both reports and leave the tracker
    /// unaware of the edit.
    /// </summary>
    private global::System.String _InternalKey;
    
    /// <summary>
    /// An ordinary nullable string column, not part of the key.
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
                this.ReportPropertyChanging("NavigationKey");
                // With true as the flag, SetValidValue lets null through, so clearing
                // NavigationKey to null is allowed and reported like any other change.
                _NavigationKey = StructuralObject.SetValidValue(value, true);
                this.ReportPropertyChanged("NavigationKey");
            }
        }
    }
    private global::System.String _NavigationKey;
    
    /// <summary>
    /// Declared non-nullable to match its Int64 type, so there is no null case for the setter to
    /// reject.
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
                this.ReportPropertyChanging("ProductId");
                // The value-type overload of SetValidValue hands the value back as given. No range
                // check happens, so zero or negative ids are stored unchanged.
                _ProductId = StructuralObject.SetValidValue(value);
                this.ReportPropertyChanged("ProductId");
            }
        }
    }
    private global::System.Int64 _ProductId;
    
    [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [global::System.Runtime.Serialization.DataMemberAttribute()]
    public global::System.String ShipMasterCustomerId
    {
        get
        {
            return _ShipMasterCustomerId;
        }
        set
        {
            if (_ShipMasterCustomerId != value)
            {
                this.ReportPropertyChanging("ShipMasterCustomerId");
                _ShipMasterCustomerId = StructuralObject.SetValidValue(value, true);
                this.ReportPropertyChanged("ShipMasterCustomerId");
            }
        }
    }
    private global::System.String _ShipMasterCustomerId;
    
    [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [global::System.Runtime.Serialization.DataMemberAttribute()]
    public global::System.Int32? ShipSubCustomerId
    {
        get
        {
            return _ShipSubCustomerId;
        }
        set
        {
            // Lifted comparison on Int32?: null against null counts as equal and skips the events,
            // while null against 0 counts as a change.
            if (_ShipSubCustomerId != value)
            {
                this.ReportPropertyChanging("ShipSubCustomerId");
                _ShipSubCustomerId = StructuralObject.SetValidValue(value);
                this.ReportPropertyChanged("ShipSubCustomerId");
            }
        }
    }
    private global::System.Int32? _ShipSubCustomerId;
    
    [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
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
                this.ReportPropertyChanging("RateStructure");
                _RateStructure = StructuralObject.SetValidValue(value, true);
                this.ReportPropertyChanged("RateStructure");
            }
        }
    }
    private global::System.String _RateStructure;
    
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
                this.ReportPropertyChanging("RateCode");
                _RateCode = StructuralObject.SetValidValue(value, true);
                this.ReportPropertyChanged("RateCode");
            }
        }
    }
    private global::System.String _RateCode;
    
    /// <summary>
    /// Quantity is nullable and its setter applies no bounds. Zero or negative counts are stored
    /// exactly as given.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [global::System.Runtime.Serialization.DataMemberAttribute()]
    public global::System.Int32? Quantity
    {
        get
        {
            return _Quantity;
        }
        set
        {
            // A change from 2 to null, or from null to 2, is reported. Assigning null to a field
            // that is already null is not.
            if (_Quantity != value)
            {
                this.ReportPropertyChanging("Quantity");
                _Quantity = StructuralObject.SetValidValue(value);
                this.ReportPropertyChanged("Quantity");
            }
        }
    }
    private global::System.Int32? _Quantity;
    
    [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
    [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                this.ReportPropertyChanging("Subsystem");
                _Subsystem = StructuralObject.SetValidValue(value, true);
                this.ReportPropertyChanged("Subsystem");
            }
        }
    }
    private global::System.String _Subsystem;
    
    /// <summary>
    /// Price is a nullable decimal with no sign or range check in its setter.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [global::System.Runtime.Serialization.DataMemberAttribute()]
    public global::System.Decimal? Price
    {
        get
        {
            return _Price;
        }
        set
        {
            // Decimal equality is by numeric value. An old 10.0m and a new 10.00m compare equal,
            // so a change of scale alone raises no events and the stored value keeps its old
            // scale.
            if (_Price != value)
            {
                this.ReportPropertyChanging("Price");
                _Price = StructuralObject.SetValidValue(value);
                this.ReportPropertyChanged("Price");
            }
        }
    }
    private global::System.Decimal? _Price;
    
    /// <summary>
    /// Nullable, unlike ProductId, so an item may hold no value here. The factory, however, always
    /// supplies one.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [global::System.Runtime.Serialization.DataMemberAttribute()]
    public global::System.Int64? UmbrellaProductId
    {
        get
        {
            return _UmbrellaProductId;
        }
        set
        {
            if (_UmbrellaProductId != value)
            {
                this.ReportPropertyChanging("UmbrellaProductId");
                _UmbrellaProductId = StructuralObject.SetValidValue(value);
                this.ReportPropertyChanged("UmbrellaProductId");
            }
        }
    }
    private global::System.Int64? _UmbrellaProductId;
    
    [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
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
                this.ReportPropertyChanging("QualifiedRateStructures");
                _QualifiedRateStructures = StructuralObject.SetValidValue(value, true);
                this.ReportPropertyChanged("QualifiedRateStructures");
            }
        }
    }
    private global::System.String _QualifiedRateStructures;
    
    /// <summary>
    /// Boolean? has three states: null, false and true.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [global::System.Runtime.Serialization.DataMemberAttribute()]
    public global::System.Boolean? AlwaysRenewFlag
    {
        get
        {
            return _AlwaysRenewFlag;
        }
        set
        {
            // Moving from null to false counts as a change and raises both events, even though
            // neither value is true.
            if (_AlwaysRenewFlag != value)
            {
                this.ReportPropertyChanging("AlwaysRenewFlag");
                _AlwaysRenewFlag = StructuralObject.SetValidValue(value);
                this.ReportPropertyChanged("AlwaysRenewFlag");
            }
        }
    }
    private global::System.Boolean? _AlwaysRenewFlag;
    
    /// <summary>
    /// Nullable code string, stored as given apart from the null check in SetValidValue, which
    /// permits null here.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                this.ReportPropertyChanging("DeliveryMethodCode");
                _DeliveryMethodCode = StructuralObject.SetValidValue(value, true);
                this.ReportPropertyChanged("DeliveryMethodCode");
            }
        }
    }
    private global::System.String _DeliveryMethodCode;
    
    /// <summary>
    /// Another three-state flag. The factory always gives it a definite true or false.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [global::System.Runtime.Serialization.DataMemberAttribute()]
    public global::System.Boolean? OptedOutFlag
    {
        get
        {
            return _OptedOutFlag;
        }
        set
        {
            if (_OptedOutFlag != value)
            {
                this.ReportPropertyChanging("OptedOutFlag");
                _OptedOutFlag = StructuralObject.SetValidValue(value);
                this.ReportPropertyChanged("OptedOutFlag");
            }
        }
    }
    private global::System.Boolean? _OptedOutFlag;
    
    /// <summary>
    /// Nullable date with no Kind conversion in the setter. The value is stored as passed.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [global::System.Runtime.Serialization.DataMemberAttribute()]
    public global::System.DateTime? MembershipStartDate
    {
        get
        {
            return _MembershipStartDate;
        }
        set
        {
            // DateTime comparison looks only at ticks and ignores Kind. The same clock reading
            // tagged Utc and then Local compares equal, so no change is reported and the stored
            // Kind stays as it was.
            if (_MembershipStartDate != value)
            {
                this.ReportPropertyChanging("MembershipStartDate");
                _MembershipStartDate = StructuralObject.SetValidValue(value);
                this.ReportPropertyChanged("MembershipStartDate");
            }
        }
    }
    private global::System.DateTime? _MembershipStartDate;
    
    /// <summary>
    /// No check ties this to MembershipStartDate, so an end date before the start date is stored as
    /// given.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [global::System.Runtime.Serialization.DataMemberAttribute()]
    public global::System.DateTime? MembershipEndDate
    {
        get
        {
            return _MembershipEndDate;
        }
        set
        {
            if (_MembershipEndDate != value)
            {
                this.ReportPropertyChanging("MembershipEndDate");
                _MembershipEndDate = StructuralObject.SetValidValue(value);
                this.ReportPropertyChanged("MembershipEndDate");
            }
        }
    }
    private global::System.DateTime? _MembershipEndDate;
    
    /// <summary>
    /// Nullable string; null and an empty string are distinct values here, so switching between
    /// them is reported.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [global::System.Runtime.Serialization.DataMemberAttribute()]
    public global::System.String AnonymousUserId
    {
        get
        {
            return _AnonymousUserId;
        }
        set
        {
            if (_AnonymousUserId != value)
            {
                this.ReportPropertyChanging("AnonymousUserId");
                _AnonymousUserId = StructuralObject.SetValidValue(value, true);
                this.ReportPropertyChanged("AnonymousUserId");
            }
        }
    }
    private global::System.String _AnonymousUserId;
    
    /// <summary>
    /// Despite its name, this is not the entity key; InternalKey is. Nothing in this type keeps
    /// UniqueID distinct across items.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [global::System.Runtime.Serialization.DataMemberAttribute()]
    public global::System.Int64? UniqueID
    {
        get
        {
            return _UniqueID;
        }
        set
        {
            if (_UniqueID != value)
            {
                this.ReportPropertyChanging("UniqueID");
                _UniqueID = StructuralObject.SetValidValue(value);
                this.ReportPropertyChanged("UniqueID");
            }
        }
    }
    private global::System.Int64? _UniqueID;
    
    /// <summary>
    /// Nullable free-text value, accepted with any content, including null.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [global::System.Runtime.Serialization.DataMemberAttribute()]
    public global::System.String ShipLabelName
    {
        get
        {
            return _ShipLabelName;
        }
        set
        {
            if (_ShipLabelName != value)
            {
                this.ReportPropertyChanging("ShipLabelName");
                _ShipLabelName = StructuralObject.SetValidValue(value, true);
                this.ReportPropertyChanged("ShipLabelName");
            }
        }
    }
    private global::System.String _ShipLabelName;
    
    /// <summary>
    /// Nullable and unchecked. Nothing in this type assigns or orders line numbers, so any sequence
    /// is left to the caller.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [global::System.Runtime.Serialization.DataMemberAttribute()]
    public global::System.Int32? OrderLineNumber
    {
        get
        {
            return _OrderLineNumber;
        }
        set
        {
            if (_OrderLineNumber != value)
            {
                this.ReportPropertyChanging("OrderLineNumber");
                _OrderLineNumber = StructuralObject.SetValidValue(value);
                this.ReportPropertyChanged("OrderLineNumber");
            }
        }
    }
    private global::System.Int32? _OrderLineNumber;

    #endregion

    #region Navigation Properties
    
    /// <summary>
    /// Parent reference for the association that lists this item under an
    /// AddListOfProductsToCartInput. XmlIgnore and SoapIgnore keep the parent out of XML and SOAP
    /// output, so those formats carry only the parent-to-child direction. The data contract still
    /// includes the reference.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "AddListOfProductsToCartInputProductListToCartItemProduct", "AddListOfProductsToCartInput")]
    [global::System.Xml.Serialization.XmlIgnoreAttribute()]
    [global::System.Runtime.Serialization.DataMemberAttribute()]
    [SoapIgnore]
    public AddListOfProductsToCartInput ProductList
    {
        get
        {
            // Looks up the EntityReference by the association's full name and the target role name
            // on each call, then returns its Value. That value is null when no parent is related
            // or loaded.
            return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AddListOfProductsToCartInput>("Milerel.DataServices.EF.Model.Base.DataModel.AddListOfProductsToCartInputProductListToCartItemProduct", "AddListOfProductsToCartInput").Value;
        }
        // Assigning Value relates this item to the given parent through the relationship manager.
        // Assigning null clears the relationship.
        set
        {
            ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AddListOfProductsToCartInput>("Milerel.DataServices.EF.Model.Base.DataModel.AddListOfProductsToCartInputProductListToCartItemProduct", "AddListOfProductsToCartInput").Value = value;
        }
    }
    /// <summary>
    /// Exposes the underlying EntityReference so callers can load it or inspect its state.
    /// BrowsableAttribute(false) hides it from designer property grids.
    /// </summary>
    [global::System.Runtime.Serialization.DataMemberAttribute()]
    [global::System.ComponentModel.BrowsableAttribute(false)]
    public EntityReference<AddListOfProductsToCartInput> ProductListReference
    {
        get
        {
            return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AddListOfProductsToCartInput>("Milerel.DataServices.EF.Model.Base.DataModel.AddListOfProductsToCartInputProductListToCartItemProduct", "AddListOfProductsToCartInput");
        }
        set
        {
            // A null argument is ignored and the current reference stays. A non-null reference
            // object is passed to InitializeRelatedReference, which attaches that object to this
            // entity's relationship manager instead of the one it would create.
            if ((value != null))
            {
                ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<AddListOfProductsToCartInput>("Milerel.DataServices.EF.Model.Base.DataModel.AddListOfProductsToCartInputProductListToCartItemProduct", "AddListOfProductsToCartInput", value);
            }
        }
    }
    /// <summary>
    /// Child collection for the sub-product association. XmlArray and XmlArrayItem make
    /// XmlSerializer write a SubProducts wrapper element with one CartItemSubProducts element per
    /// entry. SoapIgnore still drops the collection from SOAP encoding.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "CartItemProductSubProductsToCartItemSubProducts", "CartItemSubProducts")]
    [global::System.Xml.Serialization.XmlArrayAttribute("SubProducts")]
    [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName="CartItemSubProducts", Type=typeof(Milerel.DataServices.EF.Model.Base.DataModel.CartItemSubProducts))]
    [global::System.Runtime.Serialization.DataMemberAttribute()]
    [SoapIgnore]
    public EntityCollection<Milerel.DataServices.EF.Model.Base.DataModel.CartItemSubProducts> SubProducts
    {
        get
        {
            // Returns the relationship manager's collection for this association rather than a
            // field. Adding to or removing from it changes the relationship itself, not a detached
            // copy.
            return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<Milerel.DataServices.EF.Model.Base.DataModel.CartItemSubProducts>("Milerel.DataServices.EF.Model.Base.DataModel.CartItemProductSubProductsToCartItemSubProducts", "CartItemSubProducts");
        }
        set
        {
            // Null is ignored, so a collection can never be replaced by null. A non-null
            // collection object is attached through InitializeRelatedCollection.
            if ((value != null))
            {
                ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<Milerel.DataServices.EF.Model.Base.DataModel.CartItemSubProducts>("Milerel.DataServices.EF.Model.Base.DataModel.CartItemProductSubProductsToCartItemSubProducts", "CartItemSubProducts", value);
            }
        }
    }
    /// <summary>
    /// Same shape as SubProducts but for the badge association. XmlSerializer writes it as a
    /// MeetingBadges element holding CartItemMeetingBadges items.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "CartItemProductMeetingBadgesToCartItemMeetingBadges", "CartItemMeetingBadges")]
    [global::System.Xml.Serialization.XmlArrayAttribute("MeetingBadges")]
    [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName="CartItemMeetingBadges", Type=typeof(Milerel.DataServices.EF.Model.Base.DataModel.CartItemMeetingBadges))]
    [global::System.Runtime.Serialization.DataMemberAttribute()]
    [SoapIgnore]
    public EntityCollection<Milerel.DataServices.EF.Model.Base.DataModel.CartItemMeetingBadges> MeetingBadges
    {
        get
        {
            return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<Milerel.DataServices.EF.Model.Base.DataModel.CartItemMeetingBadges>("Milerel.DataServices.EF.Model.Base.DataModel.CartItemProductMeetingBadgesToCartItemMeetingBadges", "CartItemMeetingBadges");
        }
        set
        {
            // As with SubProducts, assigning null leaves the existing badge collection in place.
            if ((value != null))
            {
                ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<Milerel.DataServices.EF.Model.Base.DataModel.CartItemMeetingBadges>("Milerel.DataServices.EF.Model.Base.DataModel.CartItemProductMeetingBadgesToCartItemMeetingBadges", "CartItemMeetingBadges", value);
            }
        }
    }
    /// <summary>
    /// This is one of two references to MeetingRegistrationInput, each using its own association.
    /// They are independent, so one item can be linked to a parent through either, both or neither.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MeetingRegistrationInputMtgProductListToCartItemProduct", "MeetingRegistrationInput")]
    [global::System.Xml.Serialization.XmlIgnoreAttribute()]
    [global::System.Runtime.Serialization.DataMemberAttribute()]
    [SoapIgnore]
    public MeetingRegistrationInput MtgProductList
    {
        get
        {
            // The association name here must differ from the one used by MtgRelatedProductList.
            // Swapping the strings would put the item in the other list of the same parent type.
            return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MeetingRegistrationInput>("Milerel.DataServices.EF.Model.Base.DataModel.MeetingRegistrationInputMtgProductListToCartItemProduct", "MeetingRegistrationInput").Value;
        }
        // Assigning null unlinks the item from this list only; the MtgRelatedProductList link is
        // unaffected.
        set
        {
            ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MeetingRegistrationInput>("Milerel.DataServices.EF.Model.Base.DataModel.MeetingRegistrationInputMtgProductListToCartItemProduct", "MeetingRegistrationInput").Value = value;
        }
    }
    /// <summary>
    /// Raw EntityReference for the MtgProductList association, hidden from designers like the other
    /// reference properties.
    /// </summary>
    [global::System.Runtime.Serialization.DataMemberAttribute()]
    [global::System.ComponentModel.BrowsableAttribute(false)]
    public EntityReference<MeetingRegistrationInput> MtgProductListReference
    {
        get
        {
            return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MeetingRegistrationInput>("Milerel.DataServices.EF.Model.Base.DataModel.MeetingRegistrationInputMtgProductListToCartItemProduct", "MeetingRegistrationInput");
        }
        set
        {
            // Null is ignored; a non-null reference object is attached for this association only.
            if ((value != null))
            {
                ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MeetingRegistrationInput>("Milerel.DataServices.EF.Model.Base.DataModel.MeetingRegistrationInputMtgProductListToCartItemProduct", "MeetingRegistrationInput", value);
            }
        }
    }
    /// <summary>
    /// Differs from MtgProductList only in the association name, so the same
    /// MeetingRegistrationInput type reaches this item through a separate relationship.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MeetingRegistrationInputMtgRelatedProductListToCartItemProduct", "MeetingRegistrationInput")]
    [global::System.Xml.Serialization.XmlIgnoreAttribute()]
    [global::System.Runtime.Serialization.DataMemberAttribute()]
    [SoapIgnore]
    public MeetingRegistrationInput MtgRelatedProductList
    {
        get
        {
            // Returns null when the item has no parent through this association, even if
            // MtgProductList is set.
            return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MeetingRegistrationInput>("Milerel.DataServices.EF.Model.Base.DataModel.MeetingRegistrationInputMtgRelatedProductListToCartItemProduct", "MeetingRegistrationInput").Value;
        }
        set
        {
            ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MeetingRegistrationInput>("Milerel.DataServices.EF.Model.Base.DataModel.MeetingRegistrationInputMtgRelatedProductListToCartItemProduct", "MeetingRegistrationInput").Value = value;
        }
    }
    /// <summary>
    /// Raw EntityReference for the related-product association, keyed by the same association and
    /// role strings as the property above.
    /// </summary>
    [global::System.Runtime.Serialization.DataMemberAttribute()]
    [global::System.ComponentModel.BrowsableAttribute(false)]
    public EntityReference<MeetingRegistrationInput> MtgRelatedProductListReference
    {
        get
        {
            return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MeetingRegistrationInput>("Milerel.DataServices.EF.Model.Base.DataModel.MeetingRegistrationInputMtgRelatedProductListToCartItemProduct", "MeetingRegistrationInput");
        }
        set
        {
            // Null is ignored, so this setter cannot detach the reference; assigning null to
            // MtgRelatedProductList clears it instead.
            if ((value != null))
            {
                ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MeetingRegistrationInput>("Milerel.DataServices.EF.Model.Base.DataModel.MeetingRegistrationInputMtgRelatedProductListToCartItemProduct", "MeetingRegistrationInput", value);
            }
        }
    }
    /// <summary>
    /// Reference to an owning MtgRegCustomerProductListOutput through its saved-related-products
    /// association. The same entity type thus appears in both input lists and this output list,
    /// each through its own relationship.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MtgRegCustomerProductListOutputSavedRelatedProductsToCartItemProduct", "MtgRegCustomerProductListOutput")]
    [global::System.Xml.Serialization.XmlIgnoreAttribute()]
    [global::System.Runtime.Serialization.DataMemberAttribute()]
    [SoapIgnore]
    public MtgRegCustomerProductListOutput SavedRelatedProducts
    {
        get
        {
            // Value is null when the item is not part of any saved output list.
            return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerProductListOutputSavedRelatedProductsToCartItemProduct", "MtgRegCustomerProductListOutput").Value;
        }
        // Assigning null removes the item from the output it belonged to; any other value moves it
        // to that output.
        set
        {
            ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerProductListOutputSavedRelatedProductsToCartItemProduct", "MtgRegCustomerProductListOutput").Value = value;
        }
    }
    [global::System.Runtime.Serialization.DataMemberAttribute()]
    [global::System.ComponentModel.BrowsableAttribute(false)]
    public EntityReference<MtgRegCustomerProductListOutput> SavedRelatedProductsReference
    {
        get
        {
            // Returns the EntityReference itself, which callers can use to load the owning output
            // when it is not yet loaded.
            return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerProductListOutputSavedRelatedProductsToCartItemProduct", "MtgRegCustomerProductListOutput");
        }
        set
        {
            // Null is ignored, as in the other reference setters; a non-null reference object is
            // attached through InitializeRelatedReference.
            if ((value != null))
            {
                ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerProductListOutputSavedRelatedProductsToCartItemProduct", "MtgRegCustomerProductListOutput", value);
            }
        }
    }

    #endregion
}

}
