using System;
using System.Data.Objects.DataClasses;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="SetOrderDetailLineRenewCCStatusInput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public partial class SetOrderDetailLineRenewCCStatusInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        private string _InternalKey;
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
        /// <summary>
        /// Local no-arg constructor.
        /// </summary>
        public SetOrderDetailLineRenewCCStatusInput() {
            OnCreated();
        }
        partial void OnCreated();
    
        #region Factory Method
    
        /// <summary>
        /// Create a new SetOrderDetailLineRenewCCStatusInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="OrderNumber">Initial value of the OrderNumber property.</param>
        /// <param name="OrderLineNumber">Initial value of the OrderLineNumber property.</param>
        /// <param name="RenewCCFlag">Initial value of the RenewCCFlag property.</param>
        /// <param name="CustomerCreditCardProfileId">Initial value of the CustomerCreditCardProfileId property.</param>
        /// <param name="ReceiptTypeCode">Initial value of the ReceiptTypeCode property.</param>
        public static SetOrderDetailLineRenewCCStatusInput CreateSetOrderDetailLineRenewCCStatusInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String OrderNumber, global::System.Int32 OrderLineNumber, global::System.Boolean RenewCCFlag, global::System.Int64 CustomerCreditCardProfileId, global::System.String ReceiptTypeCode)
        {
            SetOrderDetailLineRenewCCStatusInput setOrderDetailLineRenewCCStatusInput = new SetOrderDetailLineRenewCCStatusInput();
            setOrderDetailLineRenewCCStatusInput.InternalKey = InternalKey;
            setOrderDetailLineRenewCCStatusInput.NavigationKey = NavigationKey;
            setOrderDetailLineRenewCCStatusInput.OrderNumber = OrderNumber;
            setOrderDetailLineRenewCCStatusInput.OrderLineNumber = OrderLineNumber;
            setOrderDetailLineRenewCCStatusInput.RenewCCFlag = RenewCCFlag;
            setOrderDetailLineRenewCCStatusInput.CustomerCreditCardProfileId = CustomerCreditCardProfileId;
            setOrderDetailLineRenewCCStatusInput.ReceiptTypeCode = ReceiptTypeCode;
            return setOrderDetailLineRenewCCStatusInput;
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
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private string _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();
    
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
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private string _OrderNumber;
        partial void OnOrderNumberChanging(global::System.String value);
        partial void OnOrderNumberChanged();
    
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
                    _OrderNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderNumber");
                    OnOrderNumberChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _OrderLineNumber;
        partial void OnOrderLineNumberChanging(Nullable<global::System.Int32> value);
        partial void OnOrderLineNumberChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int32> OrderLineNumber
        {
            get
            {
                return _OrderLineNumber;
            }
            set
            {
                if (_OrderLineNumber != value)
                {
                    OnOrderLineNumberChanging(value);
                    ReportPropertyChanging("OrderLineNumber");
                    _OrderLineNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderLineNumber");
                    OnOrderLineNumberChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _RenewCCFlag;
        partial void OnRenewCCFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnRenewCCFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> RenewCCFlag
        {
            get
            {
                return _RenewCCFlag;
            }
            set
            {
                if (_RenewCCFlag != value)
                {
                    OnRenewCCFlagChanging(value);
                    ReportPropertyChanging("RenewCCFlag");
                    _RenewCCFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RenewCCFlag");
                    OnRenewCCFlagChanged();
                }
            }
        }
        private long _CustomerCreditCardProfileId;
        partial void OnCustomerCreditCardProfileIdChanging(global::System.Int64 value);
        partial void OnCustomerCreditCardProfileIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Int64 CustomerCreditCardProfileId
        {
            get
            {
                return _CustomerCreditCardProfileId;
            }
            set
            {
                if (_CustomerCreditCardProfileId != value)
                {
                    OnCustomerCreditCardProfileIdChanging(value);
                    ReportPropertyChanging("CustomerCreditCardProfileId");
                    _CustomerCreditCardProfileId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CustomerCreditCardProfileId");
                    OnCustomerCreditCardProfileIdChanged();
                }
            }
        }
        private string _ReceiptTypeCode;
        partial void OnReceiptTypeCodeChanging(global::System.String value);
        partial void OnReceiptTypeCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ReceiptTypeCode
        {
            get
            {
                return _ReceiptTypeCode;
            }
            set
            {
                if (_ReceiptTypeCode != value)
                {
                    OnReceiptTypeCodeChanging(value);
                    ReportPropertyChanging("ReceiptTypeCode");
                    _ReceiptTypeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ReceiptTypeCode");
                    OnReceiptTypeCodeChanged();
                }
            }
        }
        #endregion
        #region Reference Navigation Properties
    
        #endregion
    }
}
