/*
 * Defines five Entity Framework entity types, registered through EdmEntityType attributes in the
 * Milerel.DataServices.EF.Model.OBNORA.DataModel conceptual namespace. Each carries a string
 * entity key InternalKey, a nullable NavigationKey, and its own mix of payment flags, receipt and
 * merchant strings, product ids or subsystem codes. Each type has a static factory that builds an
 * empty instance and assigns every scalar through its public setter, so validation and change
 * reporting run just as they do for later edits. Every setter skips equal values, calls the
 * inherited ReportPropertyChanging, stores the value through StructuralObject.SetValidValue, then
 * calls ReportPropertyChanged. The two types with collections keep them in the relationship
 * manager rather than in fields, and attributes decide how DataContract, XmlSerializer and SOAP
 * serializers write each member.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetPaymentTypeOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class GetPaymentTypeOutput : BusinessEntity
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
            // Builds the instance with the parameterless constructor and fills it through the
            // property setters rather than the backing fields, so every value passes SetValidValue
            // and raises change notifications. The Boolean arguments convert implicitly to the
            // Nullable<bool> properties, so an instance made here never has a null flag, though a
            // later setter call can still store null.
            GetPaymentTypeOutput getPaymentTypeOutput = new GetPaymentTypeOutput();
            // InternalKey goes first; a null key makes SetValidValue throw before any other
            // property is set, and the partly filled object is dropped because it is never
            // returned.
            getPaymentTypeOutput.InternalKey = InternalKey;
            getPaymentTypeOutput.NavigationKey = NavigationKey;
            getPaymentTypeOutput.AllowCreditCard = AllowCreditCard;
            getPaymentTypeOutput.AllowECheck = AllowECheck;
            getPaymentTypeOutput.AllowBillPrimaryEmployer = AllowBillPrimaryEmployer;
            getPaymentTypeOutput.AllowBillMeLater = AllowBillMeLater;
            getPaymentTypeOutput.QualifiedLineNumbersForBillMeLater = QualifiedLineNumbersForBillMeLater;
            getPaymentTypeOutput.ECheckReceiptType = ECheckReceiptType;
            getPaymentTypeOutput.BillMePurchaseOrderRequiredFlag = BillMePurchaseOrderRequiredFlag;
            getPaymentTypeOutput.Batch = Batch;
            getPaymentTypeOutput.PersonalIdentifierRequiredFlag = PersonalIdentifierRequiredFlag;
            getPaymentTypeOutput.AllowPayPal = AllowPayPal;
            getPaymentTypeOutput.PayPalReceiptType = PayPalReceiptType;
            getPaymentTypeOutput.PayPalMerchant = PayPalMerchant;
            // The lowercase operationResult parameter and property keep the same spelling as the
            // model name the setter reports, so the assignment lines up one to one.
            getPaymentTypeOutput.operationResult = operationResult;
            return getPaymentTypeOutput;
        }

        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// EntityKeyProperty=true makes InternalKey the only key member of this type, and
        /// IsNullable=false matches the false passed to SetValidValue in the setter below.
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
                // String inequality in C# compares contents, so assigning an equal but separate
                // string instance raises no notifications and leaves the tracked state unchanged.
                if (_InternalKey != value)
                {
                    // Changing is reported before the field is written so the change tracker can
                    // still read the old value; Changed follows the write. Swapping or dropping
                    // either call would leave the tracker with a wrong original value or an
                    // unmarked change.
                    ReportPropertyChanging("InternalKey");
                    // With false as the second argument SetValidValue throws a ConstraintException
                    // on null; an empty string is not null and is stored as given.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
        
        /// <summary>
        /// Unlike the key, NavigationKey is declared nullable, and its setter passes true to
        /// SetValidValue so null is stored without an exception.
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
                // Setting null when the field already holds null is a no-op here, because two null
                // strings compare equal.
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        
        /// <summary>
        /// The Nullable&lt;bool&gt; type gives three stored states: null, true and false.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> AllowCreditCard
        {
            get
            {
                return _AllowCreditCard;
            }
            set
            {
                // The lifted != treats null and false as different. Example: on a fresh instance
                // the field is null, so assigning false raises both notifications and stores
                // false, while assigning false a second time does nothing.
                if (_AllowCreditCard != value)
                {
                    ReportPropertyChanging("AllowCreditCard");
                    // The Nullable overload of SetValidValue has no nullability flag and returns
                    // the value as passed, null included.
                    _AllowCreditCard = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AllowCreditCard");
                }
            }
        }
        private Nullable<global::System.Boolean> _AllowCreditCard;
        
        /// <summary>
        /// AllowECheck follows the same three-state pattern as AllowCreditCard; the factory
        /// supplies a non-null value, while direct setter calls may store null.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> AllowECheck
        {
            get
            {
                return _AllowECheck;
            }
            set
            {
                // An unchanged value, including null replacing null, skips both notifications, so
                // reassigning the current value never marks the entity modified.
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
        /// AllowBillPrimaryEmployer is nullable in the model even though the factory takes a plain
        /// Boolean for it.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> AllowBillPrimaryEmployer
        {
            get
            {
                return _AllowBillPrimaryEmployer;
            }
            set
            {
                if (_AllowBillPrimaryEmployer != value)
                {
                    // The string given to ReportPropertyChanging must match this property's model
                    // name; a renamed property with a stale string would report a change for the
                    // wrong member.
                    ReportPropertyChanging("AllowBillPrimaryEmployer");
                    _AllowBillPrimaryEmployer = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AllowBillPrimaryEmployer");
                }
            }
        }
        private Nullable<global::System.Boolean> _AllowBillPrimaryEmployer;
        
        /// <summary>
        /// AllowBillMeLater is a nullable flag stored independently of
        /// QualifiedLineNumbersForBillMeLater; nothing in this class keeps the two consistent with
        /// each other.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> AllowBillMeLater
        {
            get
            {
                return _AllowBillMeLater;
            }
            set
            {
                // Lifted comparison again: true to null and null to true both count as changes and
                // raise notifications.
                if (_AllowBillMeLater != value)
                {
                    ReportPropertyChanging("AllowBillMeLater");
                    _AllowBillMeLater = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AllowBillMeLater");
                }
            }
        }
        private Nullable<global::System.Boolean> _AllowBillMeLater;
        
        /// <summary>
        /// QualifiedLineNumbersForBillMeLater is held as one opaque string; this class does not
        /// parse, split or check it, so its format is up to the code that sets and reads it.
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
                    // Passing true lets a null string through, so callers reading this property
                    // must handle null as well as empty.
                    _QualifiedLineNumbersForBillMeLater = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("QualifiedLineNumbersForBillMeLater");
                }
            }
        }
        private global::System.String _QualifiedLineNumbersForBillMeLater;
        
        /// <summary>
        /// ECheckReceiptType is a free-form nullable string with no set of allowed values enforced
        /// here.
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
                // A case difference counts as a change, since string inequality is ordinal; "A"
                // and "a" would both be reported and stored.
                if (_ECheckReceiptType != value)
                {
                    ReportPropertyChanging("ECheckReceiptType");
                    _ECheckReceiptType = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ECheckReceiptType");
                }
            }
        }
        private global::System.String _ECheckReceiptType;
        
        /// <summary>
        /// BillMePurchaseOrderRequiredFlag is a nullable flag; nothing here ties it to
        /// AllowBillMeLater.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> BillMePurchaseOrderRequiredFlag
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
                    // Stored as passed by the Nullable overload of SetValidValue.
                    _BillMePurchaseOrderRequiredFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BillMePurchaseOrderRequiredFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _BillMePurchaseOrderRequiredFlag;
        
        /// <summary>
        /// Batch is kept as a nullable string with no length or format rule applied in this class.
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
                // An equal string skips notifications, so reassigning the same text leaves the
                // property unmodified in change tracking.
                if (_Batch != value)
                {
                    ReportPropertyChanging("Batch");
                    _Batch = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Batch");
                }
            }
        }
        private global::System.String _Batch;
        
        /// <summary>
        /// PersonalIdentifierRequiredFlag follows the same nullable flag pattern as the other flags
        /// on this type.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> PersonalIdentifierRequiredFlag
        {
            get
            {
                return _PersonalIdentifierRequiredFlag;
            }
            set
            {
                if (_PersonalIdentifierRequiredFlag != value)
                {
                    // Both notifications bracket the write so the change tracker sees old and new
                    // values in order.
                    ReportPropertyChanging("PersonalIdentifierRequiredFlag");
                    _PersonalIdentifierRequiredFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PersonalIdentifierRequiredFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _PersonalIdentifierRequiredFlag;
        
        /// <summary>
        /// AllowPayPal is another nullable flag; as with the rest, only the factory path guarantees
        /// it is not null.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> AllowPayPal
        {
            get
            {
                return _AllowPayPal;
            }
            set
            {
                // Null and false are different here, so moving from one to the other is reported
                // as a change.
                if (_AllowPayPal != value)
                {
                    ReportPropertyChanging("AllowPayPal");
                    _AllowPayPal = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AllowPayPal");
                }
            }
        }
        private Nullable<global::System.Boolean> _AllowPayPal;
        
        /// <summary>
        /// PayPalReceiptType is a nullable string stored without validation beyond SetValidValue's
        /// null handling.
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
                    // With true as the flag, null is accepted and stored.
                    _PayPalReceiptType = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PayPalReceiptType");
                }
            }
        }
        private global::System.String _PayPalReceiptType;
        
        /// <summary>
        /// PayPalMerchant is a nullable string; this class does not check it against any list of
        /// merchants.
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
                // Unchanged text raises no notifications.
                if (_PayPalMerchant != value)
                {
                    ReportPropertyChanging("PayPalMerchant");
                    _PayPalMerchant = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PayPalMerchant");
                }
            }
        }
        private global::System.String _PayPalMerchant;
        
        /// <summary>
        /// The lowercase operationResult name is used verbatim in the model attribute usage and in
        /// the strings passed to ReportPropertyChanging, so any rename has to update all of them
        /// together.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // A factory-built instance holds a non-null value, so later setting null here
                // counts as a change and is reported.
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        private Nullable<global::System.Boolean> _operationResult;

        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArrayItem(ElementName="ReceiptAndCreditCardType", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ReceiptAndCreditCardType))]
        [XmlArray("CreditCardTypes")]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetPaymentTypeOutputCreditCardTypesToReceiptAndCreditCardType", "ReceiptAndCreditCardType")]
        [SoapIgnore()]
        [DataMemberAttribute()]
        public EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ReceiptAndCreditCardType> CreditCardTypes
        {
            get
            {
                // No backing field exists; the relationship manager returns the collection it
                // holds for the named relationship and target role, so repeated reads see the same
                // tracked collection. Both names must match the EdmRelationshipNavigationProperty
                // attribute above or the lookup fails.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ReceiptAndCreditCardType>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetPaymentTypeOutputCreditCardTypesToReceiptAndCreditCardType", "ReceiptAndCreditCardType");
            }
            // XmlArray and XmlArrayItem make XmlSerializer write the collection as a
            // CreditCardTypes element with ReceiptAndCreditCardType items, while SoapIgnore leaves
            // it out of SOAP-encoded output and DataMember keeps it in DataContract output.
            set
            {
                // A null assignment is ignored rather than clearing the relationship, so a
                // serializer that leaves this member null cannot detach existing items. A non-null
                // collection is handed to InitializeRelatedCollection under the same relationship
                // and role names the getter uses.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ReceiptAndCreditCardType>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetPaymentTypeOutputCreditCardTypesToReceiptAndCreditCardType", "ReceiptAndCreditCardType", value);
                }
            }
        }
        
        #endregion
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetProductRelatedFilesOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class GetProductRelatedFilesOutput : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetProductRelatedFilesOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetProductRelatedFilesOutput CreateGetProductRelatedFilesOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean operationResult)
        {
            // Same factory pattern with three values; the Boolean operationResult converts to the
            // nullable property, so the created instance never starts with a null result.
            GetProductRelatedFilesOutput getProductRelatedFilesOutput = new GetProductRelatedFilesOutput();
            // A null InternalKey throws from SetValidValue here, before NavigationKey or
            // operationResult are assigned.
            getProductRelatedFilesOutput.InternalKey = InternalKey;
            getProductRelatedFilesOutput.NavigationKey = NavigationKey;
            getProductRelatedFilesOutput.operationResult = operationResult;
            return getProductRelatedFilesOutput;
        }

        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// The key attributes and setter rules for InternalKey repeat those on
        /// GetPaymentTypeOutput: a single non-nullable string key.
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
                // Equal strings skip notifications, so reassigning the key to the same text is a
                // no-op.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // False makes SetValidValue reject null with a ConstraintException.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
        
        /// <summary>
        /// NavigationKey accepts null here as on the other types.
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
                // Reassigning an equal value raises no change notifications.
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        
        /// <summary>
        /// operationResult is the only scalar on this type besides the two keys; the file list
        /// itself lives in the relationship collection below.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // A move between null and false counts as a change under lifted comparison.
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        private Nullable<global::System.Boolean> _operationResult;

        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArrayItem(ElementName="ProductRelatedFile", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelatedFile))]
        [XmlArray("ProductRelatedFiles")]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetProductRelatedFilesOutputProductRelatedFilesToProductRelatedFile", "ProductRelatedFile")]
        [SoapIgnore()]
        [DataMemberAttribute()]
        public EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelatedFile> ProductRelatedFiles
        {
            get
            {
                // Looks up the tracked collection by relationship name and ProductRelatedFile
                // role; these strings must stay in step with the attribute's relationship and role
                // names.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelatedFile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetProductRelatedFilesOutputProductRelatedFilesToProductRelatedFile", "ProductRelatedFile");
            }
            // XmlSerializer writes this collection as a ProductRelatedFiles element of
            // ProductRelatedFile items; SOAP encoding skips it and DataContract serialization
            // includes it.
            set
            {
                // Null is ignored so a missing collection in incoming data leaves the current one
                // in place; otherwise the passed collection is attached under the same names the
                // getter reads.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelatedFile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetProductRelatedFilesOutputProductRelatedFilesToProductRelatedFile", "ProductRelatedFile", value);
                }
            }
        }
        
        #endregion
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetPayPalServerCredentialsInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class GetPayPalServerCredentialsInput : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetPayPalServerCredentialsInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="PaymentHandler">Initial value of the PaymentHandler property.</param>
        /// <param name="Merchant">Initial value of the Merchant property.</param>
        public static GetPayPalServerCredentialsInput CreateGetPayPalServerCredentialsInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String PaymentHandler, global::System.String Merchant)
        {
            // All four arguments are strings passed through unconverted, so null can reach every
            // setter; only InternalKey rejects it.
            GetPayPalServerCredentialsInput getPayPalServerCredentialsInput = new GetPayPalServerCredentialsInput();
            // InternalKey is assigned first, so a null key throws before the other three values
            // are set.
            getPayPalServerCredentialsInput.InternalKey = InternalKey;
            getPayPalServerCredentialsInput.NavigationKey = NavigationKey;
            getPayPalServerCredentialsInput.PaymentHandler = PaymentHandler;
            getPayPalServerCredentialsInput.Merchant = Merchant;
            return getPayPalServerCredentialsInput;
        }

        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// Single non-nullable string key, as on the other types here.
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
                // String inequality compares contents, so an equal key raises no notifications.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
        
        /// <summary>
        /// Nullable string, stored through SetValidValue with nullability allowed.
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
                // An unchanged value is skipped entirely.
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        
        /// <summary>
        /// PaymentHandler is a plain string property with the standard notify, validate and store
        /// sequence.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String PaymentHandler
        {
            get
            {
                return _PaymentHandler;
            }
            set
            {
                // Equal text skips both notifications and leaves the entity unmodified.
                if (_PaymentHandler != value)
                {
                    ReportPropertyChanging("PaymentHandler");
                    // The value goes through SetValidValue between the two notifications, like
                    // every other scalar in this file.
                    _PaymentHandler = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PaymentHandler");
                }
            }
        }
        private global::System.String _PaymentHandler;
        
        /// <summary>
        /// Merchant follows the same pattern as PaymentHandler.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String Merchant
        {
            get
            {
                return _Merchant;
            }
            set
            {
                // A case-only difference counts as a change because string comparison here is
                // ordinal.
                if (_Merchant != value)
                {
                    ReportPropertyChanging("Merchant");
                    _Merchant = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Merchant");
                }
            }
        }
        private global::System.String _Merchant;

        #endregion

    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetProductRelatedFilesInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class GetProductRelatedFilesInput : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetProductRelatedFilesInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ProductId">Initial value of the ProductId property.</param>
        /// <param name="SubsystemCode">Initial value of the SubsystemCode property.</param>
        public static GetProductRelatedFilesInput CreateGetProductRelatedFilesInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 ProductId, global::System.String SubsystemCode)
        {
            // ProductId is taken as a plain long, so any value including 0 or a negative id is
            // stored as non-null; the property stays nullable for later assignments.
            GetProductRelatedFilesInput getProductRelatedFilesInput = new GetProductRelatedFilesInput();
            // A null InternalKey throws here before ProductId or SubsystemCode are set.
            getProductRelatedFilesInput.InternalKey = InternalKey;
            getProductRelatedFilesInput.NavigationKey = NavigationKey;
            getProductRelatedFilesInput.ProductId = ProductId;
            getProductRelatedFilesInput.SubsystemCode = SubsystemCode;
            return getProductRelatedFilesInput;
        }

        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// Non-nullable string entity key, validated with false in the setter.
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
                // Assigning the same key text raises nothing.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
        
        /// <summary>
        /// Nullable string, stored through SetValidValue with nullability allowed.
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
                // Unchanged values are skipped.
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        
        /// <summary>
        /// Nullable&lt;long&gt; holds either a product id or null; no range check applies here.
        /// </summary>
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
                // Lifted comparison: null to 0 is a change, so a fresh instance that gets
                // ProductId = 0 reports it and stores 0.
                if (_ProductId != value)
                {
                    ReportPropertyChanging("ProductId");
                    // The Nullable overload of SetValidValue stores the value as passed.
                    _ProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductId");
                }
            }
        }
        private Nullable<global::System.Int64> _ProductId;
        
        /// <summary>
        /// SubsystemCode is an unvalidated nullable string.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SubsystemCode
        {
            get
            {
                return _SubsystemCode;
            }
            set
            {
                // Equal codes skip notifications; a case difference does not.
                if (_SubsystemCode != value)
                {
                    ReportPropertyChanging("SubsystemCode");
                    _SubsystemCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SubsystemCode");
                }
            }
        }
        private global::System.String _SubsystemCode;

        #endregion

    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetProductRelatedLinksInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class GetProductRelatedLinksInput : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetProductRelatedLinksInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ProductId">Initial value of the ProductId property.</param>
        /// <param name="SubsystemCode">Initial value of the SubsystemCode property.</param>
        public static GetProductRelatedLinksInput CreateGetProductRelatedLinksInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 ProductId, global::System.String SubsystemCode)
        {
            // Same four-value shape as the GetProductRelatedFilesInput factory, but it builds a
            // separate model type with its own EdmEntityType name, so the two are not
            // interchangeable in the model.
            GetProductRelatedLinksInput getProductRelatedLinksInput = new GetProductRelatedLinksInput();
            // A null InternalKey throws here before the remaining values are assigned.
            getProductRelatedLinksInput.InternalKey = InternalKey;
            getProductRelatedLinksInput.NavigationKey = NavigationKey;
            getProductRelatedLinksInput.ProductId = ProductId;
            getProductRelatedLinksInput.SubsystemCode = SubsystemCode;
            return getProductRelatedLinksInput;
        }

        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// Non-nullable string key, matching the false passed in the setter.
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
                // Reassigning the same key text is a no-op.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
        
        /// <summary>
        /// Nullable string; null is stored without error.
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
                // An unchanged value raises no notifications.
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        
        /// <summary>
        /// Nullable&lt;long&gt; product id, set as non-null by the factory and open to null
        /// afterwards.
        /// </summary>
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
                // Null to 0 and 0 to null both count as changes under lifted comparison.
                if (_ProductId != value)
                {
                    ReportPropertyChanging("ProductId");
                    _ProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductId");
                }
            }
        }
        private Nullable<global::System.Int64> _ProductId;
        
        /// <summary>
        /// Nullable string code with no validation beyond SetValidValue's null handling.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SubsystemCode
        {
            get
            {
                return _SubsystemCode;
            }
            set
            {
                // Equal text skips notifications, so the entity is only marked modified when the
                // code actually changes.
                if (_SubsystemCode != value)
                {
                    ReportPropertyChanging("SubsystemCode");
                    _SubsystemCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SubsystemCode");
                }
            }
        }
        private global::System.String _SubsystemCode;

        #endregion

    }

    #endregion

}
