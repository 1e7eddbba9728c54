/*
 * Holds the request parameters for a customer nominations lookup as an Entity Framework entity
 * that data contract and XML serializers can also carry. The static factory fills a new instance
 * through the public setters, so construction takes the same change-tracking path as any later
 * assignment. Every setter compares the incoming value with its backing field and, only when they
 * differ, runs a partial changing hook, the base class's ReportPropertyChanging,
 * StructuralObject.SetValidValue, ReportPropertyChanged and a partial changed hook, in that order.
 * InternalKey is the only property marked as the entity key; the others are plain scalars.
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
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetCustomerNominationsInput")]
    [System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public partial class GetCustomerNominationsInput : BusinessEntity {
        /// <summary>
        /// Create a new GetCustomerNominationsInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="PageNumber">Initial value of the PageNumber property.</param>
        /// <param name="PageSize">Initial value of the PageSize property.</param>
        /// <param name="ClosedNominationsOnly">Initial value of the ClosedNominationsOnly property.</param>
        /// <param name="OpenNominationsOnly">Initial value of the OpenNominationsOnly property.</param>
        /// <param name="SortKeyword">Initial value of the SortKeyword property.</param>
        /// <param name="CurrencyCode">Initial value of the CurrencyCode property.</param>
        /// <param name="RateStructuresString">Initial value of the RateStructuresString property.</param>
        public static GetCustomerNominationsInput CreateGetCustomerNominationsInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.Int32 PageNumber, global::System.Int32 PageSize, global::System.Boolean ClosedNominationsOnly, global::System.Boolean OpenNominationsOnly, global::System.String SortKeyword, global::System.String CurrencyCode, global::System.String RateStructuresString) {
            // Each assignment below goes through a setter, so it raises change reports and runs
            // SetValidValue. An argument that equals the new object's field default, such as a
            // null string or an Int32 of 0, fails the inequality test and is skipped with no
            // notification at all.
            GetCustomerNominationsInput getCustomerNominationsInput = new GetCustomerNominationsInput();
            // A new instance starts with a null _InternalKey, so passing null here makes null !=
            // null false and SetValidValue is never reached. The key stays null, without the
            // exception that a later change from a non-null key to null would raise.
            getCustomerNominationsInput.InternalKey = InternalKey;
            getCustomerNominationsInput.NavigationKey = NavigationKey;
            getCustomerNominationsInput.MasterCustomerId = MasterCustomerId;
            // SubCustomerId, PageNumber and PageSize are plain Int32 properties in this class, so
            // none of them can express an absent value. A 0 is stored as 0, and on a fresh object
            // assigning 0 raises no change reports.
            getCustomerNominationsInput.SubCustomerId = SubCustomerId;
            getCustomerNominationsInput.PageNumber = PageNumber;
            getCustomerNominationsInput.PageSize = PageSize;
            // Both flags are Nullable<Boolean> properties but the factory takes plain Boolean, so
            // instances made here always hold true or false, never null. Assigning false to a
            // fresh object still fires notifications because null differs from false. Nothing in
            // this class stops both flags from being true together.
            getCustomerNominationsInput.ClosedNominationsOnly = ClosedNominationsOnly;
            getCustomerNominationsInput.OpenNominationsOnly = OpenNominationsOnly;
            getCustomerNominationsInput.SortKeyword = SortKeyword;
            getCustomerNominationsInput.CurrencyCode = CurrencyCode;
            getCustomerNominationsInput.RateStructuresString = RateStructuresString;
            return getCustomerNominationsInput;
        }

        /// <summary>
        /// Backing field for the entity key; in this code it is written only by the InternalKey
        /// setter, which keeps the notifications and the null check in step.
        /// </summary>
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
                // The string != operator compares contents, so assigning a string equal to the one
                // already stored skips both hooks and both change reports.
                if (_InternalKey != value) {
                    // The changing hook runs before anything is reported or stored, so an
                    // implementation in another part of this partial class sees the incoming value
                    // while the field still holds the old one. With no implementation, the call
                    // does nothing.
                    OninternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue throw a ConstraintException for null.
                    // Because ReportPropertyChanging has already run, a rejected null leaves a
                    // changing report with no matching changed report, and the old key stays in
                    // place.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    // Called last, after the changed report, so its implementation sees the stored
                    // key.
                    OninternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Bodiless partial hooks for InternalKey; another part of this partial class may implement
        /// them to validate or react. Every property below pairs with its own hooks in the same
        /// way.
        /// </summary>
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
                    // NavigationKey is nullable, so its setter passes true to SetValidValue and a
                    // null assignment is stored like any other value.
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        public String MasterCustomerId {
            get {
                return _MasterCustomerId;
            }
            set {
                if (_MasterCustomerId != value) {
                    OnmasterCustomerIdChanging(value);
                    ReportPropertyChanging("MasterCustomerId");
                    // Passing true here lets MasterCustomerId be set to null without an exception,
                    // in contrast to the false passed for InternalKey.
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                    OnmasterCustomerIdChanged();
                }
            }
        }
        partial void OnmasterCustomerIdChanging(String value);
        partial void OnmasterCustomerIdChanged();

        private Int32 _SubCustomerId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        public Int32 SubCustomerId {
            get {
                return _SubCustomerId;
            }
            set {
                // Int32 comparison is by value: setting SubCustomerId from 5 to 5 does nothing,
                // while 5 to 6 runs the full hook and report sequence.
                if (_SubCustomerId != value) {
                    OnsubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnsubCustomerIdChanged();
                }
            }
        }
        partial void OnsubCustomerIdChanging(Int32 value);
        partial void OnsubCustomerIdChanged();

        private Int32 _PageNumber;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        public Int32 PageNumber {
            get {
                return _PageNumber;
            }
            set {
                // Nothing in this setter limits the page number; 0 or a negative value is stored
                // as given.
                if (_PageNumber != value) {
                    OnpageNumberChanging(value);
                    ReportPropertyChanging("PageNumber");
                    _PageNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PageNumber");
                    OnpageNumberChanged();
                }
            }
        }
        partial void OnpageNumberChanging(Int32 value);
        partial void OnpageNumberChanged();

        private Int32 _PageSize;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        public Int32 PageSize {
            get {
                return _PageSize;
            }
            set {
                // PageSize is handled the same way; 0 passes the comparison only when the stored
                // value is not already 0.
                if (_PageSize != value) {
                    OnpageSizeChanging(value);
                    ReportPropertyChanging("PageSize");
                    _PageSize = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PageSize");
                    OnpageSizeChanged();
                }
            }
        }
        partial void OnpageSizeChanging(Int32 value);
        partial void OnpageSizeChanged();

        private Nullable<Boolean> _ClosedNominationsOnly;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<Boolean> ClosedNominationsOnly {
            get {
                return _ClosedNominationsOnly;
            }
            set {
                // The lifted != on Nullable<Boolean> treats null as its own value. Null to false
                // or false to null counts as a change, while null to null does not.
                if (_ClosedNominationsOnly != value) {
                    OnclosedNominationsOnlyChanging(value);
                    ReportPropertyChanging("ClosedNominationsOnly");
                    _ClosedNominationsOnly = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ClosedNominationsOnly");
                    OnclosedNominationsOnlyChanged();
                }
            }
        }
        partial void OnclosedNominationsOnlyChanging(Nullable<Boolean> value);
        partial void OnclosedNominationsOnlyChanged();

        private Nullable<Boolean> _OpenNominationsOnly;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<Boolean> OpenNominationsOnly {
            get {
                return _OpenNominationsOnly;
            }
            set {
                if (_OpenNominationsOnly != value) {
                    OnopenNominationsOnlyChanging(value);
                    ReportPropertyChanging("OpenNominationsOnly");
                    // OpenNominationsOnly follows the same rule, and its value is stored without
                    // reference to ClosedNominationsOnly.
                    _OpenNominationsOnly = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OpenNominationsOnly");
                    OnopenNominationsOnlyChanged();
                }
            }
        }
        partial void OnopenNominationsOnlyChanging(Nullable<Boolean> value);
        partial void OnopenNominationsOnlyChanged();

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
                    // SortKeyword is nullable and stored as given; this class does not check it
                    // against any list of accepted keywords.
                    _SortKeyword = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SortKeyword");
                    OnsortKeywordChanged();
                }
            }
        }
        partial void OnsortKeywordChanging(String value);
        partial void OnsortKeywordChanged();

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
        partial void OncurrencyCodeChanging(String value);
        partial void OncurrencyCodeChanged();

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
                    // RateStructuresString is stored as one string exactly as passed; nothing here
                    // splits or parses it.
                    _RateStructuresString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateStructuresString");
                    OnrateStructuresStringChanged();
                }
            }
        }
        partial void OnrateStructuresStringChanging(String value);
        partial void OnrateStructuresStringChanged();
    }
}
