using System;
using System.ComponentModel;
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
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="RenewalSpecialInterestGroup")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class RenewalSpecialInterestGroup : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new RenewalSpecialInterestGroup object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="productName">Initial value of the ProductName property.</param>
        /// <param name="price">Initial value of the Price property.</param>
        /// <param name="priceFormatted">Initial value of the PriceFormatted property.</param>
        /// <param name="productId">Initial value of the ProductId property.</param>
        /// <param name="orderLineNumber">Initial value of the OrderLineNumber property.</param>
        public static RenewalSpecialInterestGroup CreateRenewalSpecialInterestGroup(global::System.String internalKey, global::System.String navigationKey, global::System.String productName, global::System.Decimal price, global::System.String priceFormatted, global::System.Int64 productId, global::System.Int32 orderLineNumber)
        {
            RenewalSpecialInterestGroup renewalSpecialInterestGroup = new RenewalSpecialInterestGroup();
            renewalSpecialInterestGroup.InternalKey = internalKey;
            renewalSpecialInterestGroup.NavigationKey = navigationKey;
            renewalSpecialInterestGroup.ProductName = productName;
            renewalSpecialInterestGroup.Price = price;
            renewalSpecialInterestGroup.PriceFormatted = priceFormatted;
            renewalSpecialInterestGroup.ProductId = productId;
            renewalSpecialInterestGroup.OrderLineNumber = orderLineNumber;
            return renewalSpecialInterestGroup;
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
        private global::System.String _NavigationKey;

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
        public global::System.Nullable<global::System.Decimal> Price
        {
            get
            {
                return _Price;
            }
            set
            {
                if (_Price != value)
                {
                    ReportPropertyChanging("Price");
                    _Price = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Price");
                }
            }
        }
        private Nullable<global::System.Decimal> _Price;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String PriceFormatted
        {
            get
            {
                return _PriceFormatted;
            }
            set
            {
                if (_PriceFormatted != value)
                {
                    ReportPropertyChanging("PriceFormatted");
                    _PriceFormatted = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PriceFormatted");
                }
            }
        }
        private global::System.String _PriceFormatted;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
        private Nullable<global::System.Int64> _ProductId;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> OrderLineNumber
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
                    _OrderLineNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderLineNumber");
                }
            }
        }
        private Nullable<global::System.Int32> _OrderLineNumber;

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "RenewalOutputSpecialInterestGroupsToRenewalSpecialInterestGroup", "RenewalOutput")]
        public RenewalOutput SpecialInterestGroups
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<RenewalOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalOutputSpecialInterestGroupsToRenewalSpecialInterestGroup", "RenewalOutput").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<RenewalOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalOutputSpecialInterestGroupsToRenewalSpecialInterestGroup", "RenewalOutput").Value = value;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<RenewalOutput> SpecialInterestGroupsReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<RenewalOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalOutputSpecialInterestGroupsToRenewalSpecialInterestGroup", "RenewalOutput");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<RenewalOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalOutputSpecialInterestGroupsToRenewalSpecialInterestGroup", "RenewalOutput", value);
                }
            }
        }

        #endregion
    }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="RenewalSubProductItem")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class RenewalSubProductItem : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new RenewalSubProductItem object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="productId">Initial value of the ProductId property.</param>
        /// <param name="rateStructure">Initial value of the RateStructure property.</param>
        /// <param name="rateCode">Initial value of the RateCode property.</param>
        /// <param name="amount">Initial value of the Amount property.</param>
        /// <param name="removeFlag">Initial value of the RemoveFlag property.</param>
        public static RenewalSubProductItem CreateRenewalSubProductItem(global::System.String internalKey, global::System.String navigationKey, global::System.Int64 productId, global::System.String rateStructure, global::System.String rateCode, global::System.Decimal amount, global::System.Boolean removeFlag)
        {
            RenewalSubProductItem renewalSubProductItem = new RenewalSubProductItem();
            renewalSubProductItem.InternalKey = internalKey;
            renewalSubProductItem.NavigationKey = navigationKey;
            renewalSubProductItem.ProductId = productId;
            renewalSubProductItem.RateStructure = rateStructure;
            renewalSubProductItem.RateCode = rateCode;
            renewalSubProductItem.Amount = amount;
            renewalSubProductItem.RemoveFlag = removeFlag;
            return renewalSubProductItem;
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
        private global::System.String _NavigationKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
        private Nullable<global::System.Int64> _ProductId;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String RateStructure
        {
            get
            {
                return _RateStructure;
            }
            set
            {
                if (_RateStructure != value)
                {
                    ReportPropertyChanging("RateStructure");
                    _RateStructure = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateStructure");
                }
            }
        }
        private global::System.String _RateStructure;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> Amount
        {
            get
            {
                return _Amount;
            }
            set
            {
                if (_Amount != value)
                {
                    ReportPropertyChanging("Amount");
                    _Amount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Amount");
                }
            }
        }
        private Nullable<global::System.Decimal> _Amount;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> RemoveFlag
        {
            get
            {
                return _RemoveFlag;
            }
            set
            {
                if (_RemoveFlag != value)
                {
                    ReportPropertyChanging("RemoveFlag");
                    _RemoveFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RemoveFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _RemoveFlag;

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "UpdateRenewalOrderInputSIGsToRenewalSubProductItem", "UpdateRenewalOrderInput")]
        public UpdateRenewalOrderInput SIGs
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<UpdateRenewalOrderInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalOrderInputSIGsToRenewalSubProductItem", "UpdateRenewalOrderInput").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<UpdateRenewalOrderInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalOrderInputSIGsToRenewalSubProductItem", "UpdateRenewalOrderInput").Value = value;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<UpdateRenewalOrderInput> SIGsReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<UpdateRenewalOrderInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalOrderInputSIGsToRenewalSubProductItem", "UpdateRenewalOrderInput");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<UpdateRenewalOrderInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalOrderInputSIGsToRenewalSubProductItem", "UpdateRenewalOrderInput", value);
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "UpdateRenewalOrderInputChaptersToRenewalSubProductItem", "UpdateRenewalOrderInput")]
        public UpdateRenewalOrderInput Chapters
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<UpdateRenewalOrderInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalOrderInputChaptersToRenewalSubProductItem", "UpdateRenewalOrderInput").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<UpdateRenewalOrderInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalOrderInputChaptersToRenewalSubProductItem", "UpdateRenewalOrderInput").Value = value;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<UpdateRenewalOrderInput> ChaptersReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<UpdateRenewalOrderInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalOrderInputChaptersToRenewalSubProductItem", "UpdateRenewalOrderInput");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<UpdateRenewalOrderInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalOrderInputChaptersToRenewalSubProductItem", "UpdateRenewalOrderInput", value);
                }
            }
        }

        #endregion
    }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ReverseReceiptInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class ReverseReceiptInput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new ReverseReceiptInput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="receiptNumber">Initial value of the ReceiptNumber property.</param>
        /// <param name="addedOrModifiedBy">Initial value of the AddedOrModifiedBy property.</param>
        public static ReverseReceiptInput CreateReverseReceiptInput(global::System.String internalKey, global::System.String navigationKey, global::System.Int32 receiptNumber, global::System.String addedOrModifiedBy)
        {
            ReverseReceiptInput reverseReceiptInput = new ReverseReceiptInput();
            reverseReceiptInput.InternalKey = internalKey;
            reverseReceiptInput.NavigationKey = navigationKey;
            reverseReceiptInput.ReceiptNumber = receiptNumber;
            reverseReceiptInput.AddedOrModifiedBy = addedOrModifiedBy;
            return reverseReceiptInput;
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
        private global::System.String _NavigationKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int32 ReceiptNumber
        {
            get
            {
                return _ReceiptNumber;
            }
            set
            {
                if (_ReceiptNumber != value)
                {
                    ReportPropertyChanging("ReceiptNumber");
                    _ReceiptNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ReceiptNumber");
                }
            }
        }
        private global::System.Int32 _ReceiptNumber;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String AddedOrModifiedBy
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
                    _AddedOrModifiedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedOrModifiedBy");
                }
            }
        }
        private global::System.String _AddedOrModifiedBy;

        #endregion

    }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ReverseReceiptOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class ReverseReceiptOutput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new ReverseReceiptOutput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="result">Initial value of the Result property.</param>
        /// <param name="message">Initial value of the Message property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static ReverseReceiptOutput CreateReverseReceiptOutput(global::System.String internalKey, global::System.String navigationKey, global::System.Boolean result, global::System.String message, global::System.Boolean operationResult)
        {
            ReverseReceiptOutput reverseReceiptOutput = new ReverseReceiptOutput();
            reverseReceiptOutput.InternalKey = internalKey;
            reverseReceiptOutput.NavigationKey = navigationKey;
            reverseReceiptOutput.Result = result;
            reverseReceiptOutput.Message = message;
            reverseReceiptOutput.operationResult = operationResult;
            return reverseReceiptOutput;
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
        private global::System.String _NavigationKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> Result
        {
            get
            {
                return _Result;
            }
            set
            {
                if (_Result != value)
                {
                    ReportPropertyChanging("Result");
                    _Result = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Result");
                }
            }
        }
        private Nullable<global::System.Boolean> _Result;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Message
        {
            get
            {
                return _Message;
            }
            set
            {
                if (_Message != value)
                {
                    ReportPropertyChanging("Message");
                    _Message = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Message");
                }
            }
        }
        private global::System.String _Message;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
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

    }

    #endregion

}
