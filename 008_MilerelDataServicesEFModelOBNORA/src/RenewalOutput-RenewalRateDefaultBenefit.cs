namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="RenewalOutput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class RenewalOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new RenewalOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="OrderNumber">Initial value of the OrderNumber property.</param>
        /// <param name="TotalAmount">Initial value of the TotalAmount property.</param>
        /// <param name="TotalDiscount">Initial value of the TotalDiscount property.</param>
        /// <param name="TotalAmountFormatted">Initial value of the TotalAmountFormatted property.</param>
        /// <param name="TotalDiscountFormatted">Initial value of the TotalDiscountFormatted property.</param>
        /// <param name="BillMasterCustomerId">Initial value of the BillMasterCustomerId property.</param>
        /// <param name="BillSubCustomerId">Initial value of the BillSubCustomerId property.</param>
        /// <param name="SubTotalAmount">Initial value of the SubTotalAmount property.</param>
        /// <param name="SubTotalAmountFormatted">Initial value of the SubTotalAmountFormatted property.</param>
        /// <param name="TotalTaxAmount">Initial value of the TotalTaxAmount property.</param>
        /// <param name="TotalTaxAmountFormatted">Initial value of the TotalTaxAmountFormatted property.</param>
        /// <param name="TotalShippingCharges">Initial value of the TotalShippingCharges property.</param>
        /// <param name="TotalShippingChargesFormatted">Initial value of the TotalShippingChargesFormatted property.</param>
        /// <param name="TotalAdjustment">Initial value of the TotalAdjustment property.</param>
        /// <param name="TotalAdjustmentFormatted">Initial value of the TotalAdjustmentFormatted property.</param>
        /// <param name="HasSchedules">Initial value of the HasSchedules property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static RenewalOutput CreateRenewalOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String OrderNumber, global::System.Decimal TotalAmount, global::System.Decimal TotalDiscount, global::System.String TotalAmountFormatted, global::System.String TotalDiscountFormatted, global::System.String BillMasterCustomerId, global::System.Int32 BillSubCustomerId, global::System.Decimal SubTotalAmount, global::System.String SubTotalAmountFormatted, global::System.Decimal TotalTaxAmount, global::System.String TotalTaxAmountFormatted, global::System.Decimal TotalShippingCharges, global::System.String TotalShippingChargesFormatted, global::System.Decimal TotalAdjustment, global::System.String TotalAdjustmentFormatted, global::System.Boolean HasSchedules, global::System.Boolean operationResult)
        {
            RenewalOutput renewalOutput = new RenewalOutput();
            renewalOutput.InternalKey = InternalKey;
            renewalOutput.NavigationKey = NavigationKey;
            renewalOutput.OrderNumber = OrderNumber;
            renewalOutput.TotalAmount = TotalAmount;
            renewalOutput.TotalDiscount = TotalDiscount;
            renewalOutput.TotalAmountFormatted = TotalAmountFormatted;
            renewalOutput.TotalDiscountFormatted = TotalDiscountFormatted;
            renewalOutput.BillMasterCustomerId = BillMasterCustomerId;
            renewalOutput.BillSubCustomerId = BillSubCustomerId;
            renewalOutput.SubTotalAmount = SubTotalAmount;
            renewalOutput.SubTotalAmountFormatted = SubTotalAmountFormatted;
            renewalOutput.TotalTaxAmount = TotalTaxAmount;
            renewalOutput.TotalTaxAmountFormatted = TotalTaxAmountFormatted;
            renewalOutput.TotalShippingCharges = TotalShippingCharges;
            renewalOutput.TotalShippingChargesFormatted = TotalShippingChargesFormatted;
            renewalOutput.TotalAdjustment = TotalAdjustment;
            renewalOutput.TotalAdjustmentFormatted = TotalAdjustmentFormatted;
            renewalOutput.HasSchedules = HasSchedules;
            renewalOutput.operationResult = operationResult;
            return renewalOutput;
        }

        #endregion

        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMember()]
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
                    this.ReportPropertyChanging("InternalKey");
                    this._InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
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
                    this.ReportPropertyChanging("NavigationKey");
                    this._NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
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
                    this.ReportPropertyChanging("OrderNumber");
                    this._OrderNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("OrderNumber");
                }
            }
        }
        private global::System.String _OrderNumber;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Nullable<global::System.Decimal> TotalAmount
        {
            get
            {
                return _TotalAmount;
            }
            set
            {
                if (_TotalAmount != value)
                {
                    this.ReportPropertyChanging("TotalAmount");
                    this._TotalAmount = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("TotalAmount");
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _TotalAmount;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Nullable<global::System.Decimal> TotalDiscount
        {
            get
            {
                return _TotalDiscount;
            }
            set
            {
                if (_TotalDiscount != value)
                {
                    this.ReportPropertyChanging("TotalDiscount");
                    this._TotalDiscount = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("TotalDiscount");
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _TotalDiscount;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.String TotalAmountFormatted
        {
            get
            {
                return _TotalAmountFormatted;
            }
            set
            {
                if (_TotalAmountFormatted != value)
                {
                    this.ReportPropertyChanging("TotalAmountFormatted");
                    this._TotalAmountFormatted = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("TotalAmountFormatted");
                }
            }
        }
        private global::System.String _TotalAmountFormatted;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.String TotalDiscountFormatted
        {
            get
            {
                return _TotalDiscountFormatted;
            }
            set
            {
                if (_TotalDiscountFormatted != value)
                {
                    this.ReportPropertyChanging("TotalDiscountFormatted");
                    this._TotalDiscountFormatted = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("TotalDiscountFormatted");
                }
            }
        }
        private global::System.String _TotalDiscountFormatted;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.String BillMasterCustomerId
        {
            get
            {
                return _BillMasterCustomerId;
            }
            set
            {
                if (_BillMasterCustomerId != value)
                {
                    this.ReportPropertyChanging("BillMasterCustomerId");
                    this._BillMasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("BillMasterCustomerId");
                }
            }
        }
        private global::System.String _BillMasterCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Nullable<global::System.Int32> BillSubCustomerId
        {
            get
            {
                return _BillSubCustomerId;
            }
            set
            {
                if (_BillSubCustomerId != value)
                {
                    this.ReportPropertyChanging("BillSubCustomerId");
                    this._BillSubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("BillSubCustomerId");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _BillSubCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Nullable<global::System.Decimal> SubTotalAmount
        {
            get
            {
                return _SubTotalAmount;
            }
            set
            {
                if (_SubTotalAmount != value)
                {
                    this.ReportPropertyChanging("SubTotalAmount");
                    this._SubTotalAmount = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SubTotalAmount");
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _SubTotalAmount;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.String SubTotalAmountFormatted
        {
            get
            {
                return _SubTotalAmountFormatted;
            }
            set
            {
                if (_SubTotalAmountFormatted != value)
                {
                    this.ReportPropertyChanging("SubTotalAmountFormatted");
                    this._SubTotalAmountFormatted = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("SubTotalAmountFormatted");
                }
            }
        }
        private global::System.String _SubTotalAmountFormatted;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Nullable<global::System.Decimal> TotalTaxAmount
        {
            get
            {
                return _TotalTaxAmount;
            }
            set
            {
                if (_TotalTaxAmount != value)
                {
                    this.ReportPropertyChanging("TotalTaxAmount");
                    this._TotalTaxAmount = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("TotalTaxAmount");
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _TotalTaxAmount;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.String TotalTaxAmountFormatted
        {
            get
            {
                return _TotalTaxAmountFormatted;
            }
            set
            {
                if (_TotalTaxAmountFormatted != value)
                {
                    this.ReportPropertyChanging("TotalTaxAmountFormatted");
                    this._TotalTaxAmountFormatted = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("TotalTaxAmountFormatted");
                }
            }
        }
        private global::System.String _TotalTaxAmountFormatted;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Nullable<global::System.Decimal> TotalShippingCharges
        {
            get
            {
                return _TotalShippingCharges;
            }
            set
            {
                if (_TotalShippingCharges != value)
                {
                    this.ReportPropertyChanging("TotalShippingCharges");
                    this._TotalShippingCharges = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("TotalShippingCharges");
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _TotalShippingCharges;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.String TotalShippingChargesFormatted
        {
            get
            {
                return _TotalShippingChargesFormatted;
            }
            set
            {
                if (_TotalShippingChargesFormatted != value)
                {
                    this.ReportPropertyChanging("TotalShippingChargesFormatted");
                    this._TotalShippingChargesFormatted = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("TotalShippingChargesFormatted");
                }
            }
        }
        private global::System.String _TotalShippingChargesFormatted;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Nullable<global::System.Decimal> TotalAdjustment
        {
            get
            {
                return _TotalAdjustment;
            }
            set
            {
                if (_TotalAdjustment != value)
                {
                    this.ReportPropertyChanging("TotalAdjustment");
                    this._TotalAdjustment = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("TotalAdjustment");
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _TotalAdjustment;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.String TotalAdjustmentFormatted
        {
            get
            {
                return _TotalAdjustmentFormatted;
            }
            set
            {
                if (_TotalAdjustmentFormatted != value)
                {
                    this.ReportPropertyChanging("TotalAdjustmentFormatted");
                    this._TotalAdjustmentFormatted = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("TotalAdjustmentFormatted");
                }
            }
        }
        private global::System.String _TotalAdjustmentFormatted;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Nullable<global::System.Boolean> HasSchedules
        {
            get
            {
                return _HasSchedules;
            }
            set
            {
                if (_HasSchedules != value)
                {
                    this.ReportPropertyChanging("HasSchedules");
                    this._HasSchedules = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("HasSchedules");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _HasSchedules;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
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
                    this.ReportPropertyChanging("operationResult");
                    this._operationResult = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("operationResult");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _operationResult;

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "RenewalOutputGiftsToRenewalGift", "RenewalGift")]
        [global::System.Runtime.Serialization.DataMember()]
        [global::System.Xml.Serialization.XmlArrayItem("RenewalGift", typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalGift))]
        [global::System.Xml.Serialization.XmlArray("Gifts")]
        [global::System.Xml.Serialization.SoapIgnore()]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalGift> Gifts
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalGift>("Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalOutputGiftsToRenewalGift", "RenewalGift");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalGift>("Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalOutputGiftsToRenewalGift", "RenewalGift", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "RenewalOutputNationalMembershipsToRenewalNationalMembership", "RenewalNationalMembership")]
        [global::System.Runtime.Serialization.DataMember()]
        [global::System.Xml.Serialization.XmlArrayItem("RenewalNationalMembership", typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalNationalMembership))]
        [global::System.Xml.Serialization.XmlArray("NationalMemberships")]
        [global::System.Xml.Serialization.SoapIgnore()]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalNationalMembership> NationalMemberships
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalNationalMembership>("Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalOutputNationalMembershipsToRenewalNationalMembership", "RenewalNationalMembership");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalNationalMembership>("Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalOutputNationalMembershipsToRenewalNationalMembership", "RenewalNationalMembership", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "RenewalOutputChaptersToRenewalChapter", "RenewalChapter")]
        [global::System.Runtime.Serialization.DataMember()]
        [global::System.Xml.Serialization.XmlArrayItem("RenewalChapter", typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalChapter))]
        [global::System.Xml.Serialization.XmlArray("Chapters")]
        [global::System.Xml.Serialization.SoapIgnore()]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalChapter> Chapters
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalChapter>("Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalOutputChaptersToRenewalChapter", "RenewalChapter");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalChapter>("Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalOutputChaptersToRenewalChapter", "RenewalChapter", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "RenewalOutputSpecialInterestGroupsToRenewalSpecialInterestGroup", "RenewalSpecialInterestGroup")]
        [global::System.Runtime.Serialization.DataMember()]
        [global::System.Xml.Serialization.XmlArrayItem("RenewalSpecialInterestGroup", typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalSpecialInterestGroup))]
        [global::System.Xml.Serialization.XmlArray("SpecialInterestGroups")]
        [global::System.Xml.Serialization.SoapIgnore()]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalSpecialInterestGroup> SpecialInterestGroups
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalSpecialInterestGroup>("Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalOutputSpecialInterestGroupsToRenewalSpecialInterestGroup", "RenewalSpecialInterestGroup");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalSpecialInterestGroup>("Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalOutputSpecialInterestGroupsToRenewalSpecialInterestGroup", "RenewalSpecialInterestGroup", value);
                }
            }
        }

        #endregion
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="RenewalRateDefaultBenefit")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class RenewalRateDefaultBenefit : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new RenewalRateDefaultBenefit object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="SubscriptionProductName">Initial value of the SubscriptionProductName property.</param>
        public static RenewalRateDefaultBenefit CreateRenewalRateDefaultBenefit(global::System.String InternalKey, global::System.String NavigationKey, global::System.String SubscriptionProductName)
        {
            RenewalRateDefaultBenefit renewalRateDefaultBenefit = new RenewalRateDefaultBenefit();
            renewalRateDefaultBenefit.InternalKey = InternalKey;
            renewalRateDefaultBenefit.NavigationKey = NavigationKey;
            renewalRateDefaultBenefit.SubscriptionProductName = SubscriptionProductName;
            return renewalRateDefaultBenefit;
        }

        #endregion

        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMember()]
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
                    this.ReportPropertyChanging("InternalKey");
                    this._InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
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
                    this.ReportPropertyChanging("NavigationKey");
                    this._NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.String SubscriptionProductName
        {
            get
            {
                return _SubscriptionProductName;
            }
            set
            {
                if (_SubscriptionProductName != value)
                {
                    this.ReportPropertyChanging("SubscriptionProductName");
                    this._SubscriptionProductName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("SubscriptionProductName");
                }
            }
        }
        private global::System.String _SubscriptionProductName;

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlIgnore()]
        [global::System.Xml.Serialization.SoapIgnore()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "RenewalMembershipRateRateDefaultBenefitsToRenewalRateDefaultBenefit", "RenewalMembershipRate")]
        [global::System.Runtime.Serialization.DataMember()]
        public global::Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalMembershipRate RateDefaultBenefits
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalMembershipRate>("Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalMembershipRateRateDefaultBenefitsToRenewalRateDefaultBenefit", "RenewalMembershipRate").Value;
            }
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalMembershipRate>("Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalMembershipRateRateDefaultBenefitsToRenewalRateDefaultBenefit", "RenewalMembershipRate").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.ComponentModel.Browsable(false)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Data.Objects.DataClasses.EntityReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalMembershipRate> RateDefaultBenefitsReference
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalMembershipRate>("Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalMembershipRateRateDefaultBenefitsToRenewalRateDefaultBenefit", "RenewalMembershipRate");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalMembershipRate>("Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalMembershipRateRateDefaultBenefitsToRenewalRateDefaultBenefit", "RenewalMembershipRate", value);
                }
            }
        }

        #endregion
    }

    #endregion

}
