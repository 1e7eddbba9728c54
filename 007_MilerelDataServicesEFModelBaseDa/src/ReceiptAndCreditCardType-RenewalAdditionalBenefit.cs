/*
 * Defines two Entity Framework entity types. In ReceiptAndCreditCardType every non-key property is
 * a nullable string; RenewalAdditionalBenefit mixes strings with nullable Boolean and Int64
 * values. Both keep scalars in private fields whose setters skip unchanged values and otherwise
 * wrap the assignment in ReportPropertyChanging and ReportPropertyChanged. Each type has one
 * relationship, read and written through its RelationshipManager: ReceiptAndCreditCardType to a
 * single GetPaymentTypeOutput, and RenewalAdditionalBenefit to a single RenewalNationalMembership.
 * DataContract(IsReference = true) keeps object identity when these graphs are serialized, while
 * XmlIgnore and SoapIgnore leave the parent links out of XML and SOAP output.
 */
using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;
using System.Runtime.Serialization;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [DataContract(IsReference = true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="ReceiptAndCreditCardType")]
    public class ReceiptAndCreditCardType : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new ReceiptAndCreditCardType object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ReceiptType">Initial value of the ReceiptType property.</param>
        /// <param name="ReceiptTypeDescription">Initial value of the ReceiptTypeDescription property.</param>
        /// <param name="CreditCardType">Initial value of the CreditCardType property.</param>
        /// <param name="CreditCardTypeDescription">Initial value of the CreditCardTypeDescription property.</param>
        /// <param name="Length">Initial value of the Length property.</param>
        /// <param name="StartDigits">Initial value of the StartDigits property.</param>
        public static ReceiptAndCreditCardType CreateReceiptAndCreditCardType(global::System.String InternalKey, global::System.String NavigationKey, global::System.String ReceiptType, global::System.String ReceiptTypeDescription, global::System.String CreditCardType, global::System.String CreditCardTypeDescription, global::System.String Length, global::System.String StartDigits)
        {
            // Every parameter is a string because every property of this class is a string; only
            // InternalKey is validated as non-nullable, so the other seven may be passed as null
            // and stay null.
            ReceiptAndCreditCardType receiptAndCreditCardType = new ReceiptAndCreditCardType();
            // The order of these assignments does not change the result, because no setter reads
            // another property; each one only compares and stores its own field.
            receiptAndCreditCardType.InternalKey = InternalKey;
            receiptAndCreditCardType.NavigationKey = NavigationKey;
            receiptAndCreditCardType.ReceiptType = ReceiptType;
            receiptAndCreditCardType.ReceiptTypeDescription = ReceiptTypeDescription;
            receiptAndCreditCardType.CreditCardType = CreditCardType;
            receiptAndCreditCardType.CreditCardTypeDescription = CreditCardTypeDescription;
            // Length and StartDigits are strings, so they are stored as given with no numeric
            // parsing or range check; for example, "16" and " 16" are different values and count
            // as a change.
            receiptAndCreditCardType.Length = Length;
            receiptAndCreditCardType.StartDigits = StartDigits;
            return receiptAndCreditCardType;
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
            // Returns the stored entity key, the only scalar in this class mapped with
            // IsNullable=false.
            get
            {
                return _InternalKey;
            }
            set
            {
                // Setting the key to its current contents is skipped, so no change is reported for
                // an identical key.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue reject a null key, so a key can be
                    // replaced but not cleared through this setter once it holds a value.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing field for the entity key, written only through the InternalKey setter.
        /// </summary>
        private global::System.String _InternalKey;
        private global::System.String _NavigationKey;
        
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
                    // The change is reported under the name "NavigationKey", which must match the
                    // mapped property name so the tracker records it against the right member.
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _ReceiptType;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ReceiptType
        {
            get
            {
                return _ReceiptType;
            }
            set
            {
                if (_ReceiptType != value)
                {
                    ReportPropertyChanging("ReceiptType");
                    // ReceiptType is mapped as nullable, so true is passed here and clearing it to
                    // null is accepted and reported.
                    _ReceiptType = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ReceiptType");
                }
            }
        }
        private global::System.String _ReceiptTypeDescription;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ReceiptTypeDescription
        {
            get
            {
                return _ReceiptTypeDescription;
            }
            set
            {
                if (_ReceiptTypeDescription != value)
                {
                    ReportPropertyChanging("ReceiptTypeDescription");
                    // Description text follows the same rule: any differing string, or a switch to
                    // or from null, fires the change pair.
                    _ReceiptTypeDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ReceiptTypeDescription");
                }
            }
        }
        private global::System.String _CreditCardType;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CreditCardType
        {
            get
            {
                return _CreditCardType;
            }
            set
            {
                if (_CreditCardType != value)
                {
                    ReportPropertyChanging("CreditCardType");
                    // CreditCardType is stored as free text; nothing here checks it against
                    // ReceiptType or any list of values.
                    _CreditCardType = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CreditCardType");
                }
            }
        }
        private global::System.String _CreditCardTypeDescription;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CreditCardTypeDescription
        {
            get
            {
                return _CreditCardTypeDescription;
            }
            set
            {
                if (_CreditCardTypeDescription != value)
                {
                    ReportPropertyChanging("CreditCardTypeDescription");
                    _CreditCardTypeDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CreditCardTypeDescription");
                }
            }
        }
        private global::System.String _Length;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Length
        {
            get
            {
                return _Length;
            }
            set
            {
                if (_Length != value)
                {
                    ReportPropertyChanging("Length");
                    // Length is validated only for nullability, since the flag passed is true; its
                    // contents are not checked.
                    _Length = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Length");
                }
            }
        }
        private global::System.String _StartDigits;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String StartDigits
        {
            get
            {
                return _StartDigits;
            }
            set
            {
                if (_StartDigits != value)
                {
                    ReportPropertyChanging("StartDigits");
                    // StartDigits is stored as text, so leading zeros are kept as entered; for
                    // example, "04" and "4" are distinct values.
                    _StartDigits = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("StartDigits");
                }
            }
        }

        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetPaymentTypeOutputCreditCardTypesToReceiptAndCreditCardType", "GetPaymentTypeOutput")]
        public GetPaymentTypeOutput CreditCardTypes
        {
            get
            {
                // The related GetPaymentTypeOutput is not stored on this object: the getter reads
                // the GetPaymentTypeOutput end of
                // GetPaymentTypeOutputCreditCardTypesToReceiptAndCreditCardType and returns its
                // Value, or null when nothing is related or loaded.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetPaymentTypeOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetPaymentTypeOutputCreditCardTypesToReceiptAndCreditCardType", "GetPaymentTypeOutput").Value;
            }
            // Assigning Value re-links this entity within that association, and the
            // RelationshipManager updates the GetPaymentTypeOutput end to match; assigning null
            // removes the link.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetPaymentTypeOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetPaymentTypeOutputCreditCardTypesToReceiptAndCreditCardType", "GetPaymentTypeOutput").Value = value;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<GetPaymentTypeOutput> CreditCardTypesReference
        {
            get
            {
                // Returns the EntityReference itself, hidden from designers by Browsable(false)
                // but still a data contract member, so callers can check or load the relationship
                // directly.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetPaymentTypeOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetPaymentTypeOutputCreditCardTypesToReceiptAndCreditCardType", "GetPaymentTypeOutput");
            }
            set
            {
                // A null value is ignored and the current reference stays; a non-null one is bound
                // to this end through InitializeRelatedReference.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetPaymentTypeOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetPaymentTypeOutputCreditCardTypesToReceiptAndCreditCardType", "GetPaymentTypeOutput", value);
                }
            }
        }

        #endregion

    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [DataContract(IsReference = true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="RenewalAdditionalBenefit")]
    public class RenewalAdditionalBenefit : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Primitive Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String InternalKey
        {
            // RenewalAdditionalBenefit uses the same non-nullable string key pattern as the other
            // entity types: the getter returns the stored field unchanged.
            get
            {
                return _InternalKey;
            }
            set
            {
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // A null key is rejected by SetValidValue, because the flag passed here is
                    // false.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
        private global::System.String _NavigationKey;
        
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
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        /// <summary>
        /// Holds three states, true, false and null; null is distinct from false, so a change
        /// between them is reported.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _OptedOut;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> OptedOut
        {
            get
            {
                return _OptedOut;
            }
            set
            {
                // Nullable<Boolean> comparison means false to null reports a change, while null to
                // null does not.
                if (_OptedOut != value)
                {
                    ReportPropertyChanging("OptedOut");
                    _OptedOut = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OptedOut");
                }
            }
        }
        private global::System.String _DeliveryMethod;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String DeliveryMethod
        {
            get
            {
                return _DeliveryMethod;
            }
            set
            {
                // DeliveryMethod is free text with no check on its contents; only a differing
                // string triggers change reporting.
                if (_DeliveryMethod != value)
                {
                    ReportPropertyChanging("DeliveryMethod");
                    _DeliveryMethod = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DeliveryMethod");
                }
            }
        }
        private global::System.String _Name;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Name
        {
            get
            {
                return _Name;
            }
            set
            {
                if (_Name != value)
                {
                    ReportPropertyChanging("Name");
                    _Name = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Name");
                }
            }
        }
        /// <summary>
        /// Int64? field; the factory fills it from a plain Int64, so it is null only when left
        /// unset or cleared through the property.
        /// </summary>
        private global::System.Nullable<global::System.Int64> _ProductId;
        
        /// <summary>
        /// No Metadata Documentation available.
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
                // Compares by value, so setting 42 over 42 does nothing, while 42 to null reports
                // a change.
                if (_ProductId != value)
                {
                    ReportPropertyChanging("ProductId");
                    _ProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductId");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _PickedFromLine;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> PickedFromLine
        {
            get
            {
                return _PickedFromLine;
            }
            set
            {
                // PickedFromLine follows the same three-state rule as OptedOut.
                if (_PickedFromLine != value)
                {
                    ReportPropertyChanging("PickedFromLine");
                    _PickedFromLine = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PickedFromLine");
                }
            }
        }

        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "RenewalNationalMembershipAdditionalBenefitsToRenewalAdditionalBenefit", "RenewalNationalMembership")]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [XmlIgnoreAttribute()]
        public RenewalNationalMembership AdditionalBenefits
        {
            get
            {
                // Reads the RenewalNationalMembership end of
                // RenewalNationalMembershipAdditionalBenefitsToRenewalAdditionalBenefit; despite
                // the plural name, this returns one RenewalNationalMembership, or null.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<RenewalNationalMembership>("Milerel.DataServices.EF.Model.Base.DataModel.RenewalNationalMembershipAdditionalBenefitsToRenewalAdditionalBenefit", "RenewalNationalMembership").Value;
            }
            // Setting the value moves this benefit to another RenewalNationalMembership within
            // that association; null detaches it.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<RenewalNationalMembership>("Milerel.DataServices.EF.Model.Base.DataModel.RenewalNationalMembershipAdditionalBenefitsToRenewalAdditionalBenefit", "RenewalNationalMembership").Value = value;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [BrowsableAttribute(false)]
        public EntityReference<global::Milerel.DataServices.EF.Model.Base.DataModel.RenewalNationalMembership> AdditionalBenefitsReference
        {
            get
            {
                // Returns the underlying EntityReference, which callers can use to check or load
                // the relationship without reading AdditionalBenefits.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<RenewalNationalMembership>("Milerel.DataServices.EF.Model.Base.DataModel.RenewalNationalMembershipAdditionalBenefitsToRenewalAdditionalBenefit", "RenewalNationalMembership");
            }
            set
            {
                // A null value leaves the existing reference in place; only a supplied reference
                // is bound through InitializeRelatedReference.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<RenewalNationalMembership>("Milerel.DataServices.EF.Model.Base.DataModel.RenewalNationalMembershipAdditionalBenefitsToRenewalAdditionalBenefit", "RenewalNationalMembership", value);
                }
            }
        }

        #endregion

        #region Factory Method

        /// <summary>
        /// Create a new RenewalAdditionalBenefit object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="OptedOut">Initial value of the OptedOut property.</param>
        /// <param name="DeliveryMethod">Initial value of the DeliveryMethod property.</param>
        /// <param name="Name">Initial value of the Name property.</param>
        /// <param name="ProductId">Initial value of the ProductId property.</param>
        /// <param name="PickedFromLine">Initial value of the PickedFromLine property.</param>
        public static RenewalAdditionalBenefit CreateRenewalAdditionalBenefit(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean OptedOut, global::System.String DeliveryMethod, global::System.String Name, global::System.Int64 ProductId, global::System.Boolean PickedFromLine)
        {
            // Takes Boolean and Int64 as non-nullable parameters, so an object built here has
            // OptedOut, ProductId and PickedFromLine all present; each value passes through its
            // setter's change check and validation.
            RenewalAdditionalBenefit renewalAdditionalBenefit = new RenewalAdditionalBenefit();
            renewalAdditionalBenefit.InternalKey = InternalKey;
            renewalAdditionalBenefit.NavigationKey = NavigationKey;
            // The Boolean converts implicitly to Nullable<Boolean>; for example, passing false
            // stores a present false, not null.
            renewalAdditionalBenefit.OptedOut = OptedOut;
            renewalAdditionalBenefit.DeliveryMethod = DeliveryMethod;
            renewalAdditionalBenefit.Name = Name;
            renewalAdditionalBenefit.ProductId = ProductId;
            renewalAdditionalBenefit.PickedFromLine = PickedFromLine;
            return renewalAdditionalBenefit;
        }

        #endregion
    }
}
