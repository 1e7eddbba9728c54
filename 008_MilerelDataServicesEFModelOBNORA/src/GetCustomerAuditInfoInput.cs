/*
 * Carries the customer identifier pair for a customer audit information lookup as an Entity
 * Framework entity keyed by InternalKey. The factory takes a non-nullable Int32 for SubCustomerId
 * and passes it through the setter, which widens it to the property's Nullable<Int32>. So a
 * factory-built instance always has a sub-customer value, and later code can set it back to null.
 * Each setter stores only when the value differs and wraps the store in changing and changed
 * notifications.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetCustomerAuditInfoInput")]
    public class GetCustomerAuditInfoInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetCustomerAuditInfoInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        public static GetCustomerAuditInfoInput CreateGetCustomerAuditInfoInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId)
        {
            // The SubCustomerId field starts null, so the assignment below always differs from it
            // and always raises notifications, even for 0, whereas a plain Int32 field starting at
            // 0 would skip a 0.
            GetCustomerAuditInfoInput getCustomerAuditInfoInput = new GetCustomerAuditInfoInput();
            getCustomerAuditInfoInput.InternalKey = InternalKey;
            getCustomerAuditInfoInput.NavigationKey = NavigationKey;
            getCustomerAuditInfoInput.MasterCustomerId = MasterCustomerId;
            getCustomerAuditInfoInput.SubCustomerId = SubCustomerId;
            return getCustomerAuditInfoInput;
        }
        #endregion
        #region Primitive Properties
        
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
                    // The changing notice is raised before SetValidValue runs, so a null key
                    // raises ReportPropertyChanging and then throws without raising
                    // ReportPropertyChanged.
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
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
        /// MasterCustomerId is declared nullable in both the attribute and the SetValidValue call,
        /// so null is a valid stored value here.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                if (_MasterCustomerId != value)
                {
                    ReportPropertyChanging("MasterCustomerId");
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        private global::System.String _MasterCustomerId;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // The lifted comparison skips 7 to 7, but 7 to null reports a change and stores
                // null.
                if (_SubCustomerId != value)
                {
                    ReportPropertyChanging("SubCustomerId");
                    // SetValidValue on a nullable Int32 returns its argument unchanged, null
                    // included.
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        private Nullable<global::System.Int32> _SubCustomerId;

        #endregion

    }
}
