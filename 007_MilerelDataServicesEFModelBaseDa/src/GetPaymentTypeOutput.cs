/*
 * Holds the result of a payment type query as an Entity Framework entity. It has a string key, a
 * nullable navigation key, nullable Boolean flags for each payment option and requirement,
 * free-form strings such as the receipt types, Batch and the PayPal merchant, and an
 * operationResult flag. The static factory fills every scalar and turns each plain Boolean into a
 * non-null Boolean?. The CreditCardTypes collection is reached through the entity's relationship
 * manager, not through a field. Every scalar setter writes only on a real change and reports it
 * before and after, and serialization attributes expose the scalars and the collection to data
 * contract and XML serializers.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Contexts
    
    using System;
    using System.Data.Objects;
    using System.Data.Objects.DataClasses;
    using System.Data.EntityClient;
    using System.Xml.Serialization;
    using System.Runtime.Serialization;
    
    #endregion
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetPaymentTypeOutput")]
    public class GetPaymentTypeOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetPaymentTypeOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="AllowCreditCard">Initial value of the AllowCreditCard property.</param>
        /// <param name="AllowECheck">Initial value of the AllowECheck property.</param>
        /// <param name="AllowBillPrimaryEmployer">Initial value of the AllowBillPrimaryEmployer property.</param>
        /// <param name="AllowBillMeLater">Initial value of the AllowBillMeLater property.</param>
        /// <param name="QualifiedLineNumbersForBillMeLater">Initial value of the QualifiedLineNumbersForBillMeLater property.</param>
        /// <param name="ECheckReceiptType">Initial value of the ECheckReceiptType property.</param>
        /// <param name="BillMePurchaseOrderRequiredFlag">Initial value of the BillMePurchaseOrderRequiredFlag property.</param>
        /// <param name="Batch">Initial value of the Batch property.</param>
        /// <param name="PersonalIdentifierRequiredFlag">Initial value of the PersonalIdentifierRequiredFlag property.</param>
        /// <param name="AllowPayPal">Initial value of the AllowPayPal property.</param>
        /// <param name="PayPalReceiptType">Initial value of the PayPalReceiptType property.</param>
        /// <param name="PayPalMerchant">Initial value of the PayPalMerchant property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetPaymentTypeOutput CreateGetPaymentTypeOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean AllowCreditCard, global::System.Boolean AllowECheck, global::System.Boolean AllowBillPrimaryEmployer, global::System.Boolean AllowBillMeLater, global::System.String QualifiedLineNumbersForBillMeLater, global::System.String ECheckReceiptType, global::System.Boolean BillMePurchaseOrderRequiredFlag, global::System.String Batch, global::System.Boolean PersonalIdentifierRequiredFlag, global::System.Boolean AllowPayPal, global::System.String PayPalReceiptType, global::System.String PayPalMerchant, global::System.Boolean operationResult)
        {
            // Fifteen arguments map one to one onto the scalar properties. The Boolean parameters
            // are plain bool, so a factory-built object has no null flags even though the
            // properties themselves accept null. CreditCardTypes is not touched here and is left
            // to the relationship manager.
            GetPaymentTypeOutput getPaymentTypeOutput = new GetPaymentTypeOutput();
            // Setting the key first means a null InternalKey throws before any other property is
            // assigned.
            getPaymentTypeOutput.InternalKey = InternalKey;
            getPaymentTypeOutput.NavigationKey = NavigationKey;
            // A new object's flag field is null, so passing false still counts as a change: null
            // != false is true, the reports fire and false is stored.
            getPaymentTypeOutput.AllowCreditCard = AllowCreditCard;
            getPaymentTypeOutput.AllowECheck = AllowECheck;
            getPaymentTypeOutput.AllowBillPrimaryEmployer = AllowBillPrimaryEmployer;
            getPaymentTypeOutput.AllowBillMeLater = AllowBillMeLater;
            // QualifiedLineNumbersForBillMeLater is stored as one string, and nothing here splits
            // it or checks its format.
            getPaymentTypeOutput.QualifiedLineNumbersForBillMeLater = QualifiedLineNumbersForBillMeLater;
            getPaymentTypeOutput.ECheckReceiptType = ECheckReceiptType;
            getPaymentTypeOutput.BillMePurchaseOrderRequiredFlag = BillMePurchaseOrderRequiredFlag;
            getPaymentTypeOutput.Batch = Batch;
            getPaymentTypeOutput.PersonalIdentifierRequiredFlag = PersonalIdentifierRequiredFlag;
            getPaymentTypeOutput.AllowPayPal = AllowPayPal;
            getPaymentTypeOutput.PayPalReceiptType = PayPalReceiptType;
            getPaymentTypeOutput.PayPalMerchant = PayPalMerchant;
            // operationResult is assigned last and simply holds the passed value; the factory
            // never derives it from the other values.
            getPaymentTypeOutput.operationResult = operationResult;
            return getPaymentTypeOutput;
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
                // String != compares contents, so re-assigning an equal key raises no reports.
                if (_InternalKey != value)
                {
                    // Reporting before the write lets tracking read the old key while it is still
                    // in the field.
                    ReportPropertyChanging("InternalKey");
                    // With false, SetValidValue throws on null, enforcing the key's
                    // IsNullable=false attribute.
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
                    // With true, null is accepted and stored, so NavigationKey can be cleared.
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
        public global::System.Boolean? AllowCreditCard
        {
            get
            {
                return _AllowCreditCard;
            }
            set
            {
                // The lifted != on Boolean? treats null as its own value. Going from true to null,
                // or from null to false, counts as a change; null to null does not.
                if (_AllowCreditCard != value)
                {
                    ReportPropertyChanging("AllowCreditCard");
                    // For a nullable value type SetValidValue returns the value as given, so null,
                    // true and false are all stored.
                    _AllowCreditCard = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AllowCreditCard");
                }
            }
        }
        /// <summary>
        /// Stays null until the factory or the setter assigns it, so readers must handle null apart
        /// from false.
        /// </summary>
        private Nullable<global::System.Boolean> _AllowCreditCard;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Boolean? AllowECheck
        {
            get
            {
                return _AllowECheck;
            }
            set
            {
                // Same change test as AllowCreditCard: repeating the stored value, e.g. true over
                // true, writes nothing and reports nothing.
                if (_AllowECheck != value)
                {
                    ReportPropertyChanging("AllowECheck");
                    _AllowECheck = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AllowECheck");
                }
            }
        }
        private Nullable<global::System.Boolean> _AllowECheck;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Boolean? AllowBillPrimaryEmployer
        {
            get
            {
                return _AllowBillPrimaryEmployer;
            }
            set
            {
                if (_AllowBillPrimaryEmployer != value)
                {
                    // The reports name the property as a literal string, so renaming the property
                    // without these strings would report a name that no longer exists.
                    ReportPropertyChanging("AllowBillPrimaryEmployer");
                    _AllowBillPrimaryEmployer = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AllowBillPrimaryEmployer");
                }
            }
        }
        private Nullable<global::System.Boolean> _AllowBillPrimaryEmployer;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Boolean? AllowBillMeLater
        {
            get
            {
                return _AllowBillMeLater;
            }
            set
            {
                if (_AllowBillMeLater != value)
                {
                    // The changing report precedes the write for the same reason as for
                    // InternalKey: the old value must still be readable.
                    ReportPropertyChanging("AllowBillMeLater");
                    // The value passes through SetValidValue unchanged; the reports around it are
                    // what tell tracking that AllowBillMeLater changed.
                    _AllowBillMeLater = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AllowBillMeLater");
                }
            }
        }
        private Nullable<global::System.Boolean> _AllowBillMeLater;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String QualifiedLineNumbersForBillMeLater
        {
            get
            {
                return _QualifiedLineNumbersForBillMeLater;
            }
            set
            {
                if (_QualifiedLineNumbersForBillMeLater != value)
                {
                    ReportPropertyChanging("QualifiedLineNumbersForBillMeLater");
                    // Null is allowed, and any non-null string is stored as given with no parsing
                    // of line numbers.
                    _QualifiedLineNumbersForBillMeLater = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("QualifiedLineNumbersForBillMeLater");
                }
            }
        }
        private global::System.String _QualifiedLineNumbersForBillMeLater;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ECheckReceiptType
        {
            get
            {
                return _ECheckReceiptType;
            }
            set
            {
                if (_ECheckReceiptType != value)
                {
                    ReportPropertyChanging("ECheckReceiptType");
                    // ECheckReceiptType is a free string, and SetValidValue with true checks
                    // nothing beyond accepting null.
                    _ECheckReceiptType = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ECheckReceiptType");
                }
            }
        }
        private global::System.String _ECheckReceiptType;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Boolean? BillMePurchaseOrderRequiredFlag
        {
            get
            {
                return _BillMePurchaseOrderRequiredFlag;
            }
            set
            {
                if (_BillMePurchaseOrderRequiredFlag != value)
                {
                    ReportPropertyChanging("BillMePurchaseOrderRequiredFlag");
                    // The flag is nullable here even though the factory supplies a plain bool, so
                    // only direct assignment can put null back.
                    _BillMePurchaseOrderRequiredFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BillMePurchaseOrderRequiredFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _BillMePurchaseOrderRequiredFlag;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Batch
        {
            get
            {
                return _Batch;
            }
            set
            {
                if (_Batch != value)
                {
                    ReportPropertyChanging("Batch");
                    // Batch is stored as a string with no format check, and an equal string leaves
                    // tracking state unchanged.
                    _Batch = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Batch");
                }
            }
        }
        private global::System.String _Batch;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Boolean? PersonalIdentifierRequiredFlag
        {
            get
            {
                return _PersonalIdentifierRequiredFlag;
            }
            set
            {
                if (_PersonalIdentifierRequiredFlag != value)
                {
                    ReportPropertyChanging("PersonalIdentifierRequiredFlag");
                    // Writing null over a stored true reports a change, since the lifted
                    // comparison sees null and true as different.
                    _PersonalIdentifierRequiredFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PersonalIdentifierRequiredFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _PersonalIdentifierRequiredFlag;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Boolean? AllowPayPal
        {
            get
            {
                return _AllowPayPal;
            }
            set
            {
                if (_AllowPayPal != value)
                {
                    ReportPropertyChanging("AllowPayPal");
                    // AllowPayPal is stored separately from PayPalReceiptType and PayPalMerchant,
                    // and nothing in this class keeps them consistent with one another.
                    _AllowPayPal = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AllowPayPal");
                }
            }
        }
        private Nullable<global::System.Boolean> _AllowPayPal;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String PayPalReceiptType
        {
            get
            {
                return _PayPalReceiptType;
            }
            set
            {
                if (_PayPalReceiptType != value)
                {
                    ReportPropertyChanging("PayPalReceiptType");
                    // PayPalReceiptType accepts null through the true argument, like the eCheck
                    // receipt type string.
                    _PayPalReceiptType = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PayPalReceiptType");
                }
            }
        }
        private global::System.String _PayPalReceiptType;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String PayPalMerchant
        {
            get
            {
                return _PayPalMerchant;
            }
            set
            {
                if (_PayPalMerchant != value)
                {
                    ReportPropertyChanging("PayPalMerchant");
                    // PayPalMerchant is stored as given, and with true, null is accepted as well.
                    _PayPalMerchant = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PayPalMerchant");
                }
            }
        }
        private global::System.String _PayPalMerchant;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Boolean? operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                if (_operationResult != value)
                {
                    // operationResult changes are reported like any other property, and the class
                    // does not derive the value from the other flags.
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        /// <summary>
        /// Null until assigned; after the factory it holds the passed Boolean.
        /// </summary>
        private Nullable<global::System.Boolean> _operationResult;

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("CreditCardTypes")]
        [XmlArrayItem(ElementName="ReceiptAndCreditCardType", Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.ReceiptAndCreditCardType))]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetPaymentTypeOutputCreditCardTypesToReceiptAndCreditCardType", "ReceiptAndCreditCardType")]
        public EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ReceiptAndCreditCardType> CreditCardTypes
        {
            // XmlSerializer writes the collection as a CreditCardTypes element with one
            // ReceiptAndCreditCardType element per item. SoapIgnore leaves it out of SOAP-encoded
            // XML, while DataMember keeps it for data contract serialization.
            get
            {
                // The collection is not held in a field. Each read asks the relationship manager
                // for the collection on this relationship and target role, so both strings have to
                // name the same relationship and role as the attribute above.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ReceiptAndCreditCardType>("Milerel.DataServices.EF.Model.Base.DataModel.GetPaymentTypeOutputCreditCardTypesToReceiptAndCreditCardType", "ReceiptAndCreditCardType");
            }
            set
            {
                // Null is ignored, so assigning null neither clears nor replaces the collection. A
                // non-null collection is handed to InitializeRelatedCollection to serve as this
                // entity's end of the relationship.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ReceiptAndCreditCardType>("Milerel.DataServices.EF.Model.Base.DataModel.GetPaymentTypeOutputCreditCardTypesToReceiptAndCreditCardType", "ReceiptAndCreditCardType", value);
                }
            }
        }

        #endregion
    }
}
