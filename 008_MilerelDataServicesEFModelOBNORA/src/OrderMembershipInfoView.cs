/*
 * Holds one order line's membership details as an Entity Framework entity whose values live in
 * private backing fields behind public properties. A static factory builds an instance by
 * assigning forty values through those same properties. Every setter first compares the new value
 * with the stored one, and only when they differ does it run, in order: a partial Changing hook,
 * the inherited property-changing notification, validation and storage through
 * StructuralObject.SetValidValue, the changed notification, and a partial Changed hook.
 * OrderNumber and OrderLineNumber together form the entity key, and the remaining properties are
 * mapped as non-key scalars. The EDM, Serializable and DataContract attributes let Entity
 * Framework map the type and let runtime and data-contract serializers handle it.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="OrderMembershipInfoView")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class OrderMembershipInfoView : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new OrderMembershipInfoView object.
        /// </summary>
        /// <param name="OrderNumber">Initial value of the OrderNumber property.</param>
        /// <param name="OrderLineNumber">Initial value of the OrderLineNumber property.</param>
        /// <param name="AssociateClassCode">Initial value of the AssociateClassCode property.</param>
        /// <param name="AssociateClassDescr">Initial value of the AssociateClassDescr property.</param>
        /// <param name="AssociateStatusDate">Initial value of the AssociateStatusDate property.</param>
        /// <param name="AssociateStatusDescr">Initial value of the AssociateStatusDescr property.</param>
        /// <param name="Association">Initial value of the Association property.</param>
        /// <param name="CorpName">Initial value of the CorpName property.</param>
        /// <param name="CorporateMasterCustomerID">Initial value of the CorporateMasterCustomerID property.</param>
        /// <param name="CorporateSubCustomerID">Initial value of the CorporateSubCustomerID property.</param>
        /// <param name="CurrencyCode">Initial value of the CurrencyCode property.</param>
        /// <param name="CycleBeginDate">Initial value of the CycleBeginDate property.</param>
        /// <param name="CycleEndDate">Initial value of the CycleEndDate property.</param>
        /// <param name="DonationFlag">Initial value of the DonationFlag property.</param>
        /// <param name="FulfillStatusCode">Initial value of the FulfillStatusCode property.</param>
        /// <param name="FulfillStatusDescr">Initial value of the FulfillStatusDescr property.</param>
        /// <param name="GraceDate">Initial value of the GraceDate property.</param>
        /// <param name="IncludeInMemberCountsFlag">Initial value of the IncludeInMemberCountsFlag property.</param>
        /// <param name="InitialBeginDate">Initial value of the InitialBeginDate property.</param>
        /// <param name="IsAssociate">Initial value of the IsAssociate property.</param>
        /// <param name="LineStatusCode">Initial value of the LineStatusCode property.</param>
        /// <param name="LineStatusDescr">Initial value of the LineStatusDescr property.</param>
        /// <param name="Membership">Initial value of the Membership property.</param>
        /// <param name="OrderDate">Initial value of the OrderDate property.</param>
        /// <param name="OrganizationId">Initial value of the OrganizationId property.</param>
        /// <param name="OrganizationUnitId">Initial value of the OrganizationUnitId property.</param>
        /// <param name="ParentProduct">Initial value of the ParentProduct property.</param>
        /// <param name="PrimaryAssociationFlag">Initial value of the PrimaryAssociationFlag property.</param>
        /// <param name="PrimaryLevelFlag">Initial value of the PrimaryLevelFlag property.</param>
        /// <param name="ProductCode">Initial value of the ProductCode property.</param>
        /// <param name="ProductId">Initial value of the ProductId property.</param>
        /// <param name="ShipMasterCustomerId">Initial value of the ShipMasterCustomerId property.</param>
        /// <param name="ShipSubCustomerId">Initial value of the ShipSubCustomerId property.</param>
        /// <param name="ProductUrl">Initial value of the ProductUrl property.</param>
        /// <param name="RecordTypeCode">Initial value of the RecordTypeCode property.</param>
        /// <param name="RecordTypeDescr">Initial value of the RecordTypeDescr property.</param>
        /// <param name="RelatedLineNumber">Initial value of the RelatedLineNumber property.</param>
        /// <param name="OriginalOrderNumber">Initial value of the OriginalOrderNumber property.</param>
        /// <param name="RenewToCC">Initial value of the RenewToCC property.</param>
        /// <param name="ProductRenewableFlag">Initial value of the ProductRenewableFlag property.</param>
        public static OrderMembershipInfoView CreateOrderMembershipInfoView(global::System.String OrderNumber, global::System.Decimal OrderLineNumber, global::System.String AssociateClassCode, global::System.String AssociateClassDescr, global::System.DateTime AssociateStatusDate, global::System.String AssociateStatusDescr, global::System.String Association, global::System.String CorpName, global::System.String CorporateMasterCustomerID, global::System.Int32 CorporateSubCustomerID, global::System.String CurrencyCode, global::System.DateTime CycleBeginDate, global::System.DateTime CycleEndDate, global::System.Boolean DonationFlag, global::System.String FulfillStatusCode, global::System.String FulfillStatusDescr, global::System.DateTime GraceDate, global::System.Boolean IncludeInMemberCountsFlag, global::System.DateTime InitialBeginDate, global::System.String IsAssociate, global::System.String LineStatusCode, global::System.String LineStatusDescr, global::System.String Membership, global::System.String OrderDate, global::System.String OrganizationId, global::System.String OrganizationUnitId, global::System.String ParentProduct, global::System.Boolean PrimaryAssociationFlag, global::System.Boolean PrimaryLevelFlag, global::System.String ProductCode, global::System.Int64 ProductId, global::System.String ShipMasterCustomerId, global::System.Int32 ShipSubCustomerId, global::System.String ProductUrl, global::System.String RecordTypeCode, global::System.String RecordTypeDescr, global::System.Decimal RelatedLineNumber, global::System.String OriginalOrderNumber, global::System.Boolean RenewToCC, global::System.Boolean ProductRenewableFlag)
        {
            // Builds the object through the public setters rather than the backing fields, so
            // every argument goes through the same comparison, hooks, notifications and
            // SetValidValue check as any later assignment. A null OrderNumber therefore makes its
            // setter throw before an instance is returned, because that property is validated as
            // non-nullable.
            OrderMembershipInfoView orderMembershipInfoView = new OrderMembershipInfoView();
            // The new instance holds null in every string field, so passing null for any string
            // argument skips that setter's body entirely and leaves the property null without
            // raising any notification or hook.
            orderMembershipInfoView.OrderNumber = OrderNumber;
            // _OrderLineNumber starts at 0m, so an argument of 0 compares equal and the setter
            // does nothing, although the property still reads 0 afterwards.
            orderMembershipInfoView.OrderLineNumber = OrderLineNumber;
            orderMembershipInfoView.AssociateClassCode = AssociateClassCode;
            orderMembershipInfoView.AssociateClassDescr = AssociateClassDescr;
            // The parameter is a plain DateTime while the property is Nullable<DateTime>, and the
            // implicit conversion means an instance made here never has a null
            // AssociateStatusDate. The same holds for every other nullable date, flag, number and
            // identifier property below that is set from a non-nullable parameter.
            orderMembershipInfoView.AssociateStatusDate = AssociateStatusDate;
            orderMembershipInfoView.AssociateStatusDescr = AssociateStatusDescr;
            orderMembershipInfoView.Association = Association;
            orderMembershipInfoView.CorpName = CorpName;
            orderMembershipInfoView.CorporateMasterCustomerID = CorporateMasterCustomerID;
            // CorporateSubCustomerID is nullable but receives an int here, so a factory-made
            // instance always has a value, even when that value is 0.
            orderMembershipInfoView.CorporateSubCustomerID = CorporateSubCustomerID;
            orderMembershipInfoView.CurrencyCode = CurrencyCode;
            orderMembershipInfoView.CycleBeginDate = CycleBeginDate;
            orderMembershipInfoView.CycleEndDate = CycleEndDate;
            orderMembershipInfoView.DonationFlag = DonationFlag;
            orderMembershipInfoView.FulfillStatusCode = FulfillStatusCode;
            orderMembershipInfoView.FulfillStatusDescr = FulfillStatusDescr;
            orderMembershipInfoView.GraceDate = GraceDate;
            orderMembershipInfoView.IncludeInMemberCountsFlag = IncludeInMemberCountsFlag;
            orderMembershipInfoView.InitialBeginDate = InitialBeginDate;
            orderMembershipInfoView.IsAssociate = IsAssociate;
            orderMembershipInfoView.LineStatusCode = LineStatusCode;
            orderMembershipInfoView.LineStatusDescr = LineStatusDescr;
            orderMembershipInfoView.Membership = Membership;
            orderMembershipInfoView.OrderDate = OrderDate;
            orderMembershipInfoView.OrganizationId = OrganizationId;
            orderMembershipInfoView.OrganizationUnitId = OrganizationUnitId;
            orderMembershipInfoView.ParentProduct = ParentProduct;
            orderMembershipInfoView.PrimaryAssociationFlag = PrimaryAssociationFlag;
            orderMembershipInfoView.PrimaryLevelFlag = PrimaryLevelFlag;
            orderMembershipInfoView.ProductCode = ProductCode;
            orderMembershipInfoView.ProductId = ProductId;
            orderMembershipInfoView.ShipMasterCustomerId = ShipMasterCustomerId;
            // ShipSubCustomerId is a non-nullable int whose field starts at 0, so passing 0 leaves
            // the setter body unrun, as with OrderLineNumber.
            orderMembershipInfoView.ShipSubCustomerId = ShipSubCustomerId;
            orderMembershipInfoView.ProductUrl = ProductUrl;
            orderMembershipInfoView.RecordTypeCode = RecordTypeCode;
            orderMembershipInfoView.RecordTypeDescr = RecordTypeDescr;
            orderMembershipInfoView.RelatedLineNumber = RelatedLineNumber;
            orderMembershipInfoView.OriginalOrderNumber = OriginalOrderNumber;
            orderMembershipInfoView.RenewToCC = RenewToCC;
            orderMembershipInfoView.ProductRenewableFlag = ProductRenewableFlag;
            // Any partial Changing or Changed hooks implemented elsewhere have already run once
            // for each argument that differed from its field's starting value.
            return orderMembershipInfoView;
        }

        #endregion

        #region Primitive Properties

        /// <summary>
        /// First of the two entity-key members: together with OrderLineNumber it forms the
        /// composite key Entity Framework uses for identity, so two instances with the same pair
        /// stand for the same entity.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String OrderNumber
        {
            get
            {
                return _OrderNumber;
            }
            set
            {
                // String != compares contents, not references, so assigning an equal string built
                // elsewhere raises no notifications and runs no hooks.
                if (_OrderNumber != value)
                {
                    // The Changing hook sees the proposed value while _OrderNumber still holds the
                    // old one; if no other part of the partial class implements it, the compiler
                    // removes this call.
                    OnOrderNumberChanging(value);
                    // ReportPropertyChanging comes before the write so change tracking can capture
                    // the original value, and its string argument must match the property name
                    // exactly because the notification identifies the member by that text.
                    ReportPropertyChanging("OrderNumber");
                    // With isNullable false, SetValidValue rejects null by throwing. By then the
                    // Changing hook and notification have already run, but the field keeps its old
                    // value, and neither ReportPropertyChanged nor the Changed hook follows.
                    _OrderNumber = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("OrderNumber");
                    // The Changed hook runs last, after both the write and the changed
                    // notification, so any code in it reads the new value.
                    OnOrderNumberChanged();
                }
            }
        }
        /// <summary>
        /// The getter returns this field directly. It starts null, so the first non-null assignment
        /// always passes the inequality check.
        /// </summary>
        private global::System.String _OrderNumber;
        partial void OnOrderNumberChanging(global::System.String value);
        partial void OnOrderNumberChanged();

        /// <summary>
        /// Second entity-key member, also mapped as non-nullable. As a decimal value type it can
        /// never be null, so only the uniqueness of the pair matters for identity.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Decimal OrderLineNumber
        {
            get
            {
                return _OrderLineNumber;
            }
            set
            {
                // Decimal equality ignores trailing zeros: with 1.0m stored, assigning 1.00m
                // compares equal, so the stored value keeps one decimal place and no notifications
                // fire.
                if (_OrderLineNumber != value)
                {
                    OnOrderLineNumberChanging(value);
                    ReportPropertyChanging("OrderLineNumber");
                    // The decimal overload of SetValidValue takes no isNullable flag, because the
                    // value type cannot hold null.
                    _OrderLineNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderLineNumber");
                    OnOrderLineNumberChanged();
                }
            }
        }
        private global::System.Decimal _OrderLineNumber;
        partial void OnOrderLineNumberChanging(global::System.Decimal value);
        partial void OnOrderLineNumberChanged();

        /// <summary>
        /// From here on, the properties are mapped as non-key scalars, and all except
        /// ShipMasterCustomerId and ShipSubCustomerId are mapped as nullable.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnAssociateClassCodeChanging(value);
                    ReportPropertyChanging("AssociateClassCode");
                    // Passing true as isNullable lets SetValidValue accept null, so clearing a
                    // non-null AssociateClassCode is allowed and raises both notifications.
                    _AssociateClassCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AssociateClassCode");
                    OnAssociateClassCodeChanged();
                }
            }
        }
        /// <summary>
        /// Starts null. Null and the empty string are distinct to the setter, so changing null to
        /// "" counts as a change and fires the hooks.
        /// </summary>
        private global::System.String _AssociateClassCode;
        partial void OnAssociateClassCodeChanging(global::System.String value);
        partial void OnAssociateClassCodeChanged();

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String AssociateClassDescr
        {
            get
            {
                return _AssociateClassDescr;
            }
            set
            {
                // The description is stored independently of AssociateClassCode, and nothing here
                // keeps the two consistent with each other.
                if (_AssociateClassDescr != value)
                {
                    OnAssociateClassDescrChanging(value);
                    ReportPropertyChanging("AssociateClassDescr");
                    _AssociateClassDescr = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AssociateClassDescr");
                    OnAssociateClassDescrChanged();
                }
            }
        }
        private global::System.String _AssociateClassDescr;
        partial void OnAssociateClassDescrChanging(global::System.String value);
        partial void OnAssociateClassDescrChanged();

        /// <summary>
        /// Nullable&lt;DateTime&gt; lets the property hold no date at all, which is also the
        /// field's starting state.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> AssociateStatusDate
        {
            get
            {
                return _AssociateStatusDate;
            }
            set
            {
                // The lifted != treats two nulls as equal and null against any date as different:
                // setting null over a stored date raises notifications, while setting null twice
                // does nothing.
                if (_AssociateStatusDate != value)
                {
                    OnAssociateStatusDateChanging(value);
                    ReportPropertyChanging("AssociateStatusDate");
                    // The nullable overload of SetValidValue accepts null, which matches the
                    // IsNullable=true mapping above.
                    _AssociateStatusDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AssociateStatusDate");
                    OnAssociateStatusDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _AssociateStatusDate;
        partial void OnAssociateStatusDateChanging(Nullable<global::System.DateTime> value);
        partial void OnAssociateStatusDateChanged();

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnAssociateStatusDescrChanging(value);
                    ReportPropertyChanging("AssociateStatusDescr");
                    // isNullable true: null is stored as is instead of causing an exception.
                    _AssociateStatusDescr = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AssociateStatusDescr");
                    OnAssociateStatusDescrChanged();
                }
            }
        }
        private global::System.String _AssociateStatusDescr;
        partial void OnAssociateStatusDescrChanging(global::System.String value);
        partial void OnAssociateStatusDescrChanged();

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Association
        {
            get
            {
                // Returns whatever text was last stored, including null; no trimming or
                // normalising happens on the way in or out.
                return _Association;
            }
            set
            {
                if (_Association != value)
                {
                    OnAssociationChanging(value);
                    ReportPropertyChanging("Association");
                    // Same nullable-string validation as the other descriptive fields, so an empty
                    // or null Association is accepted.
                    _Association = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Association");
                    OnAssociationChanged();
                }
            }
        }
        private global::System.String _Association;
        partial void OnAssociationChanging(global::System.String value);
        partial void OnAssociationChanged();

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CorpName
        {
            get
            {
                return _CorpName;
            }
            set
            {
                // Comparison is case-sensitive, so changing only letter case, for example "abc" to
                // "ABC", counts as a change and raises notifications.
                if (_CorpName != value)
                {
                    OnCorpNameChanging(value);
                    ReportPropertyChanging("CorpName");
                    _CorpName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CorpName");
                    OnCorpNameChanged();
                }
            }
        }
        private global::System.String _CorpName;
        partial void OnCorpNameChanging(global::System.String value);
        partial void OnCorpNameChanged();

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CorporateMasterCustomerID
        {
            get
            {
                return _CorporateMasterCustomerID;
            }
            set
            {
                // This identifier is a string, so leading zeros are significant: "007" and "7"
                // compare unequal here.
                if (_CorporateMasterCustomerID != value)
                {
                    OnCorporateMasterCustomerIDChanging(value);
                    ReportPropertyChanging("CorporateMasterCustomerID");
                    _CorporateMasterCustomerID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CorporateMasterCustomerID");
                    OnCorporateMasterCustomerIDChanged();
                }
            }
        }
        private global::System.String _CorporateMasterCustomerID;
        partial void OnCorporateMasterCustomerIDChanging(global::System.String value);
        partial void OnCorporateMasterCustomerIDChanged();

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> CorporateSubCustomerID
        {
            get
            {
                return _CorporateSubCustomerID;
            }
            set
            {
                // Lifted int comparison: when both sides hold numbers they are compared by value,
                // and null against 0 counts as different, so assigning 0 to a fresh instance does
                // fire the hooks.
                if (_CorporateSubCustomerID != value)
                {
                    OnCorporateSubCustomerIDChanging(value);
                    ReportPropertyChanging("CorporateSubCustomerID");
                    // The nullable-int overload of SetValidValue accepts null.
                    _CorporateSubCustomerID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CorporateSubCustomerID");
                    OnCorporateSubCustomerIDChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _CorporateSubCustomerID;
        partial void OnCorporateSubCustomerIDChanging(Nullable<global::System.Int32> value);
        partial void OnCorporateSubCustomerIDChanged();

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnCurrencyCodeChanging(value);
                    ReportPropertyChanging("CurrencyCode");
                    // Stored as free text; the setter does no check on length or format beyond the
                    // null rule selected by its second argument.
                    _CurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCode");
                    OnCurrencyCodeChanged();
                }
            }
        }
        private global::System.String _CurrencyCode;
        partial void OnCurrencyCodeChanging(global::System.String value);
        partial void OnCurrencyCodeChanged();

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> CycleBeginDate
        {
            get
            {
                return _CycleBeginDate;
            }
            set
            {
                // DateTime equality compares ticks only, so a value whose only difference is its
                // DateTimeKind, for example the same tick count tagged Utc instead of Unspecified,
                // compares equal and is not stored.
                if (_CycleBeginDate != value)
                {
                    OnCycleBeginDateChanging(value);
                    ReportPropertyChanging("CycleBeginDate");
                    _CycleBeginDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CycleBeginDate");
                    OnCycleBeginDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _CycleBeginDate;
        partial void OnCycleBeginDateChanging(Nullable<global::System.DateTime> value);
        partial void OnCycleBeginDateChanged();

        /// <summary>
        /// Stored independently of CycleBeginDate; no code here checks that the end falls on or
        /// after the begin date.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> CycleEndDate
        {
            get
            {
                return _CycleEndDate;
            }
            set
            {
                if (_CycleEndDate != value)
                {
                    OnCycleEndDateChanging(value);
                    ReportPropertyChanging("CycleEndDate");
                    _CycleEndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CycleEndDate");
                    OnCycleEndDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _CycleEndDate;
        partial void OnCycleEndDateChanging(Nullable<global::System.DateTime> value);
        partial void OnCycleEndDateChanged();

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> DonationFlag
        {
            get
            {
                return _DonationFlag;
            }
            set
            {
                // Going from null to false counts as a change and fires the hooks, even though
                // both might read as "not set" to a caller.
                if (_DonationFlag != value)
                {
                    OnDonationFlagChanging(value);
                    ReportPropertyChanging("DonationFlag");
                    // The nullable-bool overload of SetValidValue accepts null.
                    _DonationFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DonationFlag");
                    OnDonationFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _DonationFlag;
        partial void OnDonationFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnDonationFlagChanged();

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnFulfillStatusCodeChanging(value);
                    ReportPropertyChanging("FulfillStatusCode");
                    // Nullable string, validated like the other code fields; null clears the
                    // value.
                    _FulfillStatusCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FulfillStatusCode");
                    OnFulfillStatusCodeChanged();
                }
            }
        }
        private global::System.String _FulfillStatusCode;
        partial void OnFulfillStatusCodeChanging(global::System.String value);
        partial void OnFulfillStatusCodeChanged();

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnFulfillStatusDescrChanging(value);
                    ReportPropertyChanging("FulfillStatusDescr");
                    // Stored separately from FulfillStatusCode; updating one does not touch the
                    // other.
                    _FulfillStatusDescr = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FulfillStatusDescr");
                    OnFulfillStatusDescrChanged();
                }
            }
        }
        private global::System.String _FulfillStatusDescr;
        partial void OnFulfillStatusDescrChanging(global::System.String value);
        partial void OnFulfillStatusDescrChanged();

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> GraceDate
        {
            get
            {
                return _GraceDate;
            }
            set
            {
                // Same lifted comparison as the other nullable dates: only a change in ticks or in
                // null-ness raises notifications.
                if (_GraceDate != value)
                {
                    OnGraceDateChanging(value);
                    ReportPropertyChanging("GraceDate");
                    _GraceDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("GraceDate");
                    OnGraceDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _GraceDate;
        partial void OnGraceDateChanging(Nullable<global::System.DateTime> value);
        partial void OnGraceDateChanged();

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> IncludeInMemberCountsFlag
        {
            get
            {
                return _IncludeInMemberCountsFlag;
            }
            set
            {
                // Three-state comparison as with DonationFlag: true to null and null to false are
                // both treated as changes.
                if (_IncludeInMemberCountsFlag != value)
                {
                    OnIncludeInMemberCountsFlagChanging(value);
                    ReportPropertyChanging("IncludeInMemberCountsFlag");
                    _IncludeInMemberCountsFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IncludeInMemberCountsFlag");
                    OnIncludeInMemberCountsFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _IncludeInMemberCountsFlag;
        partial void OnIncludeInMemberCountsFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnIncludeInMemberCountsFlagChanged();

        /// <summary>
        /// Another nullable date with no ordering check against the cycle dates.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> InitialBeginDate
        {
            get
            {
                return _InitialBeginDate;
            }
            set
            {
                if (_InitialBeginDate != value)
                {
                    OnInitialBeginDateChanging(value);
                    ReportPropertyChanging("InitialBeginDate");
                    _InitialBeginDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("InitialBeginDate");
                    OnInitialBeginDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _InitialBeginDate;
        partial void OnInitialBeginDateChanging(Nullable<global::System.DateTime> value);
        partial void OnInitialBeginDateChanged();

        /// <summary>
        /// Unlike the Boolean flags, IsAssociate is a string, so the setter compares text and
        /// accepts any string, including null or an empty value.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnIsAssociateChanging(value);
                    ReportPropertyChanging("IsAssociate");
                    _IsAssociate = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("IsAssociate");
                    OnIsAssociateChanged();
                }
            }
        }
        private global::System.String _IsAssociate;
        partial void OnIsAssociateChanging(global::System.String value);
        partial void OnIsAssociateChanged();

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnLineStatusCodeChanging(value);
                    ReportPropertyChanging("LineStatusCode");
                    // Code and description for the line status are kept in separate fields with
                    // the same nullable-string handling.
                    _LineStatusCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LineStatusCode");
                    OnLineStatusCodeChanged();
                }
            }
        }
        private global::System.String _LineStatusCode;
        partial void OnLineStatusCodeChanging(global::System.String value);
        partial void OnLineStatusCodeChanged();

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnLineStatusDescrChanging(value);
                    ReportPropertyChanging("LineStatusDescr");
                    _LineStatusDescr = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LineStatusDescr");
                    OnLineStatusDescrChanged();
                }
            }
        }
        private global::System.String _LineStatusDescr;
        partial void OnLineStatusDescrChanging(global::System.String value);
        partial void OnLineStatusDescrChanged();

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Membership
        {
            get
            {
                return _Membership;
            }
            set
            {
                // Ordinal string comparison, as in every string setter here: the same text from
                // different sources is treated as equal.
                if (_Membership != value)
                {
                    OnMembershipChanging(value);
                    ReportPropertyChanging("Membership");
                    _Membership = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Membership");
                    OnMembershipChanged();
                }
            }
        }
        private global::System.String _Membership;
        partial void OnMembershipChanging(global::System.String value);
        partial void OnMembershipChanged();

        /// <summary>
        /// OrderDate is a string rather than a DateTime, so the setter compares text: the same day
        /// written in two different formats counts as two different values and raises
        /// notifications.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnOrderDateChanging(value);
                    ReportPropertyChanging("OrderDate");
                    _OrderDate = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderDate");
                    OnOrderDateChanged();
                }
            }
        }
        private global::System.String _OrderDate;
        partial void OnOrderDateChanging(global::System.String value);
        partial void OnOrderDateChanged();

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String OrganizationId
        {
            get
            {
                return _OrganizationId;
            }
            set
            {
                // Stored as a string; nothing here relates it to OrganizationUnitId.
                if (_OrganizationId != value)
                {
                    OnOrganizationIdChanging(value);
                    ReportPropertyChanging("OrganizationId");
                    _OrganizationId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrganizationId");
                    OnOrganizationIdChanged();
                }
            }
        }
        private global::System.String _OrganizationId;
        partial void OnOrganizationIdChanging(global::System.String value);
        partial void OnOrganizationIdChanged();

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnOrganizationUnitIdChanging(value);
                    ReportPropertyChanging("OrganizationUnitId");
                    // Nullable-string validation: null is accepted and stored.
                    _OrganizationUnitId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrganizationUnitId");
                    OnOrganizationUnitIdChanged();
                }
            }
        }
        private global::System.String _OrganizationUnitId;
        partial void OnOrganizationUnitIdChanging(global::System.String value);
        partial void OnOrganizationUnitIdChanged();

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ParentProduct
        {
            // Holds text only; it is a plain scalar, not a navigation to another entity.
            get
            {
                return _ParentProduct;
            }
            set
            {
                if (_ParentProduct != value)
                {
                    OnParentProductChanging(value);
                    ReportPropertyChanging("ParentProduct");
                    _ParentProduct = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ParentProduct");
                    OnParentProductChanged();
                }
            }
        }
        private global::System.String _ParentProduct;
        partial void OnParentProductChanging(global::System.String value);
        partial void OnParentProductChanged();

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> PrimaryAssociationFlag
        {
            get
            {
                return _PrimaryAssociationFlag;
            }
            set
            {
                // Nullable bool compared three ways, like the other flags.
                if (_PrimaryAssociationFlag != value)
                {
                    OnPrimaryAssociationFlagChanging(value);
                    ReportPropertyChanging("PrimaryAssociationFlag");
                    _PrimaryAssociationFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PrimaryAssociationFlag");
                    OnPrimaryAssociationFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _PrimaryAssociationFlag;
        partial void OnPrimaryAssociationFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnPrimaryAssociationFlagChanged();

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> PrimaryLevelFlag
        {
            get
            {
                return _PrimaryLevelFlag;
            }
            set
            {
                // Another three-state flag; when no partial hook is implemented, only the
                // notifications and the field write take effect.
                if (_PrimaryLevelFlag != value)
                {
                    OnPrimaryLevelFlagChanging(value);
                    ReportPropertyChanging("PrimaryLevelFlag");
                    _PrimaryLevelFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PrimaryLevelFlag");
                    OnPrimaryLevelFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _PrimaryLevelFlag;
        partial void OnPrimaryLevelFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnPrimaryLevelFlagChanged();

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ProductCode
        {
            get
            {
                return _ProductCode;
            }
            set
            {
                // Compared as text, separately from ProductId, so the two can disagree without any
                // error.
                if (_ProductCode != value)
                {
                    OnProductCodeChanging(value);
                    ReportPropertyChanging("ProductCode");
                    _ProductCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductCode");
                    OnProductCodeChanged();
                }
            }
        }
        private global::System.String _ProductCode;
        partial void OnProductCodeChanging(global::System.String value);
        partial void OnProductCodeChanged();

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> ProductId
        {
            get
            {
                return _ProductId;
            }
            set
            {
                // The lifted long comparison compares the numbers when both sides have values.
                if (_ProductId != value)
                {
                    OnProductIdChanging(value);
                    ReportPropertyChanging("ProductId");
                    // The nullable-long overload of SetValidValue accepts null.
                    _ProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductId");
                    OnProductIdChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _ProductId;
        partial void OnProductIdChanging(Nullable<global::System.Int64> value);
        partial void OnProductIdChanged();

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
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
                    // The hook gets the proposed value before any notification, so an
                    // implementation elsewhere can inspect it while the old value is still stored.
                    OnShipMasterCustomerIdChanging(value);
                    ReportPropertyChanging("ShipMasterCustomerId");
                    _ShipMasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipMasterCustomerId");
                    OnShipMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _ShipMasterCustomerId;
        partial void OnShipMasterCustomerIdChanging(global::System.String value);
        partial void OnShipMasterCustomerIdChanged();

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int32 ShipSubCustomerId
        {
            get
            {
                return _ShipSubCustomerId;
            }
            set
            {
                // Plain int comparison: assigning the value already stored, including 0 on a fresh
                // instance, runs nothing.
                if (_ShipSubCustomerId != value)
                {
                    OnShipSubCustomerIdChanging(value);
                    ReportPropertyChanging("ShipSubCustomerId");
                    // The int overload of SetValidValue has no null flag, because an int cannot be
                    // null.
                    _ShipSubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShipSubCustomerId");
                    OnShipSubCustomerIdChanged();
                }
            }
        }
        private global::System.Int32 _ShipSubCustomerId;
        partial void OnShipSubCustomerIdChanging(global::System.Int32 value);
        partial void OnShipSubCustomerIdChanged();

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnProductUrlChanging(value);
                    ReportPropertyChanging("ProductUrl");
                    _ProductUrl = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductUrl");
                    OnProductUrlChanged();
                }
            }
        }
        private global::System.String _ProductUrl;
        partial void OnProductUrlChanging(global::System.String value);
        partial void OnProductUrlChanged();

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnRecordTypeCodeChanging(value);
                    ReportPropertyChanging("RecordTypeCode");
                    // Nullable-string validation: any text or null is accepted.
                    _RecordTypeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RecordTypeCode");
                    OnRecordTypeCodeChanged();
                }
            }
        }
        private global::System.String _RecordTypeCode;
        partial void OnRecordTypeCodeChanging(global::System.String value);
        partial void OnRecordTypeCodeChanged();

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnRecordTypeDescrChanging(value);
                    ReportPropertyChanging("RecordTypeDescr");
                    // Independent of RecordTypeCode, with no link between the two enforced here.
                    _RecordTypeDescr = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RecordTypeDescr");
                    OnRecordTypeDescrChanged();
                }
            }
        }
        private global::System.String _RecordTypeDescr;
        partial void OnRecordTypeDescrChanging(global::System.String value);
        partial void OnRecordTypeDescrChanged();

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> RelatedLineNumber
        {
            get
            {
                return _RelatedLineNumber;
            }
            set
            {
                // The decimal scale rule of OrderLineNumber applies once both sides have values,
                // for example 2.0m against 2.00m is equal, while null against 0m counts as
                // different.
                if (_RelatedLineNumber != value)
                {
                    OnRelatedLineNumberChanging(value);
                    ReportPropertyChanging("RelatedLineNumber");
                    // The nullable-decimal overload of SetValidValue accepts null.
                    _RelatedLineNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RelatedLineNumber");
                    OnRelatedLineNumberChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _RelatedLineNumber;
        partial void OnRelatedLineNumberChanging(Nullable<global::System.Decimal> value);
        partial void OnRelatedLineNumberChanged();

        /// <summary>
        /// A string stored separately from the key OrderNumber; unlike that property, it accepts
        /// null.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnOriginalOrderNumberChanging(value);
                    ReportPropertyChanging("OriginalOrderNumber");
                    _OriginalOrderNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OriginalOrderNumber");
                    OnOriginalOrderNumberChanged();
                }
            }
        }
        private global::System.String _OriginalOrderNumber;
        partial void OnOriginalOrderNumberChanging(global::System.String value);
        partial void OnOriginalOrderNumberChanged();

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> RenewToCC
        {
            get
            {
                return _RenewToCC;
            }
            set
            {
                // Three-state comparison: switching between null, true and false all raise
                // notifications, while reassigning the same state does not.
                if (_RenewToCC != value)
                {
                    OnRenewToCCChanging(value);
                    ReportPropertyChanging("RenewToCC");
                    _RenewToCC = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RenewToCC");
                    OnRenewToCCChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _RenewToCC;
        partial void OnRenewToCCChanging(Nullable<global::System.Boolean> value);
        partial void OnRenewToCCChanged();

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> ProductRenewableFlag
        {
            get
            {
                return _ProductRenewableFlag;
            }
            set
            {
                // Last property in the class; it follows the same order of hook, notification,
                // write, notification and hook as every setter above.
                if (_ProductRenewableFlag != value)
                {
                    OnProductRenewableFlagChanging(value);
                    ReportPropertyChanging("ProductRenewableFlag");
                    // The nullable-bool overload accepts null, so the flag can be cleared after
                    // being set.
                    _ProductRenewableFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductRenewableFlag");
                    OnProductRenewableFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _ProductRenewableFlag;
        partial void OnProductRenewableFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnProductRenewableFlagChanged();

        #endregion
    }
}
