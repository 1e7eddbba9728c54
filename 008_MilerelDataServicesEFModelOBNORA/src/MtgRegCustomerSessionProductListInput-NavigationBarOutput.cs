/*
 * Declares four entity classes: an input and an output entity for a customer session product list,
 * and an input and an output entity for a navigation bar. Each class has a static factory that
 * fills its required values through the public setters, so construction goes through the same
 * change test, validation and notifications as any later edit. Every scalar setter compares the
 * new value with the stored one, reports the coming change, validates and stores the value, then
 * reports the finished change. The collection properties keep no field; they read and initialize
 * related collections through the entity's RelationshipManager, under relationship names that must
 * match their attributes.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Serializable()]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MtgRegCustomerSessionProductListInput")]
    public class MtgRegCustomerSessionProductListInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Create a new MtgRegCustomerSessionProductListInput object.
        /// </summary>
        public static MtgRegCustomerSessionProductListInput CreateMtgRegCustomerSessionProductListInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String CurrencyCode, global::System.String MasterCustomerID, global::System.Int16 SubCustomerID, global::System.String QualifiedRateStructures, global::System.Boolean IsDailyProductSelected)
        {
            // Builds the entity through the property setters rather than the backing fields, so
            // each argument is tested and validated exactly as a later assignment would be. A
            // fresh object holds null strings, so passing null for InternalKey fails the setter's
            // inequality test and is skipped: the key stays null and no ConstraintException is
            // thrown, unlike clearing a key that already had a value.
            MtgRegCustomerSessionProductListInput mtgRegCustomerSessionProductListInput = new MtgRegCustomerSessionProductListInput();
            mtgRegCustomerSessionProductListInput.InternalKey = InternalKey;
            mtgRegCustomerSessionProductListInput.NavigationKey = NavigationKey;
            mtgRegCustomerSessionProductListInput.CurrencyCode = CurrencyCode;
            mtgRegCustomerSessionProductListInput.MasterCustomerID = MasterCustomerID;
            mtgRegCustomerSessionProductListInput.SubCustomerID = SubCustomerID;
            mtgRegCustomerSessionProductListInput.QualifiedRateStructures = QualifiedRateStructures;
            // The bool parameter converts implicitly to Nullable<bool>, so after this factory
            // IsDailyProductSelected is true or false, never null; even false differs from the
            // field's initial null and raises both change events.
            mtgRegCustomerSessionProductListInput.IsDailyProductSelected = IsDailyProductSelected;
            // The returned object is detached; Entity Framework tracks it only after the caller
            // attaches it to a context or adds it to one.
            return mtgRegCustomerSessionProductListInput;
        }
        #region Primitive Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String InternalKey
        {
            get
            {
                // Returns null on an object created with new until a non-null key is assigned.
                return _InternalKey;
            }
            set
            {
                // String inequality compares contents, not references: assigning a different
                // string instance with the same characters counts as no change, so neither
                // validation nor any notification runs.
                if (_InternalKey != value)
                {
                    // Reported before the field is overwritten, so change tracking and listeners
                    // still see the old value at this point; moving it after the assignment would
                    // give them the new value instead.
                    ReportPropertyChanging("InternalKey");
                    // With isNullable false, SetValidValue throws ConstraintException for a null
                    // value; the throw comes after ReportPropertyChanging but before the field
                    // changes, so the old key stays and ReportPropertyChanged is never raised.
                    // Example: a key holding "K1" set to null passes the inequality test and
                    // throws here.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    // Pairs with the ReportPropertyChanging call above and uses the same literal
                    // name; both literals must be renamed along with the property, since nothing
                    // ties them to it at compile time.
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing field of the entity key marked EntityKeyProperty=true; Entity Framework uses
        /// this value to identify the object within its entity set.
        /// </summary>
        private global::System.String _InternalKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("NavigationKey");
                    // Unlike the key, isNullable true lets null through: changing NavigationKey
                    // from a value to null passes the inequality test, raises both events and
                    // stores null.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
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
                    ReportPropertyChanging("CurrencyCode");
                    // The flag passed to SetValidValue, not IsNullable in the attribute, decides
                    // what this setter does with null; here it is true, so null is stored without
                    // an exception.
                    _CurrencyCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCode");
                }
            }
        }
        private global::System.String _CurrencyCode;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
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
                    ReportPropertyChanging("MasterCustomerID");
                    // Same flag as CurrencyCode: a null customer ID is stored and reported like
                    // any other change.
                    _MasterCustomerID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerID");
                }
            }
        }
        private global::System.String _MasterCustomerID;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        public global::System.Int16 SubCustomerID
        {
            get
            {
                return _SubCustomerID;
            }
            set
            {
                // SubCustomerID is a non-nullable Int16, so the field starts at 0: a factory call
                // with 0 fails this test and raises no events, while 5 raises both.
                if (_SubCustomerID != value)
                {
                    ReportPropertyChanging("SubCustomerID");
                    // The Int16 overload of SetValidValue takes no nullability flag and accepts
                    // every value from -32768 to 32767.
                    _SubCustomerID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerID");
                }
            }
        }
        private global::System.Int16 _SubCustomerID;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String QualifiedRateStructures
        {
            get
            {
                return _QualifiedRateStructures;
            }
            set
            {
                if (_QualifiedRateStructures != value)
                {
                    ReportPropertyChanging("QualifiedRateStructures");
                    _QualifiedRateStructures = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("QualifiedRateStructures");
                }
            }
        }
        private global::System.String _QualifiedRateStructures;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> IsDailyProductSelected
        {
            get
            {
                // Returns null until a value is assigned; reading .Value on the result while it is
                // null throws InvalidOperationException, whereas GetValueOrDefault returns false.
                return _IsDailyProductSelected;
            }
            set
            {
                // Lifted Nullable<bool> comparison: null, false and true are three distinct
                // values, so null to false raises events while false to false does not.
                if (_IsDailyProductSelected != value)
                {
                    ReportPropertyChanging("IsDailyProductSelected");
                    // The Nullable<bool> overload of SetValidValue has no flag and stores null as
                    // given.
                    _IsDailyProductSelected = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsDailyProductSelected");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _IsDailyProductSelected;

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlArrayAttribute(@"CustomerSelectedProducts")]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName="MtgRegCustomerSelectedProduct", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerSelectedProduct))]
        [global::System.Xml.Serialization.SoapIgnore()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MtgRegCustomerSessionProductListInputCustomerSelectedProductsToMtgRegCustomerSele" +
            "ctedProduct", "MtgRegCustomerSelectedProduct")]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerSelectedProduct> CustomerSelectedProducts
        {
            get
            {
                // There is no backing field: each read asks the RelationshipManager for the
                // collection under the fully qualified relationship name and the target role
                // MtgRegCustomerSelectedProduct. That name is the attribute's namespace and
                // relationship name joined by a dot. Its two literals are joined at compile time,
                // so a rename has to change the attribute, this getter and the setter together.
                // The cast throws InvalidCastException if the base type does not implement
                // IEntityWithRelationships.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerSelectedProduct>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerSessionProductLis" +
                        "tInputCustomerSelectedProductsToMtgRegCustomerSelectedProduct", "MtgRegCustomerSelectedProduct");
            }
            set
            {
                // Null is ignored, so a serializer that assigns null leaves the existing related
                // collection in place. A non-null collection is handed to
                // InitializeRelatedCollection under the same relationship name and role as the
                // getter, which is how a collection built apart from the entity, for example
                // during deserialization, becomes its related collection.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerSelectedProduct>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerSessionProductLis" +
                            "tInputCustomerSelectedProductsToMtgRegCustomerSelectedProduct", "MtgRegCustomerSelectedProduct", value);
                }
            }
        }

        #endregion

    }
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MtgRegCustomerSessionProductListOutput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public class MtgRegCustomerSessionProductListOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Create a new MtgRegCustomerSessionProductListOutput object.
        /// </summary>
        public static MtgRegCustomerSessionProductListOutput CreateMtgRegCustomerSessionProductListOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MeetingName, global::System.Boolean operationResult)
        {
            // Sets the four required values through their setters in parameter order; MeetingName
            // may be null here because its setter passes true to SetValidValue.
            MtgRegCustomerSessionProductListOutput mtgRegCustomerSessionProductListOutput = new MtgRegCustomerSessionProductListOutput();
            mtgRegCustomerSessionProductListOutput.InternalKey = InternalKey;
            mtgRegCustomerSessionProductListOutput.NavigationKey = NavigationKey;
            mtgRegCustomerSessionProductListOutput.MeetingName = MeetingName;
            // operationResult is stored as true or false from the bool argument; only an object
            // made with new and never assigned, or one later set to null, returns null.
            mtgRegCustomerSessionProductListOutput.operationResult = operationResult;
            return mtgRegCustomerSessionProductListOutput;
        }
        #region Primitive Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
                    ReportPropertyChanging("InternalKey");
                    // Each of the four classes keys on its own InternalKey under the same rule:
                    // assigning null to a key that already has a value throws ConstraintException
                    // here.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                // NavigationKey appears in all four classes with the same nullable rule, so an
                // input and its output can carry the same value; nothing in these classes copies
                // it from one to the other.
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String MeetingName
        {
            get
            {
                return _MeetingName;
            }
            set
            {
                if (_MeetingName != value)
                {
                    ReportPropertyChanging("MeetingName");
                    _MeetingName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MeetingName");
                }
            }
        }
        private global::System.String _MeetingName;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> operationResult
        {
            get
            {
                // The lowercase member name is used as is: DataMember without a Name serializes it
                // as operationResult, and the change notifications below use the same spelling.
                return _operationResult;
            }
            set
            {
                // Changing operationResult from true to false is a change and raises both events;
                // assigning true twice raises them only the first time.
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    _operationResult = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _operationResult;

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlArrayAttribute(@"CustomerSessionProducts")]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName="MtgRegCustomerSessionProduct", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerSessionProduct))]
        [global::System.Xml.Serialization.SoapIgnore()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MtgRegCustomerSessionProductListOutputCustomerSessionProductsToMtgRegCustomerS" +
            "essionProduct", "MtgRegCustomerSessionProduct")]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerSessionProduct> CustomerSessionProducts
        {
            get
            {
                // With XmlArray and XmlArrayItem above, XmlSerializer writes this collection as a
                // CustomerSessionProducts element holding one MtgRegCustomerSessionProduct element
                // per item. SoapIgnore drops it from SOAP-encoded XML, while DataMember keeps it
                // in data contract output, where IsReference=true on the class writes repeated
                // references to one output object only once.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerSessionProduct>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerSessionProduc" +
                        "tListOutputCustomerSessionProductsToMtgRegCustomerSessionProduct", "MtgRegCustomerSessionProduct");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerSessionProduct>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerSessionProduc" +
                            "tListOutputCustomerSessionProductsToMtgRegCustomerSessionProduct", "MtgRegCustomerSessionProduct", value);
                }
            }
        }

        #endregion

    }
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Serializable()]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="NavigationBarInput")]
    public class NavigationBarInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Create a new NavigationBarInput object.
        /// </summary>
        public static NavigationBarInput CreateNavigationBarInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String SearchKeyword, global::System.String ProductType, global::System.String ProductSubType, global::System.String Topic, global::System.String SubTopic, global::System.String ItemName, global::System.String Description, global::System.String ProductKeyword, global::System.String ProductClass, global::System.String Category, global::System.String SubCategory, global::System.String PredefinedProductIds, global::System.String PredefinedSubsystems, global::System.String PredefinedProductCategories, global::System.String PredefinedProductClassesInclude, global::System.Boolean ExcludePrimaryMbrGroup, global::System.String PredefinedProductClassesExclude)
        {
            // Takes nineteen arguments, eighteen strings and one bool, and assigns them in
            // parameter order. Because most neighbouring parameters are strings, a positional call
            // that shifts or swaps two of them still compiles and stores each value in the wrong
            // property; named arguments make the mapping visible. Adding a field means adding the
            // parameter, this assignment, the property and its backing field.
            NavigationBarInput navigationBarInput = new NavigationBarInput();
            navigationBarInput.InternalKey = InternalKey;
            navigationBarInput.NavigationKey = NavigationKey;
            navigationBarInput.SearchKeyword = SearchKeyword;
            navigationBarInput.ProductType = ProductType;
            navigationBarInput.ProductSubType = ProductSubType;
            navigationBarInput.Topic = Topic;
            navigationBarInput.SubTopic = SubTopic;
            navigationBarInput.ItemName = ItemName;
            navigationBarInput.Description = Description;
            navigationBarInput.ProductKeyword = ProductKeyword;
            navigationBarInput.ProductClass = ProductClass;
            navigationBarInput.Category = Category;
            navigationBarInput.SubCategory = SubCategory;
            navigationBarInput.PredefinedProductIds = PredefinedProductIds;
            navigationBarInput.PredefinedSubsystems = PredefinedSubsystems;
            navigationBarInput.PredefinedProductCategories = PredefinedProductCategories;
            navigationBarInput.PredefinedProductClassesInclude = PredefinedProductClassesInclude;
            // ExcludePrimaryMbrGroup sits between the include and exclude class lists in the
            // parameter order, not at the end; the plain bool is widened to the nullable property,
            // so this factory never leaves it null.
            navigationBarInput.ExcludePrimaryMbrGroup = ExcludePrimaryMbrGroup;
            navigationBarInput.PredefinedProductClassesExclude = PredefinedProductClassesExclude;
            // If every string argument is non-null, the object raises 38 notifications during this
            // call: a changing and a changed event for each of the 18 strings and for the bool,
            // since each differs from its initial null.
            return navigationBarInput;
        }
        #region Primitive Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String SearchKeyword
        {
            get
            {
                return _SearchKeyword;
            }
            set
            {
                // Every string filter in this class uses isNullable true, so any of them can be
                // cleared back to null; a null-to-null assignment fails this test and raises
                // nothing.
                if (_SearchKeyword != value)
                {
                    ReportPropertyChanging("SearchKeyword");
                    _SearchKeyword = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SearchKeyword");
                }
            }
        }
        private global::System.String _SearchKeyword;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ProductType
        {
            get
            {
                // Inside this class the simple name ProductType resolves to this string property,
                // not to the ProductType entity type in the same namespace; the fully qualified
                // global:: type names used throughout keep the two from colliding.
                return _ProductType;
            }
            set
            {
                if (_ProductType != value)
                {
                    ReportPropertyChanging("ProductType");
                    _ProductType = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductType");
                }
            }
        }
        private global::System.String _ProductType;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ProductSubType
        {
            get
            {
                return _ProductSubType;
            }
            set
            {
                if (_ProductSubType != value)
                {
                    ReportPropertyChanging("ProductSubType");
                    _ProductSubType = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductSubType");
                }
            }
        }
        private global::System.String _ProductSubType;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Topic
        {
            get
            {
                return _Topic;
            }
            set
            {
                if (_Topic != value)
                {
                    ReportPropertyChanging("Topic");
                    // Topic and Category here are single string filters on the input, whereas the
                    // output's Topics and Categories are collections of ProductType entities; no
                    // code in these classes links the two.
                    _Topic = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Topic");
                }
            }
        }
        private global::System.String _Topic;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String SubTopic
        {
            get
            {
                return _SubTopic;
            }
            set
            {
                if (_SubTopic != value)
                {
                    ReportPropertyChanging("SubTopic");
                    _SubTopic = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SubTopic");
                }
            }
        }
        private global::System.String _SubTopic;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ItemName
        {
            get
            {
                return _ItemName;
            }
            set
            {
                if (_ItemName != value)
                {
                    ReportPropertyChanging("ItemName");
                    _ItemName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ItemName");
                }
            }
        }
        private global::System.String _ItemName;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Description
        {
            get
            {
                return _Description;
            }
            set
            {
                if (_Description != value)
                {
                    ReportPropertyChanging("Description");
                    _Description = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                }
            }
        }
        private global::System.String _Description;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ProductKeyword
        {
            get
            {
                return _ProductKeyword;
            }
            set
            {
                if (_ProductKeyword != value)
                {
                    ReportPropertyChanging("ProductKeyword");
                    _ProductKeyword = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductKeyword");
                }
            }
        }
        private global::System.String _ProductKeyword;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ProductClass
        {
            get
            {
                return _ProductClass;
            }
            set
            {
                if (_ProductClass != value)
                {
                    ReportPropertyChanging("ProductClass");
                    _ProductClass = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductClass");
                }
            }
        }
        private global::System.String _ProductClass;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Category
        {
            get
            {
                return _Category;
            }
            set
            {
                if (_Category != value)
                {
                    ReportPropertyChanging("Category");
                    _Category = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Category");
                }
            }
        }
        private global::System.String _Category;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String SubCategory
        {
            get
            {
                return _SubCategory;
            }
            set
            {
                if (_SubCategory != value)
                {
                    ReportPropertyChanging("SubCategory");
                    _SubCategory = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SubCategory");
                }
            }
        }
        private global::System.String _SubCategory;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String PredefinedProductIds
        {
            get
            {
                return _PredefinedProductIds;
            }
            set
            {
                if (_PredefinedProductIds != value)
                {
                    ReportPropertyChanging("PredefinedProductIds");
                    // The value is kept as a single string; this class does not split, parse or
                    // validate it, so any list format inside is left to the code that fills and
                    // reads it.
                    _PredefinedProductIds = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PredefinedProductIds");
                }
            }
        }
        private global::System.String _PredefinedProductIds;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String PredefinedSubsystems
        {
            get
            {
                return _PredefinedSubsystems;
            }
            set
            {
                if (_PredefinedSubsystems != value)
                {
                    ReportPropertyChanging("PredefinedSubsystems");
                    _PredefinedSubsystems = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PredefinedSubsystems");
                }
            }
        }
        private global::System.String _PredefinedSubsystems;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String PredefinedProductCategories
        {
            get
            {
                return _PredefinedProductCategories;
            }
            set
            {
                if (_PredefinedProductCategories != value)
                {
                    ReportPropertyChanging("PredefinedProductCategories");
                    _PredefinedProductCategories = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PredefinedProductCategories");
                }
            }
        }
        private global::System.String _PredefinedProductCategories;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String PredefinedProductClassesInclude
        {
            get
            {
                return _PredefinedProductClassesInclude;
            }
            set
            {
                if (_PredefinedProductClassesInclude != value)
                {
                    ReportPropertyChanging("PredefinedProductClassesInclude");
                    // PredefinedProductClassesInclude and PredefinedProductClassesExclude are
                    // independent properties with no cross-check here, so the same value may be
                    // placed in both.
                    _PredefinedProductClassesInclude = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PredefinedProductClassesInclude");
                }
            }
        }
        private global::System.String _PredefinedProductClassesInclude;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> ExcludePrimaryMbrGroup
        {
            get
            {
                return _ExcludePrimaryMbrGroup;
            }
            set
            {
                // Same nullable comparison as the other bool flags; assigning null after the
                // factory stored true counts as a change and raises both events.
                if (_ExcludePrimaryMbrGroup != value)
                {
                    ReportPropertyChanging("ExcludePrimaryMbrGroup");
                    _ExcludePrimaryMbrGroup = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ExcludePrimaryMbrGroup");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _ExcludePrimaryMbrGroup;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String PredefinedProductClassesExclude
        {
            get
            {
                return _PredefinedProductClassesExclude;
            }
            set
            {
                if (_PredefinedProductClassesExclude != value)
                {
                    ReportPropertyChanging("PredefinedProductClassesExclude");
                    _PredefinedProductClassesExclude = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PredefinedProductClassesExclude");
                }
            }
        }
        private global::System.String _PredefinedProductClassesExclude;

        #endregion

    }
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="NavigationBarOutput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public class NavigationBarOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Create a new NavigationBarOutput object.
        /// </summary>
        public static NavigationBarOutput CreateNavigationBarOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean operationResult)
        {
            // Takes only the key, navigation key and result; the Categories and Topics collections
            // are not passed in and are obtained through the RelationshipManager when first read.
            NavigationBarOutput navigationBarOutput = new NavigationBarOutput();
            navigationBarOutput.InternalKey = InternalKey;
            navigationBarOutput.NavigationKey = NavigationKey;
            navigationBarOutput.operationResult = operationResult;
            return navigationBarOutput;
        }
        #region Primitive Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    _operationResult = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _operationResult;

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlArrayAttribute(@"Categories")]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName="ProductType", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductType))]
        [global::System.Xml.Serialization.SoapIgnore()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "NavigationBarOutputCategoriesToProductType", "ProductType")]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductType> Categories
        {
            get
            {
                // Categories and Topics both hold ProductType entities but use different
                // relationship names, NavigationBarOutputCategoriesToProductType and
                // NavigationBarOutputTopicsToProductType, so the RelationshipManager keeps them as
                // two separate collections; an item added to Categories does not appear in Topics.
                // The getter's literal is the namespace plus that name, split into two parts
                // joined at compile time.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductType>("Milerel.DataServices.EF.Model.OBNORA.DataModel.NavigationBarOutputCategoriesTo" +
                        "ProductType", "ProductType");
            }
            set
            {
                // A null value is ignored rather than clearing Categories; a non-null collection
                // is registered under the Categories relationship and the ProductType role.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductType>("Milerel.DataServices.EF.Model.OBNORA.DataModel.NavigationBarOutputCategoriesTo" +
                            "ProductType", "ProductType", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlArrayAttribute(@"Topics")]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName="ProductType", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductType))]
        [global::System.Xml.Serialization.SoapIgnore()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "NavigationBarOutputTopicsToProductType", "ProductType")]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductType> Topics
        {
            get
            {
                // XmlArrayItem names the items of both collections ProductType, so in XML the two
                // lists differ only in their Categories and Topics wrapper elements, and a reader
                // must use the wrapper to tell them apart.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductType>("Milerel.DataServices.EF.Model.OBNORA.DataModel.NavigationBarOutputTopicsTo" +
                        "ProductType", "ProductType");
            }
            set
            {
                // Uses the Topics relationship name, not the Categories one; copying the
                // Categories setter without changing this literal would register the collection
                // under the wrong relationship.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductType>("Milerel.DataServices.EF.Model.OBNORA.DataModel.NavigationBarOutputTopicsTo" +
                            "ProductType", "ProductType", value);
                }
            }
        }

        #endregion

    }

    #endregion

}
