/*
 * Holds one ReceiptAndCreditCardType entity for Entity Framework: eight string values, including
 * the key InternalKey, plus a single link to a GetPaymentTypeOutput object through the
 * GetPaymentTypeOutputCreditCardTypesToReceiptAndCreditCardType association. Each setter compares
 * the new string with the stored one, and only when they differ does it report the change as
 * pending, store the value through StructuralObject.SetValidValue and report it as done. Every
 * value except InternalKey accepts null. The linked GetPaymentTypeOutput is reached through the
 * relationship manager. It is kept out of XML and SOAP output but included by the data contract
 * serializer.
 */
using System;
using System.ComponentModel;
using System.Data.EntityClient;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Interfaces;


namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// The EDM attribute ties the class to the model type ReceiptAndCreditCardType.
    /// IsReference=true makes the data contract serializer write an instance reached through
    /// several paths once and refer back to it after that.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ReceiptAndCreditCardType")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class ReceiptAndCreditCardType : Common.Interfaces.BusinessEntity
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
            // Every argument is a string, including Length and StartDigits, so building the object
            // does no numeric parsing or range check. The properties are set in declaration order
            // through their setters. Since each field starts null, every non-null argument raises
            // a changing and a changed notification, and every null argument raises none.
            ReceiptAndCreditCardType receiptAndCreditCardType = new ReceiptAndCreditCardType();
            receiptAndCreditCardType.InternalKey = InternalKey;
            receiptAndCreditCardType.NavigationKey = NavigationKey;
            receiptAndCreditCardType.ReceiptType = ReceiptType;
            receiptAndCreditCardType.ReceiptTypeDescription = ReceiptTypeDescription;
            receiptAndCreditCardType.CreditCardType = CreditCardType;
            receiptAndCreditCardType.CreditCardTypeDescription = CreditCardTypeDescription;
            receiptAndCreditCardType.Length = Length;
            receiptAndCreditCardType.StartDigits = StartDigits;
            return receiptAndCreditCardType;
        }

        #endregion
        #region Primitive Properties
    	/// <summary>
    	/// InternalKey is the entity key and the only value the model declares non-nullable.
    	/// </summary>
    	[DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // With false, SetValidValue throws a ConstraintException on null. The call is
                    // reached only after the inequality test, so an unset key stays null silently,
                    // while clearing a set key throws.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;

    	[DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    // With true, null is a valid value, matching IsNullable=true, and is stored
                    // and reported like any other change.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;

    	[DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    // ReceiptType is free text with no check here: any string, including an empty
                    // one, is stored when it differs from the current value.
                    _ReceiptType = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ReceiptType");
                }
            }
        }
        private global::System.String _ReceiptType;

    	[DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    // The description fields follow the same rule as the value they describe:
                    // nullable and unvalidated.
                    _ReceiptTypeDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ReceiptTypeDescription");
                }
            }
        }
        private global::System.String _ReceiptTypeDescription;

    	[DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    // CreditCardType is stored independently of ReceiptType, and nothing here
                    // requires the two to agree.
                    _CreditCardType = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CreditCardType");
                }
            }
        }
        private global::System.String _CreditCardType;

    	[DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    // CreditCardTypeDescription, too, is compared by content before anything is
                    // reported.
                    _CreditCardTypeDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CreditCardTypeDescription");
                }
            }
        }
        private global::System.String _CreditCardTypeDescription;

    	[DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Length
        {
            get
            {
                return _Length;
            }
            set
            {
                // Length is text, so "16" and "016" are distinct values, and assigning one after
                // the other is reported as a change.
                if (_Length != value)
                {
                    ReportPropertyChanging("Length");
                    _Length = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Length");
                }
            }
        }
        private global::System.String _Length;

    	[DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    // StartDigits is stored as plain text with no digit or format check at this
                    // level; any string or null is accepted.
                    _StartDigits = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("StartDigits");
                }
            }
        }
        private global::System.String _StartDigits;

        #endregion
    
    	#region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
    		[XmlIgnore]
    		[DataMemberAttribute()]
    		[SoapIgnore]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetPaymentTypeOutputCreditCardTypesToReceiptAndCreditCardType", "GetPaymentTypeOutput")]
        public Milerel.DataServices.EF.Model.OBNORA.DataModel.GetPaymentTypeOutput CreditCardTypes
        {
            // Value yields the GetPaymentTypeOutput currently related through this association, or
            // null when there is none. A single owner is held, not a collection.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetPaymentTypeOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetPaymentTypeOutputCreditCardTypesToReceiptAndCreditCardType", "GetPaymentTypeOutput").Value;
            }
            // Assigning moves this object to the new GetPaymentTypeOutput in the association, and
            // null detaches it. The other end is updated by the relationship manager.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetPaymentTypeOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetPaymentTypeOutputCreditCardTypesToReceiptAndCreditCardType", "GetPaymentTypeOutput").Value = value;
            }
        }

    	/// <summary>
    	/// CreditCardTypesReference exposes the EntityReference itself for Load, IsLoaded or
    	/// EntityKey use. It is hidden from designers by Browsable(false).
    	/// </summary>
    	[BrowsableAttribute(false)]
    	[DataMemberAttribute()]
        public EntityReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetPaymentTypeOutput> CreditCardTypesReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetPaymentTypeOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetPaymentTypeOutputCreditCardTypesToReceiptAndCreditCardType", "GetPaymentTypeOutput");
            }
            set
            {
                // Assigning null leaves the current reference untouched. Only a non-null reference
                // is given to InitializeRelatedReference.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetPaymentTypeOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetPaymentTypeOutputCreditCardTypesToReceiptAndCreditCardType", "GetPaymentTypeOutput", value);
                }
            }
        }

        #endregion
    }
}
