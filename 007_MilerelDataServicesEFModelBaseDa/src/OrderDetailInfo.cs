/*
 * Defines an Entity Framework entity for one order line, identified by the pair of order number
 * and line number, with each scalar value held in a private field behind a change-reporting
 * property. Each scalar setter first compares the incoming value with the stored one. Only when
 * they differ does it call ReportPropertyChanging, store the value through
 * StructuralObject.SetValidValue, and then call ReportPropertyChanged, so the tracker sees the old
 * value before the new one. CreateOrderDetailInfo builds an instance by running every one of those
 * setters, so its values pass the same checks and notifications as later edits. A navigation pair
 * links each line to its OrderMasterInfo through the relationship manager, and attributes decide
 * which members DataContract, XML and SOAP serialization include.
 */
using System;
using System.ComponentModel;
using System.Xml.Serialization;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;
using System.Data.Objects;


namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entity-OrderDetailInfo
    /// <summary>
    /// Serializable allows binary serialization. DataContract with IsReference true makes
    /// DataContractSerializer write each instance once and refer back to it afterwards, so a line
    /// and its master can point at each other without endless recursion. EdmEntityType ties the
    /// class to the conceptual model type by namespace and name, so both strings must match the
    /// model exactly. ReportPropertyChanging and ReportPropertyChanged come from BusinessEntity or
    /// its bases, and the IEntityWithRelationships casts below succeed at run time only if the
    /// instance implements that interface.
    /// </summary>
    [Serializable()]
    [DataContract(IsReference = true)]
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="OrderDetailInfo")]
    public class OrderDetailInfo  :  BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new OrderDetailInfo object.
        /// </summary>
        /// <param name="OrderNumber">Initial value of the OrderNumber property.</param>
        /// <param name="OrderLineNumber">Initial value of the OrderLineNumber property.</param>
        /// <param name="ShipMasterCustomerId">Initial value of the ShipMasterCustomerId property.</param>
        /// <param name="ShipSubCustomerId">Initial value of the ShipSubCustomerId property.</param>
        /// <param name="ShipAddressId">Initial value of the ShipAddressId property.</param>
        /// <param name="ShipAddressTypeCode">Initial value of the ShipAddressTypeCode property.</param>
        /// <param name="ShipViaCode">Initial value of the ShipViaCode property.</param>
        /// <param name="ParentProduct">Initial value of the ParentProduct property.</param>
        /// <param name="ProductCode">Initial value of the ProductCode property.</param>
        /// <param name="ProductDescription">Initial value of the ProductDescription property.</param>
        /// <param name="ProductId">Initial value of the ProductId property.</param>
        /// <param name="ProductTypeCode">Initial value of the ProductTypeCode property.</param>
        /// <param name="RateCode">Initial value of the RateCode property.</param>
        /// <param name="RateStructureQualificationMode">Initial value of the RateStructureQualificationMode property.</param>
        /// <param name="BaseTotalAmount">Initial value of the BaseTotalAmount property.</param>
        /// <param name="BaseTaxAmount">Initial value of the BaseTaxAmount property.</param>
        /// <param name="BaseShipTaxAmount">Initial value of the BaseShipTaxAmount property.</param>
        /// <param name="BaseShipAmount">Initial value of the BaseShipAmount property.</param>
        /// <param name="BaseSalesTaxAmount">Initial value of the BaseSalesTaxAmount property.</param>
        /// <param name="LineStatusCode">Initial value of the LineStatusCode property.</param>
        /// <param name="LineBalanceAmount">Initial value of the LineBalanceAmount property.</param>
        /// <param name="OrderDate">Initial value of the OrderDate property.</param>
        /// <param name="OrderQuantity">Initial value of the OrderQuantity property.</param>
        /// <param name="OrganizationId">Initial value of the OrganizationId property.</param>
        /// <param name="OrganizationUnitId">Initial value of the OrganizationUnitId property.</param>
        /// <param name="PaidAmount">Initial value of the PaidAmount property.</param>
        /// <param name="Subsystem">Initial value of the Subsystem property.</param>
        /// <param name="CurrentBalanceDuebySchedule">Initial value of the CurrentBalanceDuebySchedule property.</param>
        /// <param name="TotalFinalBalance">Initial value of the TotalFinalBalance property.</param>
        /// <param name="RelatedLineNumber">Initial value of the RelatedLineNumber property.</param>
        /// <param name="LineLevel">Initial value of the LineLevel property.</param>
        /// <param name="CurrencyCode">Initial value of the CurrencyCode property.</param>
        /// <param name="CurrencySymbol">Initial value of the CurrencySymbol property.</param>
        /// <param name="ProductUrl">Initial value of the ProductUrl property.</param>
        /// <param name="ShortName">Initial value of the ShortName property.</param>
        /// <param name="FulfillStatusCodeString">Initial value of the FulfillStatusCodeString property.</param>
        /// <param name="ActualTotalAmount">Initial value of the ActualTotalAmount property.</param>
        /// <param name="AuditEnabledSubscriptionProductId">Initial value of the AuditEnabledSubscriptionProductId property.</param>
        /// <param name="EligibleForPaypalPaymentOption">Initial value of the EligibleForPaypalPaymentOption property.</param>
        /// <param name="AllowPaymentFlag">Initial value of the AllowPaymentFlag property.</param>
        public static OrderDetailInfo CreateOrderDetailInfo(global::System.String OrderNumber, global::System.Int32 OrderLineNumber, global::System.String ShipMasterCustomerId, global::System.Int32 ShipSubCustomerId, global::System.Int64 ShipAddressId, global::System.String ShipAddressTypeCode, global::System.String ShipViaCode, global::System.String ParentProduct, global::System.String ProductCode, global::System.String ProductDescription, global::System.Int64 ProductId, global::System.String ProductTypeCode, global::System.String RateCode, global::System.String RateStructureQualificationMode, global::System.Decimal BaseTotalAmount, global::System.Decimal BaseTaxAmount, global::System.Decimal BaseShipTaxAmount, global::System.Decimal BaseShipAmount, global::System.Decimal BaseSalesTaxAmount, global::System.String LineStatusCode, global::System.Decimal LineBalanceAmount, global::System.DateTime OrderDate, global::System.Int64 OrderQuantity, global::System.String OrganizationId, global::System.String OrganizationUnitId, global::System.Decimal PaidAmount, global::System.String Subsystem, global::System.Decimal CurrentBalanceDuebySchedule, global::System.Decimal TotalFinalBalance, global::System.Int32 RelatedLineNumber, global::System.Int32 LineLevel, global::System.String CurrencyCode, global::System.String CurrencySymbol, global::System.String ProductUrl, global::System.String ShortName, global::System.String FulfillStatusCodeString, global::System.Decimal ActualTotalAmount, global::System.Int64 AuditEnabledSubscriptionProductId, global::System.Boolean EligibleForPaypalPaymentOption, global::System.Boolean AllowPaymentFlag)
        {
            // Starts from the parameterless constructor and assigns each argument through its
            // public property rather than its field, so every value passes SetValidValue and
            // raises change reports just as a later edit would. All parameters are strings or
            // non-nullable value types, so the factory can never leave a nullable numeric, date or
            // flag property null. For example, passing 0 for ShipSubCustomerId stores 0, not null,
            // and a caller who needs null must set the property after this call returns.
            OrderDetailInfo orderDetailInfo = new OrderDetailInfo();
            // The new object's key field starts as null, so a null argument equals the stored
            // value. In that case the setter returns without reaching SetValidValue, and the key
            // stays null with no error raised here.
            orderDetailInfo.OrderNumber = OrderNumber;
            // The backing field starts at 0, so passing 0 skips the setter body entirely and no
            // change is reported, while any other line number is reported.
            orderDetailInfo.OrderLineNumber = OrderLineNumber;
            orderDetailInfo.ShipMasterCustomerId = ShipMasterCustomerId;
            // The Int32 argument is implicitly lifted to Nullable<Int32>. The field starts null,
            // so any value including 0 differs from it and is stored and reported.
            orderDetailInfo.ShipSubCustomerId = ShipSubCustomerId;
            orderDetailInfo.ShipAddressId = ShipAddressId;
            orderDetailInfo.ShipAddressTypeCode = ShipAddressTypeCode;
            orderDetailInfo.ShipViaCode = ShipViaCode;
            orderDetailInfo.ParentProduct = ParentProduct;
            orderDetailInfo.ProductCode = ProductCode;
            orderDetailInfo.ProductDescription = ProductDescription;
            orderDetailInfo.ProductId = ProductId;
            orderDetailInfo.ProductTypeCode = ProductTypeCode;
            orderDetailInfo.RateCode = RateCode;
            orderDetailInfo.RateStructureQualificationMode = RateStructureQualificationMode;
            orderDetailInfo.BaseTotalAmount = BaseTotalAmount;
            orderDetailInfo.BaseTaxAmount = BaseTaxAmount;
            orderDetailInfo.BaseShipTaxAmount = BaseShipTaxAmount;
            orderDetailInfo.BaseShipAmount = BaseShipAmount;
            orderDetailInfo.BaseSalesTaxAmount = BaseSalesTaxAmount;
            orderDetailInfo.LineStatusCode = LineStatusCode;
            orderDetailInfo.LineBalanceAmount = LineBalanceAmount;
            // A DateTime argument is always stored as a value, so passing default(DateTime) yields
            // DateTime.MinValue in OrderDate rather than null.
            orderDetailInfo.OrderDate = OrderDate;
            orderDetailInfo.OrderQuantity = OrderQuantity;
            orderDetailInfo.OrganizationId = OrganizationId;
            orderDetailInfo.OrganizationUnitId = OrganizationUnitId;
            orderDetailInfo.PaidAmount = PaidAmount;
            orderDetailInfo.Subsystem = Subsystem;
            orderDetailInfo.CurrentBalanceDuebySchedule = CurrentBalanceDuebySchedule;
            orderDetailInfo.TotalFinalBalance = TotalFinalBalance;
            orderDetailInfo.RelatedLineNumber = RelatedLineNumber;
            orderDetailInfo.LineLevel = LineLevel;
            // String arguments such as this one may be null; null matches the fresh null field and
            // leaves the property untouched, whereas an empty string is a real change.
            orderDetailInfo.CurrencyCode = CurrencyCode;
            orderDetailInfo.CurrencySymbol = CurrencySymbol;
            orderDetailInfo.ProductUrl = ProductUrl;
            orderDetailInfo.ShortName = ShortName;
            orderDetailInfo.FulfillStatusCodeString = FulfillStatusCodeString;
            orderDetailInfo.ActualTotalAmount = ActualTotalAmount;
            orderDetailInfo.AuditEnabledSubscriptionProductId = AuditEnabledSubscriptionProductId;
            // Both flag arguments are plain booleans, so the factory always stores true or false
            // and the third, null state of these properties is reachable only by assigning it
            // later.
            orderDetailInfo.EligibleForPaypalPaymentOption = EligibleForPaypalPaymentOption;
            orderDetailInfo.AllowPaymentFlag = AllowPaymentFlag;
            // Nothing here attaches the object to a context, so it is returned detached and
            // tracking begins only once a caller adds or attaches it.
            return orderDetailInfo;
        }

        #endregion			
		
        #region Simple Properties   

        /// <summary>
        /// First half of the entity key. Together with OrderLineNumber it identifies one row, so
        /// neither member alone is unique. IsNullable false here matches the false flag passed to
        /// SetValidValue in the setter.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public global::System.String OrderNumber
        {
            get
            {
                return _OrderNumber;
            }
            set
            {
                // String != compares content ordinally and case-sensitively, so assigning an equal
                // string held in a different instance does nothing, while "a1" replacing "A1"
                // counts as a change.
                if (_OrderNumber != value)
                {
                    // The changing report comes before the field is written so the tracker can
                    // capture the original value. Swapping these steps would make it record the
                    // new value as the original.
                    ReportPropertyChanging("OrderNumber");
                    // With false as the nullability flag, SetValidValue throws a
                    // ConstraintException for null, so null reaches this field only when it
                    // already equals the stored value and this block is skipped.
                    _OrderNumber = StructuralObject.SetValidValue(value, false);
                    // Reported after the write so anything reacting to the change reads the value
                    // just stored.
                    ReportPropertyChanged("OrderNumber");
                }
            }
        }
        /// <summary>
        /// Holds the key string and is null on a new instance until a different value is assigned.
        /// </summary>
        private global::System.String _OrderNumber;
    
        /// <summary>
        /// Second half of the entity key. It is a non-nullable Int32, so it always has a value and
        /// defaults to 0 on a new instance.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public global::System.Int32 OrderLineNumber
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
                    // For a non-nullable Int32, SetValidValue returns its argument unchanged, so
                    // any integer, negative ones included, is accepted.
                    _OrderLineNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderLineNumber");
                }
            }
        }
        /// <summary>
        /// Starts at 0, so a line whose number is never assigned carries 0 as its key component.
        /// </summary>
        private global::System.Int32 _OrderLineNumber;
    
        /// <summary>
        /// Nullable string column. The true flag passed to SetValidValue lets callers clear it to
        /// null, and that clearing is reported as a change.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    _ShipMasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipMasterCustomerId");
                }
            }
        }
        private global::System.String _ShipMasterCustomerId;
    
        /// <summary>
        /// Nullable Int32, so null means no value and is distinct from 0.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Int32> ShipSubCustomerId
        {
            get
            {
                return _ShipSubCustomerId;
            }
            set
            {
                // Lifted != on nullables treats two nulls as equal and null versus 0 as different.
                // Moving from null to 0 is therefore reported, while null to null is not.
                if (_ShipSubCustomerId != value)
                {
                    ReportPropertyChanging("ShipSubCustomerId");
                    _ShipSubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShipSubCustomerId");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _ShipSubCustomerId;
    
        /// <summary>
        /// Nullable Int64 address reference. Nothing here checks that it matches
        /// ShipAddressTypeCode or any stored address.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Int64> ShipAddressId
        {
            get
            {
                return _ShipAddressId;
            }
            set
            {
                if (_ShipAddressId != value)
                {
                    ReportPropertyChanging("ShipAddressId");
                    _ShipAddressId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShipAddressId");
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _ShipAddressId;
    
        /// <summary>
        /// Nullable string. Assigning an empty string where null was stored counts as a change,
        /// because the comparison tells empty apart from null.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String ShipAddressTypeCode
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
        private global::System.String _ShipAddressTypeCode;
    
        /// <summary>
        /// Same nullable-string pattern. The value is stored exactly as given, with no trimming or
        /// case folding, so surrounding spaces make a different value.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String ShipViaCode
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
        private global::System.String _ShipViaCode;
    
        /// <summary>
        /// Plain string reference to another product. The setter does not check it against
        /// ProductCode or ProductId.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
        private global::System.String _ParentProduct;
    
        /// <summary>
        /// Nullable string. It is independent of ProductId, so the two can disagree if set
        /// separately.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
        private global::System.String _ProductCode;
    
        /// <summary>
        /// Descriptive text stored as given. Setting it to null is allowed and reported like any
        /// other change.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String ProductDescription
        {
            get
            {
                return _ProductDescription;
            }
            set
            {
                if (_ProductDescription != value)
                {
                    ReportPropertyChanging("ProductDescription");
                    _ProductDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductDescription");
                }
            }
        }
        private global::System.String _ProductDescription;
    
        /// <summary>
        /// Nullable Int64, although the factory parameter for it is a plain Int64, so only a direct
        /// assignment can make it null.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Int64> ProductId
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
        private global::System.Nullable<global::System.Int64> _ProductId;
    
        /// <summary>
        /// Nullable string code, stored and compared exactly as supplied.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String ProductTypeCode
        {
            get
            {
                return _ProductTypeCode;
            }
            set
            {
                if (_ProductTypeCode != value)
                {
                    ReportPropertyChanging("ProductTypeCode");
                    _ProductTypeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductTypeCode");
                }
            }
        }
        private global::System.String _ProductTypeCode;
    
        /// <summary>
        /// Nullable string code. Like the other codes, changing only its letter case is reported as
        /// a change.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
        /// Nullable string. Its setter follows the same compare, report, store and report order as
        /// every other scalar property.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String RateStructureQualificationMode
        {
            get
            {
                return _RateStructureQualificationMode;
            }
            set
            {
                if (_RateStructureQualificationMode != value)
                {
                    ReportPropertyChanging("RateStructureQualificationMode");
                    _RateStructureQualificationMode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateStructureQualificationMode");
                }
            }
        }
        private global::System.String _RateStructureQualificationMode;
    
        /// <summary>
        /// Nullable decimal compared by numeric value, so 1.0m and 1.00m are equal. Assigning 1.00m
        /// over a stored 1.0m is skipped and keeps the scale 1.0.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Decimal> BaseTotalAmount
        {
            get
            {
                return _BaseTotalAmount;
            }
            set
            {
                // Null versus 0m counts as different here, so clearing an amount to null or
                // filling a null with 0 is always reported.
                if (_BaseTotalAmount != value)
                {
                    ReportPropertyChanging("BaseTotalAmount");
                    _BaseTotalAmount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BaseTotalAmount");
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _BaseTotalAmount;
    
        /// <summary>
        /// Nullable decimal amount. For decimals, SetValidValue passes the value through unchanged,
        /// so no rounding or range check happens in this class.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Decimal> BaseTaxAmount
        {
            get
            {
                return _BaseTaxAmount;
            }
            set
            {
                if (_BaseTaxAmount != value)
                {
                    ReportPropertyChanging("BaseTaxAmount");
                    _BaseTaxAmount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BaseTaxAmount");
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _BaseTaxAmount;
    
        /// <summary>
        /// Nullable decimal, independent of BaseShipAmount and BaseTaxAmount. No sum or ratio
        /// between these amounts is kept by the setters.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Decimal> BaseShipTaxAmount
        {
            get
            {
                return _BaseShipTaxAmount;
            }
            set
            {
                if (_BaseShipTaxAmount != value)
                {
                    ReportPropertyChanging("BaseShipTaxAmount");
                    _BaseShipTaxAmount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BaseShipTaxAmount");
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _BaseShipTaxAmount;
    
        /// <summary>
        /// Nullable decimal amount following the same numeric-equality rule as BaseTotalAmount.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Decimal> BaseShipAmount
        {
            get
            {
                return _BaseShipAmount;
            }
            set
            {
                if (_BaseShipAmount != value)
                {
                    ReportPropertyChanging("BaseShipAmount");
                    _BaseShipAmount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BaseShipAmount");
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _BaseShipAmount;
    
        /// <summary>
        /// Nullable decimal. It is stored on its own and is not derived from the other tax amounts
        /// in this class.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Decimal> BaseSalesTaxAmount
        {
            get
            {
                return _BaseSalesTaxAmount;
            }
            set
            {
                if (_BaseSalesTaxAmount != value)
                {
                    ReportPropertyChanging("BaseSalesTaxAmount");
                    _BaseSalesTaxAmount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BaseSalesTaxAmount");
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _BaseSalesTaxAmount;
    
        /// <summary>
        /// Nullable status string, stored exactly as given with no check against a list of allowed
        /// codes.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
        private global::System.String _LineStatusCode;
    
        /// <summary>
        /// Nullable decimal balance. It is not recalculated here from PaidAmount or the total
        /// amounts when those change.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Decimal> LineBalanceAmount
        {
            get
            {
                return _LineBalanceAmount;
            }
            set
            {
                if (_LineBalanceAmount != value)
                {
                    ReportPropertyChanging("LineBalanceAmount");
                    _LineBalanceAmount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("LineBalanceAmount");
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _LineBalanceAmount;
    
        /// <summary>
        /// Nullable DateTime.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.DateTime> OrderDate
        {
            get
            {
                return _OrderDate;
            }
            set
            {
                // DateTime equality compares ticks only and ignores Kind, so assigning the same
                // instant with a different Kind is skipped and the old Kind is kept.
                if (_OrderDate != value)
                {
                    ReportPropertyChanging("OrderDate");
                    _OrderDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderDate");
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _OrderDate;
    
        /// <summary>
        /// Nullable Int64 quantity. Zero and negative numbers are accepted because SetValidValue
        /// does not range-check value types.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Int64> OrderQuantity
        {
            get
            {
                return _OrderQuantity;
            }
            set
            {
                if (_OrderQuantity != value)
                {
                    ReportPropertyChanging("OrderQuantity");
                    _OrderQuantity = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderQuantity");
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _OrderQuantity;
    
        /// <summary>
        /// Nullable string identifier, stored as given.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
        private global::System.String _OrganizationId;
    
        /// <summary>
        /// Nullable string identifier with no link to OrganizationId enforced by the setters.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
        private global::System.String _OrganizationUnitId;
    
        /// <summary>
        /// Nullable decimal. Changes here leave LineBalanceAmount and TotalFinalBalance untouched.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Decimal> PaidAmount
        {
            get
            {
                return _PaidAmount;
            }
            set
            {
                if (_PaidAmount != value)
                {
                    ReportPropertyChanging("PaidAmount");
                    _PaidAmount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PaidAmount");
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _PaidAmount;
    
        /// <summary>
        /// Nullable string, compared and stored with the same case-sensitive rule as the other
        /// strings.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
        /// Nullable decimal. Like every amount here, it is set from outside and never computed
        /// within this class.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Decimal> CurrentBalanceDuebySchedule
        {
            get
            {
                return _CurrentBalanceDuebySchedule;
            }
            set
            {
                if (_CurrentBalanceDuebySchedule != value)
                {
                    ReportPropertyChanging("CurrentBalanceDuebySchedule");
                    _CurrentBalanceDuebySchedule = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CurrentBalanceDuebySchedule");
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _CurrentBalanceDuebySchedule;
    
        /// <summary>
        /// Nullable decimal, stored independently of the other balance fields.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Decimal> TotalFinalBalance
        {
            get
            {
                return _TotalFinalBalance;
            }
            set
            {
                if (_TotalFinalBalance != value)
                {
                    ReportPropertyChanging("TotalFinalBalance");
                    _TotalFinalBalance = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalFinalBalance");
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _TotalFinalBalance;
    
        /// <summary>
        /// Nullable Int32, unlike the non-nullable OrderLineNumber. No existing line with this
        /// number is required by the setter.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Int32> RelatedLineNumber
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
        private global::System.Nullable<global::System.Int32> _RelatedLineNumber;
    
        /// <summary>
        /// Nullable Int32 level value. Any integer, including 0 or negative, is accepted.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Int32> LineLevel
        {
            get
            {
                return _LineLevel;
            }
            set
            {
                if (_LineLevel != value)
                {
                    ReportPropertyChanging("LineLevel");
                    _LineLevel = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("LineLevel");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _LineLevel;
    
        /// <summary>
        /// Nullable string currency code, not checked against CurrencySymbol.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
        private global::System.String _CurrencyCode;
    
        /// <summary>
        /// Nullable string, stored exactly as supplied.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String CurrencySymbol
        {
            get
            {
                return _CurrencySymbol;
            }
            set
            {
                if (_CurrencySymbol != value)
                {
                    ReportPropertyChanging("CurrencySymbol");
                    _CurrencySymbol = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencySymbol");
                }
            }
        }
        private global::System.String _CurrencySymbol;
    
        /// <summary>
        /// Nullable string held as text. It is not parsed or checked as a URI here.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
        private global::System.String _ProductUrl;
    
        /// <summary>
        /// Nullable string, compared ordinally like the other strings.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String ShortName
        {
            get
            {
                return _ShortName;
            }
            set
            {
                if (_ShortName != value)
                {
                    ReportPropertyChanging("ShortName");
                    _ShortName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShortName");
                }
            }
        }
        private global::System.String _ShortName;
    
        /// <summary>
        /// Nullable string field, stored as given with no parsing of its contents.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String FulfillStatusCodeString
        {
            get
            {
                return _FulfillStatusCodeString;
            }
            set
            {
                if (_FulfillStatusCodeString != value)
                {
                    ReportPropertyChanging("FulfillStatusCodeString");
                    _FulfillStatusCodeString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FulfillStatusCodeString");
                }
            }
        }
        private global::System.String _FulfillStatusCodeString;
    
        /// <summary>
        /// Nullable decimal, kept separately from BaseTotalAmount. The two amounts can differ and
        /// neither updates the other.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Decimal> ActualTotalAmount
        {
            get
            {
                return _ActualTotalAmount;
            }
            set
            {
                if (_ActualTotalAmount != value)
                {
                    ReportPropertyChanging("ActualTotalAmount");
                    _ActualTotalAmount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ActualTotalAmount");
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _ActualTotalAmount;
    
        /// <summary>
        /// Nullable Int64 identifier. Null and 0 are distinct values and switching between them is
        /// reported.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Int64> AuditEnabledSubscriptionProductId
        {
            get
            {
                return _AuditEnabledSubscriptionProductId;
            }
            set
            {
                if (_AuditEnabledSubscriptionProductId != value)
                {
                    ReportPropertyChanging("AuditEnabledSubscriptionProductId");
                    _AuditEnabledSubscriptionProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AuditEnabledSubscriptionProductId");
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _AuditEnabledSubscriptionProductId;
    
        /// <summary>
        /// Nullable Boolean with three states. Moving from null to false is a change and is
        /// reported, while the factory can only supply true or false.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Boolean> EligibleForPaypalPaymentOption
        {
            get
            {
                return _EligibleForPaypalPaymentOption;
            }
            set
            {
                if (_EligibleForPaypalPaymentOption != value)
                {
                    ReportPropertyChanging("EligibleForPaypalPaymentOption");
                    _EligibleForPaypalPaymentOption = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EligibleForPaypalPaymentOption");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _EligibleForPaypalPaymentOption;
    
        /// <summary>
        /// Nullable Boolean following the same three-state rule. A consumer reading it has to
        /// decide how null is treated.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Boolean> AllowPaymentFlag
        {
            get
            {
                return _AllowPaymentFlag;
            }
            set
            {
                if (_AllowPaymentFlag != value)
                {
                    ReportPropertyChanging("AllowPaymentFlag");
                    _AllowPaymentFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AllowPaymentFlag");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _AllowPaymentFlag;
    
        #endregion
        #region Navigation Properties

        /// <summary>
        /// XmlIgnore and SoapIgnore keep the master out of XML and SOAP output, while DataMember
        /// keeps it in DataContract output, where IsReference keeps the master-detail cycle finite.
        /// The relationship and role names here must match the strings used in the getter and
        /// setter.
        /// </summary>
        [XmlIgnore]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.Base.DataModel", "OrderMasterInfoToOrderDetailInfo", "OrderMasterInfo")]
        public OrderMasterInfo OrderMasterInfo
        {
            get
            {
                // Reads the related entity through the EntityReference for the OrderMasterInfo
                // role. Value is null when no master is attached or loaded, so a line read without
                // its master yields null here.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<OrderMasterInfo>("Milerel.DataServices.EF.Model.Base.DataModel.OrderMasterInfoToOrderDetailInfo", "OrderMasterInfo").Value;
            }
            // Assigning Value changes the relationship held by the manager rather than any scalar
            // field, and assigning null removes the link to the master.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<OrderMasterInfo>("Milerel.DataServices.EF.Model.Base.DataModel.OrderMasterInfoToOrderDetailInfo", "OrderMasterInfo").Value = value;
            }
        }
        /// <summary>
        /// Exposes the EntityReference itself, so callers can check IsLoaded, call Load or work
        /// with its EntityKey without touching the master entity. Browsable false hides it from
        /// designers and property grids.
        /// </summary>
        [Browsable(false)]
        [DataMember()]
        public EntityReference<OrderMasterInfo> OrderMasterInfoReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<OrderMasterInfo>("Milerel.DataServices.EF.Model.Base.DataModel.OrderMasterInfoToOrderDetailInfo", "OrderMasterInfo");
            }
            set
            {
                // A null assignment is ignored, so the existing reference stays in place. A
                // non-null reference, such as one rebuilt by DataContract deserialization, is
                // handed to InitializeRelatedReference so it becomes this entity's end of the
                // relationship.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<OrderMasterInfo>("Milerel.DataServices.EF.Model.Base.DataModel.OrderMasterInfoToOrderDetailInfo", "OrderMasterInfo", value);
                }
            }
        }
        #endregion
    }
    #endregion
    
}
