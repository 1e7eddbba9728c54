/*
 * Defines two Entity Framework entity types, ProductQuantityDiscount and ProductRelatedCustomer,
 * each holding one row of scalar values plus single-valued links to parent objects. An instance is
 * built either through its static factory, which assigns every scalar through the public setters,
 * or field by field when EF or a serializer fills it. Every scalar setter runs the same sequence:
 * skip if the value is unchanged, report the change as starting, pass the value through
 * StructuralObject.SetValidValue, store it in a private backing field, then report the change as
 * done. Navigation properties keep no fields of their own. They read and write through the
 * RelationshipManager, looked up by a namespace-qualified association name and a role name that
 * must match the model.
 */
using System;
using System.Runtime.Serialization;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    using EdmRelationshipNavigationPropertyAttribute = global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute;
    using Milerel.DataServices.Common.Interfaces;
    
    /// <summary>
    /// Entity mapped to the model type ProductQuantityDiscount, with InternalKey as its only key
    /// property. IsReference=true makes DataContract serialization keep object identity. An object
    /// reached twice in one graph, such as a parent at the far end of a navigation property, is
    /// written once and referenced after that.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ProductQuantityDiscount")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [Serializable()]
    public class ProductQuantityDiscount : BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new ProductQuantityDiscount object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="percentage">Initial value of the Percentage property.</param>
        /// <param name="quantityFrom">Initial value of the QuantityFrom property.</param>
        /// <param name="quantityTo">Initial value of the QuantityTo property.</param>
        /// <param name="description">Initial value of the Description property.</param>
        /// <param name="subsystem">Initial value of the Subsystem property.</param>
        /// <param name="productClassCode">Initial value of the ProductClassCode property.</param>
        /// <param name="productIds">Initial value of the ProductIds property.</param>
        /// <param name="activeFlag">Initial value of the ActiveFlag property.</param>
        /// <param name="canDisplayOnline">Initial value of the CanDisplayOnline property.</param>
        public static ProductQuantityDiscount CreateProductQuantityDiscount(global::System.String internalKey, global::System.String navigationKey, global::System.Decimal percentage, global::System.Int64 quantityFrom, global::System.Int64 quantityTo, global::System.String description, global::System.String subsystem, global::System.String productClassCode, global::System.String productIds, global::System.Boolean activeFlag, global::System.Boolean canDisplayOnline)
        {
            // Each assignment below goes through the public setter. The backing fields start null,
            // so every non-null argument passes the inequality check and raises a changing/changed
            // pair. A null internalKey does not throw here: the field already holds null, so the
            // check skips SetValidValue and the key simply stays null.
            ProductQuantityDiscount productQuantityDiscount = new ProductQuantityDiscount();
            productQuantityDiscount.InternalKey = internalKey;
            productQuantityDiscount.NavigationKey = navigationKey;
            // The non-nullable decimal converts implicitly to Nullable<decimal>. An object made by
            // this factory therefore never starts with a null Percentage, QuantityFrom,
            // QuantityTo, ActiveFlag or CanDisplayOnline, though each property accepts null
            // afterwards.
            productQuantityDiscount.Percentage = percentage;
            // Both bounds are stored exactly as given and nothing compares them; a call with
            // quantityFrom 10 and quantityTo 5 yields QuantityFrom 10 and QuantityTo 5.
            productQuantityDiscount.QuantityFrom = quantityFrom;
            productQuantityDiscount.QuantityTo = quantityTo;
            productQuantityDiscount.Description = description;
            productQuantityDiscount.Subsystem = subsystem;
            productQuantityDiscount.ProductClassCode = productClassCode;
            // ProductIds is one string stored unparsed; any list format inside it is left to the
            // code that reads it.
            productQuantityDiscount.ProductIds = productIds;
            productQuantityDiscount.ActiveFlag = activeFlag;
            productQuantityDiscount.CanDisplayOnline = canDisplayOnline;
            // The new object belongs to no context and both navigation references are empty until
            // a caller sets MeetingQuantityDiscounts or QuantityDiscounts.
            return productQuantityDiscount;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// The entity key (EntityKeyProperty=true) and the only scalar declared non-nullable; EF
        /// identifies the object by this value.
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
                // String != compares content, so assigning an equal string raises no notifications
                // and leaves the entity unmodified; changing "A" to another string holding "A" is
                // a no-op.
                if (_InternalKey != value)
                {
                    // The changing report comes before the write and the changed report after it,
                    // giving the change tracker the value on both sides of the assignment.
                    this.ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue throw a ConstraintException for null.
                    // Because the inequality check runs first, null only gets this far when the
                    // current key is non-null.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing field; a write straight to it bypasses both the notifications and the null
        /// validation.
        /// </summary>
        private global::System.String _InternalKey;
    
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
                    this.ReportPropertyChanging("NavigationKey");
                    // Passing true lets null through, matching IsNullable=true on the attribute;
                    // any other string is stored unchanged.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// Nullable decimal with no range check here; values such as 150 or -5 are stored as given.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> Percentage
        {
            get
            {
                return _Percentage;
            }
            set
            {
                // For Nullable<decimal>, != is lifted: null against null counts as equal and skips
                // the setter, while null against 0 counts as different and notifies. Clearing the
                // value and zeroing it are therefore distinct changes.
                if (_Percentage != value)
                {
                    this.ReportPropertyChanging("Percentage");
                    // The value-type overload of SetValidValue takes no nullability flag and
                    // returns the value it is given, so null is accepted.
                    _Percentage = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("Percentage");
                }
            }
        }
        private Nullable<global::System.Decimal> _Percentage;
    
        /// <summary>
        /// Lower bound of the quantity range as a nullable 64-bit integer; null and negative values
        /// are both accepted.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> QuantityFrom
        {
            get
            {
                return _QuantityFrom;
            }
            set
            {
                if (_QuantityFrom != value)
                {
                    this.ReportPropertyChanging("QuantityFrom");
                    _QuantityFrom = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("QuantityFrom");
                }
            }
        }
        private Nullable<global::System.Int64> _QuantityFrom;
    
        /// <summary>
        /// The two bound setters are independent. Moving a range from 1–10 to 20–30 passes through
        /// 20–10 if QuantityFrom is set first, or 1–30 if QuantityTo is, and each step raises its
        /// own notification pair.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> QuantityTo
        {
            get
            {
                return _QuantityTo;
            }
            set
            {
                if (_QuantityTo != value)
                {
                    this.ReportPropertyChanging("QuantityTo");
                    _QuantityTo = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("QuantityTo");
                }
            }
        }
        private Nullable<global::System.Int64> _QuantityTo;
    
        /// <summary>
        /// Plain nullable string stored as given; changing it affects nothing else on the entity.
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
                    this.ReportPropertyChanging("Description");
                    _Description = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Description");
                }
            }
        }
        private global::System.String _Description;
    
        /// <summary>
        /// An empty string and null are different values to the != check, so switching between them
        /// raises notifications and marks a change.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    this.ReportPropertyChanging("Subsystem");
                    _Subsystem = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Subsystem");
                }
            }
        }
        private global::System.String _Subsystem;
    
        /// <summary>
        /// Nullable string stored as given; nothing here relates it to ProductIds.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ProductClassCode
        {
            get
            {
                return _ProductClassCode;
            }
            set
            {
                if (_ProductClassCode != value)
                {
                    this.ReportPropertyChanging("ProductClassCode");
                    _ProductClassCode = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ProductClassCode");
                }
            }
        }
        private global::System.String _ProductClassCode;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ProductIds
        {
            get
            {
                return _ProductIds;
            }
            set
            {
                // Content comparison, as for the other strings; reassigning the same list text is
                // a no-op.
                if (_ProductIds != value)
                {
                    this.ReportPropertyChanging("ProductIds");
                    _ProductIds = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ProductIds");
                }
            }
        }
        private global::System.String _ProductIds;
    
        /// <summary>
        /// Three-state: true, false or null. Nothing here maps null to false, so readers must
        /// decide how null is treated.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    this.ReportPropertyChanging("ActiveFlag");
                    _ActiveFlag = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ActiveFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _ActiveFlag;
    
        /// <summary>
        /// No setter here ties this flag to ActiveFlag, so an entity with ActiveFlag false may
        /// still hold true here.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> CanDisplayOnline
        {
            get
            {
                return _CanDisplayOnline;
            }
            set
            {
                if (_CanDisplayOnline != value)
                {
                    this.ReportPropertyChanging("CanDisplayOnline");
                    _CanDisplayOnline = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("CanDisplayOnline");
                }
            }
        }
        private Nullable<global::System.Boolean> _CanDisplayOnline;

        #endregion

    
        #region Navigation Properties
    
        /// <summary>
        /// XmlIgnore and SoapIgnore keep XmlSerializer and SOAP formatting from following this link
        /// to the parent. DataMember keeps it in DataContract serialization, where IsReference=true
        /// handles the cycle.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingDetailOutputMeetingQuantityDiscountsToProductQuantityDiscount", "GetMeetingDetailOutput")]
        [DataMemberAttribute()]
        public GetMeetingDetailOutput MeetingQuantityDiscounts
        {
            get
            {
                // Looks up the single-valued reference by the qualified association name and the
                // far end's role name. Value is null when no parent is attached or loaded.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutputMeetingQuantityDiscountsToProductQuantityDiscount", "GetMeetingDetailOutput").Value;
            }
            // Assigning Value adds or replaces the link in the relationship graph, and assigning
            // null removes it; the lookup is the same as in the getter.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutputMeetingQuantityDiscountsToProductQuantityDiscount", "GetMeetingDetailOutput").Value = value;
            }
        }
        /// <summary>
        /// Exposes the EntityReference itself for operations the plain property lacks, such as Load
        /// or IsLoaded; Browsable(false) hides it from designers and property grids.
        /// </summary>
        [global::System.ComponentModel.BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<GetMeetingDetailOutput> MeetingQuantityDiscountsReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutputMeetingQuantityDiscountsToProductQuantityDiscount", "GetMeetingDetailOutput");
            }
            set
            {
                // A null assignment is ignored rather than clearing the link. A non-null
                // reference, such as one produced by deserialization, is attached under the same
                // association and role names through InitializeRelatedReference.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutputMeetingQuantityDiscountsToProductQuantityDiscount", "GetMeetingDetailOutput", value);
                }
            }
        }
    
        /// <summary>
        /// A second parent link, to ProductListingDetailOutput through its own association. It is
        /// managed separately from MeetingQuantityDiscounts, so an entity may have either parent,
        /// both or neither.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ProductListingDetailOutputQuantityDiscountsToProductQuantityDiscount", "ProductListingDetailOutput")]
        [DataMemberAttribute()]
        public ProductListingDetailOutput QuantityDiscounts
        {
            get
            {
                // The string here is the attribute's relationship name with the model namespace in
                // front. If either the name or the role "ProductListingDetailOutput" drifts from
                // the model, the failure only shows at run time when the lookup runs.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputQuantityDiscountsToProductQuantityDiscount", "ProductListingDetailOutput").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputQuantityDiscountsToProductQuantityDiscount", "ProductListingDetailOutput").Value = value;
            }
        }
        /// <summary>
        /// Reference object for the ProductListingDetailOutput link, with the same use as
        /// MeetingQuantityDiscountsReference.
        /// </summary>
        [global::System.ComponentModel.BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<ProductListingDetailOutput> QuantityDiscountsReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputQuantityDiscountsToProductQuantityDiscount", "ProductListingDetailOutput");
            }
            set
            {
                // Null is skipped here too, so this property can attach a reference but never
                // detach one; detaching goes through QuantityDiscounts = null.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputQuantityDiscountsToProductQuantityDiscount", "ProductListingDetailOutput", value);
                }
            }
        }

        #endregion

    }
    
    /// <summary>
    /// Entity mapped to the model type ProductRelatedCustomer, keyed by InternalKey. It follows the
    /// same scalar-setter and navigation patterns as ProductQuantityDiscount, with three
    /// independent parent links instead of two.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ProductRelatedCustomer")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [Serializable()]
    public class ProductRelatedCustomer : BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new ProductRelatedCustomer object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="masterCustomerID">Initial value of the MasterCustomerID property.</param>
        /// <param name="subCustomerID">Initial value of the SubCustomerID property.</param>
        /// <param name="relationshipType">Initial value of the RelationshipType property.</param>
        /// <param name="customerName">Initial value of the CustomerName property.</param>
        /// <param name="showBiographyInfo">Initial value of the ShowBiographyInfo property.</param>
        /// <param name="productID">Initial value of the ProductID property.</param>
        /// <param name="isSpeaker">Initial value of the IsSpeaker property.</param>
        /// <param name="isGuestSpeaker">Initial value of the IsGuestSpeaker property.</param>
        public static ProductRelatedCustomer CreateProductRelatedCustomer(global::System.String internalKey, global::System.String navigationKey, global::System.String masterCustomerID, global::System.Int16 subCustomerID, global::System.String relationshipType, global::System.String customerName, global::System.Boolean showBiographyInfo, global::System.Int64 productID, global::System.Boolean isSpeaker, global::System.Boolean isGuestSpeaker)
        {
            // As in the other factory, every argument passes through its setter. Non-null values
            // always notify on the fresh object. A null navigationKey, masterCustomerID,
            // relationshipType or customerName is skipped by the inequality check, since the field
            // already holds null.
            ProductRelatedCustomer productRelatedCustomer = new ProductRelatedCustomer();
            productRelatedCustomer.InternalKey = internalKey;
            productRelatedCustomer.NavigationKey = navigationKey;
            productRelatedCustomer.MasterCustomerID = masterCustomerID;
            // subCustomerID is a non-nullable Int16, so a caller holding an int must cast it. A
            // value outside -32768 to 32767 then wraps or throws at that cast, depending on
            // checked context, before this method runs.
            productRelatedCustomer.SubCustomerID = subCustomerID;
            productRelatedCustomer.RelationshipType = relationshipType;
            productRelatedCustomer.CustomerName = customerName;
            productRelatedCustomer.ShowBiographyInfo = showBiographyInfo;
            // The Int64 and Boolean arguments widen to their nullable property types, so these
            // four properties start non-null.
            productRelatedCustomer.ProductID = productID;
            productRelatedCustomer.IsSpeaker = isSpeaker;
            productRelatedCustomer.IsGuestSpeaker = isGuestSpeaker;
            return productRelatedCustomer;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// Entity key for this type, with the same null rules as
        /// ProductQuantityDiscount.InternalKey.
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
                if (_InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    // For example, setting "K1" and then null throws a ConstraintException, while
                    // setting null on a fresh object is skipped by the check above.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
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
                    this.ReportPropertyChanging("NavigationKey");
                    // Nullable string; true lets null through and the value is stored unchanged.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// Customer identifier kept as a string, while SubCustomerID is a nullable Int16. The two
        /// are set separately and nothing here requires both to be present.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    this.ReportPropertyChanging("MasterCustomerID");
                    _MasterCustomerID = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("MasterCustomerID");
                }
            }
        }
        private global::System.String _MasterCustomerID;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int16> SubCustomerID
        {
            get
            {
                return _SubCustomerID;
            }
            set
            {
                // Lifted comparison on Nullable<short>: 0 to null and null to 0 both notify, while
                // 5 to 5 does not.
                if (_SubCustomerID != value)
                {
                    this.ReportPropertyChanging("SubCustomerID");
                    _SubCustomerID = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SubCustomerID");
                }
            }
        }
        private Nullable<global::System.Int16> _SubCustomerID;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String RelationshipType
        {
            get
            {
                return _RelationshipType;
            }
            set
            {
                // Nullable string stored unparsed; no set of allowed values is enforced here.
                if (_RelationshipType != value)
                {
                    this.ReportPropertyChanging("RelationshipType");
                    _RelationshipType = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("RelationshipType");
                }
            }
        }
        private global::System.String _RelationshipType;
    
        /// <summary>
        /// Stored as given; it is not derived from MasterCustomerID or SubCustomerID here.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CustomerName
        {
            get
            {
                return _CustomerName;
            }
            set
            {
                if (_CustomerName != value)
                {
                    this.ReportPropertyChanging("CustomerName");
                    _CustomerName = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("CustomerName");
                }
            }
        }
        private global::System.String _CustomerName;
    
        /// <summary>
        /// Three-state flag; null stays null and is not turned into false.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> ShowBiographyInfo
        {
            get
            {
                return _ShowBiographyInfo;
            }
            set
            {
                if (_ShowBiographyInfo != value)
                {
                    this.ReportPropertyChanging("ShowBiographyInfo");
                    _ShowBiographyInfo = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ShowBiographyInfo");
                }
            }
        }
        private Nullable<global::System.Boolean> _ShowBiographyInfo;
    
        /// <summary>
        /// Scalar held only as a nullable 64-bit value. It is not tied to any navigation property
        /// here, so changing it leaves the parent links below untouched.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> ProductID
        {
            get
            {
                return _ProductID;
            }
            set
            {
                if (_ProductID != value)
                {
                    this.ReportPropertyChanging("ProductID");
                    _ProductID = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ProductID");
                }
            }
        }
        private Nullable<global::System.Int64> _ProductID;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> IsSpeaker
        {
            get
            {
                return _IsSpeaker;
            }
            set
            {
                if (_IsSpeaker != value)
                {
                    this.ReportPropertyChanging("IsSpeaker");
                    _IsSpeaker = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("IsSpeaker");
                }
            }
        }
        private Nullable<global::System.Boolean> _IsSpeaker;
    
        /// <summary>
        /// No rule here links IsSpeaker and IsGuestSpeaker; both may be true, both false, or either
        /// null.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> IsGuestSpeaker
        {
            get
            {
                return _IsGuestSpeaker;
            }
            set
            {
                if (_IsGuestSpeaker != value)
                {
                    this.ReportPropertyChanging("IsGuestSpeaker");
                    _IsGuestSpeaker = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("IsGuestSpeaker");
                }
            }
        }
        private Nullable<global::System.Boolean> _IsGuestSpeaker;

        #endregion

    
        #region Navigation Properties
    
        /// <summary>
        /// First of three independent parent links, each through its own association. An entity may
        /// be linked to a GetMeetingDetailOutput, an MtgRegCustomerSessionProduct and a
        /// ProductListingDetailOutput at once, or to none.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingDetailOutputRelatedCustomersToProductRelatedCustomer", "GetMeetingDetailOutput")]
        [DataMemberAttribute()]
        public GetMeetingDetailOutput RelatedCustomers
        {
            get
            {
                // Value holds only what the reference currently contains; it is null for a new
                // object or when the parent has not been attached or loaded.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutputRelatedCustomersToProductRelatedCustomer", "GetMeetingDetailOutput").Value;
            }
            // Setting a parent replaces any earlier one on this association, and null removes the
            // link.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutputRelatedCustomersToProductRelatedCustomer", "GetMeetingDetailOutput").Value = value;
            }
        }
        [global::System.ComponentModel.BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<GetMeetingDetailOutput> RelatedCustomersReference
        {
            get
            {
                // Returns the same EntityReference instance the RelatedCustomers getter reads
                // Value from, so both views stay in step.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutputRelatedCustomersToProductRelatedCustomer", "GetMeetingDetailOutput");
            }
            set
            {
                // Only non-null references are attached; assigning null leaves the current link as
                // it is.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutputRelatedCustomersToProductRelatedCustomer", "GetMeetingDetailOutput", value);
                }
            }
        }
    
        /// <summary>
        /// Link to an MtgRegCustomerSessionProduct under its own association; as with the other
        /// links, XML and SOAP serialization skip it and DataContract serialization includes it.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MtgRegCustomerSessionProductMtgRelatedCustomersToProductRelatedCustomer", "MtgRegCustomerSessionProduct")]
        [DataMemberAttribute()]
        public MtgRegCustomerSessionProduct MtgRelatedCustomers
        {
            get
            {
                // The role name passed here, "MtgRegCustomerSessionProduct", names the far end of
                // the association and must match the model's role.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerSessionProduct>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerSessionProductMtgRelatedCustomersToProductRelatedCustomer", "MtgRegCustomerSessionProduct").Value;
            }
            // Assignment goes through the reference's Value, so it changes the relationship graph
            // rather than any field of this class.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerSessionProduct>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerSessionProductMtgRelatedCustomersToProductRelatedCustomer", "MtgRegCustomerSessionProduct").Value = value;
            }
        }
        [global::System.ComponentModel.BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<MtgRegCustomerSessionProduct> MtgRelatedCustomersReference
        {
            get
            {
                // Reference object for the MtgRegCustomerSessionProduct link, for operations such
                // as Load or IsLoaded.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerSessionProduct>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerSessionProductMtgRelatedCustomersToProductRelatedCustomer", "MtgRegCustomerSessionProduct");
            }
            set
            {
                // Attaches an externally created reference; a null value is ignored, so this
                // setter cannot clear the link.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MtgRegCustomerSessionProduct>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerSessionProductMtgRelatedCustomersToProductRelatedCustomer", "MtgRegCustomerSessionProduct", value);
                }
            }
        }
    
        /// <summary>
        /// Link to a ProductListingDetailOutput, separate from the GetMeetingDetailOutput and
        /// MtgRegCustomerSessionProduct links above.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ProductListingDetailOutputLinkedCustomersToProductRelatedCustomer", "ProductListingDetailOutput")]
        [DataMemberAttribute()]
        public ProductListingDetailOutput LinkedCustomers
        {
            get
            {
                // Same lookup pattern as the other navigation getters; null when nothing is linked
                // on this association.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputLinkedCustomersToProductRelatedCustomer", "ProductListingDetailOutput").Value;
            }
            // Replaces or removes the ProductListingDetailOutput link; the other two parent links
            // are unaffected.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputLinkedCustomersToProductRelatedCustomer", "ProductListingDetailOutput").Value = value;
            }
        }
        [global::System.ComponentModel.BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<ProductListingDetailOutput> LinkedCustomersReference
        {
            get
            {
                // Returns the reference object itself; Browsable(false) on the property keeps it
                // out of designers and property grids.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputLinkedCustomersToProductRelatedCustomer", "ProductListingDetailOutput");
            }
            set
            {
                // Null is skipped and a non-null reference is attached under this association's
                // names; clearing the link goes through LinkedCustomers = null.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputLinkedCustomersToProductRelatedCustomer", "ProductListingDetailOutput", value);
                }
            }
        }

        #endregion

    }
}
