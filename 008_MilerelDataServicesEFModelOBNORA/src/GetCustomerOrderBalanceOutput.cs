/*
 * Carries the result of the customer order balance lookup: an entity key, a navigation key, an
 * optional decimal balance and an optional success flag. The factory routes each argument through
 * its setter. Every setter stores a value only after a changed-value test, its partial changing
 * hook and the base class's change report. Both result values are nullable properties, so callers
 * reading instances not built by the factory must handle null.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel {
    using System;
    using System.ComponentModel.DataAnnotations;
    using System.Data.Objects.DataClasses;
    using System.Diagnostics.CodeAnalysis;
    using System.ServiceModel;
    using System.ServiceModel.Web;
    using System.Xml.Serialization;
    using Milerel.DataServices.Common.Extensions;
    using Milerel.DataServices.Common.Interfaces;

    /// <summary>
    /// ApexOutput for the Get Customer Order Balance Biz Service
    /// </summary>
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetCustomerOrderBalanceOutput")]
    [System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public partial class GetCustomerOrderBalanceOutput : BusinessEntity {
        /// <summary>
        /// Create a new GetCustomerOrderBalanceOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="OrderBalance">Initial value of the OrderBalance property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetCustomerOrderBalanceOutput CreateGetCustomerOrderBalanceOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Decimal OrderBalance, global::System.Boolean operationResult) {
            // OrderBalance and operationResult take non-nullable arguments here, so a
            // factory-built result always has a balance and a flag. A balance of 0m on a fresh
            // object still replaces null and fires the change reports.
            GetCustomerOrderBalanceOutput getCustomerOrderBalanceOutput = new GetCustomerOrderBalanceOutput();
            getCustomerOrderBalanceOutput.InternalKey = InternalKey;
            getCustomerOrderBalanceOutput.NavigationKey = NavigationKey;
            getCustomerOrderBalanceOutput.OrderBalance = OrderBalance;
            getCustomerOrderBalanceOutput.operationResult = operationResult;
            return getCustomerOrderBalanceOutput;
        }

        private String _InternalKey;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public String InternalKey {
            get {
                return _InternalKey;
            }
            set {
                if (_InternalKey != value) {
                    OninternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // SetValidValue with false throws on a null key, but on a fresh object a null
                    // argument compared with the null field never reaches it.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OninternalKeyChanged();
                }
            }
        }
        partial void OninternalKeyChanging(String value);
        partial void OninternalKeyChanged();

        private String _NavigationKey;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public String NavigationKey {
            get {
                return _NavigationKey;
            }
            set {
                if (_NavigationKey != value) {
                    OnnavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // NavigationKey passes true, so null is stored without error.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnnavigationKeyChanged();
                }
            }
        }
        partial void OnnavigationKeyChanging(String value);
        partial void OnnavigationKeyChanged();

        private Nullable<Decimal> _OrderBalance;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<Decimal> OrderBalance {
            get {
                return _OrderBalance;
            }
            set {
                // Decimal comparison is by numeric value, not scale. With 10.0m stored, assigning
                // 10.00m makes the values equal, so the setter does nothing and the stored value
                // keeps its single decimal place.
                if (_OrderBalance != value) {
                    OnorderBalanceChanging(value);
                    ReportPropertyChanging("OrderBalance");
                    // Null is a valid balance here and is stored as such.
                    _OrderBalance = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderBalance");
                    OnorderBalanceChanged();
                }
            }
        }
        partial void OnorderBalanceChanging(Nullable<Decimal> value);
        partial void OnorderBalanceChanged();

        private Nullable<Boolean> _operationResult;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<Boolean> operationResult {
            get {
                return _operationResult;
            }
            set {
                // operationResult uses lifted comparison, so null, false and true are three
                // distinct values, and moving between any two fires the full sequence.
                if (_operationResult != value) {
                    onoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    onoperationResultChanged();
                }
            }
        }
        /// <summary>
        /// The lower-case hook names must be matched exactly by any implementing part of this
        /// partial class.
        /// </summary>
        partial void onoperationResultChanging(Nullable<Boolean> value);
        partial void onoperationResultChanged();
    }
}
