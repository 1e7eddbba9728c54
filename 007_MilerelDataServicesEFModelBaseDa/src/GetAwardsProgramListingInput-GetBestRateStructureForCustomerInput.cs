/*
 * Holds five change-tracked Entity Framework entity types that carry input values and results for
 * award-program listing, award-program navigation-bar and best-rate-structure lookups. Each type
 * has a static Create method that builds an instance and assigns every argument through the public
 * setters, so initial values take the same path as later edits. Every scalar setter compares the
 * old and new values. Only when they differ does it call ReportPropertyChanging, store the value
 * through StructuralObject.SetValidValue, then call ReportPropertyChanged. The two output types
 * also reach a related item collection through the relationship manager, and attributes shape
 * data-contract and XML serialization.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;


namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Contexts
    #endregion

    #region Entities

    #region GetAwardsProgramListingInput

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [DataContract(IsReference=true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetAwardsProgramListingInput")]
    public class GetAwardsProgramListingInput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetAwardsProgramListingInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="AwardId">Initial value of the AwardId property.</param>
        /// <param name="ProgramTypeCode">Initial value of the ProgramTypeCode property.</param>
        /// <param name="ProgramCategoryCode">Initial value of the ProgramCategoryCode property.</param>
        /// <param name="ProgramCategorySubcode">Initial value of the ProgramCategorySubcode property.</param>
        /// <param name="ProgramTypeCodeFilter">Initial value of the ProgramTypeCodeFilter property.</param>
        /// <param name="ProgramCategoryCodeFilter">Initial value of the ProgramCategoryCodeFilter property.</param>
        /// <param name="ProgramCategorySubcodeFilter">Initial value of the ProgramCategorySubcodeFilter property.</param>
        /// <param name="AwardCodeFilter">Initial value of the AwardCodeFilter property.</param>
        /// <param name="CurrencyCode">Initial value of the CurrencyCode property.</param>
        /// <param name="RateStructuresString">Initial value of the RateStructuresString property.</param>
        /// <param name="BypassValidation">Initial value of the BypassValidation property.</param>
        public static GetAwardsProgramListingInput CreateGetAwardsProgramListingInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 AwardId, global::System.String ProgramTypeCode, global::System.String ProgramCategoryCode, global::System.String ProgramCategorySubcode, global::System.String ProgramTypeCodeFilter, global::System.String ProgramCategoryCodeFilter, global::System.String ProgramCategorySubcodeFilter, global::System.String AwardCodeFilter, global::System.String CurrencyCode, global::System.String RateStructuresString, global::System.Boolean BypassValidation)
        {
            // A new instance starts with null strings and null nullable members. Each assignment
            // below runs the full setter, but an argument equal to that default is skipped. For
            // example, a null NavigationKey compares equal to the null field, so no change events
            // fire for it.
            GetAwardsProgramListingInput getAwardsProgramListingInput = new GetAwardsProgramListingInput();
            // A null InternalKey passes here without error because the setter's equality check
            // stops before SetValidValue is reached. The not-null rule only applies once a
            // non-null key is replaced by null.
            getAwardsProgramListingInput.InternalKey = InternalKey;
            getAwardsProgramListingInput.NavigationKey = NavigationKey;
            // The long argument widens implicitly to Nullable<long>, so an instance made here
            // always has a non-null AwardId, even when it is 0. Only a later assignment of null
            // can clear it.
            getAwardsProgramListingInput.AwardId = AwardId;
            getAwardsProgramListingInput.ProgramTypeCode = ProgramTypeCode;
            getAwardsProgramListingInput.ProgramCategoryCode = ProgramCategoryCode;
            getAwardsProgramListingInput.ProgramCategorySubcode = ProgramCategorySubcode;
            getAwardsProgramListingInput.ProgramTypeCodeFilter = ProgramTypeCodeFilter;
            getAwardsProgramListingInput.ProgramCategoryCodeFilter = ProgramCategoryCodeFilter;
            getAwardsProgramListingInput.ProgramCategorySubcodeFilter = ProgramCategorySubcodeFilter;
            getAwardsProgramListingInput.AwardCodeFilter = AwardCodeFilter;
            getAwardsProgramListingInput.CurrencyCode = CurrencyCode;
            getAwardsProgramListingInput.RateStructuresString = RateStructuresString;
            // The bool widens to Nullable<bool> the same way, so BypassValidation is true or false
            // after creation, never null.
            getAwardsProgramListingInput.BypassValidation = BypassValidation;
            // The object is returned unattached; nothing in this method adds it to an
            // ObjectContext, so the change reports made while filling it go only to event
            // listeners.
            return getAwardsProgramListingInput;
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
                // String != compares contents ordinally, so assigning an equal string held in a
                // different instance raises no events. For example, "A1" over "A1" is a no-op,
                // while "a1" over "A1" counts as a change.
                if (_InternalKey != value)
                {
                    // Changing is reported before the field is overwritten so a tracking context
                    // can read and keep the old value first. Swapping these steps would hand the
                    // tracker the new value as the original.
                    ReportPropertyChanging("InternalKey");
                    // The false flag makes SetValidValue throw a ConstraintException for null,
                    // matching IsNullable=false on the attribute. Because the setter only gets
                    // here on a difference, null over "K1" throws while null over null does not.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // Reported after the store so listeners that read InternalKey see the new
                    // value. The name string must be the same one passed to
                    // ReportPropertyChanging.
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing field for the member marked EntityKeyProperty=true, the identity member of this
        /// entity type.
        /// </summary>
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
                // Null over null is skipped, while null over "X" or "X" over null counts as a
                // change and raises both reports.
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // The true flag lets SetValidValue store null, so NavigationKey can be
                    // cleared, unlike InternalKey.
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
        public Nullable<global::System.Int64> AwardId
        {
            get
            {
                return _AwardId;
            }
            set
            {
                // Lifted != on Nullable<long> treats null and a value as different and compares
                // the numbers when both exist. For example, 7 over 7 does nothing, while null over
                // 7 or 0 over null raises both events.
                if (_AwardId != value)
                {
                    ReportPropertyChanging("AwardId");
                    // This Nullable<long> overload of SetValidValue takes no nullability flag and
                    // returns the value it is given, null included.
                    _AwardId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AwardId");
                }
            }
        }
        /// <summary>
        /// Keeping the field nullable lets an unset AwardId stay distinct from an AwardId of 0.
        /// </summary>
        private Nullable<global::System.Int64> _AwardId;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ProgramTypeCode
        {
            get
            {
                return _ProgramTypeCode;
            }
            set
            {
                if (_ProgramTypeCode != value)
                {
                    // The string passed to both reports must name this property exactly. The
                    // tracker and property-changed listeners identify the member by it, so a
                    // misspelling would report a different or unknown member.
                    ReportPropertyChanging("ProgramTypeCode");
                    // An empty string is stored as empty and not turned into null, since
                    // SetValidValue only checks for null and only when the flag forbids it.
                    _ProgramTypeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProgramTypeCode");
                }
            }
        }
        private global::System.String _ProgramTypeCode;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ProgramCategoryCode
        {
            get
            {
                return _ProgramCategoryCode;
            }
            set
            {
                // Repeating an assignment with the same code raises nothing, so in a tracking
                // context the object does not become modified by it.
                if (_ProgramCategoryCode != value)
                {
                    ReportPropertyChanging("ProgramCategoryCode");
                    // Null is accepted because the nullable flag is true, matching IsNullable=true
                    // on the attribute.
                    _ProgramCategoryCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProgramCategoryCode");
                }
            }
        }
        private global::System.String _ProgramCategoryCode;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ProgramCategorySubcode
        {
            get
            {
                return _ProgramCategorySubcode;
            }
            set
            {
                if (_ProgramCategorySubcode != value)
                {
                    ReportPropertyChanging("ProgramCategorySubcode");
                    // A null subcode is stored as null, so code reading it must handle the missing
                    // case rather than expect an empty string.
                    _ProgramCategorySubcode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProgramCategorySubcode");
                }
            }
        }
        private global::System.String _ProgramCategorySubcode;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ProgramTypeCodeFilter
        {
            get
            {
                return _ProgramTypeCodeFilter;
            }
            set
            {
                // A filter equal to the current one is ignored, so resetting the same filter does
                // not report a change.
                if (_ProgramTypeCodeFilter != value)
                {
                    ReportPropertyChanging("ProgramTypeCodeFilter");
                    // Filter values are stored verbatim; nothing in this class trims, validates or
                    // interprets them.
                    _ProgramTypeCodeFilter = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProgramTypeCodeFilter");
                }
            }
        }
        private global::System.String _ProgramTypeCodeFilter;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    // Stored with nullability allowed, so clearing a category filter means
                    // assigning null, which raises both reports if a value was set.
                    _ProgramCategoryCodeFilter = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProgramCategoryCodeFilter");
                }
            }
        }
        private global::System.String _ProgramCategoryCodeFilter;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    // Same store as the other filters: null allowed, value kept exactly as given.
                    _ProgramCategorySubcodeFilter = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProgramCategorySubcodeFilter");
                }
            }
        }
        private global::System.String _ProgramCategorySubcodeFilter;
        
        /// <summary>
        /// No Metadata Documentation available.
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
                // Comparison is ordinal and case-sensitive, so "ab" over "AB" is treated as a
                // change.
                if (_AwardCodeFilter != value)
                {
                    ReportPropertyChanging("AwardCodeFilter");
                    // Null clears the award code filter; the true flag keeps SetValidValue from
                    // rejecting it.
                    _AwardCodeFilter = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AwardCodeFilter");
                }
            }
        }
        private global::System.String _AwardCodeFilter;
        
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
                // Case matters here as well: "usd" over "USD" is a change and raises both events.
                if (_CurrencyCode != value)
                {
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String RateStructuresString
        {
            get
            {
                return _RateStructuresString;
            }
            set
            {
                if (_RateStructuresString != value)
                {
                    ReportPropertyChanging("RateStructuresString");
                    // Stored verbatim as one string; nothing in this class splits or parses it
                    // into separate rate structures.
                    _RateStructuresString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateStructuresString");
                }
            }
        }
        private global::System.String _RateStructuresString;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> BypassValidation
        {
            get
            {
                return _BypassValidation;
            }
            set
            {
                // Three states are compared here: null, true and false. False over null counts as
                // a change because lifted != sees one side missing.
                if (_BypassValidation != value)
                {
                    ReportPropertyChanging("BypassValidation");
                    // The Nullable<bool> overload accepts null, so BypassValidation can be cleared
                    // after creation even though the factory only sets true or false.
                    _BypassValidation = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BypassValidation");
                }
            }
        }
        private Nullable<global::System.Boolean> _BypassValidation;

        #endregion

    }

    #endregion
    
    #region GetAwardsProgramListingOutput

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [DataContract(IsReference=true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetAwardsProgramListingOutput")]
    public class GetAwardsProgramListingOutput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetAwardsProgramListingOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetAwardsProgramListingOutput CreateGetAwardsProgramListingOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean operationResult)
        {
            // Only the key, NavigationKey and operationResult are set. ListingItems is not touched
            // here and is supplied when its getter first asks the relationship manager.
            GetAwardsProgramListingOutput getAwardsProgramListingOutput = new GetAwardsProgramListingOutput();
            getAwardsProgramListingOutput.InternalKey = InternalKey;
            getAwardsProgramListingOutput.NavigationKey = NavigationKey;
            // The bool argument widens to Nullable<bool>, so operationResult is true or false
            // after creation.
            getAwardsProgramListingOutput.operationResult = operationResult;
            return getAwardsProgramListingOutput;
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
                // The equality check guards the not-null store below, so re-assigning the current
                // key is a no-op.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // A null key that differs from the current value makes SetValidValue throw
                    // here, because the nullability flag is false.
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
                    // Nullable string store, so NavigationKey on this output can be null even when
                    // the key is set.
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
            get
            {
                return _operationResult;
            }
            set
            {
                // A fresh instance holds null, so assigning false still counts as a change and
                // fires both reports.
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    // No nullability flag on this overload; null is stored as given.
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
        [XmlArray("ListingItems")]
        [XmlArrayItem(Type=typeof(AwardsProgramListingItem),ElementName="AwardsProgramListingItem")]
        [DataMemberAttribute]
        [SoapIgnore]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetAwardsProgramListingOutputListingItemsToAwardsProgramListingItem", "AwardsProgramListingItem")]
        public EntityCollection<AwardsProgramListingItem> ListingItems
        {
            // XmlArray and XmlArrayItem make XML serialization write an element named ListingItems
            // with one AwardsProgramListingItem element per item. SoapIgnore leaves the collection
            // out of SOAP-encoded output, and DataMember keeps it in data-contract serialization.
            get
            {
                // Looks up the related end for the association and target role named by the two
                // strings, which must match the EdmRelationshipNavigationPropertyAttribute above.
                // The relationship manager keeps that collection, so later reads return the items
                // that were added before.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<AwardsProgramListingItem>("Milerel.DataServices.EF.Model.Base.DataModel.GetAwardsProgramListingOutputListingItemsToAwardsProgramListingItem", "AwardsProgramListingItem");
            }
            set
            {
                // A null assignment is ignored, leaving existing items in place. A non-null
                // collection is handed to InitializeRelatedCollection for the same association and
                // role, so a collection built elsewhere can be supplied.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<AwardsProgramListingItem>("Milerel.DataServices.EF.Model.Base.DataModel.GetAwardsProgramListingOutputListingItemsToAwardsProgramListingItem", "AwardsProgramListingItem", value);
                }
            }
        }

        #endregion

    }

    #endregion
    
    #region GetAwardsProgramNavigationBarInput

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [DataContract(IsReference=true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetAwardsProgramNavigationBarInput")]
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
            // Sets only the two keys and the four filter strings. Unlike the listing input, this
            // type carries no AwardId, codes, currency or rate structures.
            GetAwardsProgramNavigationBarInput getAwardsProgramNavigationBarInput = new GetAwardsProgramNavigationBarInput();
            // A null key here is skipped by the equality check, just as in the listing input
            // factory, so creation does not throw for it.
            getAwardsProgramNavigationBarInput.InternalKey = InternalKey;
            getAwardsProgramNavigationBarInput.NavigationKey = NavigationKey;
            getAwardsProgramNavigationBarInput.ProgramTypeCodeFilter = ProgramTypeCodeFilter;
            getAwardsProgramNavigationBarInput.ProgramCategoryCodeFilter = ProgramCategoryCodeFilter;
            getAwardsProgramNavigationBarInput.ProgramCategorySubcodeFilter = ProgramCategorySubcodeFilter;
            getAwardsProgramNavigationBarInput.AwardCodeFilter = AwardCodeFilter;
            // The object is returned unattached with all four filters as given, null ones left at
            // their default.
            return getAwardsProgramNavigationBarInput;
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
                // String comparison by value; assigning the same key text again does nothing.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // The same not-null rule as the other keys applies: null replacing a non-null
                    // key throws, null over null is skipped.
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
                    // Null is allowed, so NavigationKey may stay empty while the key is set.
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
        public global::System.String ProgramTypeCodeFilter
        {
            get
            {
                return _ProgramTypeCodeFilter;
            }
            set
            {
                // Filters on this type follow the same change rule as on the listing input: report
                // only on a real difference.
                if (_ProgramTypeCodeFilter != value)
                {
                    ReportPropertyChanging("ProgramTypeCodeFilter");
                    // Stored verbatim and nullable; an empty string and null remain different
                    // values.
                    _ProgramTypeCodeFilter = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProgramTypeCodeFilter");
                }
            }
        }
        private global::System.String _ProgramTypeCodeFilter;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    // The category filter is stored as given, with null allowed.
                    _ProgramCategoryCodeFilter = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProgramCategoryCodeFilter");
                }
            }
        }
        private global::System.String _ProgramCategoryCodeFilter;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    // Null clears the subcode filter without error because the nullable flag is
                    // true.
                    _ProgramCategorySubcodeFilter = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProgramCategorySubcodeFilter");
                }
            }
        }
        private global::System.String _ProgramCategorySubcodeFilter;
        
        /// <summary>
        /// No Metadata Documentation available.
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
                // Ordinal comparison, so only an exact match of the text suppresses the change
                // reports.
                if (_AwardCodeFilter != value)
                {
                    ReportPropertyChanging("AwardCodeFilter");
                    // Stored with null allowed, as for the other three filters.
                    _AwardCodeFilter = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AwardCodeFilter");
                }
            }
        }
        private global::System.String _AwardCodeFilter;

        #endregion

    }

    #endregion
    
    #region GetAwardsProgramNavigationBarOutput

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [DataContract(IsReference=true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetAwardsProgramNavigationBarOutput")]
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
            // Builds the navigation-bar result with the key, NavigationKey and operationResult.
            // NavigationItems is left for its getter to supply through the relationship manager.
            GetAwardsProgramNavigationBarOutput getAwardsProgramNavigationBarOutput = new GetAwardsProgramNavigationBarOutput();
            getAwardsProgramNavigationBarOutput.InternalKey = InternalKey;
            getAwardsProgramNavigationBarOutput.NavigationKey = NavigationKey;
            // The bool widens to Nullable<bool>, so operationResult is never null right after
            // creation.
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
                // A key equal to the stored one is skipped before the not-null check runs.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // The false flag rejects null with a ConstraintException whenever null would
                    // replace an existing key.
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
        public Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // Null, true and false are distinct values here. True over true does nothing,
                // while null over true raises both reports.
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    // Stored without a nullability flag, so the result can be reset to null after
                    // creation.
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
        [XmlArray("NavigationItems")]
        [XmlArrayItem(Type=typeof(AwardsProgramNavigationItem),ElementName="AwardsProgramNavigationItem")]
        [DataMemberAttribute]
        [SoapIgnore]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetAwardsProgramNavigationBarOutputNavigationItemsToAwardsProgramNavigationItem", "AwardsProgramNavigationItem")]
        public EntityCollection<AwardsProgramNavigationItem> NavigationItems
        {
            // Attributes write the collection as a NavigationItems element holding
            // AwardsProgramNavigationItem children in XML. SoapIgnore keeps it out of SOAP-encoded
            // output, and DataMember keeps it in data-contract serialization.
            get
            {
                // The association and role strings must match the
                // EdmRelationshipNavigationPropertyAttribute on this property, or the lookup
                // cannot find the related end.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<AwardsProgramNavigationItem>("Milerel.DataServices.EF.Model.Base.DataModel.GetAwardsProgramNavigationBarOutputNavigationItemsToAwardsProgramNavigationItem", "AwardsProgramNavigationItem");
            }
            set
            {
                // Null does not remove items; only a non-null collection is passed on to
                // InitializeRelatedCollection for this association.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<AwardsProgramNavigationItem>("Milerel.DataServices.EF.Model.Base.DataModel.GetAwardsProgramNavigationBarOutputNavigationItemsToAwardsProgramNavigationItem", "AwardsProgramNavigationItem", value);
                }
            }
        }

        #endregion

    }

    #endregion
    
    #region GetBestRateStructureForCustomerInput

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [DataContract(IsReference=true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetBestRateStructureForCustomerInput")]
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
            // Every argument is assigned through its setter, including the customer id pairs, the
            // effective date and both product strings.
            GetBestRateStructureForCustomerInput getBestRateStructureForCustomerInput = new GetBestRateStructureForCustomerInput();
            getBestRateStructureForCustomerInput.InternalKey = InternalKey;
            getBestRateStructureForCustomerInput.NavigationKey = NavigationKey;
            getBestRateStructureForCustomerInput.OrganizationId = OrganizationId;
            getBestRateStructureForCustomerInput.OrganizationUnitId = OrganizationUnitId;
            getBestRateStructureForCustomerInput.BillMasterCustomerId = BillMasterCustomerId;
            // The Int16 argument sets an Int16 property directly, so BillSubCustomerId has no null
            // state; it stays 0 when set to 0.
            getBestRateStructureForCustomerInput.BillSubCustomerId = BillSubCustomerId;
            getBestRateStructureForCustomerInput.ShipMasterCustomerId = ShipMasterCustomerId;
            getBestRateStructureForCustomerInput.ShipSubCustomerId = ShipSubCustomerId;
            // DateTime widens to Nullable<DateTime>, so an instance built here always has an
            // EffectiveDate.
            getBestRateStructureForCustomerInput.EffectiveDate = EffectiveDate;
            // A null ParentProduct or ProductCode argument matches the null default and raises no
            // events.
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
                // Re-assigning the current key text is a no-op and never reaches the null check.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // The not-null store applies as for every key in this file: null over an
                    // existing key throws a ConstraintException.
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
                // OrganizationId and OrganizationUnitId are independent values; changing one never
                // touches the other, and each fires its own event pair.
                if (_OrganizationId != value)
                {
                    ReportPropertyChanging("OrganizationId");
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
                // Bill and ship customer ids are stored separately, so referring to the same
                // customer for both means setting both pairs.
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
                // Plain Int16 comparison. The field starts at 0, so setting 0 on a new instance
                // raises no events, while 1 over 0 raises both.
                if (_BillSubCustomerId != value)
                {
                    ReportPropertyChanging("BillSubCustomerId");
                    // The Int16 overload of SetValidValue returns the value unchanged; the only
                    // range is the type's own, -32768 to 32767.
                    _BillSubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BillSubCustomerId");
                }
            }
        }
        /// <summary>
        /// Non-nullable backing field, so 0 is the value before any assignment.
        /// </summary>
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
                // Compared ordinally, like the bill master id; the two ids are never compared with
                // each other.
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
                // Same Int16 rule as BillSubCustomerId: 0 over 0 is skipped, any other change
                // raises both reports.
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
                // Lifted DateTime comparison checks ticks only and ignores Kind. A UTC and a local
                // value with the same ticks count as equal, so the second assignment is skipped.
                if (_EffectiveDate != value)
                {
                    ReportPropertyChanging("EffectiveDate");
                    // The Nullable<DateTime> overload passes the value through with no range check
                    // or Kind conversion.
                    _EffectiveDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EffectiveDate");
                }
            }
        }
        /// <summary>
        /// A null value here means no effective date is set, which is distinct from
        /// DateTime.MinValue.
        /// </summary>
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
                // ParentProduct and ProductCode are separate strings, and each is stored with the
                // nullable flag set to true, so null is accepted for both.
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
                if (_ProductCode != value)
                {
                    ReportPropertyChanging("ProductCode");
                    // Stored verbatim; nothing in this class relates ProductCode to ParentProduct.
                    _ProductCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductCode");
                }
            }
        }
        private global::System.String _ProductCode;

        #endregion

    }

    #endregion
    
    #endregion
}
