/*
 * Defines two Entity Framework entity types in the OBNORA data model. One is a chapter benefit
 * cart line related to a single CartItemSubProducts. The other is a code and description pair
 * related to MobileGetProfileOutput through two separate associations. Each class has a static
 * factory that fills its scalar properties through their setters, so new objects get the same
 * validation and change reporting as later edits. Every scalar setter skips equal values, then
 * calls ReportPropertyChanging, stores the value through StructuralObject.SetValidValue, and calls
 * ReportPropertyChanged, in that order. Navigation properties have no fields and read and write
 * through the relationship manager, using association and role names that must match the model
 * metadata.
 */
using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities

    #region ChapterBenefitCartItem

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContract(IsReference = true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ChapterBenefitCartItem")]
    public class ChapterBenefitCartItem : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new ChapterBenefitCartItem object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="productId">Initial value of the ProductId property.</param>
        /// <param name="rateStructure">Initial value of the RateStructure property.</param>
        /// <param name="rateCode">Initial value of the RateCode property.</param>
        /// <param name="quantity">Initial value of the Quantity property.</param>
        /// <param name="subsystem">Initial value of the Subsystem property.</param>
        /// <param name="price">Initial value of the Price property.</param>
        /// <param name="umbrellaProductId">Initial value of the UmbrellaProductId property.</param>
        /// <param name="alwaysRenewFlag">Initial value of the AlwaysRenewFlag property.</param>
        /// <param name="deliveryMethodCode">Initial value of the DeliveryMethodCode property.</param>
        /// <param name="optedOutFlag">Initial value of the OptedOutFlag property.</param>
        /// <param name="doNotAddToOrder">Initial value of the DoNotAddToOrder property.</param>
        /// <param name="uniqueID">Initial value of the UniqueID property.</param>
        /// <param name="orderLineNumber">Initial value of the OrderLineNumber property.</param>
        /// <param name="mbrSubBenefitFlag">Initial value of the MbrSubBenefitFlag property.</param>
        public static ChapterBenefitCartItem CreateChapterBenefitCartItem(global::System.String internalKey, global::System.String navigationKey, global::System.Int64 productId, global::System.String rateStructure, global::System.String rateCode, global::System.Int32 quantity, global::System.String subsystem, global::System.Decimal price, global::System.Int64 umbrellaProductId, global::System.Boolean alwaysRenewFlag, global::System.String deliveryMethodCode, global::System.Boolean optedOutFlag, global::System.Boolean doNotAddToOrder, global::System.Int64 uniqueID, global::System.Int32 orderLineNumber, global::System.Boolean mbrSubBenefitFlag)
        {
            // Assigns through the property setters rather than the fields, so each value passes
            // SetValidValue and change reporting, and a null internalKey throws here. Plain
            // arguments such as quantity, price and the flags are lifted into Nullable properties,
            // so an object built here never holds null in them; quantity 3 gives Quantity.HasValue
            // true with value 3. Because a new object's fields start at their defaults, productId
            // 0 matches the existing 0 and raises no notification, while optedOutFlag false
            // differs from the starting null and does.
            return new ChapterBenefitCartItem()
            {
                InternalKey = internalKey,
                NavigationKey = navigationKey,
                ProductId = productId,
                RateStructure = rateStructure,
                RateCode = rateCode,
                Quantity = quantity,
                Subsystem = subsystem,
                Price = price,
                UmbrellaProductId = umbrellaProductId,
                AlwaysRenewFlag = alwaysRenewFlag,
                DeliveryMethodCode = deliveryMethodCode,
                OptedOutFlag = optedOutFlag,
                DoNotAddToOrder = doNotAddToOrder,
                UniqueID = uniqueID,
                OrderLineNumber = orderLineNumber,
                MbrSubBenefitFlag = mbrSubBenefitFlag,
            };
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
                // String inequality compares contents, so assigning an equal string, even a
                // different instance, raises no notifications and does not mark the entity
                // modified.
                if (_InternalKey != value)
                {
                    // Must run before the field changes, because change tracking uses this call to
                    // capture the original value. For this key property on an entity the context
                    // is tracking, it can throw rather than let the key change.
                    ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue reject null with a ConstraintException,
                    // matching IsNullable=false. The throw comes after ReportPropertyChanging but
                    // before assignment, so the old key stays in the field.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // Raised only after the field holds the new value, so listeners and the state
                    // manager see the updated value when they react.
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing field for the sole entity key. It starts null, so an instance has no usable key
        /// until the setter or the factory assigns one.
        /// </summary>
        private global::System.String _InternalKey;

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
                    // Passing true lets null through, so NavigationKey can be cleared. Going from
                    // a string to null, or back, counts as a change and is reported.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int64 ProductId
        {
            get
            {
                return _ProductId;
            }
            set
            {
                // Compares Int64 values. The field starts at 0, so setting ProductId to 0 on a
                // fresh object raises nothing and leaves the entity unchanged.
                if (_ProductId != value)
                {
                    ReportPropertyChanging("ProductId");
                    // The Int64 overload of SetValidValue has nothing to check and returns the
                    // value as given.
                    _ProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductId");
                }
            }
        }
        private global::System.Int64 _ProductId;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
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

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> Quantity
        {
            get
            {
                return _Quantity;
            }
            set
            {
                // Lifted comparison on Nullable<int>: null against null is equal and raises
                // nothing, while null against 0 is unequal. Clearing a Quantity of 0 to null is
                // therefore reported as a change.
                if (_Quantity != value)
                {
                    ReportPropertyChanging("Quantity");
                    _Quantity = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Quantity");
                }
            }
        }
        /// <summary>
        /// Nullable even though the factory takes a plain Int32, so only direct assignment to
        /// Quantity can store null.
        /// </summary>
        private Nullable<global::System.Int32> _Quantity;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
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

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> Price
        {
            get
            {
                return _Price;
            }
            set
            {
                // Decimal equality ignores scale, so 1.0m and 1.00m compare equal. Assigning 1.00m
                // over 1.0m raises nothing and keeps the stored 1.0m with its original scale.
                if (_Price != value)
                {
                    ReportPropertyChanging("Price");
                    _Price = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Price");
                }
            }
        }
        private Nullable<global::System.Decimal> _Price;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> UmbrellaProductId
        {
            get
            {
                return _UmbrellaProductId;
            }
            set
            {
                // Null against any id, including 0, is unequal, so giving an item its first
                // umbrella id of 0 is still reported as a change.
                if (_UmbrellaProductId != value)
                {
                    ReportPropertyChanging("UmbrellaProductId");
                    _UmbrellaProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UmbrellaProductId");
                }
            }
        }
        private Nullable<global::System.Int64> _UmbrellaProductId;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> AlwaysRenewFlag
        {
            get
            {
                return _AlwaysRenewFlag;
            }
            set
            {
                // The flag has three states, and null and false compare unequal. Moving from null
                // to false is a reported change, even though both may read as "not set" to a
                // caller.
                if (_AlwaysRenewFlag != value)
                {
                    ReportPropertyChanging("AlwaysRenewFlag");
                    _AlwaysRenewFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AlwaysRenewFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _AlwaysRenewFlag;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> OptedOutFlag
        {
            get
            {
                return _OptedOutFlag;
            }
            set
            {
                if (_OptedOutFlag != value)
                {
                    // The string passed here must match the mapped property name, because the
                    // change tracker uses it to find which member is changing.
                    ReportPropertyChanging("OptedOutFlag");
                    _OptedOutFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OptedOutFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _OptedOutFlag;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> DoNotAddToOrder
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

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> UniqueID
        {
            get
            {
                return _UniqueID;
            }
            set
            {
                // Nothing here enforces uniqueness. UniqueID is a nullable scalar outside the
                // entity key, which is InternalKey alone.
                if (_UniqueID != value)
                {
                    ReportPropertyChanging("UniqueID");
                    _UniqueID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UniqueID");
                }
            }
        }
        private Nullable<global::System.Int64> _UniqueID;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> OrderLineNumber
        {
            get
            {
                return _OrderLineNumber;
            }
            set
            {
                // Compared by lifted equality like the other nullable numbers: 2 to 2 raises
                // nothing, and 2 to null is reported.
                if (_OrderLineNumber != value)
                {
                    ReportPropertyChanging("OrderLineNumber");
                    _OrderLineNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderLineNumber");
                }
            }
        }
        private Nullable<global::System.Int32> _OrderLineNumber;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> MbrSubBenefitFlag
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
                    // The Nullable<bool> overload of SetValidValue accepts null, which matches
                    // IsNullable=true on this property.
                    _MbrSubBenefitFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MbrSubBenefitFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _MbrSubBenefitFlag;

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "CartItemSubProductsChapterBenifitsToChapterBenefitCartItem", "CartItemSubProducts")]
        public CartItemSubProducts ChapterBenifits
        {
            get
            {
                // Looks up the reference for this association and role on every call and returns
                // its Value. The result is null when no CartItemSubProducts is related or loaded.
                // XmlIgnore and SoapIgnore keep the property out of XML and SOAP serialization,
                // while DataMember keeps it in DataContract serialization, where IsReference on
                // the class lets cyclic entity graphs round-trip.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CartItemSubProducts>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CartItemSubProductsChapterBenifitsToChapterBenefitCartItem", "CartItemSubProducts").Value;
            }
            // Assigning Value relates this item to the given CartItemSubProducts and replaces any
            // earlier one. Assigning null removes the relationship, and the relationship manager
            // records either change in the association.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CartItemSubProducts>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CartItemSubProductsChapterBenifitsToChapterBenefitCartItem", "CartItemSubProducts").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<CartItemSubProducts> ChapterBenifitsReference
        {
            get
            {
                // Returns the EntityReference itself, so callers can Load it or check IsLoaded
                // without reading the related entity. The ChapterBenifits property reads and
                // writes through this same reference.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CartItemSubProducts>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CartItemSubProductsChapterBenifitsToChapterBenefitCartItem", "CartItemSubProducts");
            }
            set
            {
                // Only non-null values are wired in, so assigning null does nothing and keeps the
                // current reference. A DataContract deserializer, which sees this reference as a
                // DataMember, sets it here, and InitializeRelatedReference attaches it to this
                // entity's relationship manager.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<CartItemSubProducts>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CartItemSubProductsChapterBenifitsToChapterBenefitCartItem", "CartItemSubProducts", value);
                }
            }
        }

        #endregion
    }

    #endregion
    
    #region CodeAndDescription

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContract(IsReference = true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CodeAndDescription")]
    public class CodeAndDescription : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new CodeAndDescription object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="code">Initial value of the Code property.</param>
        /// <param name="description">Initial value of the Description property.</param>
        public static CodeAndDescription CreateCodeAndDescription(global::System.String internalKey, global::System.String navigationKey, global::System.String code, global::System.String description)
        {
            // Every argument goes through its setter: internalKey must be non-null or the
            // InternalKey setter throws, while the other three accept null. No navigation property
            // is set, so a new object belongs to neither MobileGetProfileOutput association.
            return new CodeAndDescription()
            {
                InternalKey = internalKey,
                NavigationKey = navigationKey,
                Code = code,
                Description = description,
            };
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
                // Same rule as the cart item key: reassigning the current key string does nothing,
                // and a different value goes through change reporting first.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // Passing false rejects null with a ConstraintException, so a pair always has
                    // a key once it is assigned.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;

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

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Code
        {
            get
            {
                return _Code;
            }
            set
            {
                if (_Code != value)
                {
                    ReportPropertyChanging("Code");
                    // Code accepts null like Description, so a pair can carry a description
                    // without a code. Nothing here links the two values or checks them against
                    // each other.
                    _Code = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Code");
                }
            }
        }
        private global::System.String _Code;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    _Description = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                }
            }
        }
        private global::System.String _Description;

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetProfileOutputNamePrefixCodeListToCodeAndDescription", "MobileGetProfileOutput")]
        public MobileGetProfileOutput NamePrefixCodeList
        {
            get
            {
                // Reads the MobileGetProfileOutput end of the prefix association only. It returns
                // null when this pair is not related through that association, even if it is
                // related through the suffix one.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetProfileOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetProfileOutputNamePrefixCodeListToCodeAndDescription", "MobileGetProfileOutput").Value;
            }
            // Changes only the prefix association, and the NameSuffixCodeList link is tracked
            // separately. One instance can therefore point at two different MobileGetProfileOutput
            // objects, one through each association, or at the same object through both.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetProfileOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetProfileOutputNamePrefixCodeListToCodeAndDescription", "MobileGetProfileOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<MobileGetProfileOutput> NamePrefixCodeListReference
        {
            get
            {
                // The reference for the prefix association. It is independent of
                // NameSuffixCodeListReference, so loading one does not load the other.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetProfileOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetProfileOutputNamePrefixCodeListToCodeAndDescription", "MobileGetProfileOutput");
            }
            set
            {
                // A null assignment is ignored and the existing prefix reference stays in place. A
                // non-null one, typically from deserialization, is attached to this entity's
                // relationship manager.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileGetProfileOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetProfileOutputNamePrefixCodeListToCodeAndDescription", "MobileGetProfileOutput", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetProfileOutputNameSuffixCodeListToCodeAndDescription", "MobileGetProfileOutput")]
        public MobileGetProfileOutput NameSuffixCodeList
        {
            get
            {
                // Reads through the suffix association's reference by its own association name;
                // the role name on the other end is the same as for the prefix link.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetProfileOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetProfileOutputNameSuffixCodeListToCodeAndDescription", "MobileGetProfileOutput").Value;
            }
            // Assigning null here clears only the suffix link, and any prefix link is kept.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetProfileOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetProfileOutputNameSuffixCodeListToCodeAndDescription", "MobileGetProfileOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<MobileGetProfileOutput> NameSuffixCodeListReference
        {
            get
            {
                // Returns the suffix reference so callers can load or inspect it without loading
                // the prefix side.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetProfileOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetProfileOutputNameSuffixCodeListToCodeAndDescription", "MobileGetProfileOutput");
            }
            set
            {
                // Same null guard as the prefix reference: null leaves the suffix reference
                // unchanged, and a non-null value is attached through InitializeRelatedReference.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileGetProfileOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetProfileOutputNameSuffixCodeListToCodeAndDescription", "MobileGetProfileOutput", value);
                }
            }
        }

        #endregion
    }

    #endregion

    #endregion

}
