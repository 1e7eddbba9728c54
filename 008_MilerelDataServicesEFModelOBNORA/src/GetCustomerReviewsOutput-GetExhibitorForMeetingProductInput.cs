/*
 * Seven entity types, each mapped by attribute to an Entity Framework conceptual model, hold a few
 * scalar fields plus a string entity key, InternalKey, and an optional NavigationKey. Each class
 * has a static Create method that makes an instance and routes every argument through the public
 * setters, so construction follows the same change path as later edits. Each setter does nothing
 * when the value is unchanged. Otherwise it runs a partial Changing hook, reports the property
 * name around the field write, then runs a partial Changed hook. The three Output types also carry
 * a nullable operationResult flag and a child collection that is held by the relationship manager,
 * not in a field.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Common.Enums;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContract(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetCustomerReviewsOutput")]
    public partial class GetCustomerReviewsOutput : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetCustomerReviewsOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="TotalCount">Initial value of the TotalCount property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetCustomerReviewsOutput CreateGetCustomerReviewsOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int32 TotalCount, global::System.Boolean operationResult)
        {
            // The new instance starts with every field at its default: strings and nullables are
            // null, ints and longs are zero. Each assignment below is compared against that
            // default, and the factory adds no checks beyond those the setters make.
            GetCustomerReviewsOutput getCustomerReviewsOutput = new GetCustomerReviewsOutput();
            // A non-null key differs from the initial null and runs the full change path. A null
            // argument equals the initial null, so the setter body is skipped and SetValidValue
            // never sees it; the object then leaves the factory with a null key and no exception.
            getCustomerReviewsOutput.InternalKey = InternalKey;
            getCustomerReviewsOutput.NavigationKey = NavigationKey;
            // The argument is a plain int and the property is int?, so the value is lifted. This
            // path can never leave TotalCount null. For example, passing 0 turns the null field
            // into 0, which counts as a change and raises both reports.
            getCustomerReviewsOutput.TotalCount = TotalCount;
            // The bool argument is likewise lifted to bool?. Both true and false differ from the
            // initial null, so this assignment always runs the setter body, and operationResult is
            // never null when the factory returns.
            getCustomerReviewsOutput.operationResult = operationResult;
            return getCustomerReviewsOutput;
        }
        #endregion
        #region Primitive Properties
    	
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get 
            { 
                // Returns the backing field as stored; nothing is computed, loaded or reported on
                // a read.
                return _InternalKey;
            }
            set
            {
                // String != compares contents, not references. Assigning an equal string built
                // elsewhere is therefore a no-op and raises no hooks or reports, which keeps
                // listeners from seeing changes that did not happen.
                if (_InternalKey != value)
    			{
                    // The hook sees the incoming value before any report or write. If another part
                    // of this partial class implements it and throws, the field and the reports
                    // stay untouched. If no part implements it, the call and the evaluation of its
                    // argument are dropped.
                    InternalKeyChanging(value);
                    // The name is reported before the write, so listeners can still read the old
                    // value. The string must spell the property name exactly, because it is the
                    // only link between the report and this member.
                    ReportPropertyChanging("InternalKey");
                    // Passing false marks the value as non-nullable, so a null makes SetValidValue
                    // throw. By then the Changing hook and the changing report have already run,
                    // but the field keeps its old value and the changed report and Changed hook
                    // are skipped.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // Raised only once the field holds the new value, so handlers that read
                    // InternalKey during the notification get the updated key.
                    ReportPropertyChanged("InternalKey");
                    // Runs last, after listeners have been told, so an implementation can rely on
                    // both the new value and the completed report.
                    InternalKeyChanged();
    			}
            }
        }
        /// <summary>
        /// Backing field for the entity key. It stays null until a setter with a non-null value or
        /// the factory assigns it.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// Declaration only. An implementing part receives the proposed value and can inspect it or
        /// throw to stop the change before anything is reported.
        /// </summary>
        partial void InternalKeyChanging(global::System.String value);
        /// <summary>
        /// Declaration only. It runs with no arguments after the change is complete, so an
        /// implementation reads the new state from the property.
        /// </summary>
        partial void InternalKeyChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String NavigationKey
        {
            get 
            { 
                return _NavigationKey;
            }
            set
            {
                // Same content comparison as the key. Replacing "A" with a different string
                // holding "A" does nothing, while switching between null and an empty string
                // counts as a change.
                if (_NavigationKey != value)
    			{
                    NavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Unlike InternalKey, this passes true, so null is accepted. Clearing
                    // NavigationKey runs the normal hooks and reports instead of throwing.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    NavigationKeyChanged();
    			}
            }
        }
        /// <summary>
        /// Optional companion to the key. It may be null for the whole life of the object, and no
        /// code here reads it.
        /// </summary>
        private global::System.String _NavigationKey;
        partial void NavigationKeyChanging(global::System.String value);
        partial void NavigationKeyChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> TotalCount
        {
            get 
            { 
                return _TotalCount;
            }
            set
            {
                // This is the lifted != on int?. Null versus 0 differs and runs the path. Null
                // versus null, or 7 versus 7, does not.
                if (_TotalCount != value)
                {
                    TotalCountChanging(value);
                    ReportPropertyChanging("TotalCount");
                    // This single-argument overload takes no nullability flag, so null passes
                    // straight through and is stored like any count.
                    _TotalCount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalCount");
                    TotalCountChanged();
                }
            }
        }
        /// <summary>
        /// Null means no count has been stored. The factory always fills it, so null only appears
        /// on instances not made by the factory or set to null later.
        /// </summary>
        private Nullable<global::System.Int32> _TotalCount;
        partial void TotalCountChanging(Nullable<global::System.Int32> value);
        partial void TotalCountChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> operationResult
        {
            get 
            { 
                return _operationResult;
            }
            set
            {
                // The flag has three states: null, false and true. Moving from null to false is a
                // change and raises both reports, the same as moving from false to true.
                if (_operationResult != value)
                {
                    operationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    // No nullability flag is passed, so assigning null after the factory has set a
                    // value is accepted and reported like any other change.
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    operationResultChanged();
                }
            }
        }
        /// <summary>
        /// The backing field holds whatever flag was last set. The factory always sets it, so only
        /// instances built another way start with null.
        /// </summary>
        private Nullable<global::System.Boolean> _operationResult;
        partial void operationResultChanging(Nullable<global::System.Boolean> value);
        partial void operationResultChanged();

        #endregion
        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("ReviewItems")]
        [XmlArrayItem(ElementName = "CustomerReviewItem", Type = typeof(CustomerReviewItem))]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetCustomerReviewsOutputReviewItemsToCustomerReviewItem", "CustomerReviewItem")]
        [DataMemberAttribute()]
        [SoapIgnore()]
        public EntityCollection<CustomerReviewItem> ReviewItems
        {
            // There is no backing field. Each read asks the relationship manager for the
            // collection tied to this relationship name and target role, so the items are held in
            // the relationship graph, not in this object. The name here must match the one in the
            // setter and in the attribute above, or the getter and setter would address different
            // relationships.
            get
            {
                // The first string is the model namespace joined to the relationship name from the
                // attribute; the second names the CustomerReviewItem end. The XmlArray attributes
                // make the XML serializer write these items under a ReviewItems element, each as a
                // CustomerReviewItem element, while SoapIgnore keeps the property out of
                // SOAP-encoded output.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CustomerReviewItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetCustomerReviewsOutputReviewItemsToCustomerReviewItem", "CustomerReviewItem");
            }
            // Lets a caller hand over a ready collection to serve as this relationship's
            // collection. Unlike the scalar setters, no hooks or property reports run here.
            set
            {
                // A null assignment is ignored without error. Setting ReviewItems to null leaves
                // the existing collection in place, and a later read still returns it.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CustomerReviewItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetCustomerReviewsOutputReviewItemsToCustomerReviewItem", "CustomerReviewItem", value);
                }
            }
        }

        #endregion
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContract(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetDcdFileInfoInput")]
    public partial class GetDcdFileInfoInput : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetDcdFileInfoInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="OrderNumber">Initial value of the OrderNumber property.</param>
        /// <param name="OrderLineNumber">Initial value of the OrderLineNumber property.</param>
        /// <param name="ShipMasterCustomerId">Initial value of the ShipMasterCustomerId property.</param>
        /// <param name="ShipSubCustomerId">Initial value of the ShipSubCustomerId property.</param>
        /// <param name="FileId">Initial value of the FileId property.</param>
        public static GetDcdFileInfoInput CreateGetDcdFileInfoInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String OrderNumber, global::System.Int32 OrderLineNumber, global::System.String ShipMasterCustomerId, global::System.Int32 ShipSubCustomerId, global::System.Int64 FileId)
        {
            // Seven arguments map one to one onto setters. OrderLineNumber and ShipSubCustomerId
            // start at 0 and FileId at 0L, so passing zero for any of them skips that setter body
            // entirely: no hooks and no reports.
            GetDcdFileInfoInput getDcdFileInfoInput = new GetDcdFileInfoInput();
            getDcdFileInfoInput.InternalKey = InternalKey;
            getDcdFileInfoInput.NavigationKey = NavigationKey;
            getDcdFileInfoInput.OrderNumber = OrderNumber;
            getDcdFileInfoInput.OrderLineNumber = OrderLineNumber;
            getDcdFileInfoInput.ShipMasterCustomerId = ShipMasterCustomerId;
            getDcdFileInfoInput.ShipSubCustomerId = ShipSubCustomerId;
            // FileId is a long end to end, so the factory accepts values beyond int range without
            // narrowing.
            getDcdFileInfoInput.FileId = FileId;
            return getDcdFileInfoInput;
        }
        #endregion
        #region Primitive Properties
    	
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get 
            { 
                return _InternalKey;
            }
            set
            {
                // The same key rules as the other types apply: content comparison, and rejection
                // of null inside SetValidValue once the value differs from the current one.
                if (_InternalKey != value)
    			{
                    InternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // False again makes null invalid. A later attempt to clear the key throws
                    // after the changing report, leaving the previous key in place.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    InternalKeyChanged();
    			}
            }
        }
        private global::System.String _InternalKey;
        partial void InternalKeyChanging(global::System.String value);
        partial void InternalKeyChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    NavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Null is accepted here, so NavigationKey can be cleared after construction
                    // without error.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    NavigationKeyChanged();
    			}
            }
        }
        private global::System.String _NavigationKey;
        partial void NavigationKeyChanging(global::System.String value);
        partial void NavigationKeyChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String OrderNumber
        {
            get 
            { 
                return _OrderNumber;
            }
            set
            {
                // Content comparison again. Setting the same order number text twice produces one
                // change notification, not two.
                if (_OrderNumber != value)
                {
                    OrderNumberChanging(value);
                    ReportPropertyChanging("OrderNumber");
                    // The string goes through SetValidValue and is then stored; the comparison
                    // above runs first, so an unchanged value never reaches this call.
                    _OrderNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderNumber");
                    OrderNumberChanged();
                }
            }
        }
        private global::System.String _OrderNumber;
        partial void OrderNumberChanging(global::System.String value);
        partial void OrderNumberChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int32 OrderLineNumber
        {
            get 
            { 
                return _OrderLineNumber;
            }
            set
            {
                // This is a plain int comparison. Setting OrderLineNumber from 3 to 3 does
                // nothing. On a fresh instance, 0 also does nothing, because the field already
                // holds 0.
                if (_OrderLineNumber != value)
                {
                    OrderLineNumberChanging(value);
                    ReportPropertyChanging("OrderLineNumber");
                    // The int overload has nothing to reject, so every int, including negative
                    // numbers, is stored as given.
                    _OrderLineNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderLineNumber");
                    OrderLineNumberChanged();
                }
            }
        }
        /// <summary>
        /// Defaults to 0. Because the field is not nullable, a line number that was never set
        /// cannot be told apart from an explicit 0.
        /// </summary>
        private global::System.Int32 _OrderLineNumber;
        partial void OrderLineNumberChanging(global::System.Int32 value);
        partial void OrderLineNumberChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String ShipMasterCustomerId
        {
            get 
            { 
                return _ShipMasterCustomerId;
            }
            set
            {
                // Content comparison. A change in letter case, such as "abc" to "ABC", counts as a
                // change, since string != is ordinal.
                if (_ShipMasterCustomerId != value)
                {
                    ShipMasterCustomerIdChanging(value);
                    ReportPropertyChanging("ShipMasterCustomerId");
                    _ShipMasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipMasterCustomerId");
                    ShipMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _ShipMasterCustomerId;
        partial void ShipMasterCustomerIdChanging(global::System.String value);
        partial void ShipMasterCustomerIdChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int32 ShipSubCustomerId
        {
            get 
            { 
                return _ShipSubCustomerId;
            }
            set
            {
                // Int comparison, as for OrderLineNumber. A zero passed to the factory leaves the
                // default in place without running any hook.
                if (_ShipSubCustomerId != value)
                {
                    ShipSubCustomerIdChanging(value);
                    ReportPropertyChanging("ShipSubCustomerId");
                    // Any int is stored. Nothing here ties this value to ShipMasterCustomerId; the
                    // two are set and reported independently.
                    _ShipSubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShipSubCustomerId");
                    ShipSubCustomerIdChanged();
                }
            }
        }
        private global::System.Int32 _ShipSubCustomerId;
        partial void ShipSubCustomerIdChanging(global::System.Int32 value);
        partial void ShipSubCustomerIdChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int64 FileId
        {
            get 
            { 
                return _FileId;
            }
            set
            {
                // This is a 64-bit comparison. A value such as 5000000000 is compared and stored
                // without loss, because nothing in the path converts to int.
                if (_FileId != value)
                {
                    FileIdChanging(value);
                    ReportPropertyChanging("FileId");
                    _FileId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("FileId");
                    FileIdChanged();
                }
            }
        }
        /// <summary>
        /// Defaults to 0L, so a FileId that was never set and an explicit zero look the same.
        /// </summary>
        private global::System.Int64 _FileId;
        partial void FileIdChanging(global::System.Int64 value);
        partial void FileIdChanged();

        #endregion
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContract(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetDcdFileInfoListInput")]
    public partial class GetDcdFileInfoListInput : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetDcdFileInfoListInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ShipMasterCustomerId">Initial value of the ShipMasterCustomerId property.</param>
        /// <param name="ShipSubCustomerId">Initial value of the ShipSubCustomerId property.</param>
        /// <param name="KeywordOrOrderNumber">Initial value of the KeywordOrOrderNumber property.</param>
        /// <param name="OrderDateFrom">Initial value of the OrderDateFrom property.</param>
        /// <param name="OrderDateTo">Initial value of the OrderDateTo property.</param>
        public static GetDcdFileInfoListInput CreateGetDcdFileInfoListInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String ShipMasterCustomerId, global::System.Int32 ShipSubCustomerId, global::System.String KeywordOrOrderNumber, global::System.DateTime OrderDateFrom, global::System.DateTime OrderDateTo)
        {
            // OrderDateFrom and OrderDateTo arrive as plain DateTime and become DateTime?. The
            // factory can therefore never leave either end of the range null, although the setters
            // accept null afterwards. The two dates are stored independently, with no comparison
            // between them.
            GetDcdFileInfoListInput getDcdFileInfoListInput = new GetDcdFileInfoListInput();
            getDcdFileInfoListInput.InternalKey = InternalKey;
            getDcdFileInfoListInput.NavigationKey = NavigationKey;
            // The customer id goes through its own setter and nullability flag, separately from
            // the sub id assigned next.
            getDcdFileInfoListInput.ShipMasterCustomerId = ShipMasterCustomerId;
            getDcdFileInfoListInput.ShipSubCustomerId = ShipSubCustomerId;
            // A null argument matches the initial null and skips the setter body. An empty string
            // differs from null and runs the full path, so the two leave the object in the same
            // state but fire notifications differently.
            getDcdFileInfoListInput.KeywordOrOrderNumber = KeywordOrOrderNumber;
            getDcdFileInfoListInput.OrderDateFrom = OrderDateFrom;
            getDcdFileInfoListInput.OrderDateTo = OrderDateTo;
            return getDcdFileInfoListInput;
        }
        #endregion
        #region Primitive Properties
    	
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get 
            { 
                return _InternalKey;
            }
            set
            {
                // The same content comparison as in the other types. Only a differing key reaches
                // the non-nullable check.
                if (_InternalKey != value)
    			{
                    InternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    InternalKeyChanged();
    			}
            }
        }
        private global::System.String _InternalKey;
        partial void InternalKeyChanging(global::System.String value);
        partial void InternalKeyChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    NavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    NavigationKeyChanged();
    			}
            }
        }
        private global::System.String _NavigationKey;
        partial void NavigationKeyChanging(global::System.String value);
        partial void NavigationKeyChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String ShipMasterCustomerId
        {
            get 
            { 
                return _ShipMasterCustomerId;
            }
            set
            {
                if (_ShipMasterCustomerId != value)
                {
                    ShipMasterCustomerIdChanging(value);
                    ReportPropertyChanging("ShipMasterCustomerId");
                    _ShipMasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipMasterCustomerId");
                    ShipMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _ShipMasterCustomerId;
        partial void ShipMasterCustomerIdChanging(global::System.String value);
        partial void ShipMasterCustomerIdChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int32 ShipSubCustomerId
        {
            get 
            { 
                return _ShipSubCustomerId;
            }
            set
            {
                // An int default of 0 again applies, so the factory's zero leaves the field as it
                // was, with no notifications.
                if (_ShipSubCustomerId != value)
                {
                    ShipSubCustomerIdChanging(value);
                    ReportPropertyChanging("ShipSubCustomerId");
                    _ShipSubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShipSubCustomerId");
                    ShipSubCustomerIdChanged();
                }
            }
        }
        private global::System.Int32 _ShipSubCustomerId;
        partial void ShipSubCustomerIdChanging(global::System.Int32 value);
        partial void ShipSubCustomerIdChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String KeywordOrOrderNumber
        {
            get 
            { 
                return _KeywordOrOrderNumber;
            }
            set
            {
                // A nullable string. Switching between null and "" is a change, and identical text
                // is not.
                if (_KeywordOrOrderNumber != value)
                {
                    KeywordOrOrderNumberChanging(value);
                    ReportPropertyChanging("KeywordOrOrderNumber");
                    // Passing true means null is allowed, so the filter can be cleared after
                    // construction.
                    _KeywordOrOrderNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("KeywordOrOrderNumber");
                    KeywordOrOrderNumberChanged();
                }
            }
        }
        private global::System.String _KeywordOrOrderNumber;
        partial void KeywordOrOrderNumberChanging(global::System.String value);
        partial void KeywordOrOrderNumberChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> OrderDateFrom
        {
            get 
            { 
                return _OrderDateFrom;
            }
            set
            {
                // DateTime? comparison uses ticks and ignores DateTimeKind. Replacing a local time
                // with a UTC value of the same ticks counts as unchanged, so the old Kind is kept
                // and nothing is reported. Null versus any date counts as a change.
                if (_OrderDateFrom != value)
                {
                    OrderDateFromChanging(value);
                    ReportPropertyChanging("OrderDateFrom");
                    // The nullable overload passes values through, including DateTime.MinValue and
                    // null, with no range check.
                    _OrderDateFrom = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderDateFrom");
                    OrderDateFromChanged();
                }
            }
        }
        /// <summary>
        /// Starts null, but the factory always assigns a date, so null only appears when a caller
        /// clears it or builds the object without the factory.
        /// </summary>
        private Nullable<global::System.DateTime> _OrderDateFrom;
        partial void OrderDateFromChanging(Nullable<global::System.DateTime> value);
        partial void OrderDateFromChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> OrderDateTo
        {
            get 
            { 
                return _OrderDateTo;
            }
            set
            {
                // The same tick-based comparison as OrderDateFrom. Setting OrderDateTo to the date
                // it already holds is a no-op.
                if (_OrderDateTo != value)
                {
                    OrderDateToChanging(value);
                    ReportPropertyChanging("OrderDateTo");
                    _OrderDateTo = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderDateTo");
                    OrderDateToChanged();
                }
            }
        }
        /// <summary>
        /// Starts null, and the factory replaces it with the given date. Nothing keeps it later
        /// than OrderDateFrom.
        /// </summary>
        private Nullable<global::System.DateTime> _OrderDateTo;
        partial void OrderDateToChanging(Nullable<global::System.DateTime> value);
        partial void OrderDateToChanged();

        #endregion
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContract(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetDcdFileInfoListOutput")]
    public partial class GetDcdFileInfoListOutput : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetDcdFileInfoListOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetDcdFileInfoListOutput CreateGetDcdFileInfoListOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean operationResult)
        {
            // Three arguments, each sent through its setter. operationResult is lifted from bool,
            // so it is never null when the factory returns.
            GetDcdFileInfoListOutput getDcdFileInfoListOutput = new GetDcdFileInfoListOutput();
            getDcdFileInfoListOutput.InternalKey = InternalKey;
            getDcdFileInfoListOutput.NavigationKey = NavigationKey;
            // Either true or false differs from the initial null, so this assignment always raises
            // the operationResult reports during construction.
            getDcdFileInfoListOutput.operationResult = operationResult;
            return getDcdFileInfoListOutput;
        }
        #endregion
        #region Primitive Properties
    	
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get 
            { 
                return _InternalKey;
            }
            set
            {
                // Only a differing key gets past this check. An instance made with a null key
                // keeps it silently, as in the other types.
                if (_InternalKey != value)
    			{
                    InternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    InternalKeyChanged();
    			}
            }
        }
        private global::System.String _InternalKey;
        partial void InternalKeyChanging(global::System.String value);
        partial void InternalKeyChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    NavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    NavigationKeyChanged();
    			}
            }
        }
        private global::System.String _NavigationKey;
        partial void NavigationKeyChanging(global::System.String value);
        partial void NavigationKeyChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> operationResult
        {
            get 
            { 
                return _operationResult;
            }
            set
            {
                // The three-state comparison on bool? means null, false and true are each
                // distinct. Assigning the current value raises nothing.
                if (_operationResult != value)
                {
                    operationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    operationResultChanged();
                }
            }
        }
        /// <summary>
        /// It holds the last flag set, and the factory guarantees a non-null starting value.
        /// </summary>
        private Nullable<global::System.Boolean> _operationResult;
        partial void operationResultChanging(Nullable<global::System.Boolean> value);
        partial void operationResultChanged();

        #endregion
        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("FileInfos")]
        [XmlArrayItem(ElementName = "DcdFileInfo", Type = typeof(DcdFileInfo))]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetDcdFileInfoListOutputFileInfosToDcdFileInfo", "DcdFileInfo")]
        [DataMemberAttribute()]
        [SoapIgnore()]
        public EntityCollection<DcdFileInfo> FileInfos
        {
            // The items come from the relationship manager on each read, keyed by the DcdFileInfo
            // relationship and role. The XML attributes place them under a FileInfos element, one
            // DcdFileInfo element per item, and SoapIgnore leaves them out of SOAP-encoded XML.
            get
            {
                // These strings must stay identical to those in the setter and in the relationship
                // attribute. A mismatch in either would make reads and writes address different
                // relationships.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<DcdFileInfo>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetDcdFileInfoListOutputFileInfosToDcdFileInfo", "DcdFileInfo");
            }
            set
            {
                // A null collection is ignored, so the relationship keeps whatever collection it
                // already has and no exception is raised.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<DcdFileInfo>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetDcdFileInfoListOutputFileInfosToDcdFileInfo", "DcdFileInfo", value);
                }
            }
        }

        #endregion
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContract(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetDonationsListingInput")]
    public partial class GetDonationsListingInput : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetDonationsListingInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ProductClassCodeFilter">Initial value of the ProductClassCodeFilter property.</param>
        /// <param name="ProductIdFilter">Initial value of the ProductIdFilter property.</param>
        /// <param name="CurrencyCode">Initial value of the CurrencyCode property.</param>
        public static GetDonationsListingInput CreateGetDonationsListingInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String ProductClassCodeFilter, global::System.String ProductIdFilter, global::System.String CurrencyCode)
        {
            // All three text filters and CurrencyCode are nullable strings, so the factory accepts
            // null for any of them. A null argument equals the initial null and runs no setter
            // body, while an empty string does run it.
            GetDonationsListingInput getDonationsListingInput = new GetDonationsListingInput();
            getDonationsListingInput.InternalKey = InternalKey;
            getDonationsListingInput.NavigationKey = NavigationKey;
            // The filter value is stored as text, exactly as given, through the setter; no parsing
            // or trimming happens on this path.
            getDonationsListingInput.ProductClassCodeFilter = ProductClassCodeFilter;
            getDonationsListingInput.ProductIdFilter = ProductIdFilter;
            getDonationsListingInput.CurrencyCode = CurrencyCode;
            return getDonationsListingInput;
        }
        #endregion
        #region Primitive Properties
    	
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get 
            { 
                return _InternalKey;
            }
            set
            {
                // The same key behaviour applies: content comparison first, then the non-nullable
                // check inside SetValidValue.
                if (_InternalKey != value)
    			{
                    InternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    InternalKeyChanged();
    			}
            }
        }
        private global::System.String _InternalKey;
        partial void InternalKeyChanging(global::System.String value);
        partial void InternalKeyChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    NavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Null is permitted, matching the nullable mapping on this property.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    NavigationKeyChanged();
    			}
            }
        }
        private global::System.String _NavigationKey;
        partial void NavigationKeyChanging(global::System.String value);
        partial void NavigationKeyChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ProductClassCodeFilter
        {
            get 
            { 
                return _ProductClassCodeFilter;
            }
            set
            {
                if (_ProductClassCodeFilter != value)
                {
                    ProductClassCodeFilterChanging(value);
                    ReportPropertyChanging("ProductClassCodeFilter");
                    // Passing true lets the class-code filter be null, so a caller can clear it.
                    // Clearing reports a change only when the field previously held text.
                    _ProductClassCodeFilter = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductClassCodeFilter");
                    ProductClassCodeFilterChanged();
                }
            }
        }
        private global::System.String _ProductClassCodeFilter;
        partial void ProductClassCodeFilterChanging(global::System.String value);
        partial void ProductClassCodeFilterChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ProductIdFilter
        {
            get 
            { 
                return _ProductIdFilter;
            }
            set
            {
                if (_ProductIdFilter != value)
                {
                    ProductIdFilterChanging(value);
                    ReportPropertyChanging("ProductIdFilter");
                    // The same nullable handling as the class-code filter. The two filters are
                    // independent fields with separate hooks and reports.
                    _ProductIdFilter = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductIdFilter");
                    ProductIdFilterChanged();
                }
            }
        }
        private global::System.String _ProductIdFilter;
        partial void ProductIdFilterChanging(global::System.String value);
        partial void ProductIdFilterChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    CurrencyCodeChanging(value);
                    ReportPropertyChanging("CurrencyCode");
                    // CurrencyCode is stored as given, with no case folding or length check, so
                    // "usd" and "USD" are different values and switching between them is reported.
                    _CurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCode");
                    CurrencyCodeChanged();
                }
            }
        }
        /// <summary>
        /// Starts null. Only a non-null argument to the factory, or a later assignment, replaces
        /// it.
        /// </summary>
        private global::System.String _CurrencyCode;
        partial void CurrencyCodeChanging(global::System.String value);
        partial void CurrencyCodeChanged();

        #endregion
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContract(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetDonationsListingOutput")]
    public partial class GetDonationsListingOutput : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetDonationsListingOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetDonationsListingOutput CreateGetDonationsListingOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean operationResult)
        {
            // Mirrors the other output factories. The key, NavigationKey and the lifted
            // operationResult flag are set through their setters, so at least the flag's reports
            // fire during construction.
            GetDonationsListingOutput getDonationsListingOutput = new GetDonationsListingOutput();
            getDonationsListingOutput.InternalKey = InternalKey;
            getDonationsListingOutput.NavigationKey = NavigationKey;
            getDonationsListingOutput.operationResult = operationResult;
            return getDonationsListingOutput;
        }
        #endregion
        #region Primitive Properties
    	
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get 
            { 
                return _InternalKey;
            }
            set
            {
                if (_InternalKey != value)
    			{
                    InternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // Rejects null through the false flag, but only when the incoming value
                    // differs from the current key.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    InternalKeyChanged();
    			}
            }
        }
        private global::System.String _InternalKey;
        partial void InternalKeyChanging(global::System.String value);
        partial void InternalKeyChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    NavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    NavigationKeyChanged();
    			}
            }
        }
        private global::System.String _NavigationKey;
        partial void NavigationKeyChanging(global::System.String value);
        partial void NavigationKeyChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> operationResult
        {
            get 
            { 
                return _operationResult;
            }
            set
            {
                // A lifted comparison on bool?. Null to true and false to true both count as
                // changes; true to true does not.
                if (_operationResult != value)
                {
                    operationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    // No nullability flag is passed, so a later null is stored and reported like
                    // any other value.
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    operationResultChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _operationResult;
        partial void operationResultChanging(Nullable<global::System.Boolean> value);
        partial void operationResultChanged();

        #endregion
        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("ListingItems")]
        [XmlArrayItem(ElementName = "DonationsListingItem", Type = typeof(DonationsListingItem))]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetDonationsListingOutputListingItemsToDonationsListingItem", "DonationsListingItem")]
        [DataMemberAttribute()]
        [SoapIgnore()]
        public EntityCollection<DonationsListingItem> ListingItems
        {
            get
            {
                // The items are read through the relationship manager for the DonationsListingItem
                // relationship, not from a field. The XML attributes emit them under ListingItems,
                // one DonationsListingItem element each, and SoapIgnore omits them from
                // SOAP-encoded XML.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<DonationsListingItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetDonationsListingOutputListingItemsToDonationsListingItem", "DonationsListingItem");
            }
            set
            {
                // Assigning null is silently ignored, leaving the current collection reachable
                // through the getter.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<DonationsListingItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetDonationsListingOutputListingItemsToDonationsListingItem", "DonationsListingItem", value);
                }
            }
        }

        #endregion
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContract(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetExhibitorForMeetingProductInput")]
    public partial class GetExhibitorForMeetingProductInput : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetExhibitorForMeetingProductInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MeetingProductId">Initial value of the MeetingProductId property.</param>
        public static GetExhibitorForMeetingProductInput CreateGetExhibitorForMeetingProductInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int32 MeetingProductId)
        {
            // The factory takes a plain int, and the property is int?, so MeetingProductId is
            // always set to a number here. Even 0 runs the setter body, because it differs from
            // the initial null.
            GetExhibitorForMeetingProductInput getExhibitorForMeetingProductInput = new GetExhibitorForMeetingProductInput();
            getExhibitorForMeetingProductInput.InternalKey = InternalKey;
            getExhibitorForMeetingProductInput.NavigationKey = NavigationKey;
            // For example, passing 42 turns the null field into 42 and raises both reports. A
            // later assignment of 42 raises nothing.
            getExhibitorForMeetingProductInput.MeetingProductId = MeetingProductId;
            return getExhibitorForMeetingProductInput;
        }
        #endregion
        #region Primitive Properties
    	
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get 
            { 
                return _InternalKey;
            }
            set
            {
                // The key setter follows the same rules as in the other six types: unchanged
                // content is ignored, and a differing null is rejected.
                if (_InternalKey != value)
    			{
                    InternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    InternalKeyChanged();
    			}
            }
        }
        private global::System.String _InternalKey;
        partial void InternalKeyChanging(global::System.String value);
        partial void InternalKeyChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    NavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Null is accepted, so NavigationKey can be cleared without an exception.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    NavigationKeyChanged();
    			}
            }
        }
        private global::System.String _NavigationKey;
        partial void NavigationKeyChanging(global::System.String value);
        partial void NavigationKeyChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> MeetingProductId
        {
            get 
            { 
                return _MeetingProductId;
            }
            set
            {
                // Lifted int? comparison. Clearing the id back to null is a change and runs the
                // hooks; null to null is not.
                if (_MeetingProductId != value)
                {
                    MeetingProductIdChanging(value);
                    ReportPropertyChanging("MeetingProductId");
                    // The nullable overload stores any value, including negatives and null,
                    // unchanged.
                    _MeetingProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingProductId");
                    MeetingProductIdChanged();
                }
            }
        }
        /// <summary>
        /// Null only when the instance was not made by the factory or the id was cleared later,
        /// since the factory always supplies an int.
        /// </summary>
        private Nullable<global::System.Int32> _MeetingProductId;
        partial void MeetingProductIdChanging(Nullable<global::System.Int32> value);
        /// <summary>
        /// Declaration only. An implementing part would run after both reports, when
        /// MeetingProductId already holds its new value.
        /// </summary>
        partial void MeetingProductIdChanged();

        #endregion
    }

    #endregion

}
