/*
 * Defines five serializable Entity Framework entity types that carry the inputs and outputs of
 * three lookups: an awards program navigation bar, a best rate structure for a customer, and
 * biography information. Every type has a static factory that creates an empty instance and then
 * assigns each argument through its property setter. Each setter compares the new value with its
 * backing field and does nothing when they are equal. Otherwise it reports the change before and
 * after storing the value, and runs the value through StructuralObject.SetValidValue. InternalKey
 * is the entity key on every type, and its setter rejects null. The navigation bar output also
 * exposes a related collection of AwardsProgramNavigationItem entities, read from and stored
 * through the entity's relationship manager.
 */
using System;
using System.Data.EntityClient;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Data Models
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetAwardsProgramNavigationBarInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class GetAwardsProgramNavigationBarInput : BusinessEntity
    {

        #region Factory Method
    
        /// <summary>
        /// Create a new GetAwardsProgramNavigationBarInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ProgramTypeCodeFilter">Initial value of the ProgramTypeCodeFilter property.</param>
        /// <param name="ProgramCategoryCodeFilter">Initial value of the ProgramCategoryCodeFilter property.</param>
        /// <param name="ProgramCategorySubcodeFilter">Initial value of the ProgramCategorySubcodeFilter property.</param>
        /// <param name="AwardCodeFilter">Initial value of the AwardCodeFilter property.</param>
        public static GetAwardsProgramNavigationBarInput CreateGetAwardsProgramNavigationBarInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String ProgramTypeCodeFilter, global::System.String ProgramCategoryCodeFilter, global::System.String ProgramCategorySubcodeFilter, global::System.String AwardCodeFilter)
        {
            // The factory does not write the backing fields directly. It uses the default
            // constructor and then the public setters, so every assignment raises the same change
            // notifications and runs the same SetValidValue checks as a later assignment would.
            // For example, CreateGetAwardsProgramNavigationBarInput(null, ...) throws from the
            // InternalKey setter before any other property is set, because InternalKey is assigned
            // first. Passing null for any of the five filter arguments is accepted, and the
            // property stays null.
            GetAwardsProgramNavigationBarInput getAwardsProgramNavigationBarInput = new GetAwardsProgramNavigationBarInput();
            // InternalKey is assigned first, so a null key fails before any other field is
            // touched.
            getAwardsProgramNavigationBarInput.InternalKey = InternalKey;
            getAwardsProgramNavigationBarInput.NavigationKey = NavigationKey;
            getAwardsProgramNavigationBarInput.ProgramTypeCodeFilter = ProgramTypeCodeFilter;
            getAwardsProgramNavigationBarInput.ProgramCategoryCodeFilter = ProgramCategoryCodeFilter;
            getAwardsProgramNavigationBarInput.ProgramCategorySubcodeFilter = ProgramCategorySubcodeFilter;
            getAwardsProgramNavigationBarInput.AwardCodeFilter = AwardCodeFilter;
            return getAwardsProgramNavigationBarInput;
        }

        #endregion

        #region Primitive Properties
    
        /// <summary>
        /// Marked as the entity key and as non-nullable in the model metadata. The setter enforces
        /// the non-null rule at run time by passing false to SetValidValue.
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
                // The string inequality operator compares contents, not references. Assigning an
                // equal string, for example "A1" over "A1", returns without raising either
                // notification or touching the field.
                if (_InternalKey != value)
                {
                    // The changing notification is raised before the field is written, so anything
                    // listening still sees the old value. If this call throws, the assignment
                    // never happens and the field keeps its previous value.
                    ReportPropertyChanging("InternalKey");
                    // With isNullable false, SetValidValue throws a ConstraintException for a null
                    // value. The changing notification has already been raised by then, the field
                    // keeps its old value, and the changed notification is not raised.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // The changed notification is raised only after the new value is stored, so
                    // listeners reading the property here see the new value.
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// The six backing fields of this type are grouped here and start as null, so a
        /// default-constructed instance has no key until InternalKey is set.
        /// </summary>
        private global::System.String _InternalKey;
        private global::System.String _NavigationKey;
        private global::System.String _ProgramTypeCodeFilter;
        private global::System.String _ProgramCategoryCodeFilter;
        private global::System.String _ProgramCategorySubcodeFilter;
        private global::System.String _AwardCodeFilter;

        /// <summary>
        /// Declared nullable in the metadata. Its setter passes true to SetValidValue, so null is
        /// stored without error.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable= true)]
        [DataMemberAttribute()]
        public global::System.String NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                // The same equality short-circuit as InternalKey applies: assigning null over
                // null, or an equal string, raises no notifications.
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // With isNullable true, SetValidValue returns the string unchanged, including
                    // null.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }

        /// <summary>
        /// This filter and the three that follow it share one pattern. Each is nullable, each is
        /// compared by string contents before any notification, and each accepts null through
        /// SetValidValue(value, true).
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable= true)]
        [DataMemberAttribute()]
        public global::System.String ProgramTypeCodeFilter
        {
            get
            {
                return _ProgramTypeCodeFilter;
            }
            set
            {
                // A change from null to an empty string counts as a change here, because null and
                // "" are not equal strings.
                if (_ProgramTypeCodeFilter != value)
                {
                    ReportPropertyChanging("ProgramTypeCodeFilter");
                    _ProgramTypeCodeFilter = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProgramTypeCodeFilter");
                }
            }
        }

        /// <summary>
        /// The category code filter has the same setter pattern as the program type filter, and is
        /// kept in its own backing field declared in the group above.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable= true)]
        [DataMemberAttribute()]
        public global::System.String ProgramCategoryCodeFilter
        {
            get
            {
                return _ProgramCategoryCodeFilter;
            }
            set
            {
                if (_ProgramCategoryCodeFilter != value)
                {
                    ReportPropertyChanging("ProgramCategoryCodeFilter");
                    _ProgramCategoryCodeFilter = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProgramCategoryCodeFilter");
                }
            }
        }

        /// <summary>
        /// The category subcode filter is also nullable and is compared by string contents before
        /// any notification is raised.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable= true)]
        [DataMemberAttribute()]
        public global::System.String ProgramCategorySubcodeFilter
        {
            get
            {
                return _ProgramCategorySubcodeFilter;
            }
            set
            {
                if (_ProgramCategorySubcodeFilter != value)
                {
                    ReportPropertyChanging("ProgramCategorySubcodeFilter");
                    _ProgramCategorySubcodeFilter = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProgramCategorySubcodeFilter");
                }
            }
        }

        /// <summary>
        /// The award code filter is the last property set by the factory. Like the other filters,
        /// it accepts null.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String AwardCodeFilter
        {
            get
            {
                return _AwardCodeFilter;
            }
            set
            {
                if (_AwardCodeFilter != value)
                {
                    ReportPropertyChanging("AwardCodeFilter");
                    // Passing true means a null award code filter is stored as null and no
                    // exception is raised.
                    _AwardCodeFilter = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AwardCodeFilter");
                }
            }
        }

        #endregion

    }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetAwardsProgramNavigationBarOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class GetAwardsProgramNavigationBarOutput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetAwardsProgramNavigationBarOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetAwardsProgramNavigationBarOutput CreateGetAwardsProgramNavigationBarOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean operationResult)
        {
            // The factory takes a plain bool for operationResult, while the property is
            // Nullable<bool>. The implicit conversion means an instance built through this factory
            // always starts with true or false, never null. A default-constructed instance starts
            // with null.
            GetAwardsProgramNavigationBarOutput getAwardsProgramNavigationBarOutput = new GetAwardsProgramNavigationBarOutput();
            getAwardsProgramNavigationBarOutput.InternalKey = InternalKey;
            getAwardsProgramNavigationBarOutput.NavigationKey = NavigationKey;
            // Here the bool argument is lifted to Nullable<bool>. For example, passing false
            // stores a non-null false, which the setter treats as different from the initial null.
            getAwardsProgramNavigationBarOutput.operationResult = operationResult;
            return getAwardsProgramNavigationBarOutput;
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
                // The key setter on the output type compares string contents, so re-assigning the
                // same key text is a no-op.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // A null InternalKey throws here, exactly as on the input type, because
                    // isNullable is false.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// This backing field is declared right after its property, and it starts as null.
        /// </summary>
        private global::System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable= true)]
        [DataMemberAttribute()]
        public global::System.String NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                // An equal NavigationKey value skips both notifications and the store.
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // Null is allowed for the navigation key and is stored as is.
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
        public Nullable<global::System.Boolean> operationResult
        {
            // The result has three states: null (never set, or explicitly cleared), true and
            // false.
            get
            {
                return _operationResult;
            }
            set
            {
                // The lifted inequality on Nullable<bool> treats null and false as different. A
                // move from null to false therefore raises both notifications, while false to
                // false raises none.
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    // The Nullable overload of SetValidValue is used here, with no nullability
                    // flag, so null is stored without an exception.
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        /// <summary>
        /// This field starts as null for instances made with the default constructor.
        /// </summary>
        private Nullable<global::System.Boolean> _operationResult;

        #endregion
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("NavigationItems"), XmlArrayItem(ElementName="AwardsProgramNavigationItem", Type=typeof(AwardsProgramNavigationItem))]
        [SoapIgnore]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetAwardsProgramNavigationBarOutputNavigationItemsToAwardsProgramNavigationItem", "AwardsProgramNavigationItem")]
        public EntityCollection<AwardsProgramNavigationItem> NavigationItems
        {
            get
            {
                // The collection is not held in a field of this class. It is looked up from the
                // relationship manager by the full relationship name and the target role name, and
                // both strings must match the EdmRelationshipNavigationPropertyAttribute above.
                // The XmlArray attributes make XML serialization write the items under a
                // NavigationItems element, with each item named AwardsProgramNavigationItem.
                // SoapIgnore leaves the property out of SOAP-encoded serialization.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<AwardsProgramNavigationItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetAwardsProgramNavigationBarOutputNavigationItemsToAwardsProgramNavigationItem", "AwardsProgramNavigationItem");
            }
            set
            {
                // Assigning null is ignored, so the relationship manager keeps whatever collection
                // it already had. Only a non-null collection is handed to
                // InitializeRelatedCollection under the same relationship and role names as the
                // getter.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<AwardsProgramNavigationItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetAwardsProgramNavigationBarOutputNavigationItemsToAwardsProgramNavigationItem", "AwardsProgramNavigationItem", value);
                }
            }
        }

        #endregion
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetBestRateStructureForCustomerInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class GetBestRateStructureForCustomerInput : BusinessEntity
    {
        #region Factory Method
    /// <summary>
    /// Create a new GetBestRateStructureForCustomerInput object.
    /// </summary>
    /// <param name="InternalKey">Initial value of the InternalKey property.</param>
    /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
    /// <param name="OrganizationId">Initial value of the OrganizationId property.</param>
    /// <param name="OrganizationUnitId">Initial value of the OrganizationUnitId property.</param>
    /// <param name="BillMasterCustomerId">Initial value of the BillMasterCustomerId property.</param>
    /// <param name="BillSubCustomerId">Initial value of the BillSubCustomerId property.</param>
    /// <param name="ShipMasterCustomerId">Initial value of the ShipMasterCustomerId property.</param>
    /// <param name="ShipSubCustomerId">Initial value of the ShipSubCustomerId property.</param>
    /// <param name="EffectiveDate">Initial value of the EffectiveDate property.</param>
    /// <param name="ParentProduct">Initial value of the ParentProduct property.</param>
    /// <param name="ProductCode">Initial value of the ProductCode property.</param>
    public static GetBestRateStructureForCustomerInput CreateGetBestRateStructureForCustomerInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String OrganizationId, global::System.String OrganizationUnitId, global::System.String BillMasterCustomerId, global::System.Int16 BillSubCustomerId, global::System.String ShipMasterCustomerId, global::System.Int16 ShipSubCustomerId, global::System.DateTime EffectiveDate, global::System.String ParentProduct, global::System.String ProductCode)
    {
        // The factory takes eleven values. BillSubCustomerId and ShipSubCustomerId are Int16, and
        // EffectiveDate is a non-nullable DateTime that becomes Nullable<DateTime> on assignment.
        // So an instance built here always has an effective date, while a default-constructed one
        // starts with null.
        GetBestRateStructureForCustomerInput getBestRateStructureForCustomerInput = new GetBestRateStructureForCustomerInput();
        // The key is set first, so a null InternalKey throws before any customer or product field
        // is assigned.
        getBestRateStructureForCustomerInput.InternalKey = InternalKey;
        getBestRateStructureForCustomerInput.NavigationKey = NavigationKey;
        getBestRateStructureForCustomerInput.OrganizationId = OrganizationId;
        getBestRateStructureForCustomerInput.OrganizationUnitId = OrganizationUnitId;
        getBestRateStructureForCustomerInput.BillMasterCustomerId = BillMasterCustomerId;
        getBestRateStructureForCustomerInput.BillSubCustomerId = BillSubCustomerId;
        getBestRateStructureForCustomerInput.ShipMasterCustomerId = ShipMasterCustomerId;
        getBestRateStructureForCustomerInput.ShipSubCustomerId = ShipSubCustomerId;
        // The plain DateTime argument is lifted to Nullable<DateTime> at this assignment.
        getBestRateStructureForCustomerInput.EffectiveDate = EffectiveDate;
        getBestRateStructureForCustomerInput.ParentProduct = ParentProduct;
        getBestRateStructureForCustomerInput.ProductCode = ProductCode;
        return getBestRateStructureForCustomerInput;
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
            // Strings are compared by contents, so an unchanged key raises no notifications.
            if (_InternalKey != value)
            {
                ReportPropertyChanging("InternalKey");
                // A null key throws a ConstraintException here because isNullable is false.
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
    public global::System.String NavigationKey
    {
        get
        {
            return _NavigationKey;
        }
        set
        {
            // An equal navigation key skips both notifications.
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
    [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
    [DataMemberAttribute()]
    public global::System.String OrganizationId
    {
        get
        {
            return _OrganizationId;
        }
        set
        {
            // OrganizationId is declared non-nullable in the attribute, but the setter passes true
            // to SetValidValue. At run time this setter stores null without throwing, and the
            // metadata alone carries the non-null rule.
            if (_OrganizationId != value)
            {
                ReportPropertyChanging("OrganizationId");
                // Because isNullable is true in this call, a null OrganizationId passes through
                // unchanged.
                _OrganizationId = StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("OrganizationId");
            }
        }
    }
    private global::System.String _OrganizationId;
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
    [DataMemberAttribute()]
    public global::System.String OrganizationUnitId
    {
        get
        {
            return _OrganizationUnitId;
        }
        set
        {
            // OrganizationUnitId follows the same pattern as OrganizationId: non-nullable in
            // metadata, but null is accepted by this setter.
            if (_OrganizationUnitId != value)
            {
                ReportPropertyChanging("OrganizationUnitId");
                _OrganizationUnitId = StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("OrganizationUnitId");
            }
        }
    }
    private global::System.String _OrganizationUnitId;
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
    [DataMemberAttribute()]
    public global::System.String BillMasterCustomerId
    {
        get
        {
            return _BillMasterCustomerId;
        }
        set
        {
            // BillMasterCustomerId is compared by string contents, and a null value is accepted by
            // the SetValidValue call below.
            if (_BillMasterCustomerId != value)
            {
                ReportPropertyChanging("BillMasterCustomerId");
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
    public global::System.Int16 BillSubCustomerId
    {
        get
        {
            return _BillSubCustomerId;
        }
        set
        {
            // Int16 values are compared numerically, and a new instance starts at 0. Assigning 0
            // to a fresh instance therefore raises no notifications.
            if (_BillSubCustomerId != value)
            {
                ReportPropertyChanging("BillSubCustomerId");
                // The value-type overload of SetValidValue takes no nullability flag and returns
                // the short unchanged.
                _BillSubCustomerId = StructuralObject.SetValidValue(value);
                ReportPropertyChanged("BillSubCustomerId");
            }
        }
    }
    private global::System.Int16 _BillSubCustomerId;
    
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
            // The ship-to master id is compared by string contents, and null is accepted.
            if (_ShipMasterCustomerId != value)
            {
                ReportPropertyChanging("ShipMasterCustomerId");
                _ShipMasterCustomerId = StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("ShipMasterCustomerId");
            }
        }
    }
    private global::System.String _ShipMasterCustomerId;
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
    [DataMemberAttribute()]
    public global::System.Int16 ShipSubCustomerId
    {
        get
        {
            return _ShipSubCustomerId;
        }
        set
        {
            // The ship sub-customer id is a non-nullable short, so it can never hold null and
            // defaults to 0.
            if (_ShipSubCustomerId != value)
            {
                ReportPropertyChanging("ShipSubCustomerId");
                _ShipSubCustomerId = StructuralObject.SetValidValue(value);
                ReportPropertyChanged("ShipSubCustomerId");
            }
        }
    }
    private global::System.Int16 _ShipSubCustomerId;
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMemberAttribute()]
    public Nullable<global::System.DateTime> EffectiveDate
    {
        get
        {
            return _EffectiveDate;
        }
        set
        {
            // Lifted DateTime inequality compares Ticks only and ignores Kind. For example, the
            // same instant stored as Utc and then assigned with Local Kind but identical ticks
            // counts as equal, so the stored Kind does not change. Null to any date, or any date
            // to null, counts as a change.
            if (_EffectiveDate != value)
            {
                ReportPropertyChanging("EffectiveDate");
                // The Nullable overload of SetValidValue stores null or the date as given.
                _EffectiveDate = StructuralObject.SetValidValue(value);
                ReportPropertyChanged("EffectiveDate");
            }
        }
    }
    private Nullable<global::System.DateTime> _EffectiveDate;
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMemberAttribute()]
    public global::System.String ParentProduct
    {
        get
        {
            return _ParentProduct;
        }
        set
        {
            // ParentProduct is optional, and null is stored without error.
            if (_ParentProduct != value)
            {
                ReportPropertyChanging("ParentProduct");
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
    public global::System.String ProductCode
    {
        get
        {
            return _ProductCode;
        }
        set
        {
            // ProductCode is optional. An equal string skips notifications, and null is stored as
            // is.
            if (_ProductCode != value)
            {
                ReportPropertyChanging("ProductCode");
                _ProductCode = StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("ProductCode");
            }
        }
    }
    private global::System.String _ProductCode;

        #endregion

    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetBestRateStructureForCustomerOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class GetBestRateStructureForCustomerOutput : BusinessEntity
    {
        #region Factory Method
    /// <summary>
    /// Create a new GetBestRateStructureForCustomerOutput object.
    /// </summary>
    /// <param name="InternalKey">Initial value of the InternalKey property.</param>
    /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
    /// <param name="BestRateStructures">Initial value of the BestRateStructures property.</param>
    /// <param name="MemberRate">Initial value of the MemberRate property.</param>
    /// <param name="DefaultRateStructure">Initial value of the DefaultRateStructure property.</param>
    /// <param name="operationResult">Initial value of the operationResult property.</param>
    public static GetBestRateStructureForCustomerOutput CreateGetBestRateStructureForCustomerOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String BestRateStructures, global::System.String MemberRate, global::System.String DefaultRateStructure, global::System.Boolean operationResult)
    {
        // All three rate values are strings. operationResult arrives as bool and is lifted to
        // Nullable<bool>, so the factory always produces a non-null result flag.
        GetBestRateStructureForCustomerOutput getBestRateStructureForCustomerOutput = new GetBestRateStructureForCustomerOutput();
        getBestRateStructureForCustomerOutput.InternalKey = InternalKey;
        getBestRateStructureForCustomerOutput.NavigationKey = NavigationKey;
        getBestRateStructureForCustomerOutput.BestRateStructures = BestRateStructures;
        getBestRateStructureForCustomerOutput.MemberRate = MemberRate;
        getBestRateStructureForCustomerOutput.DefaultRateStructure = DefaultRateStructure;
        getBestRateStructureForCustomerOutput.operationResult = operationResult;
        return getBestRateStructureForCustomerOutput;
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
            // As on the other types, an equal key text makes the setter a no-op.
            if (_InternalKey != value)
            {
                ReportPropertyChanging("InternalKey");
                // A null key throws here because the nullability flag is false.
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
    [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMemberAttribute()]
    public global::System.String BestRateStructures
    {
        get
        {
            return _BestRateStructures;
        }
        set
        {
            // BestRateStructures is a single nullable string, compared by contents before any
            // notification.
            if (_BestRateStructures != value)
            {
                ReportPropertyChanging("BestRateStructures");
                _BestRateStructures = StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("BestRateStructures");
            }
        }
    }
    private global::System.String _BestRateStructures;
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMemberAttribute()]
    public global::System.String MemberRate
    {
        get
        {
            return _MemberRate;
        }
        set
        {
            // MemberRate is stored as a string, not a number. Any text, or null, is accepted
            // unchanged.
            if (_MemberRate != value)
            {
                ReportPropertyChanging("MemberRate");
                _MemberRate = StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("MemberRate");
            }
        }
    }
    private global::System.String _MemberRate;
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMemberAttribute()]
    public global::System.String DefaultRateStructure
    {
        get
        {
            return _DefaultRateStructure;
        }
        set
        {
            // DefaultRateStructure is nullable, and the same equality short-circuit applies.
            if (_DefaultRateStructure != value)
            {
                ReportPropertyChanging("DefaultRateStructure");
                _DefaultRateStructure = StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("DefaultRateStructure");
            }
        }
    }
    private global::System.String _DefaultRateStructure;
    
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
            // Null and false are different here, so clearing a false result to null raises both
            // notifications.
            if (_operationResult != value)
            {
                ReportPropertyChanging("operationResult");
                // The result flag is stored through the Nullable overload of SetValidValue, which
                // accepts null.
                _operationResult = StructuralObject.SetValidValue(value);
                ReportPropertyChanged("operationResult");
            }
        }
    }
    private Nullable<global::System.Boolean> _operationResult;

        #endregion
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetBiographyInfoInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class GetBiographyInfoInput : BusinessEntity
    {
        #region Factory Method
    /// <summary>
    /// Create a new GetBiographyInfoInput object.
    /// </summary>
    /// <param name="InternalKey">Initial value of the InternalKey property.</param>
    /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
    /// <param name="CustomerID">Initial value of the CustomerID property.</param>
    /// <param name="SubCustomerID">Initial value of the SubCustomerID property.</param>
    public static GetBiographyInfoInput CreateGetBiographyInfoInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String CustomerID, global::System.Int16 SubCustomerID)
    {
        // SubCustomerID arrives as a non-nullable short and is lifted to Nullable<short>. An
        // instance made through this factory always has a sub-customer id, for example 0 when 0 is
        // passed. A default-constructed instance has null.
        GetBiographyInfoInput getBiographyInfoInput = new GetBiographyInfoInput();
        // The key is assigned first, so a null InternalKey throws before CustomerID or
        // SubCustomerID is set.
        getBiographyInfoInput.InternalKey = InternalKey;
        getBiographyInfoInput.NavigationKey = NavigationKey;
        getBiographyInfoInput.CustomerID = CustomerID;
        getBiographyInfoInput.SubCustomerID = SubCustomerID;
        return getBiographyInfoInput;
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
            // Assigning the same key text again raises no notifications.
            if (_InternalKey != value)
            {
                ReportPropertyChanging("InternalKey");
                // A null InternalKey throws a ConstraintException here because isNullable is
                // false.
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
    public global::System.String NavigationKey
    {
        get
        {
            return _NavigationKey;
        }
        set
        {
            // An equal navigation key skips both notifications and the store.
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
    [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMemberAttribute()]
    public global::System.String CustomerID
    {
        get
        {
            return _CustomerID;
        }
        set
        {
            // CustomerID is a nullable string compared by contents, so "" replacing null counts as
            // a change.
            if (_CustomerID != value)
            {
                ReportPropertyChanging("CustomerID");
                // With isNullable true, a null CustomerID is stored without error.
                _CustomerID = StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("CustomerID");
            }
        }
    }
    private global::System.String _CustomerID;
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMemberAttribute()]
    public Nullable<global::System.Int16> SubCustomerID
    {
        get
        {
            return _SubCustomerID;
        }
        set
        {
            // Lifted inequality on Nullable<short> makes null and 0 different. Moving from null to
            // 0 raises both notifications, and 0 to 0 raises none.
            if (_SubCustomerID != value)
            {
                ReportPropertyChanging("SubCustomerID");
                // The Nullable overload of SetValidValue stores either null or the short as given.
                _SubCustomerID = StructuralObject.SetValidValue(value);
                ReportPropertyChanged("SubCustomerID");
            }
        }
    }
    /// <summary>
    /// This field starts as null for instances that were not built through the factory.
    /// </summary>
    private Nullable<global::System.Int16> _SubCustomerID;

        #endregion
    }

    #endregion

}
