/*
 * Carries four text values: the required InternalKey, a nullable NavigationKey, CustomerId and
 * SignatureDate. It uses the same entity, data contract and serialization attributes as its
 * sibling types. Each setter reports the change as pending, stores the value through SetValidValue
 * and reports it as done, and does all this only when the value differs from the stored one.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel {
    using Milerel.DataServices.Common.Interfaces;
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    
    [DataContractAttribute(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="AddMemberApplicationSignatureInput")]
    [SerializableAttribute()]
    public class AddMemberApplicationSignatureInput : BusinessEntity {
        private string _InternalKey;
        private string _NavigationKey;
        /// <summary>
        /// Held as text, not a number, so no numeric check applies and "7" and "07" are different
        /// values.
        /// </summary>
        private string _CustomerId;
        private string _SignatureDate;

        /// <summary>
        /// Assigns through the setters, so only arguments that differ from the initial null raise
        /// reports. A null InternalKey skips its setter body and is left null without any check.
        /// </summary>
        public static AddMemberApplicationSignatureInput CreateAddMemberApplicationSignatureInput(string InternalKey, string NavigationKey, string CustomerId, string SignatureDate) {
            AddMemberApplicationSignatureInput addMemberApplicationSignatureInput = new AddMemberApplicationSignatureInput();
            addMemberApplicationSignatureInput.InternalKey = InternalKey;
            addMemberApplicationSignatureInput.NavigationKey = NavigationKey;
            addMemberApplicationSignatureInput.CustomerId = CustomerId;
            addMemberApplicationSignatureInput.SignatureDate = SignatureDate;
            return addMemberApplicationSignatureInput;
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
                    // With isNullable false, a null that reaches this call throws instead of
                    // clearing an existing key.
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
        public string CustomerId {
            get {
                return this._CustomerId;
            }
            set {
                if ((this._CustomerId != value)) {
                    this.ReportPropertyChanging("CustomerId");
                    this._CustomerId = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("CustomerId");
                }
            }
        }
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string SignatureDate {
            get {
                return this._SignatureDate;
            }
            set {
                if ((this._SignatureDate != value)) {
                    this.ReportPropertyChanging("SignatureDate");
                    // A date kept as text and stored unparsed, so its format is whatever the
                    // caller sent.
                    this._SignatureDate = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("SignatureDate");
                }
            }
        }
    }
}
