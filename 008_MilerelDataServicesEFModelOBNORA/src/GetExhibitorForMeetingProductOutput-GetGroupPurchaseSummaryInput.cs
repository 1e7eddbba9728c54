/*
 * Declares four Entity Framework entity types that hold flat sets of values: one output record
 * about an exhibitor product, and three input records for featured-category, featured-product and
 * group-purchase-summary lookups. Each object is filled either by its static Create method or by a
 * serializer, as the DataContract, Serializable and XML attributes allow. Every scalar setter runs
 * the same steps in order: compare with the stored field, report the change as starting, validate
 * and store through StructuralObject.SetValidValue, then report it as finished. InternalKey is the
 * only string stored with null forbidden. GetGroupPurchaseSummaryInput alone adds a related
 * collection, which it reaches through the relationship manager instead of a field.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel {
    #region Entities    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetExhibitorForMeetingProductOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class GetExhibitorForMeetingProductOutput : BusinessEntity {        
        #region Factory Method        
        /// <summary>Create a new GetExhibitorForMeetingProductOutput object.</summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ExhibitorProductId">Initial value of the ExhibitorProductId property.</param>
        /// <param name="ParentProduct">Initial value of the ParentProduct property.</param>
        /// <param name="ProductCode">Initial value of the ProductCode property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetExhibitorForMeetingProductOutput CreateGetExhibitorForMeetingProductOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int32 ExhibitorProductId, global::System.String ParentProduct, global::System.String ProductCode, global::System.Boolean operationResult) {
            // The factory uses the parameterless constructor and then assigns through each public
            // setter, not the fields, so every value gets the same validation and change
            // notifications as a later edit. InternalKey is set first, so a null key throws before
            // any other property is assigned, and no object is returned.
            GetExhibitorForMeetingProductOutput getExhibitorForMeetingProductOutput = new GetExhibitorForMeetingProductOutput();
            getExhibitorForMeetingProductOutput.InternalKey = InternalKey;
            getExhibitorForMeetingProductOutput.NavigationKey = NavigationKey;
            // The parameter is a plain Int32 but the property is Nullable<Int32>, so the implicit
            // conversion always gives a built object a value. For example, 42 is stored as 42 with
            // HasValue true, and only a later assignment or deserialization can make it null.
            getExhibitorForMeetingProductOutput.ExhibitorProductId = ExhibitorProductId;
            getExhibitorForMeetingProductOutput.ParentProduct = ParentProduct;
            getExhibitorForMeetingProductOutput.ProductCode = ProductCode;
            // operationResult gets the same conversion: passing false stores false rather than
            // null, so right after the factory the flag always holds true or false.
            getExhibitorForMeetingProductOutput.operationResult = operationResult;
            return getExhibitorForMeetingProductOutput;
        }
        #endregion
        #region Primitive Properties
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey {
            get {
                return _InternalKey;
            }
            set {
                // On strings, the != operator compares values, not references. Assigning an equal
                // string, even a different instance, skips both notifications. Going from null to
                // "K1" passes the test and reports the change.
                if (_InternalKey != value) {
                    // The changing notice is raised before the field is written, so whatever
                    // handles it still sees the old value in place. Moving this call after the
                    // store would show handlers the new value as if it were the previous one.
                    ReportPropertyChanging("InternalKey");
                    // Passing false makes the EF helper reject null by throwing a
                    // ConstraintException. Because ReportPropertyChanging has already run, a null
                    // assignment raises the changing notice, never reaches ReportPropertyChanged,
                    // and leaves the field unchanged.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// The field starts as null, so a bare new object has no key until the factory, a setter
        /// call or a serializer supplies one. The class is [Serializable], so binary serialization
        /// reads and writes this field directly and bypasses the setter's null check and
        /// notifications. Data-contract serialization goes through the property, because DataMember
        /// is placed on it.
        /// </summary>
        private global::System.String _InternalKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String NavigationKey {
            get {
                return _NavigationKey;
            }
            set {
                if (_NavigationKey != value) {
                    ReportPropertyChanging("NavigationKey");
                    // Passing true lets null through. Changing NavigationKey from "N1" to null
                    // passes the inequality test, raises both notices and stores null.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> ExhibitorProductId {
            get {
                return _ExhibitorProductId;
            }
            set {
                // The comparison on Nullable<int> is lifted. Null against null counts as equal, so
                // nothing is reported. Null against 7 is unequal and reports a change. 7 against 7
                // is equal and is skipped.
                if (_ExhibitorProductId != value) {
                    ReportPropertyChanging("ExhibitorProductId");
                    _ExhibitorProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ExhibitorProductId");
                }
            }
        }
        /// <summary>
        /// The field defaults to null, so an object made with new rather than the factory reports
        /// HasValue false here until a value is assigned.
        /// </summary>
        private global::System.Nullable<global::System.Int32> _ExhibitorProductId;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ParentProduct {
            get {
                return _ParentProduct;
            }
            set {
                if (_ParentProduct != value) {
                    ReportPropertyChanging("ParentProduct");
                    // ParentProduct and ProductCode below follow the NavigationKey pattern: null
                    // is allowed, and only a value that differs from the stored one is reported.
                    _ParentProduct = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ParentProduct");
                }
            }
        }
        private global::System.String _ParentProduct;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ProductCode {
            get {
                return _ProductCode;
            }
            set {
                if (_ProductCode != value) {
                    ReportPropertyChanging("ProductCode");
                    _ProductCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductCode");
                }
            }
        }
        private global::System.String _ProductCode;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> operationResult {
            get {
                return _operationResult;
            }
            set {
                // Here false and null are different values. Setting false on a fresh object moves
                // from null to false and raises both notices, while setting false again compares
                // equal and does nothing.
                if (_operationResult != value) {
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        /// <summary>
        /// The field can hold three states, null, false or true. Null means nothing was assigned
        /// after plain construction, since the factory never produces it.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _operationResult;
        #endregion
    
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetFeaturedCategoryInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class GetFeaturedCategoryInput : BusinessEntity {
        #region Factory Method
        /// <summary>Create a new GetFeaturedCategoryInput object.</summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerID">Initial value of the MasterCustomerID property.</param>
        /// <param name="SubCustomerID">Initial value of the SubCustomerID property.</param>
        /// <param name="TopCount">Initial value of the TopCount property.</param>
        /// <param name="CurrencyCode">Initial value of the CurrencyCode property.</param>
        /// <param name="RateStructures">Initial value of the RateStructures property.</param>
        /// <param name="Category">Initial value of the Category property.</param>
        /// <param name="SubCategory">Initial value of the SubCategory property.</param>
        public static GetFeaturedCategoryInput CreateGetFeaturedCategoryInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerID, global::System.Int16 SubCustomerID, global::System.Int32 TopCount, global::System.String CurrencyCode, global::System.String RateStructures, global::System.String Category, global::System.String SubCategory) {
            // This factory fills nine properties in parameter order, each through its setter.
            // Category and SubCategory are the two it has on top of the set shared with
            // GetFeaturedProductInput.
            GetFeaturedCategoryInput getFeaturedCategoryInput = new GetFeaturedCategoryInput();
            getFeaturedCategoryInput.InternalKey = InternalKey;
            getFeaturedCategoryInput.NavigationKey = NavigationKey;
            getFeaturedCategoryInput.MasterCustomerID = MasterCustomerID;
            // The Int16 parameter is widened into Nullable<Int16>, so (short)2 is stored as 2.
            // Callers holding an Int32 must cast it to fit -32768..32767 before they call.
            getFeaturedCategoryInput.SubCustomerID = SubCustomerID;
            // No range check is applied, so a TopCount of 0 or a negative number is stored exactly
            // as given. The factory can never leave it null.
            getFeaturedCategoryInput.TopCount = TopCount;
            getFeaturedCategoryInput.CurrencyCode = CurrencyCode;
            getFeaturedCategoryInput.RateStructures = RateStructures;
            getFeaturedCategoryInput.Category = Category;
            getFeaturedCategoryInput.SubCategory = SubCategory;
            return getFeaturedCategoryInput;
        }
        #endregion
        #region Primitive Properties
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey {
            get {
                return _InternalKey;
            }
            set {
                if (_InternalKey != value) {
                    ReportPropertyChanging("InternalKey");
                    // As in the other types, this key setter is the only string setter here that
                    // throws on null, and it does so after the changing notice has been raised.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String NavigationKey {
            get {
                return _NavigationKey;
            }
            set {
                if (_NavigationKey != value) {
                    ReportPropertyChanging("NavigationKey");
                    // Null is accepted for NavigationKey. Clearing an already-null value compares
                    // equal and raises nothing.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String MasterCustomerID {
            get {
                return _MasterCustomerID;
            }
            set {
                if (_MasterCustomerID != value) {
                    ReportPropertyChanging("MasterCustomerID");
                    // MasterCustomerID accepts null through the setter, even though the factory
                    // always assigns whatever string it is given, null included.
                    _MasterCustomerID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerID");
                }
            }
        }
        private global::System.String _MasterCustomerID;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int16> SubCustomerID {
            get {
                return _SubCustomerID;
            }
            set {
                // Nullable<Int16> uses the same lifted comparison: moving from 2 to null reports a
                // change, while moving from null to null does not.
                if (_SubCustomerID != value) {
                    ReportPropertyChanging("SubCustomerID");
                    _SubCustomerID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerID");
                }
            }
        }
        private global::System.Nullable<global::System.Int16> _SubCustomerID;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> TopCount {
            get {
                return _TopCount;
            }
            set {
                // Assigning 10 twice raises the notices only the first time. The second assignment
                // compares equal and leaves the field and the notifications untouched.
                if (_TopCount != value) {
                    ReportPropertyChanging("TopCount");
                    _TopCount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TopCount");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _TopCount;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String CurrencyCode {
            get {
                return _CurrencyCode;
            }
            set {
                if (_CurrencyCode != value) {
                    ReportPropertyChanging("CurrencyCode");
                    _CurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCode");
                }
            }
        }
        private global::System.String _CurrencyCode;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String RateStructures {
            get {
                return _RateStructures;
            }
            set {
                if (_RateStructures != value) {
                    ReportPropertyChanging("RateStructures");
                    _RateStructures = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateStructures");
                }
            }
        }
        private global::System.String _RateStructures;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String Category {
            get {
                return _Category;
            }
            set {
                if (_Category != value) {
                    ReportPropertyChanging("Category");
                    _Category = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Category");
                }
            }
        }
        private global::System.String _Category;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SubCategory {
            get {
                return _SubCategory;
            }
            set {
                if (_SubCategory != value) {
                    ReportPropertyChanging("SubCategory");
                    // SubCategory is the optional companion to Category. A null here is stored and
                    // reported like any other change from a non-null value.
                    _SubCategory = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SubCategory");
                }
            }
        }
        private global::System.String _SubCategory;
        #endregion
    
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetFeaturedProductInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class GetFeaturedProductInput : BusinessEntity {
        #region Factory Method
        /// <summary>Create a new GetFeaturedProductInput object.</summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerID">Initial value of the MasterCustomerID property.</param>
        /// <param name="SubCustomerID">Initial value of the SubCustomerID property.</param>
        /// <param name="TopCount">Initial value of the TopCount property.</param>
        /// <param name="CurrencyCode">Initial value of the CurrencyCode property.</param>
        /// <param name="RateStructures">Initial value of the RateStructures property.</param>
        public static GetFeaturedProductInput CreateGetFeaturedProductInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerID, global::System.Int16 SubCustomerID, global::System.Int32 TopCount, global::System.String CurrencyCode, global::System.String RateStructures) {
            // This factory mirrors the featured-category one but has no Category or SubCategory.
            // It sets seven properties through their setters, starting with the key, so a null key
            // stops construction before the rest are assigned.
            GetFeaturedProductInput getFeaturedProductInput = new GetFeaturedProductInput();
            getFeaturedProductInput.InternalKey = InternalKey;
            getFeaturedProductInput.NavigationKey = NavigationKey;
            getFeaturedProductInput.MasterCustomerID = MasterCustomerID;
            getFeaturedProductInput.SubCustomerID = SubCustomerID;
            getFeaturedProductInput.TopCount = TopCount;
            getFeaturedProductInput.CurrencyCode = CurrencyCode;
            getFeaturedProductInput.RateStructures = RateStructures;
            return getFeaturedProductInput;
        }
        #endregion
        #region Primitive Properties
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey {
            get {
                return _InternalKey;
            }
            set {
                if (_InternalKey != value) {
                    ReportPropertyChanging("InternalKey");
                    // Null is rejected by the same non-nullable validation used for every
                    // InternalKey in these types. The exception leaves the previous key in place.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String NavigationKey {
            get {
                return _NavigationKey;
            }
            set {
                if (_NavigationKey != value) {
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String MasterCustomerID {
            get {
                return _MasterCustomerID;
            }
            set {
                if (_MasterCustomerID != value) {
                    ReportPropertyChanging("MasterCustomerID");
                    _MasterCustomerID = StructuralObject.SetValidValue(value, true);
                    // A null MasterCustomerID is accepted and stored, and only a change from the
                    // stored value raises notifications.
                    ReportPropertyChanged("MasterCustomerID");
                }
            }
        }
        private global::System.String _MasterCustomerID;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int16> SubCustomerID {
            get {
                return _SubCustomerID;
            }
            set {
                if (_SubCustomerID != value) {
                    ReportPropertyChanging("SubCustomerID");
                    // The Int16 factory argument arrives here already converted. For example,
                    // (short)0 is stored as 0 with HasValue true, not as null.
                    _SubCustomerID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerID");
                }
            }
        }
        private global::System.Nullable<global::System.Int16> _SubCustomerID;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> TopCount {
            get {
                return _TopCount;
            }
            set {
                if (_TopCount != value) {
                    ReportPropertyChanging("TopCount");
                    // TopCount follows the same lifted equality as in the featured-category input:
                    // null to 5 reports, while 5 to 5 is skipped.
                    _TopCount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TopCount");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _TopCount;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String CurrencyCode {
            get {
                return _CurrencyCode;
            }
            set {
                if (_CurrencyCode != value) {
                    ReportPropertyChanging("CurrencyCode");
                    _CurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCode");
                }
            }
        }
        private global::System.String _CurrencyCode;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String RateStructures {
            get {
                return _RateStructures;
            }
            set {
                if (_RateStructures != value) {
                    ReportPropertyChanging("RateStructures");
                    _RateStructures = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateStructures");
                }
            }
        }
        private global::System.String _RateStructures;
        #endregion
    
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetGroupPurchaseSummaryInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class GetGroupPurchaseSummaryInput : BusinessEntity {
        #region Factory Method
        /// <summary>Create a new GetGroupPurchaseSummaryInput object.</summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ProductId">Initial value of the ProductId property.</param>
        /// <param name="CurrencyCode">Initial value of the CurrencyCode property.</param>
        /// <param name="BillMasterCustomerId">Initial value of the BillMasterCustomerId property.</param>
        /// <param name="BillSubCustomerId">Initial value of the BillSubCustomerId property.</param>
        public static GetGroupPurchaseSummaryInput CreateGetGroupPurchaseSummaryInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 ProductId, global::System.String CurrencyCode, global::System.String BillMasterCustomerId, global::System.Int32 BillSubCustomerId) {
            // The factory sets only the six scalar properties and leaves CustomerList alone.
            // Related GroupCustomerList entries are added through that collection after the object
            // exists.
            GetGroupPurchaseSummaryInput getGroupPurchaseSummaryInput = new GetGroupPurchaseSummaryInput();
            getGroupPurchaseSummaryInput.InternalKey = InternalKey;
            getGroupPurchaseSummaryInput.NavigationKey = NavigationKey;
            // ProductId is a non-nullable Int64 whose field starts at 0. Passing 0 compares equal,
            // so no notification is raised and the field stays 0. Passing 1234 differs and is
            // reported and stored.
            getGroupPurchaseSummaryInput.ProductId = ProductId;
            getGroupPurchaseSummaryInput.CurrencyCode = CurrencyCode;
            getGroupPurchaseSummaryInput.BillMasterCustomerId = BillMasterCustomerId;
            // BillSubCustomerId behaves like ProductId but as an Int32. On a fresh object, a value
            // of 0 raises nothing, while any other value raises both notices.
            getGroupPurchaseSummaryInput.BillSubCustomerId = BillSubCustomerId;
            return getGroupPurchaseSummaryInput;
        }
        #endregion
        #region Primitive Properties
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey {
            get {
                return _InternalKey;
            }
            set {
                if (_InternalKey != value) {
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String NavigationKey {
            get {
                return _NavigationKey;
            }
            set {
                if (_NavigationKey != value) {
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int64 ProductId {
            get {
                return _ProductId;
            }
            set {
                // Plain Int64 comparison applies with no null state, so the only skipped case is
                // assigning the value already stored.
                if (_ProductId != value) {
                    ReportPropertyChanging("ProductId");
                    // Value types cannot be null, so this overload only stores the value.
                    // Nullability rules have no effect here.
                    _ProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductId");
                }
            }
        }
        /// <summary>
        /// The default of 0 cannot be told apart from an explicit 0, because both leave the field
        /// at 0 and the setter reports neither.
        /// </summary>
        private global::System.Int64 _ProductId;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String CurrencyCode {
            get {
                return _CurrencyCode;
            }
            set {
                if (_CurrencyCode != value) {
                    ReportPropertyChanging("CurrencyCode");
                    _CurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCode");
                }
            }
        }
        private global::System.String _CurrencyCode;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String BillMasterCustomerId {
            get {
                return _BillMasterCustomerId;
            }
            set {
                if (_BillMasterCustomerId != value) {
                    ReportPropertyChanging("BillMasterCustomerId");
                    // BillMasterCustomerId is stored with null allowed, so only the inequality
                    // test decides whether a change is reported.
                    _BillMasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillMasterCustomerId");
                }
            }
        }
        private global::System.String _BillMasterCustomerId;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int32 BillSubCustomerId {
            get {
                return _BillSubCustomerId;
            }
            set {
                if (_BillSubCustomerId != value) {
                    ReportPropertyChanging("BillSubCustomerId");
                    _BillSubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BillSubCustomerId");
                }
            }
        }
        /// <summary>
        /// The field starts at 0, like ProductId, so a new object reads 0 here until a different
        /// value is assigned.
        /// </summary>
        private global::System.Int32 _BillSubCustomerId;
        #endregion

        #region Navigation Properties
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [SoapIgnore()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetGroupPurchaseSummaryInputCustomerListToGroupCustomerList", "GroupCustomerList")]
        [DataMemberAttribute()]
        [XmlArrayItemAttribute(ElementName="GroupCustomerList", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GroupCustomerList))]
        [XmlArrayAttribute("CustomerList")]
        public EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GroupCustomerList> CustomerList {
            // The getter does not cache anything: each call asks the relationship manager, which
            // RelationshipManager exposes through IEntityWithRelationships, hence the cast. The
            // first argument is the attribute's namespace and relationship name joined with a dot,
            // and the second is the target role name. Both must stay in step with the
            // EdmRelationshipNavigationPropertyAttribute, or the lookup will not match the
            // relationship. XmlArray names the wrapper element CustomerList and each item
            // GroupCustomerList, while SoapIgnore leaves the property out of SOAP-encoded output.
            get {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GroupCustomerList>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetGroupPurchaseSummaryInputCustomerListToGroupCustomerList", "GroupCustomerList");
            }
            // The setter lets serializers that write through DataMember or XmlArray assign the
            // collection. A null assignment is ignored, so the current collection stays in place.
            set {
                // A non-null collection is handed to InitializeRelatedCollection under the same
                // relationship name and role the getter uses. Afterwards, the getter returns that
                // collection through the relationship manager.
                if ((value != null)) {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GroupCustomerList>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetGroupPurchaseSummaryInputCustomerListToGroupCustomerList", "GroupCustomerList", value);
                }
            }
        }
        #endregion
    
    }
    #endregion
}
