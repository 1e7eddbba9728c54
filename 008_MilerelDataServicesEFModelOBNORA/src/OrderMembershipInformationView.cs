/*
 * Holds one row of an order-membership view as an Entity Framework entity object that a context
 * can materialize, track and serialize. The static factory starts from a default instance and
 * pushes each argument through the matching property setter, so creation follows the same path as
 * later edits. Every setter compares the incoming value with its backing field and, only when they
 * differ, reports the change before writing and again after, which lets the inherited change
 * tracking record original values. Four properties form the entity key; the two string key members
 * refuse null through the validation helper whenever their setter body runs, while most other
 * members accept null.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// Serializable lets field-copying formatters persist the backing fields directly. DataContract
    /// with IsReference set makes DataContractSerializer write each instance once and refer back to
    /// it, so repeated or cyclic references keep their identity. The EDM attribute ties the class
    /// to the conceptual type name the model uses when it materializes rows.
    /// </summary>
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="OrderMembershipInformationView")]
    [DataContract(IsReference=true)]
    public class OrderMembershipInformationView: BusinessEntity
    {
        #region Factory Method
    /// <summary>
    /// Create a new OrderMembershipInformationView object.
    /// </summary>
    /// <param name="orderNumber">Initial value of the OrderNumber property.</param>
    /// <param name="orderLineNumber">Initial value of the OrderLineNumber property.</param>
    /// <param name="associateClassCode">Initial value of the AssociateClassCode property.</param>
    /// <param name="associateClassDescr">Initial value of the AssociateClassDescr property.</param>
    /// <param name="associateStatusDate">Initial value of the AssociateStatusDate property.</param>
    /// <param name="associateStatusDescr">Initial value of the AssociateStatusDescr property.</param>
    /// <param name="association">Initial value of the Association property.</param>
    /// <param name="corpName">Initial value of the CorpName property.</param>
    /// <param name="corporateMasterCustomerID">Initial value of the CorporateMasterCustomerID property.</param>
    /// <param name="corporateSubCustomerID">Initial value of the CorporateSubCustomerID property.</param>
    /// <param name="currencyCode">Initial value of the CurrencyCode property.</param>
    /// <param name="cycleBeginDate">Initial value of the CycleBeginDate property.</param>
    /// <param name="cycleEndDate">Initial value of the CycleEndDate property.</param>
    /// <param name="donationFlag">Initial value of the DonationFlag property.</param>
    /// <param name="fulfillStatusCode">Initial value of the FulfillStatusCode property.</param>
    /// <param name="fulfillStatusDescr">Initial value of the FulfillStatusDescr property.</param>
    /// <param name="graceDate">Initial value of the GraceDate property.</param>
    /// <param name="includeInMemberCountsFlag">Initial value of the IncludeInMemberCountsFlag property.</param>
    /// <param name="initialBeginDate">Initial value of the InitialBeginDate property.</param>
    /// <param name="isAssociate">Initial value of the IsAssociate property.</param>
    /// <param name="lineStatusCode">Initial value of the LineStatusCode property.</param>
    /// <param name="lineStatusDescr">Initial value of the LineStatusDescr property.</param>
    /// <param name="membership">Initial value of the Membership property.</param>
    /// <param name="orderDate">Initial value of the OrderDate property.</param>
    /// <param name="organizationId">Initial value of the OrganizationId property.</param>
    /// <param name="organizationUnitId">Initial value of the OrganizationUnitId property.</param>
    /// <param name="parentProduct">Initial value of the ParentProduct property.</param>
    /// <param name="primaryAssociationFlag">Initial value of the PrimaryAssociationFlag property.</param>
    /// <param name="primaryLevelFlag">Initial value of the PrimaryLevelFlag property.</param>
    /// <param name="productCode">Initial value of the ProductCode property.</param>
    /// <param name="productId">Initial value of the ProductId property.</param>
    /// <param name="shipMasterCustomerId">Initial value of the ShipMasterCustomerId property.</param>
    /// <param name="shipSubCustomerId">Initial value of the ShipSubCustomerId property.</param>
    /// <param name="productUrl">Initial value of the ProductUrl property.</param>
    /// <param name="recordTypeCode">Initial value of the RecordTypeCode property.</param>
    /// <param name="recordTypeDescr">Initial value of the RecordTypeDescr property.</param>
    /// <param name="relatedLineNumber">Initial value of the RelatedLineNumber property.</param>
    /// <param name="originalOrderNumber">Initial value of the OriginalOrderNumber property.</param>
    /// <param name="renewToCC">Initial value of the RenewToCC property.</param>
    /// <param name="productRenewableFlag">Initial value of the ProductRenewableFlag property.</param>
    /// <param name="customerCreditCardProfileId">Initial value of the CustomerCreditCardProfileId property.</param>
    public static OrderMembershipInformationView CreateOrderMembershipInformationView(global::System.String orderNumber, global::System.Decimal orderLineNumber, global::System.String associateClassCode, global::System.String associateClassDescr, global::System.DateTime associateStatusDate, global::System.String associateStatusDescr, global::System.String association, global::System.String corpName, global::System.String corporateMasterCustomerID, global::System.Int32 corporateSubCustomerID, global::System.String currencyCode, global::System.DateTime cycleBeginDate, global::System.DateTime cycleEndDate, global::System.Boolean donationFlag, global::System.String fulfillStatusCode, global::System.String fulfillStatusDescr, global::System.DateTime graceDate, global::System.Boolean includeInMemberCountsFlag, global::System.DateTime initialBeginDate, global::System.String isAssociate, global::System.String lineStatusCode, global::System.String lineStatusDescr, global::System.String membership, global::System.String orderDate, global::System.String organizationId, global::System.String organizationUnitId, global::System.String parentProduct, global::System.Boolean primaryAssociationFlag, global::System.Boolean primaryLevelFlag, global::System.String productCode, global::System.Int64 productId, global::System.String shipMasterCustomerId, global::System.Int32 shipSubCustomerId, global::System.String productUrl, global::System.String recordTypeCode, global::System.String recordTypeDescr, global::System.Decimal relatedLineNumber, global::System.String originalOrderNumber, global::System.Boolean renewToCC, global::System.Boolean productRenewableFlag, global::System.Int64 customerCreditCardProfileId)
    {
        // A new instance has every string and nullable field null and every plain value-type field
        // at zero. An argument equal to that initial value makes the setter skip both its
        // notifications and its validation, as traced at the key properties below.
        OrderMembershipInformationView orderMembershipInformationView = new OrderMembershipInformationView();
        // Going through the properties rather than the fields means change reporting and null
        // checks run even here. On a detached object those reports reach no context's state
        // manager.
        orderMembershipInformationView.OrderNumber = orderNumber;
        orderMembershipInformationView.OrderLineNumber = orderLineNumber;
        orderMembershipInformationView.AssociateClassCode = associateClassCode;
        orderMembershipInformationView.AssociateClassDescr = associateClassDescr;
        // The parameter is a plain DateTime while the property is Nullable<DateTime>, so the
        // factory always stores a value. To leave the column empty, assign null to the property
        // after creation.
        orderMembershipInformationView.AssociateStatusDate = associateStatusDate;
        orderMembershipInformationView.AssociateStatusDescr = associateStatusDescr;
        orderMembershipInformationView.Association = association;
        orderMembershipInformationView.CorpName = corpName;
        orderMembershipInformationView.CorporateMasterCustomerID = corporateMasterCustomerID;
        // Same widening as the dates: a plain Int32 argument becomes a non-null Nullable<Int32>,
        // so the factory cannot produce a null sub-customer id.
        orderMembershipInformationView.CorporateSubCustomerID = corporateSubCustomerID;
        orderMembershipInformationView.CurrencyCode = currencyCode;
        // Example: passing default(DateTime) does not mean "no date". The field starts null, null
        // differs from 0001-01-01, so the change is reported and that date is stored as a real
        // value.
        orderMembershipInformationView.CycleBeginDate = cycleBeginDate;
        orderMembershipInformationView.CycleEndDate = cycleEndDate;
        // Boolean flags widen the same way, so the factory always stores true or false here, never
        // null.
        orderMembershipInformationView.DonationFlag = donationFlag;
        orderMembershipInformationView.FulfillStatusCode = fulfillStatusCode;
        orderMembershipInformationView.FulfillStatusDescr = fulfillStatusDescr;
        orderMembershipInformationView.GraceDate = graceDate;
        orderMembershipInformationView.IncludeInMemberCountsFlag = includeInMemberCountsFlag;
        orderMembershipInformationView.InitialBeginDate = initialBeginDate;
        orderMembershipInformationView.IsAssociate = isAssociate;
        orderMembershipInformationView.LineStatusCode = lineStatusCode;
        orderMembershipInformationView.LineStatusDescr = lineStatusDescr;
        orderMembershipInformationView.Membership = membership;
        orderMembershipInformationView.OrderDate = orderDate;
        orderMembershipInformationView.OrganizationId = organizationId;
        orderMembershipInformationView.OrganizationUnitId = organizationUnitId;
        orderMembershipInformationView.ParentProduct = parentProduct;
        orderMembershipInformationView.PrimaryAssociationFlag = primaryAssociationFlag;
        orderMembershipInformationView.PrimaryLevelFlag = primaryLevelFlag;
        orderMembershipInformationView.ProductCode = productCode;
        // The Int64 argument is stored as a non-null Nullable<Int64>, even when it is zero.
        orderMembershipInformationView.ProductId = productId;
        // Third key member. A null argument on a fresh instance matches the null field, so the
        // inequality check skips the setter body and the key stays null without raising.
        orderMembershipInformationView.ShipMasterCustomerId = shipMasterCustomerId;
        // Fourth key member, a plain Int32. Passing 0 matches the initial field value, so no
        // notification is raised for it.
        orderMembershipInformationView.ShipSubCustomerId = shipSubCustomerId;
        orderMembershipInformationView.ProductUrl = productUrl;
        orderMembershipInformationView.RecordTypeCode = recordTypeCode;
        orderMembershipInformationView.RecordTypeDescr = recordTypeDescr;
        orderMembershipInformationView.RelatedLineNumber = relatedLineNumber;
        orderMembershipInformationView.OriginalOrderNumber = originalOrderNumber;
        orderMembershipInformationView.RenewToCC = renewToCC;
        orderMembershipInformationView.ProductRenewableFlag = productRenewableFlag;
        orderMembershipInformationView.CustomerCreditCardProfileId = customerCreditCardProfileId;
        // The returned object is not attached to any context; adding it to one is up to the
        // caller. Until then, its key members can be reassigned without the tracker objecting.
        return orderMembershipInformationView;
    }

        #endregion
        #region Primitive Properties
        /// <summary>
        /// Backing field for one of four entity-key members. The context identifies a row only by
        /// OrderNumber, OrderLineNumber, ShipMasterCustomerId and ShipSubCustomerId taken together.
        /// </summary>
        private global::System.String _OrderNumber;
        /// <summary>
        /// Marked as key and non-nullable, which matches the false flag the setter passes to
        /// SetValidValue.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty = true,IsNullable = false)]
        [DataMemberAttribute()]
        public global::System.String OrderNumber
        {
            get
            {
                // Returns the field as is; reading makes no call into the tracker.
                return _OrderNumber;
            }
            set
            {
                // String inequality compares contents, so assigning an equal string held in a
                // different instance raises nothing and does not mark the entity modified. On a
                // fresh object the field is null, so setting null skips the body and the non-null
                // check never runs.
                if (_OrderNumber != value)
                {
                    // This call must come before the write, because the change tracker reads the
                    // still-current value here as the original. For a tracked entity that is
                    // neither added nor detached, a change to a key member like this one is
                    // refused here with an exception, and the field is left untouched.
                    ReportPropertyChanging("OrderNumber");
                    // With isNullable false, the helper throws ConstraintException on null. So a
                    // null assigned when the field already holds text fails here, after the
                    // changing report and before the changed report.
                    _OrderNumber = StructuralObject.SetValidValue(value, false);
                    // This comes after the write so that listeners and the tracker see the new
                    // value. For a tracked entity, the tracker marks this property, and so the
                    // entity, as modified.
                    ReportPropertyChanged("OrderNumber");
                }
            }
        }
        /// <summary>
        /// Decimal key member whose field starts at 0m. Assigning 0 to a fresh instance therefore
        /// reports nothing.
        /// </summary>
        private global::System.Decimal _OrderLineNumber;
        [EdmScalarPropertyAttribute(EntityKeyProperty = true,IsNullable = false)]
        [DataMemberAttribute()]
        public global::System.Decimal OrderLineNumber
        {
            get
            {
                return _OrderLineNumber;
            }
            set
            {
                // Decimal comparison is numeric, so 1.0m and 1.00m are equal. Assigning 1.00m over
                // 1.0m skips the body and keeps the stored scale of 1.0m.
                if (_OrderLineNumber != value)
                {
                    ReportPropertyChanging("OrderLineNumber");
                    // For a non-nullable value type there is nothing to check, so the helper
                    // returns the value unchanged; only the notifications around it matter.
                    _OrderLineNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderLineNumber");
                }
            }
        }
        private global::System.String _AssociateClassCode;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false,IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String AssociateClassCode
        {
            get
            {
                return _AssociateClassCode;
            }
            set
            {
                if (_AssociateClassCode != value)
                {
                    ReportPropertyChanging("AssociateClassCode");
                    // Passing true lets null through. An empty string is kept distinct from null,
                    // and switching between the two is reported because the inequality check
                    // treats them as different.
                    _AssociateClassCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AssociateClassCode");
                }
            }
        }
        private global::System.String _AssociateClassDescr;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false,IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String AssociateClassDescr
        {
            get
            {
                return _AssociateClassDescr;
            }
            set
            {
                if (_AssociateClassDescr != value)
                {
                    ReportPropertyChanging("AssociateClassDescr");
                    _AssociateClassDescr = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AssociateClassDescr");
                }
            }
        }
        /// <summary>
        /// Nullable date: a value without HasValue stands for an empty column, which is not the
        /// same as a stored DateTime.MinValue.
        /// </summary>
        private global::System.Nullable<global::System.DateTime> _AssociateStatusDate;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false,IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> AssociateStatusDate
        {
            get
            {
                return _AssociateStatusDate;
            }
            set
            {
                // Lifted inequality on Nullable: null against null is equal and skipped, and null
                // against any date is unequal. Two dates compare by ticks only, so the same
                // instant with a different DateTimeKind counts as equal and is not reported.
                if (_AssociateStatusDate != value)
                {
                    ReportPropertyChanging("AssociateStatusDate");
                    // Nullable value types pass through the helper unchanged, null included.
                    _AssociateStatusDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AssociateStatusDate");
                }
            }
        }
        private global::System.String _AssociateStatusDescr;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false,IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String AssociateStatusDescr
        {
            get
            {
                return _AssociateStatusDescr;
            }
            set
            {
                if (_AssociateStatusDescr != value)
                {
                    ReportPropertyChanging("AssociateStatusDescr");
                    _AssociateStatusDescr = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AssociateStatusDescr");
                }
            }
        }
        private global::System.String _Association;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false,IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Association
        {
            get
            {
                return _Association;
            }
            set
            {
                if (_Association != value)
                {
                    ReportPropertyChanging("Association");
                    _Association = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Association");
                }
            }
        }
        private global::System.String _CorpName;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false,IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CorpName
        {
            get
            {
                return _CorpName;
            }
            set
            {
                if (_CorpName != value)
                {
                    ReportPropertyChanging("CorpName");
                    _CorpName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CorpName");
                }
            }
        }
        /// <summary>
        /// Unlike the ship-to pair further down, this customer pair is not part of the key, so
        /// either half may be null on its own.
        /// </summary>
        private global::System.String _CorporateMasterCustomerID;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false,IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CorporateMasterCustomerID
        {
            get
            {
                return _CorporateMasterCustomerID;
            }
            set
            {
                if (_CorporateMasterCustomerID != value)
                {
                    ReportPropertyChanging("CorporateMasterCustomerID");
                    _CorporateMasterCustomerID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CorporateMasterCustomerID");
                }
            }
        }
        /// <summary>
        /// Nullable here, while ShipSubCustomerId is a plain Int32. Code reading this value must
        /// test HasValue first, because Value throws InvalidOperationException when it is empty.
        /// </summary>
        private global::System.Nullable<global::System.Int32> _CorporateSubCustomerID;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false,IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> CorporateSubCustomerID
        {
            get
            {
                return _CorporateSubCustomerID;
            }
            set
            {
                if (_CorporateSubCustomerID != value)
                {
                    ReportPropertyChanging("CorporateSubCustomerID");
                    _CorporateSubCustomerID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CorporateSubCustomerID");
                }
            }
        }
        /// <summary>
        /// Free text. The setter checks neither length nor format, so any string, including an
        /// empty one, is accepted.
        /// </summary>
        private global::System.String _CurrencyCode;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false,IsNullable=true)]
        [DataMemberAttribute()]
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
                    _CurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCode");
                }
            }
        }
        /// <summary>
        /// Begin and end dates are set independently, and no setter compares them. An end earlier
        /// than the begin is stored exactly as given.
        /// </summary>
        private global::System.Nullable<global::System.DateTime> _CycleBeginDate;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false,IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> CycleBeginDate
        {
            get
            {
                return _CycleBeginDate;
            }
            set
            {
                if (_CycleBeginDate != value)
                {
                    ReportPropertyChanging("CycleBeginDate");
                    _CycleBeginDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CycleBeginDate");
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _CycleEndDate;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false,IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> CycleEndDate
        {
            get
            {
                return _CycleEndDate;
            }
            set
            {
                if (_CycleEndDate != value)
                {
                    ReportPropertyChanging("CycleEndDate");
                    _CycleEndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CycleEndDate");
                }
            }
        }
        /// <summary>
        /// Three-state flag: true, false or null. A bare if does not compile on bool?, so callers
        /// must write == true or use GetValueOrDefault, which reads null as false.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _DonationFlag;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false,IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> DonationFlag
        {
            get
            {
                return _DonationFlag;
            }
            set
            {
                // false against null is unequal, so moving from null to false is reported as a
                // change.
                if (_DonationFlag != value)
                {
                    ReportPropertyChanging("DonationFlag");
                    _DonationFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DonationFlag");
                }
            }
        }
        private global::System.String _FulfillStatusCode;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false,IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String FulfillStatusCode
        {
            get
            {
                return _FulfillStatusCode;
            }
            set
            {
                if (_FulfillStatusCode != value)
                {
                    ReportPropertyChanging("FulfillStatusCode");
                    _FulfillStatusCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FulfillStatusCode");
                }
            }
        }
        private global::System.String _FulfillStatusDescr;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false,IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String FulfillStatusDescr
        {
            get
            {
                return _FulfillStatusDescr;
            }
            set
            {
                if (_FulfillStatusDescr != value)
                {
                    ReportPropertyChanging("FulfillStatusDescr");
                    _FulfillStatusDescr = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FulfillStatusDescr");
                }
            }
        }
        /// <summary>
        /// Another independent nullable date; nothing relates it to the cycle dates above when it
        /// is set.
        /// </summary>
        private global::System.Nullable<global::System.DateTime> _GraceDate;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false,IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> GraceDate
        {
            get
            {
                return _GraceDate;
            }
            set
            {
                if (_GraceDate != value)
                {
                    ReportPropertyChanging("GraceDate");
                    _GraceDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("GraceDate");
                }
            }
        }
        /// <summary>
        /// Same three-state rule as the other flags. A reader that uses GetValueOrDefault treats an
        /// empty value exactly like false.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _IncludeInMemberCountsFlag;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false,IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> IncludeInMemberCountsFlag
        {
            get
            {
                return _IncludeInMemberCountsFlag;
            }
            set
            {
                if (_IncludeInMemberCountsFlag != value)
                {
                    ReportPropertyChanging("IncludeInMemberCountsFlag");
                    _IncludeInMemberCountsFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IncludeInMemberCountsFlag");
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _InitialBeginDate;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false,IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> InitialBeginDate
        {
            get
            {
                return _InitialBeginDate;
            }
            set
            {
                if (_InitialBeginDate != value)
                {
                    ReportPropertyChanging("InitialBeginDate");
                    _InitialBeginDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("InitialBeginDate");
                }
            }
        }
        /// <summary>
        /// Held as text rather than bool, so comparison is ordinal and case-sensitive. For example,
        /// "A" and "a" differ, and changing one to the other is reported.
        /// </summary>
        private global::System.String _IsAssociate;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false,IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String IsAssociate
        {
            get
            {
                return _IsAssociate;
            }
            set
            {
                if (_IsAssociate != value)
                {
                    ReportPropertyChanging("IsAssociate");
                    _IsAssociate = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("IsAssociate");
                }
            }
        }
        /// <summary>
        /// Code and description are separate members with no link between their setters, so
        /// changing one leaves the other as it was.
        /// </summary>
        private global::System.String _LineStatusCode;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false,IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String LineStatusCode
        {
            get
            {
                return _LineStatusCode;
            }
            set
            {
                if (_LineStatusCode != value)
                {
                    ReportPropertyChanging("LineStatusCode");
                    _LineStatusCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LineStatusCode");
                }
            }
        }
        private global::System.String _LineStatusDescr;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false,IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String LineStatusDescr
        {
            get
            {
                return _LineStatusDescr;
            }
            set
            {
                if (_LineStatusDescr != value)
                {
                    ReportPropertyChanging("LineStatusDescr");
                    _LineStatusDescr = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LineStatusDescr");
                }
            }
        }
        private global::System.String _Membership;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false,IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Membership
        {
            get
            {
                return _Membership;
            }
            set
            {
                if (_Membership != value)
                {
                    ReportPropertyChanging("Membership");
                    _Membership = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Membership");
                }
            }
        }
        /// <summary>
        /// Stored as a string, not a DateTime. Sorting or filtering on this member compares
        /// characters, not calendar dates.
        /// </summary>
        private global::System.String _OrderDate;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false,IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String OrderDate
        {
            get
            {
                return _OrderDate;
            }
            set
            {
                if (_OrderDate != value)
                {
                    ReportPropertyChanging("OrderDate");
                    // Equality here is textual, so two strings naming the same day in different
                    // formats count as a change and mark the property modified.
                    _OrderDate = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderDate");
                }
            }
        }
        private global::System.String _OrganizationId;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false,IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String OrganizationId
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
                    _OrganizationId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrganizationId");
                }
            }
        }
        /// <summary>
        /// Independent of OrganizationId; neither setter reads the other, so any pairing of the two
        /// is accepted.
        /// </summary>
        private global::System.String _OrganizationUnitId;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false,IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String OrganizationUnitId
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
                    _OrganizationUnitId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrganizationUnitId");
                }
            }
        }
        private global::System.String _ParentProduct;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false,IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ParentProduct
        {
            get
            {
                return _ParentProduct;
            }
            set
            {
                if (_ParentProduct != value)
                {
                    ReportPropertyChanging("ParentProduct");
                    _ParentProduct = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ParentProduct");
                }
            }
        }
        /// <summary>
        /// Three-state like the other flags. The factory always gives it true or false, so null
        /// arrives only through a later assignment or from loaded data.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _PrimaryAssociationFlag;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false,IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> PrimaryAssociationFlag
        {
            get
            {
                return _PrimaryAssociationFlag;
            }
            set
            {
                if (_PrimaryAssociationFlag != value)
                {
                    ReportPropertyChanging("PrimaryAssociationFlag");
                    _PrimaryAssociationFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PrimaryAssociationFlag");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _PrimaryLevelFlag;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false,IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> PrimaryLevelFlag
        {
            get
            {
                return _PrimaryLevelFlag;
            }
            set
            {
                if (_PrimaryLevelFlag != value)
                {
                    ReportPropertyChanging("PrimaryLevelFlag");
                    _PrimaryLevelFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PrimaryLevelFlag");
                }
            }
        }
        /// <summary>
        /// Text code held next to the numeric ProductId. The two members are independent, and
        /// either may be null.
        /// </summary>
        private global::System.String _ProductCode;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false,IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ProductCode
        {
            get
            {
                return _ProductCode;
            }
            set
            {
                if (_ProductCode != value)
                {
                    ReportPropertyChanging("ProductCode");
                    _ProductCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductCode");
                }
            }
        }
        /// <summary>
        /// Declared with the short Nullable name, which resolves through the using System
        /// directive. It is the same type as the fully qualified form used elsewhere.
        /// </summary>
        private Nullable<global::System.Int64> _ProductId;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false,IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> ProductId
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
                    _ProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductId");
                }
            }
        }
        private global::System.String _ShipMasterCustomerId;
        /// <summary>
        /// Key and non-nullable, like OrderNumber, so it follows the same rules: a key change is
        /// refused on a tracked entity, and null is refused whenever the setter body runs.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty = true,IsNullable = false)]
        [DataMemberAttribute()]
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
                    ReportPropertyChanging("ShipMasterCustomerId");
                    // A null arriving over an existing value throws here. A null arriving over a
                    // null field never reaches this line.
                    _ShipMasterCustomerId = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("ShipMasterCustomerId");
                }
            }
        }
        /// <summary>
        /// A plain Int32 key, so it can never be null. 0 is both its initial value and a legal
        /// stored value, and nothing tells those two cases apart.
        /// </summary>
        private global::System.Int32 _ShipSubCustomerId;
        [EdmScalarPropertyAttribute(EntityKeyProperty = true,IsNullable = false)]
        [DataMemberAttribute()]
        public global::System.Int32 ShipSubCustomerId
        {
            get
            {
                return _ShipSubCustomerId;
            }
            set
            {
                if (_ShipSubCustomerId != value)
                {
                    ReportPropertyChanging("ShipSubCustomerId");
                    _ShipSubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShipSubCustomerId");
                }
            }
        }
        /// <summary>
        /// Plain text. The setter does not parse or check it as a URI.
        /// </summary>
        private global::System.String _ProductUrl;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false,IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ProductUrl
        {
            get
            {
                return _ProductUrl;
            }
            set
            {
                if (_ProductUrl != value)
                {
                    ReportPropertyChanging("ProductUrl");
                    _ProductUrl = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductUrl");
                }
            }
        }
        private global::System.String _RecordTypeCode;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false,IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String RecordTypeCode
        {
            get
            {
                return _RecordTypeCode;
            }
            set
            {
                if (_RecordTypeCode != value)
                {
                    ReportPropertyChanging("RecordTypeCode");
                    _RecordTypeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RecordTypeCode");
                }
            }
        }
        /// <summary>
        /// Like the other code and description pairs, this is stored without reference to
        /// RecordTypeCode.
        /// </summary>
        private global::System.String _RecordTypeDescr;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false,IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String RecordTypeDescr
        {
            get
            {
                return _RecordTypeDescr;
            }
            set
            {
                if (_RecordTypeDescr != value)
                {
                    ReportPropertyChanging("RecordTypeDescr");
                    _RecordTypeDescr = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RecordTypeDescr");
                }
            }
        }
        /// <summary>
        /// Nullable decimal, unlike the key OrderLineNumber. Decimal comparison ignores scale here
        /// too, and null against 0m counts as a change.
        /// </summary>
        private global::System.Nullable<global::System.Decimal> _RelatedLineNumber;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false,IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> RelatedLineNumber
        {
            get
            {
                return _RelatedLineNumber;
            }
            set
            {
                if (_RelatedLineNumber != value)
                {
                    ReportPropertyChanging("RelatedLineNumber");
                    _RelatedLineNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RelatedLineNumber");
                }
            }
        }
        /// <summary>
        /// Nullable text outside the key. It may hold any value, including one equal to
        /// OrderNumber, without affecting the entity's identity.
        /// </summary>
        private global::System.String _OriginalOrderNumber;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false,IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String OriginalOrderNumber
        {
            get
            {
                return _OriginalOrderNumber;
            }
            set
            {
                if (_OriginalOrderNumber != value)
                {
                    ReportPropertyChanging("OriginalOrderNumber");
                    _OriginalOrderNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OriginalOrderNumber");
                }
            }
        }
        /// <summary>
        /// Three-state flag stored independently of CustomerCreditCardProfileId; neither setter
        /// reads the other.
        /// </summary>
        private Nullable<global::System.Boolean> _RenewToCC;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false,IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> RenewToCC
        {
            get
            {
                return _RenewToCC;
            }
            set
            {
                if (_RenewToCC != value)
                {
                    ReportPropertyChanging("RenewToCC");
                    _RenewToCC = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RenewToCC");
                }
            }
        }
        /// <summary>
        /// Nullable like the other flags. After creation through the factory it holds true or
        /// false, never null.
        /// </summary>
        private Nullable<global::System.Boolean> _ProductRenewableFlag;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false,IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> ProductRenewableFlag
        {
            get
            {
                return _ProductRenewableFlag;
            }
            set
            {
                if (_ProductRenewableFlag != value)
                {
                    ReportPropertyChanging("ProductRenewableFlag");
                    _ProductRenewableFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductRenewableFlag");
                }
            }
        }
        /// <summary>
        /// Nullable 64-bit identifier. The factory's Int64 parameter always supplies a value, so a
        /// null here can only come from a later assignment or from loaded data.
        /// </summary>
        private global::System.Nullable<global::System.Int64> _CustomerCreditCardProfileId;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false,IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> CustomerCreditCardProfileId
        {
            get
            {
                return _CustomerCreditCardProfileId;
            }
            set
            {
                // Lifted comparison: equal ids, or null against null, skip the notifications. Any
                // other pairing, such as null against 0, is reported.
                if (_CustomerCreditCardProfileId != value)
                {
                    ReportPropertyChanging("CustomerCreditCardProfileId");
                    _CustomerCreditCardProfileId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CustomerCreditCardProfileId");
                }
            }
        }
    
        #endregion
    }
}
