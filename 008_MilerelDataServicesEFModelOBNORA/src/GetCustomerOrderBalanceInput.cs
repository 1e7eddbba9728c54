/*
 * Holds the request parameters for a customer order balance lookup: an entity key, a navigation
 * key, a master customer id and a sub customer id. The factory assigns each argument through its
 * setter, and each setter runs the same compare, hook, report and SetValidValue sequence used
 * across these entities. Here MasterCustomerId and SubCustomerId are both nullable, so a request
 * built by direct assignment may leave either one null.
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
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetCustomerOrderBalanceInput")]
    [System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public partial class GetCustomerOrderBalanceInput : BusinessEntity {
        /// <summary>
        /// Create a new GetCustomerOrderBalanceInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        public static GetCustomerOrderBalanceInput CreateGetCustomerOrderBalanceInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId) {
            // SubCustomerId is Nullable<Int32> but the factory takes Int32, so a factory-built
            // request never has a null sub customer id. Passing 0 to a fresh object turns null
            // into 0 and raises both change reports.
            GetCustomerOrderBalanceInput getCustomerOrderBalanceInput = new GetCustomerOrderBalanceInput();
            getCustomerOrderBalanceInput.InternalKey = InternalKey;
            getCustomerOrderBalanceInput.NavigationKey = NavigationKey;
            getCustomerOrderBalanceInput.MasterCustomerId = MasterCustomerId;
            getCustomerOrderBalanceInput.SubCustomerId = SubCustomerId;
            return getCustomerOrderBalanceInput;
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
                    // The key setter passes false, so a change from a stored key to null throws.
                    // Only the very first null on a fresh object escapes the check, because null
                    // != null is false.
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
                    // NavigationKey is nullable and stored as given; nothing in this class reads
                    // it.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnnavigationKeyChanged();
                }
            }
        }
        partial void OnnavigationKeyChanging(String value);
        partial void OnnavigationKeyChanged();

        private String _MasterCustomerId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public String MasterCustomerId {
            get {
                return _MasterCustomerId;
            }
            set {
                if (_MasterCustomerId != value) {
                    OnmasterCustomerIdChanging(value);
                    ReportPropertyChanging("MasterCustomerId");
                    // MasterCustomerId is stored with nullable true here, so null is a valid value
                    // for this request.
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                    OnmasterCustomerIdChanged();
                }
            }
        }
        partial void OnmasterCustomerIdChanging(String value);
        partial void OnmasterCustomerIdChanged();

        private Nullable<Int32> _SubCustomerId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<Int32> SubCustomerId {
            get {
                return _SubCustomerId;
            }
            set {
                // The lifted comparison treats null as a value: null to 0 is a change, while 0 to
                // 0 and null to null are not.
                if (_SubCustomerId != value) {
                    OnsubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    // Nothing in this setter rejects a negative or zero id.
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnsubCustomerIdChanged();
                }
            }
        }
        partial void OnsubCustomerIdChanging(Nullable<Int32> value);
        /// <summary>
        /// Bodiless hooks for SubCustomerId; an implementation receives the nullable value, so it
        /// must allow for null.
        /// </summary>
        partial void OnsubCustomerIdChanged();
    }
}
