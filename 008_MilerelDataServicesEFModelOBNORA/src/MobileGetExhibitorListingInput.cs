/*
 * Carries the inputs of a paged exhibitor-listing request as an Entity Framework entity: a key, a
 * navigation key, an Xbt ID, two product codes, a start index, a page size and a last-access date.
 * Properties are set either one by one or all at once through the static factory. Each setter
 * skips equal values, brackets the assignment with base-class change reports, and calls a Changing
 * hook before and a Changed hook after. Nothing here checks the paging numbers or the date, and
 * InternalKey is the only property that rejects null.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel {
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;

    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileGetExhibitorListingInput")]
    [DataContractAttribute(IsReference=true)]
    [Serializable()]
    public partial class MobileGetExhibitorListingInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity {
        private string _InternalKey;

        private string _NavigationKey;

        private System.Nullable<long> _XbtID;

        private string _XbtParentProduct;

        private string _XbtProductCode;

        private System.Nullable<int> _StartIndex;

        private System.Nullable<int> _ItemsPerPage;

        private System.Nullable<System.DateTime> _LastAccessDate;

        /// <summary>
        /// Every parameter except the strings is non-nullable, so an instance built here always has
        /// XbtID, StartIndex, ItemsPerPage and LastAccessDate set. A caller that wants any of these
        /// left null must construct the object and use the setters instead.
        /// </summary>
        public static MobileGetExhibitorListingInput CreateMobileGetExhibitorListingInput(string InternalKey, string NavigationKey, long XbtID, string XbtParentProduct, string XbtProductCode, int StartIndex, int ItemsPerPage, System.DateTime LastAccessDate) {
            MobileGetExhibitorListingInput mobileGetExhibitorListingInput = new MobileGetExhibitorListingInput();
            mobileGetExhibitorListingInput.InternalKey = InternalKey;
            mobileGetExhibitorListingInput.NavigationKey = NavigationKey;
            mobileGetExhibitorListingInput.XbtID = XbtID;
            mobileGetExhibitorListingInput.XbtParentProduct = XbtParentProduct;
            mobileGetExhibitorListingInput.XbtProductCode = XbtProductCode;
            mobileGetExhibitorListingInput.StartIndex = StartIndex;
            mobileGetExhibitorListingInput.ItemsPerPage = ItemsPerPage;
            mobileGetExhibitorListingInput.LastAccessDate = LastAccessDate;
            return mobileGetExhibitorListingInput;
        }

        /// <summary>
        /// This is the key property: IsNullable=false is enforced by the false flag passed to
        /// SetValidValue, so assigning null over a non-null key throws a ConstraintException.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public string InternalKey {
            get {
                return this._InternalKey;
            }
            set {
                if ((this._InternalKey != value)) {
                    // The Changing hook runs while the old key is still stored, and the Changed
                    // hook runs after the write.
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
                    // Passing true lets null through for this and the other string properties,
                    // matching their IsNullable=true attributes.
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
                // Nullable<long> comparison: 42 over 42 is a no-op, while 42 over null fires both
                // reports and both hooks.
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

        /// <summary>
        /// Any int, zero and negatives included, is stored unchanged; nothing here ties it to
        /// ItemsPerPage or checks it against a total.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public System.Nullable<int> StartIndex {
            get {
                return this._StartIndex;
            }
            set {
                if ((this._StartIndex != value)) {
                    this.OnStartIndexChanging(value);
                    this.ReportPropertyChanging("StartIndex");
                    this._StartIndex = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("StartIndex");
                    this.OnStartIndexChanged();
                }
            }
        }

        /// <summary>
        /// Page size is likewise unchecked, so zero or negative values are stored as given.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public System.Nullable<int> ItemsPerPage {
            get {
                return this._ItemsPerPage;
            }
            set {
                if ((this._ItemsPerPage != value)) {
                    this.OnItemsPerPageChanging(value);
                    this.ReportPropertyChanging("ItemsPerPage");
                    this._ItemsPerPage = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ItemsPerPage");
                    this.OnItemsPerPageChanged();
                }
            }
        }

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public System.Nullable<System.DateTime> LastAccessDate {
            get {
                return this._LastAccessDate;
            }
            set {
                // DateTime equality compares ticks and ignores Kind. Assigning a UTC value with
                // the same ticks as a stored Local value therefore counts as equal: the setter
                // returns early and the stored value keeps its Local kind.
                if ((this._LastAccessDate != value)) {
                    this.OnLastAccessDateChanging(value);
                    this.ReportPropertyChanging("LastAccessDate");
                    this._LastAccessDate = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("LastAccessDate");
                    this.OnLastAccessDateChanged();
                }
            }
        }

        /// <summary>
        /// Changing hooks receive the nullable type because setters forward whatever is assigned,
        /// including null, even though the factory passes only non-null numbers and dates.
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

        partial void OnStartIndexChanging(global::System.Nullable<int> value);

        partial void OnStartIndexChanged();

        partial void OnItemsPerPageChanging(global::System.Nullable<int> value);

        partial void OnItemsPerPageChanged();

        /// <summary>
        /// This hook is not called for same-tick assignments, since the setter returns before
        /// reaching it.
        /// </summary>
        partial void OnLastAccessDateChanging(global::System.Nullable<global::System.DateTime> value);

        partial void OnLastAccessDateChanged();
    }
}
