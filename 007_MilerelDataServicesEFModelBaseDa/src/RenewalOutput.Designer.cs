namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="RenewalOutput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public partial class RenewalOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new RenewalOutput object.
        /// </summary>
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
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    OnOrderNumberChanging(value);
                    ReportPropertyChanging("OrderNumber");
                    _OrderNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderNumber");
                    OnOrderNumberChanged();
                }
            }
        }
        private global::System.String _OrderNumber;
        partial void OnOrderNumberChanging(global::System.String value);
        partial void OnOrderNumberChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    OnTotalAmountChanging(value);
                    ReportPropertyChanging("TotalAmount");
                    _TotalAmount = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalAmount");
                    OnTotalAmountChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _TotalAmount;
        partial void OnTotalAmountChanging(global::System.Nullable<global::System.Decimal> value);
        partial void OnTotalAmountChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    OnTotalDiscountChanging(value);
                    ReportPropertyChanging("TotalDiscount");
                    _TotalDiscount = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalDiscount");
                    OnTotalDiscountChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _TotalDiscount;
        partial void OnTotalDiscountChanging(global::System.Nullable<global::System.Decimal> value);
        partial void OnTotalDiscountChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    OnTotalAmountFormattedChanging(value);
                    ReportPropertyChanging("TotalAmountFormatted");
                    _TotalAmountFormatted = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TotalAmountFormatted");
                    OnTotalAmountFormattedChanged();
                }
            }
        }
        private global::System.String _TotalAmountFormatted;
        partial void OnTotalAmountFormattedChanging(global::System.String value);
        partial void OnTotalAmountFormattedChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    OnTotalDiscountFormattedChanging(value);
                    ReportPropertyChanging("TotalDiscountFormatted");
                    _TotalDiscountFormatted = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TotalDiscountFormatted");
                    OnTotalDiscountFormattedChanged();
                }
            }
        }
        private global::System.String _TotalDiscountFormatted;
        partial void OnTotalDiscountFormattedChanging(global::System.String value);
        partial void OnTotalDiscountFormattedChanged();
    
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
                if (_BillMasterCustomerId != value)
                {
                    OnBillMasterCustomerIdChanging(value);
                    ReportPropertyChanging("BillMasterCustomerId");
                    _BillMasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillMasterCustomerId");
                    OnBillMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _BillMasterCustomerId;
        partial void OnBillMasterCustomerIdChanging(global::System.String value);
        partial void OnBillMasterCustomerIdChanged();
    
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
                if (_BillSubCustomerId != value)
                {
                    OnBillSubCustomerIdChanging(value);
                    ReportPropertyChanging("BillSubCustomerId");
                    _BillSubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BillSubCustomerId");
                    OnBillSubCustomerIdChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _BillSubCustomerId;
        partial void OnBillSubCustomerIdChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnBillSubCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    OnSubTotalAmountChanging(value);
                    ReportPropertyChanging("SubTotalAmount");
                    _SubTotalAmount = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubTotalAmount");
                    OnSubTotalAmountChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _SubTotalAmount;
        partial void OnSubTotalAmountChanging(global::System.Nullable<global::System.Decimal> value);
        partial void OnSubTotalAmountChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    OnSubTotalAmountFormattedChanging(value);
                    ReportPropertyChanging("SubTotalAmountFormatted");
                    _SubTotalAmountFormatted = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SubTotalAmountFormatted");
                    OnSubTotalAmountFormattedChanged();
                }
            }
        }
        private global::System.String _SubTotalAmountFormatted;
        partial void OnSubTotalAmountFormattedChanging(global::System.String value);
        partial void OnSubTotalAmountFormattedChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    OnTotalTaxAmountChanging(value);
                    ReportPropertyChanging("TotalTaxAmount");
                    _TotalTaxAmount = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalTaxAmount");
                    OnTotalTaxAmountChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _TotalTaxAmount;
        partial void OnTotalTaxAmountChanging(global::System.Nullable<global::System.Decimal> value);
        partial void OnTotalTaxAmountChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    OnTotalTaxAmountFormattedChanging(value);
                    ReportPropertyChanging("TotalTaxAmountFormatted");
                    _TotalTaxAmountFormatted = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TotalTaxAmountFormatted");
                    OnTotalTaxAmountFormattedChanged();
                }
            }
        }
        private global::System.String _TotalTaxAmountFormatted;
        partial void OnTotalTaxAmountFormattedChanging(global::System.String value);
        partial void OnTotalTaxAmountFormattedChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    OnTotalShippingChargesChanging(value);
                    ReportPropertyChanging("TotalShippingCharges");
                    _TotalShippingCharges = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalShippingCharges");
                    OnTotalShippingChargesChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _TotalShippingCharges;
        partial void OnTotalShippingChargesChanging(global::System.Nullable<global::System.Decimal> value);
        partial void OnTotalShippingChargesChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    OnTotalShippingChargesFormattedChanging(value);
                    ReportPropertyChanging("TotalShippingChargesFormatted");
                    _TotalShippingChargesFormatted = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TotalShippingChargesFormatted");
                    OnTotalShippingChargesFormattedChanged();
                }
            }
        }
        private global::System.String _TotalShippingChargesFormatted;
        partial void OnTotalShippingChargesFormattedChanging(global::System.String value);
        partial void OnTotalShippingChargesFormattedChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    OnTotalAdjustmentChanging(value);
                    ReportPropertyChanging("TotalAdjustment");
                    _TotalAdjustment = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalAdjustment");
                    OnTotalAdjustmentChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _TotalAdjustment;
        partial void OnTotalAdjustmentChanging(global::System.Nullable<global::System.Decimal> value);
        partial void OnTotalAdjustmentChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    OnTotalAdjustmentFormattedChanging(value);
                    ReportPropertyChanging("TotalAdjustmentFormatted");
                    _TotalAdjustmentFormatted = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TotalAdjustmentFormatted");
                    OnTotalAdjustmentFormattedChanged();
                }
            }
        }
        private global::System.String _TotalAdjustmentFormatted;
        partial void OnTotalAdjustmentFormattedChanging(global::System.String value);
        partial void OnTotalAdjustmentFormattedChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    OnHasSchedulesChanging(value);
                    ReportPropertyChanging("HasSchedules");
                    _HasSchedules = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("HasSchedules");
                    OnHasSchedulesChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _HasSchedules;
        partial void OnHasSchedulesChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnHasSchedulesChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    _operationResult = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "RenewalOutputGiftsToRenewalGift", "RenewalGift")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlArray("Gifts")]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName = "RenewalGift", Type = typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.RenewalGift))]
        [global::System.Xml.Serialization.SoapIgnore()]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.RenewalGift> Gifts
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.RenewalGift>("Milerel.DataServices.EF.Model.Base.DataModel.RenewalOutputGiftsToRenewalGift", "RenewalGift");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.RenewalGift>("Milerel.DataServices.EF.Model.Base.DataModel.RenewalOutputGiftsToRenewalGift", "RenewalGift", value);
                }
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "RenewalOutputNationalMembershipsToRenewalNationalMembership", "RenewalNationalMembership")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlArray("NationalMemberships")]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName = "RenewalNationalMembership", Type = typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.RenewalNationalMembership))]
        [global::System.Xml.Serialization.SoapIgnore()]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.RenewalNationalMembership> NationalMemberships
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.RenewalNationalMembership>("Milerel.DataServices.EF.Model.Base.DataModel.RenewalOutputNationalMembershipsToRenewalNationalMembership", "RenewalNationalMembership");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.RenewalNationalMembership>("Milerel.DataServices.EF.Model.Base.DataModel.RenewalOutputNationalMembershipsToRenewalNationalMembership", "RenewalNationalMembership", value);
                }
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "RenewalOutputChaptersToRenewalChapter", "RenewalChapter")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlArray("Chapters")]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName = "RenewalChapter", Type = typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.RenewalChapter))]
        [global::System.Xml.Serialization.SoapIgnore()]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.RenewalChapter> Chapters
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.RenewalChapter>("Milerel.DataServices.EF.Model.Base.DataModel.RenewalOutputChaptersToRenewalChapter", "RenewalChapter");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.RenewalChapter>("Milerel.DataServices.EF.Model.Base.DataModel.RenewalOutputChaptersToRenewalChapter", "RenewalChapter", value);
                }
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "RenewalOutputSpecialInterestGroupsToRenewalSpecialInterestGroup", "RenewalSpecialInterestGroup")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlArray("SpecialInterestGroups")]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName = "RenewalSpecialInterestGroup", Type = typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.RenewalSpecialInterestGroup))]
        [global::System.Xml.Serialization.SoapIgnore()]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.RenewalSpecialInterestGroup> SpecialInterestGroups
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.RenewalSpecialInterestGroup>("Milerel.DataServices.EF.Model.Base.DataModel.RenewalOutputSpecialInterestGroupsToRenewalSpecialInterestGroup", "RenewalSpecialInterestGroup");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.RenewalSpecialInterestGroup>("Milerel.DataServices.EF.Model.Base.DataModel.RenewalOutputSpecialInterestGroupsToRenewalSpecialInterestGroup", "RenewalSpecialInterestGroup", value);
                }
            }
        }
        
        #endregion
    }
    
    #endregion
    
}
