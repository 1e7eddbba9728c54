/*
 * Defines four entity classes: a renewal special-interest-group line, a renewal sub-product item,
 * and the input and output of a receipt reversal. Each keeps its scalar values in private fields
 * behind setters that follow one fixed sequence. The setter returns early when the value is
 * unchanged; otherwise it calls a partial before-hook, reports the change as starting, validates
 * and stores the value, reports the change as done, and calls a partial after-hook. Each factory
 * method builds an instance by running these setters in turn. The first two classes also link to
 * parent entities through relationship-manager references, looked up by association name and role
 * name.
 */
using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.Base.DataModel {

    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="RenewalSpecialInterestGroup")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class RenewalSpecialInterestGroup : Milerel.DataServices.Common.Interfaces.BusinessEntity {
        #region Factory Method
        
        /// <summary>
        /// Create a new RenewalSpecialInterestGroup object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="productName">Initial value of the ProductName property.</param>
        /// <param name="price">Initial value of the Price property.</param>
        /// <param name="priceFormatted">Initial value of the PriceFormatted property.</param>
        /// <param name="productId">Initial value of the ProductId property.</param>
        /// <param name="orderLineNumber">Initial value of the OrderLineNumber property.</param>
        public static RenewalSpecialInterestGroup CreateRenewalSpecialInterestGroup(global::System.String internalKey, global::System.String navigationKey, global::System.String productName, global::System.Decimal price, global::System.String priceFormatted, global::System.Int64 productId, global::System.Int32 orderLineNumber) {
            // The factory takes price, product id and line number as non-nullable values, so an
            // instance built here always has values in those three nullable properties; null can
            // only be set on them later through their setters.
            RenewalSpecialInterestGroup renewalSpecialInterestGroup = new RenewalSpecialInterestGroup();
            // The key is set through the property, so the full setter runs. A null internalKey on
            // a fresh instance equals the field's null default, so the unchanged check skips
            // SetValidValue and no null error is raised here.
            renewalSpecialInterestGroup.InternalKey = internalKey;
            renewalSpecialInterestGroup.NavigationKey = navigationKey;
            renewalSpecialInterestGroup.ProductName = productName;
            renewalSpecialInterestGroup.Price = price;
            renewalSpecialInterestGroup.PriceFormatted = priceFormatted;
            renewalSpecialInterestGroup.ProductId = productId;
            // The steps are independent, so the order of these assignments does not matter; each
            // one fires its own change notifications on the new instance.
            renewalSpecialInterestGroup.OrderLineNumber = orderLineNumber;
            return renewalSpecialInterestGroup;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey {
            get {
                return _InternalKey;
            }
            set {
                // String inequality compares by value. Writing "A1" over a stored "A1" therefore
                // skips the hooks, the notifications and the validation entirely.
                if (_InternalKey != value) {
                    // This is a partial hook. With no body declared, the call does nothing; when a
                    // body exists, it sees the incoming value while the field still holds the old
                    // one.
                    InternalKeyChanging(value);
                    // Changing is reported before the write and Changed after it, so listeners see
                    // the old value first and the new value second. The assignment must stay
                    // between the two calls.
                    ReportPropertyChanging("InternalKey");
                    // SetValidValue with false throws on null, so a stored key cannot be reset to
                    // null. The throw comes after ReportPropertyChanging has run, so neither
                    // ReportPropertyChanged nor the after-hook runs in that case.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    InternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// The field starts as null and keeps that value until a non-null key is written.
        /// </summary>
        private global::System.String _InternalKey;
        partial void InternalKeyChanging(global::System.String value);
        partial void InternalKeyChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String NavigationKey {
            get {
                return _NavigationKey;
            }
            set {
                if (_NavigationKey != value) {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Passing true to SetValidValue accepts null, so the navigation key can be
                    // cleared, unlike the entity key.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ProductName {
            get {
                return _ProductName;
            }
            set {
                if (_ProductName != value) {
                    OnProductNameChanging(value);
                    ReportPropertyChanging("ProductName");
                    // With nullability allowed, the string passes through unchanged; an empty
                    // string is stored like any other value.
                    _ProductName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductName");
                    OnProductNameChanged();
                }
            }
        }
        private global::System.String _ProductName;
        partial void OnProductNameChanging(global::System.String value);
        partial void OnProductNameChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> Price {
            get {
                return _Price;
            }
            set {
                // Nullable inequality compares HasValue and then the value. With Price null,
                // writing 0m counts as a change. Decimal equality ignores scale, so writing 1.00m
                // over a stored 1.0m counts as equal and leaves 1.0m in place.
                if (_Price != value) {
                    OnPriceChanging(value);
                    ReportPropertyChanging("Price");
                    // The Nullable<decimal> overload applies no null check, so null and any
                    // decimal are stored as given.
                    _Price = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Price");
                    OnPriceChanged();
                }
            }
        }
        /// <summary>
        /// The field is null on a new instance; the factory always replaces it with the given
        /// price.
        /// </summary>
        private Nullable<global::System.Decimal> _Price;
        partial void OnPriceChanging(Nullable<global::System.Decimal> value);
        partial void OnPriceChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String PriceFormatted {
            get {
                return _PriceFormatted;
            }
            set {
                if (_PriceFormatted != value) {
                    OnPriceFormattedChanging(value);
                    ReportPropertyChanging("PriceFormatted");
                    // PriceFormatted is stored on its own and is not derived from Price. Changing
                    // Price leaves this text as it was, so both must be set to keep them in step.
                    _PriceFormatted = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PriceFormatted");
                    OnPriceFormattedChanged();
                }
            }
        }
        private global::System.String _PriceFormatted;
        partial void OnPriceFormattedChanging(global::System.String value);
        partial void OnPriceFormattedChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> ProductId {
            get {
                return _ProductId;
            }
            set {
                // A null ProductId compared with 5 counts as a change; 5 compared with 5 does not,
                // and nothing fires.
                if (_ProductId != value) {
                    OnProductIdChanging(value);
                    ReportPropertyChanging("ProductId");
                    _ProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductId");
                    OnProductIdChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _ProductId;
        partial void OnProductIdChanging(Nullable<global::System.Int64> value);
        partial void OnProductIdChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> OrderLineNumber {
            get {
                return _OrderLineNumber;
            }
            set {
                if (_OrderLineNumber != value) {
                    OnOrderLineNumberChanging(value);
                    ReportPropertyChanging("OrderLineNumber");
                    // No range check is applied, so zero and negative line numbers are stored as
                    // given.
                    _OrderLineNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderLineNumber");
                    OnOrderLineNumberChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _OrderLineNumber;
        partial void OnOrderLineNumberChanging(Nullable<global::System.Int32> value);
        partial void OnOrderLineNumberChanged();

        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "RenewalOutputSpecialInterestGroupsToRenewalSpecialInterestGroup", "RenewalOutput")]
        [System.Xml.Serialization.XmlIgnore]
        [SoapIgnore()]
        [DataMemberAttribute()]
        public RenewalOutput SpecialInterestGroups {
            get {
                // The getter fetches the EntityReference named by the full association name and
                // the target role, then returns its Value. It returns null when no RenewalOutput
                // is linked. These strings must match the model exactly; a mismatch shows up only
                // when the call runs.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<RenewalOutput>("Milerel.DataServices.EF.Model.Base.DataModel.RenewalOutputSpecialInterestGroupsToRenewalSpecialInterestGroup", "RenewalOutput").Value;
            }
            // Assigning Value replaces the linked RenewalOutput, and assigning null removes the
            // link. XmlIgnore and SoapIgnore keep this object graph out of XML and SOAP output,
            // while DataMember still includes it.
            set {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<RenewalOutput>("Milerel.DataServices.EF.Model.Base.DataModel.RenewalOutputSpecialInterestGroupsToRenewalSpecialInterestGroup", "RenewalOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<RenewalOutput> SpecialInterestGroupsReference {
            get {
                // This returns the reference object itself, rather than its Value, so callers can
                // reach members such as Load, IsLoaded and EntityKey.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<RenewalOutput>("Milerel.DataServices.EF.Model.Base.DataModel.RenewalOutputSpecialInterestGroupsToRenewalSpecialInterestGroup", "RenewalOutput");
            }
            set {
                // A null value is ignored, so this setter cannot clear the reference. A non-null
                // reference is adopted as this end of the association through
                // InitializeRelatedReference.
                if ((value != null)) {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<RenewalOutput>("Milerel.DataServices.EF.Model.Base.DataModel.RenewalOutputSpecialInterestGroupsToRenewalSpecialInterestGroup", "RenewalOutput", value);
                }
            }
        }

        #endregion
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="RenewalSubProductItem")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class RenewalSubProductItem : Milerel.DataServices.Common.Interfaces.BusinessEntity {
        #region Factory Method
        
        /// <summary>
        /// Create a new RenewalSubProductItem object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="productId">Initial value of the ProductId property.</param>
        /// <param name="rateStructure">Initial value of the RateStructure property.</param>
        /// <param name="rateCode">Initial value of the RateCode property.</param>
        /// <param name="amount">Initial value of the Amount property.</param>
        /// <param name="removeFlag">Initial value of the RemoveFlag property.</param>
        public static RenewalSubProductItem CreateRenewalSubProductItem(global::System.String internalKey, global::System.String navigationKey, global::System.Int64 productId, global::System.String rateStructure, global::System.String rateCode, global::System.Decimal amount, global::System.Boolean removeFlag) {
            // Amount and RemoveFlag are taken as non-nullable, so an item built here always has a
            // concrete amount and a true or false flag, never null.
            RenewalSubProductItem renewalSubProductItem = new RenewalSubProductItem();
            renewalSubProductItem.InternalKey = internalKey;
            renewalSubProductItem.NavigationKey = navigationKey;
            // The long argument is wrapped into the Nullable<long> property, so the setter
            // compares it against the null default and always stores it.
            renewalSubProductItem.ProductId = productId;
            renewalSubProductItem.RateStructure = rateStructure;
            renewalSubProductItem.RateCode = rateCode;
            renewalSubProductItem.Amount = amount;
            renewalSubProductItem.RemoveFlag = removeFlag;
            return renewalSubProductItem;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey {
            get {
                return _InternalKey;
            }
            set {
                if (_InternalKey != value) {
                    InternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // The same null rule applies as for the other entity keys: writing null over a
                    // non-null key throws after the Changing report.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    InternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        /// <summary>
        /// Each class declares its own partial hooks, so hooks of the same name in different
        /// classes are unrelated.
        /// </summary>
        partial void InternalKeyChanging(global::System.String value);
        partial void InternalKeyChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String NavigationKey {
            get {
                return _NavigationKey;
            }
            set {
                if (_NavigationKey != value) {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Null is accepted here, so clearing NavigationKey goes through the normal
                    // notification sequence.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> ProductId {
            get {
                return _ProductId;
            }
            set {
                if (_ProductId != value) {
                    OnProductIdChanging(value);
                    ReportPropertyChanging("ProductId");
                    _ProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductId");
                    OnProductIdChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _ProductId;
        partial void OnProductIdChanging(Nullable<global::System.Int64> value);
        partial void OnProductIdChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String RateStructure {
            get {
                return _RateStructure;
            }
            set {
                // RateStructure and RateCode are stored independently; nothing here checks that a
                // code belongs to a structure.
                if (_RateStructure != value) {
                    OnRateStructureChanging(value);
                    ReportPropertyChanging("RateStructure");
                    _RateStructure = StructuralObject.SetValidValue(value, true);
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String RateCode {
            get {
                return _RateCode;
            }
            set {
                if (_RateCode != value) {
                    OnRateCodeChanging(value);
                    ReportPropertyChanging("RateCode");
                    // The rate code string is stored as given, with no trimming or case change, so
                    // "ab" and "AB" count as different values.
                    _RateCode = StructuralObject.SetValidValue(value, true);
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> Amount {
            get {
                return _Amount;
            }
            set {
                // With 10m stored, writing 10.00m counts as equal and skips the update, so the
                // stored scale stays at 10. Writing null over 10m counts as a change.
                if (_Amount != value) {
                    OnAmountChanging(value);
                    ReportPropertyChanging("Amount");
                    _Amount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Amount");
                    OnAmountChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _Amount;
        partial void OnAmountChanging(Nullable<global::System.Decimal> value);
        partial void OnAmountChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> RemoveFlag {
            get {
                return _RemoveFlag;
            }
            set {
                // RemoveFlag has three states: null, true and false. Going from null to false
                // counts as a change and fires notifications; false to false does not.
                if (_RemoveFlag != value) {
                    OnRemoveFlagChanging(value);
                    ReportPropertyChanging("RemoveFlag");
                    // The Nullable<bool> overload stores the value unchanged, null included.
                    _RemoveFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RemoveFlag");
                    OnRemoveFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _RemoveFlag;
        partial void OnRemoveFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnRemoveFlagChanged();

        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "UpdateRenewalOrderInputSIGsToRenewalSubProductItem", "UpdateRenewalOrderInput")]
        [System.Xml.Serialization.XmlIgnore]
        [SoapIgnore()]
        [DataMemberAttribute()]
        public UpdateRenewalOrderInput SIGs {
            get {
                // SIGs returns the UpdateRenewalOrderInput linked through the SIGs association, or
                // null when there is none.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<UpdateRenewalOrderInput>("Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalOrderInputSIGsToRenewalSubProductItem", "UpdateRenewalOrderInput").Value;
            }
            set {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<UpdateRenewalOrderInput>("Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalOrderInputSIGsToRenewalSubProductItem", "UpdateRenewalOrderInput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<UpdateRenewalOrderInput> SIGsReference {
            get {
                // This exposes the SIGs reference object itself for loading and key access.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<UpdateRenewalOrderInput>("Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalOrderInputSIGsToRenewalSubProductItem", "UpdateRenewalOrderInput");
            }
            set {
                // A null argument leaves the existing SIGs reference in place.
                if ((value != null)) {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<UpdateRenewalOrderInput>("Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalOrderInputSIGsToRenewalSubProductItem", "UpdateRenewalOrderInput", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "UpdateRenewalOrderInputChaptersToRenewalSubProductItem", "UpdateRenewalOrderInput")]
        [System.Xml.Serialization.XmlIgnore]
        [SoapIgnore()]
        [DataMemberAttribute()]
        public UpdateRenewalOrderInput Chapters {
            get {
                // Chapters uses a different association to the same target type, so the two links
                // are independent. An item can be linked through SIGs, through Chapters, through
                // both, or through neither, and setting one leaves the other untouched.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<UpdateRenewalOrderInput>("Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalOrderInputChaptersToRenewalSubProductItem", "UpdateRenewalOrderInput").Value;
            }
            // Assigning null here removes only the Chapters link; the SIGs link is kept.
            set {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<UpdateRenewalOrderInput>("Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalOrderInputChaptersToRenewalSubProductItem", "UpdateRenewalOrderInput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<UpdateRenewalOrderInput> ChaptersReference {
            get {
                // Like SIGsReference, this returns the reference object, but it is looked up under
                // the Chapters association name.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<UpdateRenewalOrderInput>("Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalOrderInputChaptersToRenewalSubProductItem", "UpdateRenewalOrderInput");
            }
            set {
                // As with SIGsReference, null is skipped rather than clearing the Chapters
                // reference.
                if ((value != null)) {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<UpdateRenewalOrderInput>("Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalOrderInputChaptersToRenewalSubProductItem", "UpdateRenewalOrderInput", value);
                }
            }
        }

        #endregion
    }

    #endregion
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="ReverseReceiptInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class ReverseReceiptInput : Milerel.DataServices.Common.Interfaces.BusinessEntity {
        #region Factory Method
        
        /// <summary>
        /// Create a new ReverseReceiptInput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="receiptNumber">Initial value of the ReceiptNumber property.</param>
        /// <param name="addedOrModifiedBy">Initial value of the AddedOrModifiedBy property.</param>
        public static ReverseReceiptInput CreateReverseReceiptInput(global::System.String internalKey, global::System.String navigationKey, global::System.Int32 receiptNumber, global::System.String addedOrModifiedBy) {
            // The factory takes the receipt number and the user text together with the two keys;
            // the receipt number is a non-nullable int here, and the property is too.
            ReverseReceiptInput reverseReceiptInput = new ReverseReceiptInput();
            reverseReceiptInput.InternalKey = internalKey;
            reverseReceiptInput.NavigationKey = navigationKey;
            // ReceiptNumber defaults to 0, so passing 0 matches the field and skips the
            // notifications; the value read back is still 0.
            reverseReceiptInput.ReceiptNumber = receiptNumber;
            reverseReceiptInput.AddedOrModifiedBy = addedOrModifiedBy;
            return reverseReceiptInput;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey {
            get {
                return _InternalKey;
            }
            set {
                if (_InternalKey != value) {
                    InternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    InternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void InternalKeyChanging(global::System.String value);
        partial void InternalKeyChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String NavigationKey {
            get {
                return _NavigationKey;
            }
            set {
                if (_NavigationKey != value) {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int32 ReceiptNumber {
            get {
                return _ReceiptNumber;
            }
            set {
                // Integer comparison means writing the same receipt number again does nothing.
                // Writing 0 to a new instance also does nothing, because the field already holds
                // 0.
                if (_ReceiptNumber != value) {
                    OnReceiptNumberChanging(value);
                    ReportPropertyChanging("ReceiptNumber");
                    // The int overload returns the value unchanged and applies no range check, so
                    // negative numbers are stored as given.
                    _ReceiptNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ReceiptNumber");
                    OnReceiptNumberChanged();
                }
            }
        }
        /// <summary>
        /// Because this is a plain int starting at 0, a new instance reads 0 before any write, and
        /// an unset number cannot be told apart from receipt 0.
        /// </summary>
        private global::System.Int32 _ReceiptNumber;
        partial void OnReceiptNumberChanging(global::System.Int32 value);
        partial void OnReceiptNumberChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String AddedOrModifiedBy {
            get {
                return _AddedOrModifiedBy;
            }
            set {
                if (_AddedOrModifiedBy != value) {
                    OnAddedOrModifiedByChanging(value);
                    ReportPropertyChanging("AddedOrModifiedBy");
                    // Null is accepted, so the user text can be left empty or cleared.
                    _AddedOrModifiedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedOrModifiedBy");
                    OnAddedOrModifiedByChanged();
                }
            }
        }
        private global::System.String _AddedOrModifiedBy;
        partial void OnAddedOrModifiedByChanging(global::System.String value);
        partial void OnAddedOrModifiedByChanged();

        #endregion
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="ReverseReceiptOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class ReverseReceiptOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity {
        #region Factory Method
        
        /// <summary>
        /// Create a new ReverseReceiptOutput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="result">Initial value of the Result property.</param>
        /// <param name="message">Initial value of the Message property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static ReverseReceiptOutput CreateReverseReceiptOutput(global::System.String internalKey, global::System.String navigationKey, global::System.Boolean result, global::System.String message, global::System.Boolean operationResult) {
            // The factory sets Result and operationResult from two separate booleans and does not
            // relate them, so they can disagree.
            ReverseReceiptOutput reverseReceiptOutput = new ReverseReceiptOutput();
            reverseReceiptOutput.InternalKey = internalKey;
            reverseReceiptOutput.NavigationKey = navigationKey;
            // The bool argument is wrapped into Nullable<bool>. A fresh Result is null, so both
            // true and false count as a change and fire notifications.
            reverseReceiptOutput.Result = result;
            // A null message matches the field's default and so skips the setter's notifications.
            reverseReceiptOutput.Message = message;
            // The property name is lower-case and is used exactly as declared.
            reverseReceiptOutput.operationResult = operationResult;
            return reverseReceiptOutput;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey {
            get {
                return _InternalKey;
            }
            set {
                if (_InternalKey != value) {
                    InternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    InternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void InternalKeyChanging(global::System.String value);
        partial void InternalKeyChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String NavigationKey {
            get {
                return _NavigationKey;
            }
            set {
                if (_NavigationKey != value) {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> Result {
            get {
                return _Result;
            }
            set {
                // Null to false is a change and false to false is not, matching the rule for the
                // other nullable booleans in this file.
                if (_Result != value) {
                    OnResultChanging(value);
                    ReportPropertyChanging("Result");
                    _Result = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Result");
                    OnResultChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _Result;
        partial void OnResultChanging(Nullable<global::System.Boolean> value);
        partial void OnResultChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Message {
            get {
                return _Message;
            }
            set {
                if (_Message != value) {
                    OnMessageChanging(value);
                    ReportPropertyChanging("Message");
                    // Message accepts null, so a later write of null clears any text the factory
                    // set.
                    _Message = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Message");
                    OnMessageChanged();
                }
            }
        }
        private global::System.String _Message;
        partial void OnMessageChanging(global::System.String value);
        partial void OnMessageChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> operationResult {
            get {
                return _operationResult;
            }
            set {
                if (_operationResult != value) {
                    OnoperationResultChanging(value);
                    // The string passed to ReportPropertyChanging must match the property name
                    // exactly, including the lower-case first letter, since it names the property
                    // being changed.
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        /// <summary>
        /// The field is null until the factory or the setter assigns a value.
        /// </summary>
        private Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

        #endregion
    }

    #endregion
    
}
