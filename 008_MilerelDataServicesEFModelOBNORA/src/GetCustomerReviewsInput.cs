/*
 * Holds the request parameters for a customer reviews lookup: keys, customer ids, paging, open and
 * closed filters, a sort keyword, a rate structures string and a currency code. The factory passes
 * every argument through its setter. Each setter stores a value only when it differs from the
 * field, wrapping the store in partial hooks, base class change reports and
 * StructuralObject.SetValidValue. Apart from InternalKey, every property is nullable, so direct
 * assignment can leave any of them unset, while the factory fills each value type.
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
    /// ApexInput for the Get Customer Reviews Biz Service
    /// </summary>
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetCustomerReviewsInput")]
    [System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public partial class GetCustomerReviewsInput : BusinessEntity {
        /// <summary>
        /// Create a new GetCustomerReviewsInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="PageNumber">Initial value of the PageNumber property.</param>
        /// <param name="PageSize">Initial value of the PageSize property.</param>
        /// <param name="OpenReviewsOnly">Initial value of the OpenReviewsOnly property.</param>
        /// <param name="ClosedReviewsOnly">Initial value of the ClosedReviewsOnly property.</param>
        /// <param name="SortKeyword">Initial value of the SortKeyword property.</param>
        /// <param name="RateStructuresString">Initial value of the RateStructuresString property.</param>
        /// <param name="CurrencyCode">Initial value of the CurrencyCode property.</param>
        public static GetCustomerReviewsInput CreateGetCustomerReviewsInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.Int32 PageNumber, global::System.Int32 PageSize, global::System.Boolean OpenReviewsOnly, global::System.Boolean ClosedReviewsOnly, global::System.String SortKeyword, global::System.String RateStructuresString, global::System.String CurrencyCode) {
            // The instance starts with every field null, so each assignment below except a null
            // string fires change reports. Value-type arguments always differ from null; for
            // example, PageNumber 0 replaces null and is reported as a change.
            GetCustomerReviewsInput getCustomerReviewsInput = new GetCustomerReviewsInput();
            getCustomerReviewsInput.InternalKey = InternalKey;
            getCustomerReviewsInput.NavigationKey = NavigationKey;
            getCustomerReviewsInput.MasterCustomerId = MasterCustomerId;
            // SubCustomerId, PageNumber and PageSize are Int32 parameters feeding Nullable<Int32>
            // properties, so the factory cannot express an absent value; only direct assignment
            // can set null.
            getCustomerReviewsInput.SubCustomerId = SubCustomerId;
            getCustomerReviewsInput.PageNumber = PageNumber;
            getCustomerReviewsInput.PageSize = PageSize;
            // The flags arrive as plain Boolean, so a factory-built request holds true or false in
            // both; nothing here prevents both being true.
            getCustomerReviewsInput.OpenReviewsOnly = OpenReviewsOnly;
            getCustomerReviewsInput.ClosedReviewsOnly = ClosedReviewsOnly;
            getCustomerReviewsInput.SortKeyword = SortKeyword;
            // RateStructuresString and CurrencyCode are both strings and come in this order, the
            // reverse of GetCustomerNominationsInput's factory. A positional call that swaps them
            // compiles and stores each value in the other property.
            getCustomerReviewsInput.RateStructuresString = RateStructuresString;
            getCustomerReviewsInput.CurrencyCode = CurrencyCode;
            return getCustomerReviewsInput;
        }

        private String _InternalKey;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public String InternalKey {
            get {
                // The getter returns the field directly, with no notification or check, so a fresh
                // object's key reads as null until assigned.
                return _InternalKey;
            }
            set {
                if (_InternalKey != value) {
                    // The changing hook runs before the change report and sees the new key while
                    // _InternalKey still holds the old one.
                    OninternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue throw on null once the key has a non-null
                    // value to change from; ReportPropertyChanging has already run by then.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    // The changed hook runs last, after the stored value and the changed report
                    // are in place.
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
                // String != compares contents, so reassigning the same master customer id skips
                // both hooks and both reports.
                if (_MasterCustomerId != value) {
                    OnmasterCustomerIdChanging(value);
                    ReportPropertyChanging("MasterCustomerId");
                    // Unlike GetCustomerNominationsInput, MasterCustomerId here is nullable, and
                    // passing true lets null be stored.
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
                // Lifted comparison on Nullable<Int32>: null to 7 is a change and 7 to 7 is not. 7
                // to null is a change that fires the changing hook with null.
                if (_SubCustomerId != value) {
                    OnsubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnsubCustomerIdChanged();
                }
            }
        }
        partial void OnsubCustomerIdChanging(Nullable<Int32> value);
        partial void OnsubCustomerIdChanged();

        private Nullable<Int32> _PageNumber;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<Int32> PageNumber {
            get {
                return _PageNumber;
            }
            set {
                // A null PageNumber is distinct from 0. Nothing in this setter enforces a minimum
                // page, so 0 and negative numbers are stored as given.
                if (_PageNumber != value) {
                    OnpageNumberChanging(value);
                    ReportPropertyChanging("PageNumber");
                    _PageNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PageNumber");
                    OnpageNumberChanged();
                }
            }
        }
        partial void OnpageNumberChanging(Nullable<Int32> value);
        partial void OnpageNumberChanged();

        private Nullable<Int32> _PageSize;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<Int32> PageSize {
            get {
                return _PageSize;
            }
            set {
                // PageSize follows the same rule: a size of 0 is kept as 0, and a change between
                // null and 0 fires notifications.
                if (_PageSize != value) {
                    OnpageSizeChanging(value);
                    ReportPropertyChanging("PageSize");
                    _PageSize = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PageSize");
                    OnpageSizeChanged();
                }
            }
        }
        /// <summary>
        /// The hooks receive Nullable&lt;Int32&gt;, so an implementation must allow for a null page
        /// size.
        /// </summary>
        partial void OnpageSizeChanging(Nullable<Int32> value);
        partial void OnpageSizeChanged();

        private Nullable<Boolean> _OpenReviewsOnly;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<Boolean> OpenReviewsOnly {
            get {
                return _OpenReviewsOnly;
            }
            set {
                // OpenReviewsOnly is a three-state value: null, false and true all compare as
                // different, so any switch among them runs the full sequence.
                if (_OpenReviewsOnly != value) {
                    OnopenReviewsOnlyChanging(value);
                    ReportPropertyChanging("OpenReviewsOnly");
                    _OpenReviewsOnly = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OpenReviewsOnly");
                    OnopenReviewsOnlyChanged();
                }
            }
        }
        partial void OnopenReviewsOnlyChanging(Nullable<Boolean> value);
        partial void OnopenReviewsOnlyChanged();

        private Nullable<Boolean> _ClosedReviewsOnly;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<Boolean> ClosedReviewsOnly {
            get {
                return _ClosedReviewsOnly;
            }
            set {
                // ClosedReviewsOnly is stored independently of OpenReviewsOnly; this setter does
                // not read the other flag.
                if (_ClosedReviewsOnly != value) {
                    OnclosedReviewsOnlyChanging(value);
                    ReportPropertyChanging("ClosedReviewsOnly");
                    _ClosedReviewsOnly = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ClosedReviewsOnly");
                    // The changed hook comes after ReportPropertyChanged, so code in it that reads
                    // ClosedReviewsOnly sees the new value.
                    OnclosedReviewsOnlyChanged();
                }
            }
        }
        partial void OnclosedReviewsOnlyChanging(Nullable<Boolean> value);
        partial void OnclosedReviewsOnlyChanged();

        private String _SortKeyword;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public String SortKeyword {
            get {
                return _SortKeyword;
            }
            set {
                if (_SortKeyword != value) {
                    OnsortKeywordChanging(value);
                    ReportPropertyChanging("SortKeyword");
                    // SortKeyword accepts null and any string; no list of accepted keywords is
                    // checked in this class.
                    _SortKeyword = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SortKeyword");
                    OnsortKeywordChanged();
                }
            }
        }
        partial void OnsortKeywordChanging(String value);
        partial void OnsortKeywordChanged();

        private String _RateStructuresString;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public String RateStructuresString {
            get {
                return _RateStructuresString;
            }
            set {
                if (_RateStructuresString != value) {
                    OnrateStructuresStringChanging(value);
                    ReportPropertyChanging("RateStructuresString");
                    // RateStructuresString is stored whole as passed; nothing here splits or
                    // parses it.
                    _RateStructuresString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateStructuresString");
                    OnrateStructuresStringChanged();
                }
            }
        }
        partial void OnrateStructuresStringChanging(String value);
        partial void OnrateStructuresStringChanged();

        private String _CurrencyCode;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public String CurrencyCode {
            get {
                return _CurrencyCode;
            }
            set {
                if (_CurrencyCode != value) {
                    OncurrencyCodeChanging(value);
                    ReportPropertyChanging("CurrencyCode");
                    // CurrencyCode accepts null and any string, with no length or format check in
                    // this setter.
                    _CurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCode");
                    OncurrencyCodeChanged();
                }
            }
        }
        /// <summary>
        /// Bodiless hooks for CurrencyCode; an implementation in another part of this partial class
        /// receives the incoming string, which may be null, before it is stored.
        /// </summary>
        partial void OncurrencyCodeChanging(String value);
        partial void OncurrencyCodeChanged();
    }
}
