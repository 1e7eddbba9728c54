/*
 * Holds the parameters of a shopping-cart order update as one Entity Framework entity. It contains
 * thirteen string properties (keys, customer IDs, address type and ship-via codes, coupon lists,
 * purchase order number, added-or-modified-by name), five nullable Int16 or Int64 identifiers,
 * three nullable Boolean flags, and a related collection of ValidationIssueResponse entities. The
 * static factory assigns all twenty-one scalar properties through their setters but never touches
 * the collection, which has no backing field and is reached through the relationship manager by
 * association and role name. Every scalar setter keeps one order: compare with the stored value,
 * report the change as starting, store through StructuralObject.SetValidValue, report the change
 * as finished. XML, SOAP and data-contract attributes decide how the object and its collection are
 * serialized.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Data.Spatial;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;


namespace Milerel.DataServices.EF.Model.Base.DataModel
{

    #region Entities

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContract(IsReference = true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="UpdateShoppingCartOrderInput")]
    public class UpdateShoppingCartOrderInput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new UpdateShoppingCartOrderInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey.</param>
        /// <param name="OrderSessionStateKey">Initial value of the OrderSessionStateKey.</param>
        /// <param name="OrderNumber">Initial value of the OrderNumber.</param>
        /// <param name="OrderLineNumber">Initial value of the OrderLineNumber.</param>
        /// <param name="BillPrimaryEmployer">Initial value of the BillPrimaryEmployer.</param>
        /// <param name="BillAddressID">Initial value of the BillAddressID.</param>
        /// <param name="BillAddressTypeCode">Initial value of the BillAddressTypeCode.</param>
        /// <param name="ShipMasterCustomerID">Initial value of the ShipMasterCustomerID.</param>
        /// <param name="ShipSubCustomerID">Initial value of the ShipSubCustomerID.</param>
        /// <param name="ShipAddressID">Initial value of the ShipAddressID.</param>
        /// <param name="ShipAddressTypeCode">Initial value of the ShipAddressTypeCode.</param>
        /// <param name="ShipViaCode">Initial value of the ShipViaCode.</param>
        /// <param name="CouponCodes">Initial value of the CouponCodes.</param>
        /// <param name="RemovedCouponCodes">Initial value of the RemovedCouponCodes.</param>
        /// <param name="BillMeLater">Initial value of the BillMeLater.</param>
        /// <param name="PurchaseOrderNumber">Initial value of the PurchaseOrderNumber.</param>
        /// <param name="FinalizeOrderIfPaymentNotRequired">Initial value of the FinalizeOrderIfPaymentNotRequired.</param>
        /// <param name="AddedOrModifiedBy">Initial value of the AddedOrModifiedBy.</param>
        /// <param name="EmployerMasterCustomerID">Initial value of the EmployerMasterCustomerID.</param>
        /// <param name="EmployerSubCustomerID">Initial value of the EmployerSubCustomerID.</param>
        public static UpdateShoppingCartOrderInput CreateUpdateShoppingCartOrderInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String OrderSessionStateKey, global::System.String OrderNumber, global::System.Int16 OrderLineNumber, global::System.Boolean BillPrimaryEmployer, global::System.Int64 BillAddressID, global::System.String BillAddressTypeCode, global::System.String ShipMasterCustomerID, global::System.Int16 ShipSubCustomerID, global::System.Int64 ShipAddressID, global::System.String ShipAddressTypeCode, global::System.String ShipViaCode, global::System.String CouponCodes, global::System.String RemovedCouponCodes, global::System.Boolean BillMeLater, global::System.String PurchaseOrderNumber, global::System.Boolean FinalizeOrderIfPaymentNotRequired, global::System.String AddedOrModifiedBy, global::System.String EmployerMasterCustomerID, global::System.Int16 EmployerSubCustomerID)
        {
            // The object is filled through the public setters, so every value goes through the
            // equality check, the null rule and the change reports; the related collection is left
            // alone.
            UpdateShoppingCartOrderInput updateShoppingCartOrderInput = new UpdateShoppingCartOrderInput();
            // The key field starts as null, so a null argument equals it and the setter returns
            // without calling SetValidValue; the factory then yields an object with a null key and
            // raises no exception.
            updateShoppingCartOrderInput.InternalKey = InternalKey;
            updateShoppingCartOrderInput.NavigationKey = NavigationKey;
            updateShoppingCartOrderInput.OrderSessionStateKey = OrderSessionStateKey;
            updateShoppingCartOrderInput.OrderNumber = OrderNumber;
            // The Int16 argument converts implicitly to Nullable<Int16>; because the field starts
            // null, even 0 differs from it and is stored with reports, so a factory-built object
            // always has a line number in the range -32768 to 32767.
            updateShoppingCartOrderInput.OrderLineNumber = OrderLineNumber;
            updateShoppingCartOrderInput.BillPrimaryEmployer = BillPrimaryEmployer;
            // The Int64 address IDs convert the same way, so the factory never leaves
            // BillAddressID or ShipAddressID null.
            updateShoppingCartOrderInput.BillAddressID = BillAddressID;
            updateShoppingCartOrderInput.BillAddressTypeCode = BillAddressTypeCode;
            updateShoppingCartOrderInput.ShipMasterCustomerID = ShipMasterCustomerID;
            updateShoppingCartOrderInput.ShipSubCustomerID = ShipSubCustomerID;
            updateShoppingCartOrderInput.ShipAddressID = ShipAddressID;
            updateShoppingCartOrderInput.ShipAddressTypeCode = ShipAddressTypeCode;
            updateShoppingCartOrderInput.ShipViaCode = ShipViaCode;
            updateShoppingCartOrderInput.CouponCodes = CouponCodes;
            updateShoppingCartOrderInput.RemovedCouponCodes = RemovedCouponCodes;
            // A false flag is stored rather than left null, because null != false is true for the
            // lifted comparison; all three Boolean flags therefore end up true or false.
            updateShoppingCartOrderInput.BillMeLater = BillMeLater;
            updateShoppingCartOrderInput.PurchaseOrderNumber = PurchaseOrderNumber;
            updateShoppingCartOrderInput.FinalizeOrderIfPaymentNotRequired = FinalizeOrderIfPaymentNotRequired;
            updateShoppingCartOrderInput.AddedOrModifiedBy = AddedOrModifiedBy;
            updateShoppingCartOrderInput.EmployerMasterCustomerID = EmployerMasterCustomerID;
            // The last of the twenty-one scalar assignments; the ValidationIssueResponse
            // collection gets no items from the factory.
            updateShoppingCartOrderInput.EmployerSubCustomerID = EmployerSubCustomerID;
            // The returned object is not attached to any context; saving or tracking it is left to
            // the caller.
            return updateShoppingCartOrderInput;
        }

        #endregion

        #region Primitive Properties
        /// <summary>
        /// Key field, null until a non-null string is first assigned.
        /// </summary>
        private string _InternalKey;

            /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public string InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // String inequality compares contents ordinally, so assigning "K1" over "K1" does
                // nothing, while "k1" over "K1" counts as a change.
                if (_InternalKey != value)
                {
                    // The starting report has to precede the write and the finishing report follow
                    // it, so listeners using the inherited reporting methods see the old value and
                    // then the new one.
                    ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue throw a ConstraintException on null, and
                    // InternalKey is the only property in this class that passes false; since the
                    // field starts null, the throw only occurs when a set key is cleared, and the
                    // old key stays in place.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private string _NavigationKey;

            /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string NavigationKey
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
                    // Passing true lets null through, so this property and the other strings
                    // except InternalKey can be cleared back to null.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private string _OrderSessionStateKey;

            /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=false)]
        [DataMember()]
        public string OrderSessionStateKey
        {
            get
            {
                return _OrderSessionStateKey;
            }
            set
            {
                if (_OrderSessionStateKey != value)
                {
                    ReportPropertyChanging("OrderSessionStateKey");
                    _OrderSessionStateKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderSessionStateKey");
                }
            }
        }
        private string _OrderNumber;

            /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string OrderNumber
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
        /// <summary>
        /// Null means no line number was assigned, which stays distinct from 0.
        /// </summary>
        private Nullable<global::System.Int16> _OrderLineNumber;

            /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int16> OrderLineNumber
        {
            get
            {
                return _OrderLineNumber;
            }
            set
            {
                // Lifted comparison on Nullable<Int16>: null against 0 is unequal and reported, 5
                // against 5 is equal and skipped, so only a real change reaches the reports.
                if (_OrderLineNumber != value)
                {
                    ReportPropertyChanging("OrderLineNumber");
                    // This overload of SetValidValue takes no nullability flag, so null is
                    // accepted here and for every other nullable value-type property in the class.
                    _OrderLineNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderLineNumber");
                }
            }
        }
        /// <summary>
        /// Null means the flag was never assigned; the factory always assigns true or false.
        /// </summary>
        private Nullable<global::System.Boolean> _BillPrimaryEmployer;

            /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Boolean> BillPrimaryEmployer
        {
            get
            {
                return _BillPrimaryEmployer;
            }
            set
            {
                if (_BillPrimaryEmployer != value)
                {
                    ReportPropertyChanging("BillPrimaryEmployer");
                    _BillPrimaryEmployer = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BillPrimaryEmployer");
                }
            }
        }
        /// <summary>
        /// The Nullable wrapper lets the billing address ID be absent, which a factory-built object
        /// never is, since its parameter is a plain long.
        /// </summary>
        private Nullable<global::System.Int64> _BillAddressID;

            /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int64> BillAddressID
        {
            get
            {
                return _BillAddressID;
            }
            set
            {
                // Lifted comparison on Nullable<Int64>: changing 100 to 101, or null to 100, is
                // reported; 100 to 100 is not.
                if (_BillAddressID != value)
                {
                    ReportPropertyChanging("BillAddressID");
                    _BillAddressID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BillAddressID");
                }
            }
        }
        private string _BillAddressTypeCode;

            /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string BillAddressTypeCode
        {
            get
            {
                return _BillAddressTypeCode;
            }
            set
            {
                if (_BillAddressTypeCode != value)
                {
                    ReportPropertyChanging("BillAddressTypeCode");
                    _BillAddressTypeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillAddressTypeCode");
                }
            }
        }
        /// <summary>
        /// The shipping customer is held as a string master ID here and an Int16 sub ID below; this
        /// class keeps them as independent properties and checks nothing between them.
        /// </summary>
        private string _ShipMasterCustomerID;
    
            /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string ShipMasterCustomerID
        {
            get
            {
                return _ShipMasterCustomerID;
            }
            set
            {
                if (_ShipMasterCustomerID != value)
                {
                    ReportPropertyChanging("ShipMasterCustomerID");
                    _ShipMasterCustomerID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipMasterCustomerID");
                }
            }
        }
        private Nullable<global::System.Int16> _ShipSubCustomerID;

            /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int16> ShipSubCustomerID
        {
            get
            {
                return _ShipSubCustomerID;
            }
            set
            {
                // Same lifted comparison as OrderLineNumber; an Int16 sub ID of 0 set over null
                // counts as a change.
                if (_ShipSubCustomerID != value)
                {
                    ReportPropertyChanging("ShipSubCustomerID");
                    _ShipSubCustomerID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShipSubCustomerID");
                }
            }
        }
        private Nullable<global::System.Int64> _ShipAddressID;

            /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int64> ShipAddressID
        {
            get
            {
                return _ShipAddressID;
            }
            set
            {
                // A null assigned over a stored ID is reported and stored, clearing it.
                if (_ShipAddressID != value)
                {
                    ReportPropertyChanging("ShipAddressID");
                    _ShipAddressID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShipAddressID");
                }
            }
        }
        private string _ShipAddressTypeCode;

            /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string ShipAddressTypeCode
        {
            get
            {
                return _ShipAddressTypeCode;
            }
            set
            {
                if (_ShipAddressTypeCode != value)
                {
                    ReportPropertyChanging("ShipAddressTypeCode");
                    _ShipAddressTypeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipAddressTypeCode");
                }
            }
        }
        private string _ShipViaCode;

            /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string ShipViaCode
        {
            get
            {
                return _ShipViaCode;
            }
            set
            {
                if (_ShipViaCode != value)
                {
                    ReportPropertyChanging("ShipViaCode");
                    _ShipViaCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipViaCode");
                }
            }
        }
        /// <summary>
        /// Coupon codes are held as one string; this class neither splits nor checks them.
        /// </summary>
        private string _CouponCodes;

            /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string CouponCodes
        {
            get
            {
                return _CouponCodes;
            }
            set
            {
                // Equal contents skip the reports, so reassigning the same coupon string leaves
                // the property unchanged.
                if (_CouponCodes != value)
                {
                    ReportPropertyChanging("CouponCodes");
                    _CouponCodes = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CouponCodes");
                }
            }
        }
        private string _RemovedCouponCodes;

            /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string RemovedCouponCodes
        {
            get
            {
                return _RemovedCouponCodes;
            }
            set
            {
                if (_RemovedCouponCodes != value)
                {
                    ReportPropertyChanging("RemovedCouponCodes");
                    // Passing true lets the removed-codes string be null or empty alike;
                    // SetValidValue returns it unchanged.
                    _RemovedCouponCodes = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RemovedCouponCodes");
                }
            }
        }
        private Nullable<global::System.Boolean> _BillMeLater;

            /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Boolean> BillMeLater
        {
            get
            {
                return _BillMeLater;
            }
            set
            {
                if (_BillMeLater != value)
                {
                    ReportPropertyChanging("BillMeLater");
                    // The overload without a flag stores true, false or null as given.
                    _BillMeLater = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BillMeLater");
                }
            }
        }
        private string _PurchaseOrderNumber;

            /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string PurchaseOrderNumber
        {
            get
            {
                return _PurchaseOrderNumber;
            }
            set
            {
                if (_PurchaseOrderNumber != value)
                {
                    ReportPropertyChanging("PurchaseOrderNumber");
                    _PurchaseOrderNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PurchaseOrderNumber");
                }
            }
        }
        /// <summary>
        /// Null means the flag was never assigned; the factory always sets it.
        /// </summary>
        private Nullable<global::System.Boolean> _FinalizeOrderIfPaymentNotRequired;

            /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Boolean> FinalizeOrderIfPaymentNotRequired
        {
            get
            {
                return _FinalizeOrderIfPaymentNotRequired;
            }
            set
            {
                if (_FinalizeOrderIfPaymentNotRequired != value)
                {
                    ReportPropertyChanging("FinalizeOrderIfPaymentNotRequired");
                    // Stored like the other flags; a change between null, true and false is
                    // reported.
                    _FinalizeOrderIfPaymentNotRequired = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("FinalizeOrderIfPaymentNotRequired");
                }
            }
        }
        private string _AddedOrModifiedBy;

            /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string AddedOrModifiedBy
        {
            get
            {
                return _AddedOrModifiedBy;
            }
            set
            {
                if (_AddedOrModifiedBy != value)
                {
                    ReportPropertyChanging("AddedOrModifiedBy");
                    // Passing true lets the name be null.
                    _AddedOrModifiedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedOrModifiedBy");
                }
            }
        }
        /// <summary>
        /// The employer customer is split like the shipping customer: a string master ID here and
        /// an Int16 sub ID below, with no check tying them together.
        /// </summary>
        private string _EmployerMasterCustomerID;

            /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string EmployerMasterCustomerID
        {
            get
            {
                return _EmployerMasterCustomerID;
            }
            set
            {
                if (_EmployerMasterCustomerID != value)
                {
                    ReportPropertyChanging("EmployerMasterCustomerID");
                    _EmployerMasterCustomerID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EmployerMasterCustomerID");
                }
            }
        }
        private Nullable<global::System.Int16> _EmployerSubCustomerID;

            /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int16> EmployerSubCustomerID
        {
            get
            {
                return _EmployerSubCustomerID;
            }
            set
            {
                if (_EmployerSubCustomerID != value)
                {
                    ReportPropertyChanging("EmployerSubCustomerID");
                    // Lifted comparison and no null check, as for the other Int16 IDs; the
                    // factory's plain short always sets a value.
                    _EmployerSubCustomerID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EmployerSubCustomerID");
                }
            }
        }

        #endregion

    
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [SoapIgnore()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "UpdateShoppingCartOrderInputUpdateShoppingCartOrderVIResponsesToValidationIssueResponse", "ValidationIssueResponse")]
        [XmlArrayAttribute("UpdateShoppingCartOrderVIResponses")]
        [XmlArrayItemAttribute(ElementName = "ValidationIssueResponse", Type = typeof(ValidationIssueResponse))]
        [DataMember()]
        public EntityCollection<ValidationIssueResponse> UpdateShoppingCartOrderVIResponses
        {
            // SoapIgnore keeps this collection out of SOAP output, while the XmlArray attributes
            // write it as an UpdateShoppingCartOrderVIResponses element of ValidationIssueResponse
            // items and DataMember includes it in data-contract output.
            get
            {
                // The collection lives in the relationship manager, not in a field: it is looked
                // up by the association and target role named here, which must match the
                // association in the attribute above.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ValidationIssueResponse>("Milerel.DataServices.EF.Model.Base.DataModel.UpdateShoppingCartOrderInputUpdateShoppingCartOrderVIResponsesToValidationIssueResponse", "ValidationIssueResponse");
            }
            // The setter uses the same association and role strings as the getter, so an assigned
            // collection is the one the getter later returns; both strings must be changed
            // together.
            set
            {
                // A null assignment is ignored and leaves the current collection in place; only a
                // non-null collection is handed to InitializeRelatedCollection.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ValidationIssueResponse>("Milerel.DataServices.EF.Model.Base.DataModel.UpdateShoppingCartOrderInputUpdateShoppingCartOrderVIResponsesToValidationIssueResponse", "ValidationIssueResponse", value);
                }
            }
        }

        #endregion
    
    }

    #endregion

    #region Complex Types
    #endregion

}
