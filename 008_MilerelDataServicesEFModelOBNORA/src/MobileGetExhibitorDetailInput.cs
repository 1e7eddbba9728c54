/*
 * Carries eight input values (a key, a navigation key, an Xbt ID, two product codes, master and
 * sub customer identifiers, and booth numbers) as an Entity Framework entity that data-contract,
 * runtime and XML serializers can also handle. Values arrive either through the static factory,
 * which assigns them all in one call, or through the setters one at a time. Every setter follows
 * one sequence: skip if equal, call the Changing hook, report the change to the base class, write
 * the field, report completion, then call the Changed hook. InternalKey is the entity key and the
 * only property that rejects null.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel {
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;

    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileGetExhibitorDetailInput")]
    [DataContractAttribute(IsReference=true)]
    [Serializable()]
    public partial class MobileGetExhibitorDetailInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity {
        /// <summary>
        /// Backing field for the entity key; it is null on a fresh instance until the setter writes
        /// it.
        /// </summary>
        private string _InternalKey;

        private string _NavigationKey;

        private System.Nullable<long> _XbtID;

        private string _XbtParentProduct;

        private string _XbtProductCode;

        private string _MasterCustomerId;

        private System.Nullable<int> _SubCustomerId;

        private string _BoothNos;

        /// <summary>
        /// Assigns every property through its setter, so change reports and hooks fire for each
        /// argument that differs from the initial null. The long and int parameters widen to the
        /// nullable properties, which leaves XbtID and SubCustomerId non-null on any instance made
        /// here. A null InternalKey equals the fresh field's null, so that setter returns early and
        /// the key stays null instead of reaching the null check.
        /// </summary>
        public static MobileGetExhibitorDetailInput CreateMobileGetExhibitorDetailInput(string InternalKey, string NavigationKey, long XbtID, string XbtParentProduct, string XbtProductCode, string MasterCustomerId, int SubCustomerId, string BoothNos) {
            MobileGetExhibitorDetailInput mobileGetExhibitorDetailInput = new MobileGetExhibitorDetailInput();
            mobileGetExhibitorDetailInput.InternalKey = InternalKey;
            mobileGetExhibitorDetailInput.NavigationKey = NavigationKey;
            mobileGetExhibitorDetailInput.XbtID = XbtID;
            mobileGetExhibitorDetailInput.XbtParentProduct = XbtParentProduct;
            mobileGetExhibitorDetailInput.XbtProductCode = XbtProductCode;
            mobileGetExhibitorDetailInput.MasterCustomerId = MasterCustomerId;
            mobileGetExhibitorDetailInput.SubCustomerId = SubCustomerId;
            mobileGetExhibitorDetailInput.BoothNos = BoothNos;
            return mobileGetExhibitorDetailInput;
        }

        /// <summary>
        /// EntityKeyProperty marks this as the key, and IsNullable=false is enforced below by
        /// passing false to SetValidValue, which throws a ConstraintException for null.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public string InternalKey {
            get {
                return this._InternalKey;
            }
            set {
                // String != compares contents, so reassigning an equal key skips everything,
                // including the null check and all notifications.
                if ((this._InternalKey != value)) {
                    // The Changing hook sees the incoming value while the field still holds the
                    // old one, and the Changed hook runs after the write, so reordering these
                    // calls changes what each hook observes.
                    this.OnInternalKeyChanging(value);
                    this.ReportPropertyChanging("InternalKey");
                    this._InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                    this.OnInternalKeyChanged();
                }
            }
        }

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string NavigationKey {
            get {
                return this._NavigationKey;
            }
            set {
                if ((this._NavigationKey != value)) {
                    this.OnNavigationKeyChanging(value);
                    this.ReportPropertyChanging("NavigationKey");
                    // Passing true lets null through, matching IsNullable=true in the attribute;
                    // the same holds for the other string setters below.
                    this._NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                    this.OnNavigationKeyChanged();
                }
            }
        }

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public System.Nullable<long> XbtID {
            get {
                return this._XbtID;
            }
            set {
                // The lifted != treats two nulls as equal and null as unequal to any number:
                // setting 7 over 7 does nothing, while setting null over 7 fires both reports and
                // both hooks.
                if ((this._XbtID != value)) {
                    this.OnXbtIDChanging(value);
                    this.ReportPropertyChanging("XbtID");
                    this._XbtID = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("XbtID");
                    this.OnXbtIDChanged();
                }
            }
        }

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string XbtParentProduct {
            get {
                return this._XbtParentProduct;
            }
            set {
                if ((this._XbtParentProduct != value)) {
                    this.OnXbtParentProductChanging(value);
                    this.ReportPropertyChanging("XbtParentProduct");
                    this._XbtParentProduct = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("XbtParentProduct");
                    this.OnXbtParentProductChanged();
                }
            }
        }

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string XbtProductCode {
            get {
                return this._XbtProductCode;
            }
            set {
                if ((this._XbtProductCode != value)) {
                    this.OnXbtProductCodeChanging(value);
                    this.ReportPropertyChanging("XbtProductCode");
                    this._XbtProductCode = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("XbtProductCode");
                    this.OnXbtProductCodeChanged();
                }
            }
        }

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string MasterCustomerId {
            get {
                return this._MasterCustomerId;
            }
            set {
                if ((this._MasterCustomerId != value)) {
                    this.OnMasterCustomerIdChanging(value);
                    this.ReportPropertyChanging("MasterCustomerId");
                    this._MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("MasterCustomerId");
                    this.OnMasterCustomerIdChanged();
                }
            }
        }

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public System.Nullable<int> SubCustomerId {
            get {
                return this._SubCustomerId;
            }
            set {
                // Same nullable comparison as XbtID; the factory can only supply a number, so a
                // null here comes from a setter call or from an instance never given a value.
                if ((this._SubCustomerId != value)) {
                    this.OnSubCustomerIdChanging(value);
                    this.ReportPropertyChanging("SubCustomerId");
                    this._SubCustomerId = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SubCustomerId");
                    this.OnSubCustomerIdChanged();
                }
            }
        }

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string BoothNos {
            get {
                return this._BoothNos;
            }
            set {
                if ((this._BoothNos != value)) {
                    this.OnBoothNosChanging(value);
                    this.ReportPropertyChanging("BoothNos");
                    // The booth numbers are kept as one string; nothing here splits, trims or
                    // validates it.
                    this._BoothNos = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("BoothNos");
                    this.OnBoothNosChanged();
                }
            }
        }

        /// <summary>
        /// These hooks have no bodies in this part; if no other part of the partial class
        /// implements one, calls to it are dropped and the setters only report to the base class.
        /// </summary>
        partial void OnInternalKeyChanging(string value);

        partial void OnInternalKeyChanged();

        partial void OnNavigationKeyChanging(string value);

        partial void OnNavigationKeyChanged();

        partial void OnXbtIDChanging(global::System.Nullable<long> value);

        partial void OnXbtIDChanged();

        partial void OnXbtParentProductChanging(string value);

        partial void OnXbtParentProductChanged();

        partial void OnXbtProductCodeChanging(string value);

        partial void OnXbtProductCodeChanged();

        partial void OnMasterCustomerIdChanging(string value);

        partial void OnMasterCustomerIdChanged();

        partial void OnSubCustomerIdChanging(global::System.Nullable<int> value);

        partial void OnSubCustomerIdChanged();

        partial void OnBoothNosChanging(string value);

        partial void OnBoothNosChanged();
    }
}
