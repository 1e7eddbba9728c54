/*
 * Holds the result of saving an order with a payment as an Entity Framework entity: amounts,
 * currency, card, product and shipping details, an order number and message, a success flag and a
 * collection of related profile addresses. The static factory fills every scalar property through
 * the same public setters that callers use, so each value passes through change reporting. Each
 * scalar setter compares the new value with its backing field; on a difference it reports the
 * change as starting, stores the value through StructuralObject.SetValidValue, then reports it as
 * finished. The Address collection has no field of its own and is looked up in the relationship
 * manager by relationship and role name on every read.
 */
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;


namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileApplyPaymentAndSaveOrderOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class MobileApplyPaymentAndSaveOrderOutput : BusinessEntity
    {
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="BaseAmount">Initial value of the BaseAmount property.</param>
        /// <param name="CCard">Initial value of the CCard property.</param>
        /// <param name="CurrencyCode">Initial value of the CurrencyCode property.</param>
        /// <param name="CurSymbol">Initial value of the CurSymbol property.</param>
        /// <param name="OrderNumber">Initial value of the OrderNumber property.</param>
        /// <param name="CurrencySymbol">Initial value of the CurrencySymbol property.</param>
        /// <param name="OrderMessage">Initial value of the OrderMessage property.</param>
        /// <param name="ProductName">Initial value of the ProductName property.</param>
        /// <param name="ProductType">Initial value of the ProductType property.</param>
        /// <param name="shipAddress">Initial value of the shipAddress property.</param>
        /// <param name="ShipAddressID">Initial value of the ShipAddressID property.</param>
        /// <param name="TotalAmount">Initial value of the TotalAmount property.</param>
        /// <param name="TotalDiscounts">Initial value of the TotalDiscounts property.</param>
        /// <param name="TotalShipping">Initial value of the TotalShipping property.</param>
        /// <param name="TotalTax">Initial value of the TotalTax property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static MobileApplyPaymentAndSaveOrderOutput CreateMobileApplyPaymentAndSaveOrderOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Decimal BaseAmount, global::System.String CCard, global::System.String CurrencyCode, global::System.String CurSymbol, global::System.String OrderNumber, global::System.String CurrencySymbol, global::System.String OrderMessage, global::System.String ProductName, global::System.String ProductType, global::System.String shipAddress, global::System.Int64 ShipAddressID, global::System.Decimal TotalAmount, global::System.Decimal TotalDiscounts, global::System.Decimal TotalShipping, global::System.Decimal TotalTax, global::System.Boolean operationResult)
        {
            // Values go through the property setters, not straight into the fields. A null
            // InternalKey argument therefore makes SetValidValue throw here, before any object is
            // returned.
            MobileApplyPaymentAndSaveOrderOutput mobileApplyPaymentAndSaveOrderOutput = new MobileApplyPaymentAndSaveOrderOutput();
            mobileApplyPaymentAndSaveOrderOutput.InternalKey = InternalKey;
            mobileApplyPaymentAndSaveOrderOutput.NavigationKey = NavigationKey;
            // BaseAmount arrives as a plain decimal and is assigned to a Decimal? property, so an
            // object made by this factory never starts with a null amount. Passing 0 stores 0, not
            // null. The same holds for ShipAddressID, the four totals and operationResult.
            mobileApplyPaymentAndSaveOrderOutput.BaseAmount = BaseAmount;
            mobileApplyPaymentAndSaveOrderOutput.CCard = CCard;
            mobileApplyPaymentAndSaveOrderOutput.CurrencyCode = CurrencyCode;
            mobileApplyPaymentAndSaveOrderOutput.CurSymbol = CurSymbol;
            mobileApplyPaymentAndSaveOrderOutput.OrderNumber = OrderNumber;
            // CurrencySymbol and CurSymbol come from separate arguments and nothing links them, so
            // the two may hold different values.
            mobileApplyPaymentAndSaveOrderOutput.CurrencySymbol = CurrencySymbol;
            mobileApplyPaymentAndSaveOrderOutput.OrderMessage = OrderMessage;
            mobileApplyPaymentAndSaveOrderOutput.ProductName = ProductName;
            mobileApplyPaymentAndSaveOrderOutput.ProductType = ProductType;
            // The factory does not check that shipAddress and ShipAddressID agree, and it never
            // touches the Address collection, which stays empty on a new object.
            mobileApplyPaymentAndSaveOrderOutput.shipAddress = shipAddress;
            mobileApplyPaymentAndSaveOrderOutput.ShipAddressID = ShipAddressID;
            mobileApplyPaymentAndSaveOrderOutput.TotalAmount = TotalAmount;
            mobileApplyPaymentAndSaveOrderOutput.TotalDiscounts = TotalDiscounts;
            mobileApplyPaymentAndSaveOrderOutput.TotalShipping = TotalShipping;
            mobileApplyPaymentAndSaveOrderOutput.TotalTax = TotalTax;
            // This stores true or false only. A null result can appear only when the property is
            // set to null later or when an object is built with the default constructor.
            mobileApplyPaymentAndSaveOrderOutput.operationResult = operationResult;
            // The returned object is not attached to any context; nothing in this method adds it
            // to one.
            return mobileApplyPaymentAndSaveOrderOutput;
        }
        #region Primitive Properties
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey
        {
            // On an object made with the default constructor, this returns null until the key is
            // set, even though the model marks the column non-nullable.
            get
            {
                return _InternalKey;
            }
            set
            {
                // String inequality compares contents. Assigning an equal string from another
                // instance skips both notifications and leaves the field as it was.
                if (_InternalKey != value)
                {
                    // Changing is reported before the field is written so that change tracking can
                    // still see the old key. The matching Changed call comes only after the new
                    // value is stored.
                    ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue reject null with a constraint exception,
                    // so once set, InternalKey cannot be put back to null through this property.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing field for the entity key. It is written only through the setter above, including
        /// when the factory sets it.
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
                    // Unlike the key, true is passed here, so null is accepted and clears the
                    // value.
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
        public global::System.Decimal? BaseAmount
        {
            get
            {
                return _BaseAmount;
            }
            set
            {
                // This uses lifted decimal inequality. Null against null counts as equal, but null
                // against 0 is a difference, so setting 0 on an unset amount does raise
                // notifications. Decimal equality ignores scale: setting 1.00 over a stored 1.0 is
                // treated as no change, and the field keeps 1.0.
                if (_BaseAmount != value)
                {
                    ReportPropertyChanging("BaseAmount");
                    // The overload for nullable values takes no nullability flag, so null passes
                    // straight through to the field.
                    _BaseAmount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BaseAmount");
                }
            }
        }
        /// <summary>
        /// Null here means the amount was never supplied or was cleared. A stored zero is a
        /// separate state.
        /// </summary>
        private global::System.Decimal? _BaseAmount;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CCard
        {
            get
            {
                return _CCard;
            }
            set
            {
                if (_CCard != value)
                {
                    ReportPropertyChanging("CCard");
                    // The card text is stored exactly as given. This class applies no masking or
                    // format check.
                    _CCard = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CCard");
                }
            }
        }
        private global::System.String _CCard;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                    ReportPropertyChanging("CurrencyCode");
                    _CurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCode");
                }
            }
        }
        private global::System.String _CurrencyCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CurSymbol
        {
            get
            {
                return _CurSymbol;
            }
            set
            {
                if (_CurSymbol != value)
                {
                    ReportPropertyChanging("CurSymbol");
                    // Stored independently of CurrencySymbol. Setting one leaves the other
                    // untouched, and each reports changes under its own property name.
                    _CurSymbol = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurSymbol");
                }
            }
        }
        private global::System.String _CurSymbol;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String OrderNumber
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
                    // Kept as text, so leading zeros or letters in an order number survive exactly
                    // as supplied.
                    _OrderNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderNumber");
                }
            }
        }
        private global::System.String _OrderNumber;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String OrderMessage
        {
            get
            {
                return _OrderMessage;
            }
            set
            {
                if (_OrderMessage != value)
                {
                    ReportPropertyChanging("OrderMessage");
                    // Free text with no length or content check at this level; null is allowed.
                    _OrderMessage = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderMessage");
                }
            }
        }
        private global::System.String _OrderMessage;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ProductName
        {
            get
            {
                return _ProductName;
            }
            set
            {
                if (_ProductName != value)
                {
                    ReportPropertyChanging("ProductName");
                    _ProductName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductName");
                }
            }
        }
        private global::System.String _ProductName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ProductType
        {
            get
            {
                return _ProductType;
            }
            set
            {
                if (_ProductType != value)
                {
                    ReportPropertyChanging("ProductType");
                    _ProductType = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductType");
                }
            }
        }
        private global::System.String _ProductType;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String shipAddress
        {
            get
            {
                return _shipAddress;
            }
            set
            {
                if (_shipAddress != value)
                {
                    ReportPropertyChanging("shipAddress");
                    // The property name passed to the change reports must match exactly, including
                    // its lowercase first letter. Renaming the property without renaming these
                    // strings would report a member that does not exist.
                    _shipAddress = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("shipAddress");
                }
            }
        }
        private global::System.String _shipAddress;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Int64? ShipAddressID
        {
            get
            {
                return _ShipAddressID;
            }
            set
            {
                // Lifted long inequality: replacing null with 0 counts as a change, while setting
                // the same number again does nothing.
                if (_ShipAddressID != value)
                {
                    ReportPropertyChanging("ShipAddressID");
                    _ShipAddressID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShipAddressID");
                }
            }
        }
        private global::System.Int64? _ShipAddressID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Decimal? TotalAmount
        {
            get
            {
                return _TotalAmount;
            }
            set
            {
                // TotalAmount is not derived from the other amounts. For a base of 100, discounts
                // of 10, shipping of 5 and tax of 8, this class does not work out 103; each figure
                // is stored only as it is given.
                if (_TotalAmount != value)
                {
                    ReportPropertyChanging("TotalAmount");
                    _TotalAmount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalAmount");
                }
            }
        }
        private global::System.Decimal? _TotalAmount;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Decimal? TotalDiscounts
        {
            get
            {
                return _TotalDiscounts;
            }
            set
            {
                if (_TotalDiscounts != value)
                {
                    ReportPropertyChanging("TotalDiscounts");
                    // The sign is kept as given. Negative and positive discounts are stored alike,
                    // so whoever reads them must know which convention the writer used.
                    _TotalDiscounts = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalDiscounts");
                }
            }
        }
        private global::System.Decimal? _TotalDiscounts;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Decimal? TotalShipping
        {
            get
            {
                return _TotalShipping;
            }
            set
            {
                if (_TotalShipping != value)
                {
                    ReportPropertyChanging("TotalShipping");
                    // Shipping is stored on its own and, like the other totals, is not checked
                    // against the amounts beside it.
                    _TotalShipping = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalShipping");
                }
            }
        }
        private global::System.Decimal? _TotalShipping;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Decimal? TotalTax
        {
            get
            {
                return _TotalTax;
            }
            set
            {
                if (_TotalTax != value)
                {
                    ReportPropertyChanging("TotalTax");
                    // Tax is stored as given. No rounding to currency precision happens here.
                    _TotalTax = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalTax");
                }
            }
        }
        private global::System.Decimal? _TotalTax;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Boolean? operationResult
        {
            // This can hold true, false, or null when it was never set on a default-constructed
            // object or was cleared. Callers testing for success must handle null.
            get
            {
                return _operationResult;
            }
            set
            {
                // Lifted bool comparison: switching between null and false counts as a change and
                // raises both notifications.
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        /// <summary>
        /// Nullable so that an unset outcome can be told apart from an explicit false.
        /// </summary>
        private global::System.Boolean? _operationResult;
    
        #endregion
    
    
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray(ElementName="Address")]
        [XmlArrayItem(ElementName="MobileProfileAddresses", Type=typeof(MobileProfileAddresses))]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileApplyPaymentAndSaveOrderOutputAddressToMobileProfileAddresses", "MobileProfileAddresses")]
        public EntityCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileProfileAddresses> Address
        {
            // In XML the collection is written as an Address element holding
            // MobileProfileAddresses items. SOAP serialization leaves it out, and the data
            // contract includes it. Each read asks the relationship manager afresh.
            get
            {
                // The relationship and role names must match the conceptual model exactly, or the
                // lookup fails. The collection returned is the live related end, so adding or
                // removing items changes which profile addresses are related to this object.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileProfileAddresses>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileApplyPaymentAndSaveOrderOutputAddressToMobileProfileAddresses", "MobileProfileAddresses");
            }
            // The setter lets serializers hand over a whole collection. It installs that
            // collection as this end of the relationship instead of copying items into the current
            // one.
            set
            {
                // Null is ignored, so assigning null neither clears nor detaches the addresses
                // already related.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileProfileAddresses>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileApplyPaymentAndSaveOrderOutputAddressToMobileProfileAddresses", "MobileProfileAddresses", value);
                }
            }
        }

        #endregion
    
    }

    #endregion
    
}
