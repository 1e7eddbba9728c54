/*
 * Holds a balance figure as an Entity Framework entity whose key combines BillMasterCustomerId,
 * BillSubCustomerId, OrganizationId and OrganizationUnitId. BaseBalanceAmount is the only property
 * outside the key and the only one that may be null. CreateCusBalanceInfo fills all five
 * properties through their setters. Each setter fires its notifications and partial hooks only
 * when the value actually differs from the stored one.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CusBalanceInfo")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class CusBalanceInfo : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new CusBalanceInfo object.
        /// </summary>
        /// <param name="billMasterCustomerId">Initial value of the BillMasterCustomerId property.</param>
        /// <param name="billSubCustomerId">Initial value of the BillSubCustomerId property.</param>
        /// <param name="organizationId">Initial value of the OrganizationId property.</param>
        /// <param name="organizationUnitId">Initial value of the OrganizationUnitId property.</param>
        /// <param name="baseBalanceAmount">Initial value of the BaseBalanceAmount property.</param>
        public static CusBalanceInfo CreateCusBalanceInfo(global::System.String billMasterCustomerId, global::System.Int32 billSubCustomerId, global::System.String organizationId, global::System.String organizationUnitId, global::System.Decimal baseBalanceAmount)
        {
            // Fields start as null or zero, so a zero billSubCustomerId or a null string key
            // argument leaves that field unchanged and raises nothing.
            CusBalanceInfo cusBalanceInfo = new CusBalanceInfo();
            cusBalanceInfo.BillMasterCustomerId = billMasterCustomerId;
            cusBalanceInfo.BillSubCustomerId = billSubCustomerId;
            cusBalanceInfo.OrganizationId = organizationId;
            cusBalanceInfo.OrganizationUnitId = organizationUnitId;
            // The decimal argument converts implicitly to Nullable<decimal>, so an entity made
            // here always starts with a non-null amount. Null can only come from a later
            // assignment to the property.
            cusBalanceInfo.BaseBalanceAmount = baseBalanceAmount;
            return cusBalanceInfo;
        }

        #endregion
        #region Simple Properties
        
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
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
                    // This key string is non-nullable: SetValidValue with false throws on null,
                    // after ReportPropertyChanging has already been raised for this property.
                    _BillMasterCustomerId = StructuralObject.SetValidValue(value, false);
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int32 BillSubCustomerId
        {
            get
            {
                return _BillSubCustomerId;
            }
            set
            {
                // Integer key guard: assignment happens only when the number differs, so
                // reassigning the current BillSubCustomerId is silent.
                if (_BillSubCustomerId != value)
                {
                    OnBillSubCustomerIdChanging(value);
                    ReportPropertyChanging("BillSubCustomerId");
                    // The value is stored unchanged; any Int32 is accepted.
                    _BillSubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BillSubCustomerId");
                    OnBillSubCustomerIdChanged();
                }
            }
        }
        private global::System.Int32 _BillSubCustomerId;
        partial void OnBillSubCustomerIdChanging(global::System.Int32 value);
        partial void OnBillSubCustomerIdChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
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
                    OnOrganizationIdChanging(value);
                    ReportPropertyChanging("OrganizationId");
                    // OrganizationId rejects null in the same way as BillMasterCustomerId.
                    _OrganizationId = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("OrganizationId");
                    OnOrganizationIdChanged();
                }
            }
        }
        private global::System.String _OrganizationId;
        partial void OnOrganizationIdChanging(global::System.String value);
        partial void OnOrganizationIdChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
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
                    OnOrganizationUnitIdChanging(value);
                    ReportPropertyChanging("OrganizationUnitId");
                    // OrganizationUnitId also rejects null, and together with the other three key
                    // properties it identifies one row.
                    _OrganizationUnitId = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("OrganizationUnitId");
                    OnOrganizationUnitIdChanged();
                }
            }
        }
        private global::System.String _OrganizationUnitId;
        partial void OnOrganizationUnitIdChanging(global::System.String value);
        partial void OnOrganizationUnitIdChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> BaseBalanceAmount
        {
            get
            {
                return _BaseBalanceAmount;
            }
            set
            {
                // This is a lifted comparison on Nullable<decimal>. Null to null counts as equal
                // and skips, while null to 0 differs and fires. 5.0 to 5.00 counts as equal
                // because decimal equality ignores scale, so the stored value keeps its old scale.
                if (_BaseBalanceAmount != value)
                {
                    // The Changing hook receives the proposed value, which may be null.
                    OnBaseBalanceAmountChanging(value);
                    ReportPropertyChanging("BaseBalanceAmount");
                    // The nullable overload stores the value as given, null included.
                    _BaseBalanceAmount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BaseBalanceAmount");
                    OnBaseBalanceAmountChanged();
                }
            }
        }
        /// <summary>
        /// Null on a new object until the factory or a setter stores an amount.
        /// </summary>
        private Nullable<global::System.Decimal> _BaseBalanceAmount;
        partial void OnBaseBalanceAmountChanging(Nullable<global::System.Decimal> value);
        partial void OnBaseBalanceAmountChanged();

        #endregion

    
    }

    #endregion

}
