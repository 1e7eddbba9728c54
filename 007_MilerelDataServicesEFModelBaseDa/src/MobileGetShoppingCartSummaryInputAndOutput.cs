/*
 * Defines the request and response entities for a shopping-cart summary. The input identifies a
 * cart by a string customer id, an int? sub-customer id and an int? cart session id, along with
 * two bool? options; the output holds an operationResult flag and a collection of
 * MobileShoppingCartItem entities kept by the relationship manager. Each class's factory routes
 * its arguments through the property setters. Every setter skips equal values, reports the change
 * around the write, and validates through StructuralObject.SetValidValue, with InternalKey the
 * only property that may not be null. The output collection is looked up by a relationship name
 * that must match its navigation attribute.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel {
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileGetShoppingCartSummaryInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class MobileGetShoppingCartSummaryInput : Milerel.DataServices.Common.Interfaces.BusinessEntity {
        /// <summary>
        /// Create a new MobileGetShoppingCartSummaryInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="IsWishList">Initial value of the IsWishList property.</param>
        /// <param name="IncludeSubProducts">Initial value of the IncludeSubProducts property.</param>
        /// <param name="CartSessionId">Initial value of the CartSessionId property.</param>
        public static MobileGetShoppingCartSummaryInput CreateMobileGetShoppingCartSummaryInput(string InternalKey, string NavigationKey, string MasterCustomerId, global::System.Int32 SubCustomerId, global::System.Boolean IsWishList, global::System.Boolean IncludeSubProducts, global::System.Int32 CartSessionId) {
            // Because the setters run in this order, an invalid InternalKey throws before any
            // other property is assigned.
            MobileGetShoppingCartSummaryInput mobileGetShoppingCartSummaryInput = new MobileGetShoppingCartSummaryInput();
            mobileGetShoppingCartSummaryInput.InternalKey = InternalKey;
            mobileGetShoppingCartSummaryInput.NavigationKey = NavigationKey;
            // MasterCustomerId is a string while SubCustomerId is an int, so a customer is
            // identified by a pair of values of different types; passing null for MasterCustomerId
            // is allowed.
            mobileGetShoppingCartSummaryInput.MasterCustomerId = MasterCustomerId;
            // The int argument becomes int?; passing 0 stores a non-null 0, which a later null
            // assignment treats as a change.
            mobileGetShoppingCartSummaryInput.SubCustomerId = SubCustomerId;
            // IsWishList and IncludeSubProducts are set from plain bools here, so both always have
            // a value on an object made by this factory.
            mobileGetShoppingCartSummaryInput.IsWishList = IsWishList;
            mobileGetShoppingCartSummaryInput.IncludeSubProducts = IncludeSubProducts;
            mobileGetShoppingCartSummaryInput.CartSessionId = CartSessionId;
            return mobileGetShoppingCartSummaryInput;
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public string InternalKey {
            get {
                return this._InternalKey;
            }
            set {
                // The string comparison is by content, so resetting the same key raises nothing.
                if ((this._InternalKey != value)) {
                    this.ReportPropertyChanging("InternalKey");
                    // A null here throws a ConstraintException, because the key property is
                    // declared IsNullable=false.
                    this._InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        private string _InternalKey;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string NavigationKey {
            get {
                return this._NavigationKey;
            }
            set {
                if ((this._NavigationKey != value)) {
                    this.ReportPropertyChanging("NavigationKey");
                    this._NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private string _NavigationKey;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string MasterCustomerId {
            get {
                return this._MasterCustomerId;
            }
            set {
                if ((this._MasterCustomerId != value)) {
                    this.ReportPropertyChanging("MasterCustomerId");
                    // With true as the flag, SetValidValue accepts null, so MasterCustomerId can
                    // be cleared.
                    this._MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        private string _MasterCustomerId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> SubCustomerId {
            get {
                return this._SubCustomerId;
            }
            set {
                // Lifted int? comparison: null against null is skipped, and any number against
                // null is reported.
                if ((this._SubCustomerId != value)) {
                    this.ReportPropertyChanging("SubCustomerId");
                    this._SubCustomerId = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        private Nullable<global::System.Int32> _SubCustomerId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> IsWishList {
            get {
                return this._IsWishList;
            }
            set {
                // IsWishList is stored as given; nothing here checks it against the other options.
                if ((this._IsWishList != value)) {
                    this.ReportPropertyChanging("IsWishList");
                    this._IsWishList = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("IsWishList");
                }
            }
        }
        private Nullable<global::System.Boolean> _IsWishList;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> IncludeSubProducts {
            get {
                return this._IncludeSubProducts;
            }
            set {
                if ((this._IncludeSubProducts != value)) {
                    this.ReportPropertyChanging("IncludeSubProducts");
                    this._IncludeSubProducts = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("IncludeSubProducts");
                }
            }
        }
        private Nullable<global::System.Boolean> _IncludeSubProducts;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> CartSessionId {
            get {
                return this._CartSessionId;
            }
            set {
                // CartSessionId is not checked against SubCustomerId or MasterCustomerId; any
                // Int32 value or null is kept.
                if ((this._CartSessionId != value)) {
                    this.ReportPropertyChanging("CartSessionId");
                    this._CartSessionId = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("CartSessionId");
                }
            }
        }
        private Nullable<global::System.Int32> _CartSessionId;
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileGetShoppingCartSummaryOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class MobileGetShoppingCartSummaryOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity {
        /// <summary>
        /// Create a new MobileGetShoppingCartSummaryOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static MobileGetShoppingCartSummaryOutput CreateMobileGetShoppingCartSummaryOutput(string InternalKey, string NavigationKey, global::System.Boolean operationResult) {
            // Only InternalKey, NavigationKey and operationResult are taken here; the
            // ShoppingCartItems collection is not filled by the factory and is reached later
            // through its property.
            MobileGetShoppingCartSummaryOutput mobileGetShoppingCartSummaryOutput = new MobileGetShoppingCartSummaryOutput();
            mobileGetShoppingCartSummaryOutput.InternalKey = InternalKey;
            mobileGetShoppingCartSummaryOutput.NavigationKey = NavigationKey;
            // The bool argument makes operationResult non-null on an object made by the factory.
            mobileGetShoppingCartSummaryOutput.operationResult = operationResult;
            return mobileGetShoppingCartSummaryOutput;
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public string InternalKey {
            get {
                return this._InternalKey;
            }
            set {
                // The key setter runs the usual sequence: skip if equal, report changing, validate
                // and store, report changed.
                if ((this._InternalKey != value)) {
                    this.ReportPropertyChanging("InternalKey");
                    this._InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        private string _InternalKey;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string NavigationKey {
            get {
                return this._NavigationKey;
            }
            set {
                // The true flag allows NavigationKey to be null.
                if ((this._NavigationKey != value)) {
                    this.ReportPropertyChanging("NavigationKey");
                    this._NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private string _NavigationKey;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> operationResult {
            get {
                return this._operationResult;
            }
            set {
                // A switch from null to true counts as a change and is reported; true to true is
                // skipped.
                if ((this._operationResult != value)) {
                    this.ReportPropertyChanging("operationResult");
                    this._operationResult = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("operationResult");
                }
            }
        }
        private Nullable<global::System.Boolean> _operationResult;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetShoppingCartSummaryOutputShoppingCartItemsToMobileShoppingCartItem" +
            "", "MobileShoppingCartItem")]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [XmlArray("ShoppingCartItems")]
        [XmlArrayItem(ElementName="MobileShoppingCartItem", Type=typeof(Milerel.DataServices.EF.Model.Base.DataModel.MobileShoppingCartItem))]
        public EntityCollection<MobileShoppingCartItem> ShoppingCartItems {
            get {
                // The two literals join into the name given in the navigation attribute, and
                // MobileShoppingCartItem is the role name; both must match for the relationship
                // manager to find the collection.
                return ((IEntityWithRelationships)(this)).RelationshipManager.GetRelatedCollection<Milerel.DataServices.EF.Model.Base.DataModel.MobileShoppingCartItem>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetShoppingCartSummaryOut" +
                        "putShoppingCartItemsToMobileShoppingCartItem", "MobileShoppingCartItem");
            }
            set {
                // A null assignment is ignored, so ShoppingCartItems can never be set to null
                // through this property; a non-null collection is attached through
                // InitializeRelatedCollection.
                if ((value != null)) {
                    ((IEntityWithRelationships)(this)).RelationshipManager.InitializeRelatedCollection<Milerel.DataServices.EF.Model.Base.DataModel.MobileShoppingCartItem>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetShoppingCartSummaryOut" +
                            "putShoppingCartItemsToMobileShoppingCartItem", "MobileShoppingCartItem", value);
                }
            }
        }
    }
}
