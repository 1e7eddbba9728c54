/*
 * Models an Entity Framework entity type holding ten scalar values and no navigation properties.
 * Seven values are strings, and only the key InternalKey rejects null. The other three are
 * nullable value types. The static factory creates an instance and passes each argument through
 * the matching property setter, so the same change check, hooks and change reporting apply as for
 * later edits. Every setter follows one sequence: compare, call the Changing hook, report the
 * change, validate and store, report completion, then call the Changed hook.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    [Serializable]
    [DataContract(IsReference = true)]
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetMeetingDetailInput")]
    public partial class GetMeetingDetailInput : BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new GetMeetingDetailInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ProductID">Initial value of the ProductID property.</param>
        /// <param name="MasterCustomerID">Initial value of the MasterCustomerID property.</param>
        /// <param name="SubCustomerID">Initial value of the SubCustomerID property.</param>
        /// <param name="LanguageShort">Initial value of the LanguageShort property.</param>
        /// <param name="LanguageLong">Initial value of the LanguageLong property.</param>
        /// <param name="CurrencyCode">Initial value of the CurrencyCode property.</param>
        /// <param name="RateStructures">Initial value of the RateStructures property.</param>
        /// <param name="IsSessionProduct">Initial value of the IsSessionProduct property.</param>
        public static GetMeetingDetailInput CreateGetMeetingDetailInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 ProductID, global::System.String MasterCustomerID, global::System.Int16 SubCustomerID, global::System.String LanguageShort, global::System.String LanguageLong, global::System.String CurrencyCode, global::System.String RateStructures, global::System.Boolean IsSessionProduct)
        {
            // The fields of a new instance are all null. A null string argument therefore leaves
            // its property untouched and fires no notification. For the same reason, a null
            // InternalKey is not rejected here.
            GetMeetingDetailInput getMeetingDetailInput = new GetMeetingDetailInput();
            // The setters run one after another in parameter order. If any setter throws, the
            // exception propagates and the partly filled instance is never returned.
            getMeetingDetailInput.InternalKey = InternalKey;
            getMeetingDetailInput.NavigationKey = NavigationKey;
            // ProductID, SubCustomerID and IsSessionProduct take non-nullable arguments that widen
            // to nullable properties. After the factory, these three always hold values. False and
            // 0 are stored because they differ from null.
            getMeetingDetailInput.ProductID = ProductID;
            getMeetingDetailInput.MasterCustomerID = MasterCustomerID;
            getMeetingDetailInput.SubCustomerID = SubCustomerID;
            getMeetingDetailInput.LanguageShort = LanguageShort;
            getMeetingDetailInput.LanguageLong = LanguageLong;
            getMeetingDetailInput.CurrencyCode = CurrencyCode;
            getMeetingDetailInput.RateStructures = RateStructures;
            getMeetingDetailInput.IsSessionProduct = IsSessionProduct;
            return getMeetingDetailInput;
        }
        #endregion
        #region Primitive Properties
        /// <summary>
        /// This is the entity key. IsNullable=false agrees with the false passed to SetValidValue
        /// below. DataMember on each property puts it in the data contract.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // An ordinal string comparison guards the whole block. Writing "A" over "A"
                // produces no hooks and no reports, while "a" over "A" counts as a change.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    // The change is reported before the field is written, so the tracker can
                    // capture the original value first.
                    ReportPropertyChanging("InternalKey");
                    // A null reaching this call throws a ConstraintException. That only happens
                    // when the key currently holds a non-null value.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// This is the backing store for the key. The setter above is the only code in this class
        /// that writes it.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// The partial hooks let another part of the class inspect or react to a key change. Calls
        /// to a hook that has no implementation have no effect.
        /// </summary>
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Passing true lets NavigationKey be set to or cleared to null. The value is
                    // stored as given.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int64> ProductID
        {
            get
            {
                return _ProductID;
            }
            set
            {
                // The comparison on Nullable<Int64> is lifted. Null against 0 is a change, and 7
                // against 7 is not. Setting ProductID from a value back to null runs the full
                // sequence.
                if (_ProductID != value)
                {
                    OnProductIDChanging(value);
                    ReportPropertyChanging("ProductID");
                    // This overload of SetValidValue performs no null check. Null and every Int64
                    // value are accepted.
                    _ProductID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductID");
                    OnProductIDChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _ProductID;
        partial void OnProductIDChanging(Nullable<global::System.Int64> value);
        partial void OnProductIDChanged();
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String MasterCustomerID
        {
            get
            {
                return _MasterCustomerID;
            }
            set
            {
                if (_MasterCustomerID != value)
                {
                    OnMasterCustomerIDChanging(value);
                    ReportPropertyChanging("MasterCustomerID");
                    // MasterCustomerID accepts null like the other non-key strings. This class
                    // applies no format or length check to it.
                    _MasterCustomerID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerID");
                    OnMasterCustomerIDChanged();
                }
            }
        }
        private global::System.String _MasterCustomerID;
        partial void OnMasterCustomerIDChanging(global::System.String value);
        partial void OnMasterCustomerIDChanged();
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int16> SubCustomerID
        {
            get
            {
                return _SubCustomerID;
            }
            set
            {
                // SubCustomerID is limited to -32768 to 32767 by Int16 itself. Every value in that
                // range, and null, is accepted.
                if (_SubCustomerID != value)
                {
                    OnSubCustomerIDChanging(value);
                    ReportPropertyChanging("SubCustomerID");
                    _SubCustomerID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerID");
                    OnSubCustomerIDChanged();
                }
            }
        }
        private Nullable<global::System.Int16> _SubCustomerID;
        partial void OnSubCustomerIDChanging(Nullable<global::System.Int16> value);
        partial void OnSubCustomerIDChanged();
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String LanguageShort
        {
            get
            {
                return _LanguageShort;
            }
            set
            {
                if (_LanguageShort != value)
                {
                    OnLanguageShortChanging(value);
                    ReportPropertyChanging("LanguageShort");
                    // LanguageShort and LanguageLong are stored independently. Nothing in this
                    // class keeps the two consistent with each other.
                    _LanguageShort = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LanguageShort");
                    OnLanguageShortChanged();
                }
            }
        }
        private global::System.String _LanguageShort;
        partial void OnLanguageShortChanging(global::System.String value);
        partial void OnLanguageShortChanged();
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String LanguageLong
        {
            get
            {
                return _LanguageLong;
            }
            set
            {
                if (_LanguageLong != value)
                {
                    OnLanguageLongChanging(value);
                    ReportPropertyChanging("LanguageLong");
                    _LanguageLong = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LanguageLong");
                    OnLanguageLongChanged();
                }
            }
        }
        private global::System.String _LanguageLong;
        partial void OnLanguageLongChanging(global::System.String value);
        partial void OnLanguageLongChanged();
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String CurrencyCode
        {
            get
            {
                return _CurrencyCode;
            }
            set
            {
                if (_CurrencyCode != value)
                {
                    OnCurrencyCodeChanging(value);
                    ReportPropertyChanging("CurrencyCode");
                    // CurrencyCode is stored exactly as given, without case folding or trimming.
                    // Under the ordinal test, "usd" and "USD" count as different values.
                    _CurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCode");
                    OnCurrencyCodeChanged();
                }
            }
        }
        private global::System.String _CurrencyCode;
        partial void OnCurrencyCodeChanging(global::System.String value);
        partial void OnCurrencyCodeChanged();
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String RateStructures
        {
            get
            {
                return _RateStructures;
            }
            set
            {
                if (_RateStructures != value)
                {
                    OnRateStructuresChanging(value);
                    ReportPropertyChanging("RateStructures");
                    // RateStructures is kept as one string, and this class neither splits nor
                    // parses it.
                    _RateStructures = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateStructures");
                    OnRateStructuresChanged();
                }
            }
        }
        private global::System.String _RateStructures;
        partial void OnRateStructuresChanging(global::System.String value);
        partial void OnRateStructuresChanged();
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Boolean> IsSessionProduct
        {
            get
            {
                return _IsSessionProduct;
            }
            set
            {
                // Nullable<Boolean> has three distinct states: null, false and true. Setting false
                // over null is a change and fires both hooks and both reports.
                if (_IsSessionProduct != value)
                {
                    OnIsSessionProductChanging(value);
                    ReportPropertyChanging("IsSessionProduct");
                    // No null check applies here, so IsSessionProduct can be cleared back to null
                    // after the factory has set it.
                    _IsSessionProduct = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsSessionProduct");
                    OnIsSessionProductChanged();
                }
            }
        }
        /// <summary>
        /// The backing field holds one of null, false or true.
        /// </summary>
        private Nullable<global::System.Boolean> _IsSessionProduct;
        partial void OnIsSessionProductChanging(Nullable<global::System.Boolean> value);
        partial void OnIsSessionProductChanged();

        #endregion

    }
}
