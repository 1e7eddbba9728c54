/*
 * Carries four values: the required InternalKey, a nullable NavigationKey, a nullable integer id
 * and a nullable flag. It uses the same entity, data contract and serialization attributes and the
 * same change-reporting setter pattern as the sibling types. The static factory takes plain int
 * and bool, so an instance it builds holds values for both, while a default-constructed instance
 * leaves them null until they are set.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel {
    using Milerel.DataServices.Common.Interfaces;
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    
    [DataContractAttribute(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="AddMemberApplicationCustomerOutput")]
    [SerializableAttribute()]
    public class AddMemberApplicationCustomerOutput : BusinessEntity {
        private string _InternalKey;
        private string _NavigationKey;
        private System.Nullable<int> _WebAppCustomerId;
        private System.Nullable<bool> _operationResult;

        /// <summary>
        /// The int and bool parameters convert implicitly to their Nullable forms. On a fresh
        /// instance, null != 0 and null != false are both true, so even an id of 0 and a result of
        /// false are stored and reported.
        /// </summary>
        public static AddMemberApplicationCustomerOutput CreateAddMemberApplicationCustomerOutput(string InternalKey, string NavigationKey, int WebAppCustomerId, bool operationResult) {
            AddMemberApplicationCustomerOutput addMemberApplicationCustomerOutput = new AddMemberApplicationCustomerOutput();
            addMemberApplicationCustomerOutput.InternalKey = InternalKey;
            addMemberApplicationCustomerOutput.NavigationKey = NavigationKey;
            addMemberApplicationCustomerOutput.WebAppCustomerId = WebAppCustomerId;
            addMemberApplicationCustomerOutput.operationResult = operationResult;
            return addMemberApplicationCustomerOutput;
        }
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public string InternalKey {
            get {
                return this._InternalKey;
            }
            set {
                if ((this._InternalKey != value)) {
                    this.ReportPropertyChanging("InternalKey");
                    this._InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string NavigationKey {
            get {
                return this._NavigationKey;
            }
            set {
                if ((this._NavigationKey != value)) {
                    this.ReportPropertyChanging("NavigationKey");
                    this._NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<int> WebAppCustomerId {
            get {
                return this._WebAppCustomerId;
            }
            set {
                // Lifted != on Nullable<int> treats null and 0 as different and two nulls as
                // equal, so clearing an id that is already null does nothing.
                if ((this._WebAppCustomerId != value)) {
                    this.ReportPropertyChanging("WebAppCustomerId");
                    // This Nullable<int> overload of SetValidValue takes no isNullable flag and
                    // returns the value as given, null included.
                    this._WebAppCustomerId = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("WebAppCustomerId");
                }
            }
        }
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<bool> operationResult {
            get {
                return this._operationResult;
            }
            set {
                // Three states are possible: null, true and false. Moving between any two of them
                // raises the change reports.
                if ((this._operationResult != value)) {
                    this.ReportPropertyChanging("operationResult");
                    this._operationResult = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("operationResult");
                }
            }
        }
    }
}
