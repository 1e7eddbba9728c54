/*
 * Holds the request values for a meeting quick-info lookup as an Entity Framework entity type
 * whose only key is InternalKey; the other five properties accept null. The static factory builds
 * an instance by running each property setter in turn, so its values get the same change check,
 * validation and notifications as later assignments. Every setter follows one sequence: skip if
 * the value is equal, call the partial Changing hook, report the coming change, validate and
 * store, report the change done, then call the partial Changed hook.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel {
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetMeetingQuickInfoInput")]
    public partial class GetMeetingQuickInfoInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity {
        #region Factory Method
        /// <summary>
        /// Create a new GetMeetingQuickInfoInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ProductID">Initial value of the ProductID property.</param>
        /// <param name="CurrencyCode">Initial value of the CurrencyCode property.</param>
        /// <param name="MasterCustomerID">Initial value of the MasterCustomerID property.</param>
        /// <param name="SubCustomerID">Initial value of the SubCustomerID property.</param>
        public static GetMeetingQuickInfoInput CreateGetMeetingQuickInfoInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 ProductID, global::System.String CurrencyCode, global::System.String MasterCustomerID, global::System.Int32 SubCustomerID) {
            // ProductID and SubCustomerID arrive here as non-nullable Int64 and Int32, so an
            // instance made by this factory always has both set; a null for either can only come
            // from assigning the property afterwards. A null InternalKey makes its setter throw,
            // so no instance is returned.
            GetMeetingQuickInfoInput getMeetingQuickInfoInput = new GetMeetingQuickInfoInput();
            // InternalKey is assigned first, so a null key throws before any other property has
            // been set.
            getMeetingQuickInfoInput.InternalKey = InternalKey;
            getMeetingQuickInfoInput.NavigationKey = NavigationKey;
            // The long is lifted to Nullable<long>; for example 42 is stored as a value with
            // HasValue true and Value 42, never as null.
            getMeetingQuickInfoInput.ProductID = ProductID;
            getMeetingQuickInfoInput.CurrencyCode = CurrencyCode;
            getMeetingQuickInfoInput.MasterCustomerID = MasterCustomerID;
            getMeetingQuickInfoInput.SubCustomerID = SubCustomerID;
            return getMeetingQuickInfoInput;
        }
        #endregion

        #region Primitive Properties
        /// <summary>
        /// There are no comments for Property InternalKey in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String InternalKey {
            get {
                return _InternalKey;
            }
            set {
                // String != compares by ordinal value, so assigning "ABC" over an equal "ABC"
                // raises no notifications and calls neither hook, while "abc" over "ABC" counts as
                // a change.
                if (_InternalKey != value) {
                    // The Changing hook runs before anything is reported or stored, so an
                    // implementation in another part of this partial class sees the incoming value
                    // while the field still holds the old one.
                    OnInternalKeyChanging(value);
                    // Reporting before the write lets the inherited change reporting see the old
                    // value; the name passed must match the property name exactly.
                    ReportPropertyChanging("InternalKey");
                    // The false argument marks the value as non-nullable: SetValidValue throws a
                    // ConstraintException for null and otherwise returns the string. The throw
                    // comes after ReportPropertyChanging and before the field is written, so the
                    // old key stays in place.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    // Reported only once the field holds the new value, so anything reacting to it
                    // reads the updated key.
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Starts null, so an instance created with the parameterless constructor has no key until
        /// one is assigned.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// Declared without a body; if no other part of the partial class implements these hooks,
        /// the calls to them are left out and do nothing.
        /// </summary>
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
        /// <summary>
        /// There are no comments for Property NavigationKey in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String NavigationKey {
            get {
                return _NavigationKey;
            }
            set {
                if (_NavigationKey != value) {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // The true argument allows null, so SetValidValue returns null or an empty
                    // string unchanged and both are stored as given.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();
    
        /// <summary>
        /// There are no comments for Property ProductID in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> ProductID {
            get {
                return _ProductID;
            }
            set {
                // Lifted != on Nullable<long>: null versus 0 counts as a change, while two nulls
                // or two equal numbers do not, so a missing product id and a zero id stay
                // distinct.
                if (_ProductID != value) {
                    OnProductIDChanging(value);
                    ReportPropertyChanging("ProductID");
                    // The nullable-value overload of SetValidValue makes no null check and returns
                    // the value as is; negative ids are not rejected here.
                    _ProductID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductID");
                    OnProductIDChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _ProductID;
        partial void OnProductIDChanging(global::System.Nullable<global::System.Int64> value);
        partial void OnProductIDChanged();
    
        /// <summary>
        /// There are no comments for Property CurrencyCode in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CurrencyCode {
            get {
                return _CurrencyCode;
            }
            set {
                if (_CurrencyCode != value) {
                    OnCurrencyCodeChanging(value);
                    ReportPropertyChanging("CurrencyCode");
                    // No length or format check is applied, so any string, including an empty one,
                    // is stored as given.
                    _CurrencyCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCode");
                    OnCurrencyCodeChanged();
                }
            }
        }
        private global::System.String _CurrencyCode;
        partial void OnCurrencyCodeChanging(global::System.String value);
        partial void OnCurrencyCodeChanged();
    
        /// <summary>
        /// There are no comments for Property MasterCustomerID in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String MasterCustomerID {
            get {
                return _MasterCustomerID;
            }
            set {
                if (_MasterCustomerID != value) {
                    OnMasterCustomerIDChanging(value);
                    ReportPropertyChanging("MasterCustomerID");
                    // MasterCustomerID is a string and SubCustomerID a nullable int; each is set
                    // on its own and nothing here requires one to be present when the other is.
                    _MasterCustomerID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerID");
                    OnMasterCustomerIDChanged();
                }
            }
        }
        private global::System.String _MasterCustomerID;
        partial void OnMasterCustomerIDChanging(global::System.String value);
        partial void OnMasterCustomerIDChanged();
    
        /// <summary>
        /// There are no comments for Property SubCustomerID in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> SubCustomerID {
            get {
                return _SubCustomerID;
            }
            set {
                // Same lifted comparison as ProductID but on int: changing 0 to null raises
                // notifications, null to null does not.
                if (_SubCustomerID != value) {
                    OnSubCustomerIDChanging(value);
                    ReportPropertyChanging("SubCustomerID");
                    _SubCustomerID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerID");
                    OnSubCustomerIDChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _SubCustomerID;
        partial void OnSubCustomerIDChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnSubCustomerIDChanged();

        #endregion
    }
}
