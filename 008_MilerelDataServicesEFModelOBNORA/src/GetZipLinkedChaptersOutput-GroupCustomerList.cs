/*
 * Defines three Entity Framework entity types: a chapter output row, a list entity that owns a
 * collection of those rows, and a customer entry linked to a single GetGroupPurchaseSummaryInput.
 * Each type is built through a static Create method that assigns every argument through the
 * property setters, so factory values are validated and reported to change tracking the same way
 * later edits are. Scalar setters skip unchanged values, wrap each write in ReportPropertyChanging
 * and ReportPropertyChanged, and reject a null InternalKey. Navigation properties keep no fields
 * of their own. They read and write through the RelationshipManager, so the list's ProductList
 * collection and each row's ProductList reference are two ends of one relationship.
 */
using System;
using System.ComponentModel;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContract(IsReference=true)]
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetZipLinkedChaptersOutput")]
    public class GetZipLinkedChaptersOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetZipLinkedChaptersOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ChapterProductId">Initial value of the ChapterProductId property.</param>
        /// <param name="ShortName">Initial value of the ShortName property.</param>
        /// <param name="ShortDescription">Initial value of the ShortDescription property.</param>
        /// <param name="LongDescription">Initial value of the LongDescription property.</param>
        /// <param name="LockedForCurrency">Initial value of the LockedForCurrency property.</param>
        /// <param name="UserDefinedProperty1">Initial value of the UserDefinedProperty1 property.</param>
        /// <param name="UserDefinedProperty2">Initial value of the UserDefinedProperty2 property.</param>
        /// <param name="UserDefinedProperty3">Initial value of the UserDefinedProperty3 property.</param>
        /// <param name="UserDefinedProperty4">Initial value of the UserDefinedProperty4 property.</param>
        public static GetZipLinkedChaptersOutput CreateGetZipLinkedChaptersOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 ChapterProductId, global::System.String ShortName, global::System.String ShortDescription, global::System.String LongDescription, global::System.String LockedForCurrency, global::System.String UserDefinedProperty1, global::System.String UserDefinedProperty2, global::System.DateTime UserDefinedProperty3, global::System.Decimal UserDefinedProperty4)
        {
            // Creates the object with the parameterless constructor and then assigns through the
            // public setters rather than the backing fields. Each assignment therefore raises
            // change notifications and passes SetValidValue, so a null InternalKey throws here
            // instead of later.
            GetZipLinkedChaptersOutput getZipLinkedChaptersOutput = new GetZipLinkedChaptersOutput();
            getZipLinkedChaptersOutput.InternalKey = InternalKey;
            getZipLinkedChaptersOutput.NavigationKey = NavigationKey;
            // The Int64 argument converts implicitly to the Nullable<Int64> property, so a row
            // built by this factory always starts with a value here; null is reachable only by
            // setting the property afterwards.
            getZipLinkedChaptersOutput.ChapterProductId = ChapterProductId;
            getZipLinkedChaptersOutput.ShortName = ShortName;
            getZipLinkedChaptersOutput.ShortDescription = ShortDescription;
            getZipLinkedChaptersOutput.LongDescription = LongDescription;
            getZipLinkedChaptersOutput.LockedForCurrency = LockedForCurrency;
            getZipLinkedChaptersOutput.UserDefinedProperty1 = UserDefinedProperty1;
            getZipLinkedChaptersOutput.UserDefinedProperty2 = UserDefinedProperty2;
            // UserDefinedProperty3 and UserDefinedProperty4 take non-nullable DateTime and Decimal
            // here but store nullable values, so the factory cannot create them as null; a default
            // DateTime argument is stored as DateTime.MinValue.
            getZipLinkedChaptersOutput.UserDefinedProperty3 = UserDefinedProperty3;
            getZipLinkedChaptersOutput.UserDefinedProperty4 = UserDefinedProperty4;
            // The ProductList reference is left unset, so the returned row has no parent list
            // until a caller assigns one or adds the row to a list's collection.
            return getZipLinkedChaptersOutput;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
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
                // String != compares contents, so assigning a different instance holding equal
                // text raises no notifications and leaves the entity unmodified.
                if (_InternalKey != value)
                {
                    // Changing is reported before the field is overwritten so the change tracker
                    // can still read the old value; only after the new value is stored is Changed
                    // reported.
                    ReportPropertyChanging("InternalKey");
                    // Passing false marks the entity key as non-nullable: SetValidValue throws a
                    // ConstraintException for null, and any non-null string is stored as given.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing field for the entity key; it stays null until the setter runs, so an object
        /// created with new rather than the factory has no key.
        /// </summary>
        private global::System.String _InternalKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                    ReportPropertyChanging("NavigationKey");
                    // Passing true allows null, so clearing NavigationKey is accepted and reported
                    // like any other change.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int64> ChapterProductId
        {
            get
            {
                return _ChapterProductId;
            }
            set
            {
                // The lifted != on Nullable<Int64> treats two nulls as equal and null versus a
                // value as different: null to 5 raises notifications, 5 to 5 does not, and 5 to
                // null does.
                if (_ChapterProductId != value)
                {
                    ReportPropertyChanging("ChapterProductId");
                    // The single-argument SetValidValue overload for nullable value types performs
                    // no null check, so null is stored as is.
                    _ChapterProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ChapterProductId");
                }
            }
        }
        private Nullable<global::System.Int64> _ChapterProductId;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String ShortName
        {
            get
            {
                return _ShortName;
            }
            set
            {
                if (_ShortName != value)
                {
                    ReportPropertyChanging("ShortName");
                    _ShortName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShortName");
                }
            }
        }
        private global::System.String _ShortName;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String ShortDescription
        {
            get
            {
                return _ShortDescription;
            }
            set
            {
                if (_ShortDescription != value)
                {
                    ReportPropertyChanging("ShortDescription");
                    // Like the other nullable strings, ShortDescription accepts null and any text;
                    // the setter performs no trimming or length check.
                    _ShortDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShortDescription");
                }
            }
        }
        private global::System.String _ShortDescription;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String LongDescription
        {
            get
            {
                return _LongDescription;
            }
            set
            {
                if (_LongDescription != value)
                {
                    ReportPropertyChanging("LongDescription");
                    _LongDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LongDescription");
                }
            }
        }
        private global::System.String _LongDescription;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String LockedForCurrency
        {
            get
            {
                return _LockedForCurrency;
            }
            set
            {
                // LockedForCurrency holds a string, not a Boolean, and the setter applies no
                // format check, so any text or null is accepted and tracked.
                if (_LockedForCurrency != value)
                {
                    // The change tracker identifies the changed member by this string, so renaming
                    // the property means changing both report calls to match.
                    ReportPropertyChanging("LockedForCurrency");
                    _LockedForCurrency = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LockedForCurrency");
                }
            }
        }
        private global::System.String _LockedForCurrency;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String UserDefinedProperty1
        {
            get
            {
                return _UserDefinedProperty1;
            }
            set
            {
                if (_UserDefinedProperty1 != value)
                {
                    ReportPropertyChanging("UserDefinedProperty1");
                    _UserDefinedProperty1 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("UserDefinedProperty1");
                }
            }
        }
        private global::System.String _UserDefinedProperty1;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String UserDefinedProperty2
        {
            get
            {
                return _UserDefinedProperty2;
            }
            set
            {
                // String equality is ordinal and case-sensitive, so replacing "abc" with "ABC"
                // counts as a change and raises both notifications.
                if (_UserDefinedProperty2 != value)
                {
                    ReportPropertyChanging("UserDefinedProperty2");
                    _UserDefinedProperty2 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("UserDefinedProperty2");
                }
            }
        }
        private global::System.String _UserDefinedProperty2;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.DateTime> UserDefinedProperty3
        {
            get
            {
                return _UserDefinedProperty3;
            }
            set
            {
                // DateTime equality compares ticks and ignores Kind, so a value with the same
                // ticks but a different Kind is treated as unchanged and is not written.
                if (_UserDefinedProperty3 != value)
                {
                    ReportPropertyChanging("UserDefinedProperty3");
                    _UserDefinedProperty3 = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UserDefinedProperty3");
                }
            }
        }
        private Nullable<global::System.DateTime> _UserDefinedProperty3;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Decimal> UserDefinedProperty4
        {
            get
            {
                return _UserDefinedProperty4;
            }
            set
            {
                // Decimal equality is numeric, so assigning 1.0m over a stored 1.00m counts as
                // unchanged and the stored value keeps the scale of 1.00m.
                if (_UserDefinedProperty4 != value)
                {
                    ReportPropertyChanging("UserDefinedProperty4");
                    _UserDefinedProperty4 = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UserDefinedProperty4");
                }
            }
        }
        private Nullable<global::System.Decimal> _UserDefinedProperty4;
        #endregion
        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetZipLinkedChaptersOutputListProductListToGetZipLinkedChaptersOutput", "GetZipLinkedChaptersOutputList")]
        public GetZipLinkedChaptersOutputList ProductList
        {
            // [XmlIgnore] stops XmlSerializer from following this back-pointer to the list, which
            // would loop. [DataMember] with IsReference=true lets the data contract serializer
            // carry it as an object reference instead.
            get
            {
                // Value is null when no parent list is related to this row in memory; the
                // relationship and role names must match those used by the list's ProductList
                // collection.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetZipLinkedChaptersOutputList>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetZipLinkedChaptersOutputListProductListToGetZipLinkedChaptersOutput", "GetZipLinkedChaptersOutputList").Value;
            }
            // Assigning sets this end of the shared relationship, so the relationship manager also
            // moves the row into the new list's ProductList collection; assigning null detaches
            // the row from its list.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetZipLinkedChaptersOutputList>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetZipLinkedChaptersOutputListProductListToGetZipLinkedChaptersOutput", "GetZipLinkedChaptersOutputList").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [Browsable(false)]
        [DataMember()]
        public EntityReference<GetZipLinkedChaptersOutputList> ProductListReference
        {
            get
            {
                // Returns the EntityReference itself, so callers can use Load, IsLoaded or
                // EntityKey without touching Value; [Browsable(false)] keeps it out of designer
                // property grids.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetZipLinkedChaptersOutputList>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetZipLinkedChaptersOutputListProductListToGetZipLinkedChaptersOutput", "GetZipLinkedChaptersOutputList");
            }
            set
            {
                // A null assignment is ignored and the existing reference is kept. A non-null
                // reference, such as one rebuilt by deserialization, is attached to this entity's
                // relationship manager.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetZipLinkedChaptersOutputList>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetZipLinkedChaptersOutputListProductListToGetZipLinkedChaptersOutput", "GetZipLinkedChaptersOutputList", value);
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
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetZipLinkedChaptersOutputList")]
    public class GetZipLinkedChaptersOutputList : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetZipLinkedChaptersOutputList object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetZipLinkedChaptersOutputList CreateGetZipLinkedChaptersOutputList(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean operationResult)
        {
            // Only the key, NavigationKey and operationResult are set. ProductList is not
            // assigned; its getter supplies a collection from the relationship manager.
            GetZipLinkedChaptersOutputList getZipLinkedChaptersOutputList = new GetZipLinkedChaptersOutputList();
            getZipLinkedChaptersOutputList.InternalKey = InternalKey;
            getZipLinkedChaptersOutputList.NavigationKey = NavigationKey;
            // The Boolean argument converts to Nullable<Boolean>, so a list created here holds
            // true or false in operationResult, never null.
            getZipLinkedChaptersOutputList.operationResult = operationResult;
            return getZipLinkedChaptersOutputList;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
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
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // Same key rule as the row type: null throws a ConstraintException, so the
                    // factory fails when passed a null InternalKey.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // Lifted != on bool? treats null and false as different, so changing false to null
                // raises notifications and the two states stay distinguishable.
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        private Nullable<global::System.Boolean> _operationResult;
        #endregion
        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArrayItem(ElementName="GetZipLinkedChaptersOutput", Type=typeof(GetZipLinkedChaptersOutput))]
        [XmlArray("ProductList")]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetZipLinkedChaptersOutputListProductListToGetZipLinkedChaptersOutput", "GetZipLinkedChaptersOutput")]
        public EntityCollection<GetZipLinkedChaptersOutput> ProductList
        {
            // XmlArray and XmlArrayItem make XmlSerializer write the rows as a ProductList element
            // containing GetZipLinkedChaptersOutput elements. Only this direction goes into the
            // XML because each row's back-reference is ignored, so the tree has no cycle.
            get
            {
                // Returns the collection held by the relationship manager for this end. Adding a
                // row to it sets that row's ProductList reference to this list, because both ends
                // use the same relationship and role names.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<GetZipLinkedChaptersOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetZipLinkedChaptersOutputListProductListToGetZipLinkedChaptersOutput", "GetZipLinkedChaptersOutput");
            }
            set
            {
                // Null is ignored, so the current collection stays in place. A non-null
                // collection, for example one produced by deserialization, is attached as this
                // entity's end of the relationship.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<GetZipLinkedChaptersOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetZipLinkedChaptersOutputListProductListToGetZipLinkedChaptersOutput", "GetZipLinkedChaptersOutput", value);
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
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GroupCustomerList")]
    public class GroupCustomerList : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GroupCustomerList object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ShipMasterCustomerId">Initial value of the ShipMasterCustomerId property.</param>
        /// <param name="ShipSubCustomerId">Initial value of the ShipSubCustomerId property.</param>
        public static GroupCustomerList CreateGroupCustomerList(global::System.String InternalKey, global::System.String NavigationKey, global::System.String ShipMasterCustomerId, global::System.Int32 ShipSubCustomerId)
        {
            // Creates a customer entry with no CustomerList reference. ShipMasterCustomerId is a
            // string and may be null, while ShipSubCustomerId arrives as Int32 and is stored in a
            // nullable field.
            GroupCustomerList groupCustomerList = new GroupCustomerList();
            groupCustomerList.InternalKey = InternalKey;
            groupCustomerList.NavigationKey = NavigationKey;
            groupCustomerList.ShipMasterCustomerId = ShipMasterCustomerId;
            groupCustomerList.ShipSubCustomerId = ShipSubCustomerId;
            return groupCustomerList;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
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
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // A null key makes SetValidValue throw a ConstraintException, so both this
                    // setter and CreateGroupCustomerList fail on null.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    ReportPropertyChanging("ShipMasterCustomerId");
                    // ShipMasterCustomerId is a nullable string with no format check; a null or
                    // any text is stored and reported.
                    _ShipMasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipMasterCustomerId");
                }
            }
        }
        private global::System.String _ShipMasterCustomerId;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int32> ShipSubCustomerId
        {
            get
            {
                return _ShipSubCustomerId;
            }
            set
            {
                // For Nullable<Int32>, 0 and null are different, so setting 0 over null raises
                // notifications and stores 0.
                if (_ShipSubCustomerId != value)
                {
                    ReportPropertyChanging("ShipSubCustomerId");
                    _ShipSubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShipSubCustomerId");
                }
            }
        }
        private Nullable<global::System.Int32> _ShipSubCustomerId;
        #endregion
        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetGroupPurchaseSummaryInputCustomerListToGroupCustomerList", "GetGroupPurchaseSummaryInput")]
        public GetGroupPurchaseSummaryInput CustomerList
        {
            get
            {
                // Despite its name, CustomerList points to a single related
                // GetGroupPurchaseSummaryInput through the relationship
                // GetGroupPurchaseSummaryInputCustomerListToGroupCustomerList; Value is null when
                // none is related in memory.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetGroupPurchaseSummaryInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetGroupPurchaseSummaryInputCustomerListToGroupCustomerList", "GetGroupPurchaseSummaryInput").Value;
            }
            // Setting goes through the same EntityReference that CustomerListReference returns, so
            // both properties always reflect the same related input; assigning null clears it.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetGroupPurchaseSummaryInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetGroupPurchaseSummaryInputCustomerListToGroupCustomerList", "GetGroupPurchaseSummaryInput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [Browsable(false)]
        [DataMember()]
        public EntityReference<GetGroupPurchaseSummaryInput> CustomerListReference
        {
            get
            {
                // Returns the EntityReference itself, for callers that need Load, IsLoaded or
                // EntityKey rather than the related object.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetGroupPurchaseSummaryInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetGroupPurchaseSummaryInputCustomerListToGroupCustomerList", "GetGroupPurchaseSummaryInput");
            }
            set
            {
                // Null assignments are ignored and the current reference is kept; a non-null
                // reference is attached to this entity's relationship manager for this
                // relationship and role.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetGroupPurchaseSummaryInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetGroupPurchaseSummaryInputCustomerListToGroupCustomerList", "GetGroupPurchaseSummaryInput", value);
                }
            }
        }
        #endregion
    }
    #endregion
    
}
