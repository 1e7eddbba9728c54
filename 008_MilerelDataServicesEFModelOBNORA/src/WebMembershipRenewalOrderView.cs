/*
 * Defines an Entity Framework entity class for the conceptual type WebMembershipRenewalOrderView,
 * carrying twenty-five scalar values identified by a composite key of OrderNumber and ProductId,
 * the only two declared non-nullable. Each property keeps its value in a private field and acts in
 * its setter only when the new value differs from the stored one. It then reports the coming
 * change, passes the value through StructuralObject.SetValidValue, stores it and reports the
 * completed change. OrderNumber is the one string whose validation rejects null. The static
 * factory fills every property through these setters, and the class is enabled for binary and
 * reference-preserving data-contract serialization.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="WebMembershipRenewalOrderView")]
    [global::System.Serializable()]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public class WebMembershipRenewalOrderView : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new WebMembershipRenewalOrderView object.
        /// </summary>
        /// <param name="OrderNumber">Initial value of the OrderNumber property.</param>
        /// <param name="ProductId">Initial value of the ProductId property.</param>
        /// <param name="BillMasterCustomerId">Initial value of the BillMasterCustomerId property.</param>
        /// <param name="BillSubCustomerId">Initial value of the BillSubCustomerId property.</param>
        /// <param name="CurrencyCode">Initial value of the CurrencyCode property.</param>
        /// <param name="CycleBeginDate">Initial value of the CycleBeginDate property.</param>
        /// <param name="CycleEndDate">Initial value of the CycleEndDate property.</param>
        /// <param name="Description">Initial value of the Description property.</param>
        /// <param name="MemberGroupString">Initial value of the MemberGroupString property.</param>
        /// <param name="OrderTotal">Initial value of the OrderTotal property.</param>
        /// <param name="OrganizationId">Initial value of the OrganizationId property.</param>
        /// <param name="OrganizationUnitId">Initial value of the OrganizationUnitId property.</param>
        /// <param name="ParentProduct">Initial value of the ParentProduct property.</param>
        /// <param name="ProductCode">Initial value of the ProductCode property.</param>
        /// <param name="RateCodeString">Initial value of the RateCodeString property.</param>
        /// <param name="RateStructureString">Initial value of the RateStructureString property.</param>
        /// <param name="ShipLabelName">Initial value of the ShipLabelName property.</param>
        /// <param name="ShipMasterCustomerId">Initial value of the ShipMasterCustomerId property.</param>
        /// <param name="ShipSubCustomerId">Initial value of the ShipSubCustomerId property.</param>
        /// <param name="UserDefinedField1">Initial value of the UserDefinedField1 property.</param>
        /// <param name="UserDefinedField2">Initial value of the UserDefinedField2 property.</param>
        /// <param name="UserDefinedField3">Initial value of the UserDefinedField3 property.</param>
        /// <param name="UserDefinedField4">Initial value of the UserDefinedField4 property.</param>
        /// <param name="UserDefinedField5">Initial value of the UserDefinedField5 property.</param>
        /// <param name="ShortName">Initial value of the ShortName property.</param>
        public static WebMembershipRenewalOrderView CreateWebMembershipRenewalOrderView(global::System.String OrderNumber, global::System.Int32 ProductId, global::System.String BillMasterCustomerId, global::System.Int32 BillSubCustomerId, global::System.String CurrencyCode, global::System.DateTime CycleBeginDate, global::System.DateTime CycleEndDate, global::System.String Description, global::System.String MemberGroupString, global::System.String OrderTotal, global::System.String OrganizationId, global::System.String OrganizationUnitId, global::System.String ParentProduct, global::System.String ProductCode, global::System.String RateCodeString, global::System.String RateStructureString, global::System.String ShipLabelName, global::System.String ShipMasterCustomerId, global::System.Int32 ShipSubCustomerId, global::System.String UserDefinedField1, global::System.String UserDefinedField2, global::System.String UserDefinedField3, global::System.String UserDefinedField4, global::System.String UserDefinedField5, global::System.String ShortName)
        {
            // The fresh object has OrderNumber null, ProductId 0 and every nullable field null, so
            // each following assignment notifies only when its argument differs from that default.
            WebMembershipRenewalOrderView webMembershipRenewalOrderView = new WebMembershipRenewalOrderView();
            // With a null OrderNumber the setter compares null with the initial null, sees no
            // difference and skips SetValidValue, so the non-null rule for this key is not applied
            // at construction; a value such as "A1" does pass through the check.
            webMembershipRenewalOrderView.OrderNumber = OrderNumber;
            // ProductId 0 equals the field default and raises no notification; any other number,
            // say 7, is reported as a change to the key.
            webMembershipRenewalOrderView.ProductId = ProductId;
            webMembershipRenewalOrderView.BillMasterCustomerId = BillMasterCustomerId;
            // The Int32 argument converts to Nullable<Int32>, so BillSubCustomerId always has a
            // value after the factory, 0 included, since 0 differs from the initial null.
            webMembershipRenewalOrderView.BillSubCustomerId = BillSubCustomerId;
            webMembershipRenewalOrderView.CurrencyCode = CurrencyCode;
            // Both cycle dates arrive as non-nullable DateTime values, so each is set even when
            // the caller passes default(DateTime); this method does not compare the begin date
            // with the end date.
            webMembershipRenewalOrderView.CycleBeginDate = CycleBeginDate;
            webMembershipRenewalOrderView.CycleEndDate = CycleEndDate;
            webMembershipRenewalOrderView.Description = Description;
            webMembershipRenewalOrderView.MemberGroupString = MemberGroupString;
            // OrderTotal is taken and stored as a string; this class does no numeric parsing or
            // rounding.
            webMembershipRenewalOrderView.OrderTotal = OrderTotal;
            webMembershipRenewalOrderView.OrganizationId = OrganizationId;
            webMembershipRenewalOrderView.OrganizationUnitId = OrganizationUnitId;
            webMembershipRenewalOrderView.ParentProduct = ParentProduct;
            webMembershipRenewalOrderView.ProductCode = ProductCode;
            webMembershipRenewalOrderView.RateCodeString = RateCodeString;
            webMembershipRenewalOrderView.RateStructureString = RateStructureString;
            webMembershipRenewalOrderView.ShipLabelName = ShipLabelName;
            webMembershipRenewalOrderView.ShipMasterCustomerId = ShipMasterCustomerId;
            // As with BillSubCustomerId, the Int32 argument leaves ShipSubCustomerId non-null on
            // every object made here.
            webMembershipRenewalOrderView.ShipSubCustomerId = ShipSubCustomerId;
            // The five user-defined fields are copied in order, with no checks beyond the setters'
            // own null-tolerant validation.
            webMembershipRenewalOrderView.UserDefinedField1 = UserDefinedField1;
            webMembershipRenewalOrderView.UserDefinedField2 = UserDefinedField2;
            webMembershipRenewalOrderView.UserDefinedField3 = UserDefinedField3;
            webMembershipRenewalOrderView.UserDefinedField4 = UserDefinedField4;
            webMembershipRenewalOrderView.UserDefinedField5 = UserDefinedField5;
            webMembershipRenewalOrderView.ShortName = ShortName;
            // Returned without this method attaching it to any context.
            return webMembershipRenewalOrderView;
        }

        #endregion

        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String OrderNumber
        {
            // Returns the stored key part without any tracking call.
            get
            {
                return _OrderNumber;
            }
            set
            {
                // Strings compare by content, so re-assigning an equal order number, even as a
                // different instance, reports nothing.
                if (_OrderNumber != value)
                {
                    // Reported before SetValidValue runs; if that call throws, this notification
                    // has already been sent, ReportPropertyChanged is never reached and the field
                    // keeps its old value.
                    ReportPropertyChanging("OrderNumber");
                    // False makes null invalid: SetValidValue throws a ConstraintException for
                    // null, so changing a stored "A1" to null fails, while null to null never gets
                    // here because of the guard above.
                    _OrderNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("OrderNumber");
                }
            }
        }
        /// <summary>
        /// Backing field for the string part of the composite key; null until a non-null order
        /// number is assigned.
        /// </summary>
        private global::System.String _OrderNumber;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Int32 ProductId
        {
            // Together with OrderNumber this value forms the key, so two objects with the same
            // order number but products 7 and 8 are distinct entities.
            get
            {
                return _ProductId;
            }
            set
            {
                // Plain Int32 comparison: assigning 7 over 7 does nothing, while 7 over 8 runs the
                // full sequence.
                if (_ProductId != value)
                {
                    ReportPropertyChanging("ProductId");
                    // The Int32 overload has nothing to reject and returns the value unchanged.
                    _ProductId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductId");
                }
            }
        }
        /// <summary>
        /// Starts at 0, so a key part of 0 looks the same as one never assigned.
        /// </summary>
        private global::System.Int32 _ProductId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String BillMasterCustomerId
        {
            get
            {
                return _BillMasterCustomerId;
            }
            set
            {
                // Same content comparison as the other strings; null to "" counts as a change.
                if (_BillMasterCustomerId != value)
                {
                    ReportPropertyChanging("BillMasterCustomerId");
                    // True allows null, as for every string in this class except OrderNumber.
                    _BillMasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillMasterCustomerId");
                }
            }
        }
        private global::System.String _BillMasterCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> BillSubCustomerId
        {
            get
            {
                return _BillSubCustomerId;
            }
            set
            {
                // Lifted comparison on Nullable<Int32>: null versus 0 differs, so replacing a
                // stored null with 0 is reported.
                if (_BillSubCustomerId != value)
                {
                    ReportPropertyChanging("BillSubCustomerId");
                    // The nullable overload passes the value straight through, null included.
                    _BillSubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BillSubCustomerId");
                }
            }
        }
        /// <summary>
        /// Null until set; the factory always sets it to a number.
        /// </summary>
        private global::System.Nullable<global::System.Int32> _BillSubCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CurrencyCode
        {
            get
            {
                return _CurrencyCode;
            }
            set
            {
                // CurrencyCode is stored as free text; its length or format is not checked here.
                if (_CurrencyCode != value)
                {
                    ReportPropertyChanging("CurrencyCode");
                    _CurrencyCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCode");
                }
            }
        }
        private global::System.String _CurrencyCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> CycleBeginDate
        {
            get
            {
                return _CycleBeginDate;
            }
            set
            {
                // DateTime equality compares ticks and ignores Kind, so replacing a stored local
                // time with the same ticks marked as UTC raises no notification and keeps the old
                // Kind.
                if (_CycleBeginDate != value)
                {
                    ReportPropertyChanging("CycleBeginDate");
                    // The Nullable<DateTime> overload returns the value as given; no range limits
                    // are applied at this point.
                    _CycleBeginDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CycleBeginDate");
                }
            }
        }
        /// <summary>
        /// Null until set; the factory always gives it a value, which is DateTime.MinValue if the
        /// caller passed a default.
        /// </summary>
        private global::System.Nullable<global::System.DateTime> _CycleBeginDate;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> CycleEndDate
        {
            get
            {
                return _CycleEndDate;
            }
            set
            {
                // Same tick comparison as CycleBeginDate; nothing here keeps CycleEndDate on or
                // after CycleBeginDate, so an end before the begin is stored as given.
                if (_CycleEndDate != value)
                {
                    // Reported before the write, so the tracker keeps the prior end date as the
                    // original value.
                    ReportPropertyChanging("CycleEndDate");
                    _CycleEndDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CycleEndDate");
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _CycleEndDate;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Description
        {
            get
            {
                return _Description;
            }
            set
            {
                // Description compares ordinally and case-sensitively, so changing only the letter
                // case, say "Gold" to "gold", counts as a difference.
                if (_Description != value)
                {
                    ReportPropertyChanging("Description");
                    _Description = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                }
            }
        }
        private global::System.String _Description;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String MemberGroupString
        {
            get
            {
                return _MemberGroupString;
            }
            set
            {
                // MemberGroupString is stored whole; this class does not split or parse it.
                if (_MemberGroupString != value)
                {
                    ReportPropertyChanging("MemberGroupString");
                    _MemberGroupString = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MemberGroupString");
                }
            }
        }
        private global::System.String _MemberGroupString;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String OrderTotal
        {
            get
            {
                return _OrderTotal;
            }
            set
            {
                // Because OrderTotal is text, "10.0" and "10.00" compare as different values, so
                // replacing one with the other is reported as a change, though a numeric reading
                // would treat them as equal.
                if (_OrderTotal != value)
                {
                    ReportPropertyChanging("OrderTotal");
                    _OrderTotal = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderTotal");
                }
            }
        }
        private global::System.String _OrderTotal;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String OrganizationId
        {
            get
            {
                return _OrganizationId;
            }
            set
            {
                // OrganizationId and OrganizationUnitId are independent properties; setting one
                // never touches the other.
                if (_OrganizationId != value)
                {
                    ReportPropertyChanging("OrganizationId");
                    _OrganizationId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrganizationId");
                }
            }
        }
        private global::System.String _OrganizationId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String OrganizationUnitId
        {
            get
            {
                return _OrganizationUnitId;
            }
            set
            {
                // Compared by content like OrganizationId; the unit id can change while the
                // organization id stays the same.
                if (_OrganizationUnitId != value)
                {
                    ReportPropertyChanging("OrganizationUnitId");
                    _OrganizationUnitId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrganizationUnitId");
                }
            }
        }
        private global::System.String _OrganizationUnitId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ParentProduct
        {
            get
            {
                return _ParentProduct;
            }
            set
            {
                // ParentProduct is a string while ProductId is an Int32 key part; this class
                // enforces no link between them.
                if (_ParentProduct != value)
                {
                    ReportPropertyChanging("ParentProduct");
                    _ParentProduct = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ParentProduct");
                }
            }
        }
        private global::System.String _ParentProduct;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ProductCode
        {
            get
            {
                return _ProductCode;
            }
            set
            {
                // ProductCode is not part of the key; only OrderNumber and ProductId identify the
                // entity, so several objects may share a product code.
                if (_ProductCode != value)
                {
                    ReportPropertyChanging("ProductCode");
                    _ProductCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductCode");
                }
            }
        }
        private global::System.String _ProductCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String RateCodeString
        {
            get
            {
                return _RateCodeString;
            }
            set
            {
                // RateCodeString is stored whole and checked only against the nullable rule.
                if (_RateCodeString != value)
                {
                    ReportPropertyChanging("RateCodeString");
                    _RateCodeString = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateCodeString");
                }
            }
        }
        private global::System.String _RateCodeString;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String RateStructureString
        {
            get
            {
                return _RateStructureString;
            }
            set
            {
                // Null is accepted, so an object may hold a rate code string without a rate
                // structure string, or the other way round.
                if (_RateStructureString != value)
                {
                    ReportPropertyChanging("RateStructureString");
                    _RateStructureString = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateStructureString");
                }
            }
        }
        private global::System.String _RateStructureString;
    
        /// <summary>
        /// No Metadata Documentation available.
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
                // ShipLabelName is stored as given; this setter does no trimming or length check.
                if (_ShipLabelName != value)
                {
                    ReportPropertyChanging("ShipLabelName");
                    _ShipLabelName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipLabelName");
                }
            }
        }
        private global::System.String _ShipLabelName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                // Ship and bill customer ids are separate properties, with no check that they
                // match or differ.
                if (_ShipMasterCustomerId != value)
                {
                    ReportPropertyChanging("ShipMasterCustomerId");
                    _ShipMasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipMasterCustomerId");
                }
            }
        }
        private global::System.String _ShipMasterCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> ShipSubCustomerId
        {
            get
            {
                return _ShipSubCustomerId;
            }
            set
            {
                // Lifted comparison as for BillSubCustomerId: null versus 0 differs, and null
                // versus null does not.
                if (_ShipSubCustomerId != value)
                {
                    ReportPropertyChanging("ShipSubCustomerId");
                    _ShipSubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShipSubCustomerId");
                }
            }
        }
        /// <summary>
        /// Null until set; the factory always sets it to a number.
        /// </summary>
        private global::System.Nullable<global::System.Int32> _ShipSubCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String UserDefinedField1
        {
            get
            {
                return _UserDefinedField1;
            }
            set
            {
                // The five user-defined fields share one pattern and differ only in the name
                // string; each name passed to the report calls must match its own property, or the
                // change would be reported under another property.
                if (_UserDefinedField1 != value)
                {
                    ReportPropertyChanging("UserDefinedField1");
                    _UserDefinedField1 = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("UserDefinedField1");
                }
            }
        }
        private global::System.String _UserDefinedField1;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String UserDefinedField2
        {
            get
            {
                return _UserDefinedField2;
            }
            set
            {
                if (_UserDefinedField2 != value)
                {
                    ReportPropertyChanging("UserDefinedField2");
                    // Null is allowed, as for every user-defined field.
                    _UserDefinedField2 = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("UserDefinedField2");
                }
            }
        }
        private global::System.String _UserDefinedField2;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String UserDefinedField3
        {
            get
            {
                return _UserDefinedField3;
            }
            set
            {
                if (_UserDefinedField3 != value)
                {
                    ReportPropertyChanging("UserDefinedField3");
                    _UserDefinedField3 = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("UserDefinedField3");
                }
            }
        }
        private global::System.String _UserDefinedField3;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String UserDefinedField4
        {
            get
            {
                return _UserDefinedField4;
            }
            set
            {
                if (_UserDefinedField4 != value)
                {
                    ReportPropertyChanging("UserDefinedField4");
                    _UserDefinedField4 = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("UserDefinedField4");
                }
            }
        }
        private global::System.String _UserDefinedField4;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String UserDefinedField5
        {
            get
            {
                return _UserDefinedField5;
            }
            set
            {
                // Last user-defined field, with the same nullable string handling as the other
                // four.
                if (_UserDefinedField5 != value)
                {
                    ReportPropertyChanging("UserDefinedField5");
                    _UserDefinedField5 = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    // Reported last, after the field holds the new value.
                    ReportPropertyChanged("UserDefinedField5");
                }
            }
        }
        private global::System.String _UserDefinedField5;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ShortName
        {
            get
            {
                return _ShortName;
            }
            set
            {
                // ShortName follows the same nullable string handling as the other non-key
                // strings.
                if (_ShortName != value)
                {
                    ReportPropertyChanging("ShortName");
                    _ShortName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShortName");
                }
            }
        }
        /// <summary>
        /// Binary serialization stores this backing field directly, while the data contract goes
        /// through the property.
        /// </summary>
        private global::System.String _ShortName;

        #endregion

    }
    #endregion

    
}
