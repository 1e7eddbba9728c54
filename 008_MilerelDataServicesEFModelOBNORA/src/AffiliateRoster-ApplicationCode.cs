/*
 * Defines three entity classes of an Entity Framework conceptual model, each tied by
 * EdmEntityTypeAttribute to a model type of the same name in this namespace and marked for both
 * runtime serialization and DataContract serialization with object references preserved. Every
 * scalar property uses the same setter path: skip if the value is unchanged, call a partial
 * Changing hook, report the pending change, store the value through
 * StructuralObject.SetValidValue, report the completed change, then call a partial Changed hook.
 * AffiliateRoster reaches a collection of RosterItem entities and ApplicationCode a collection of
 * ApplicationSubcode entities through the relationship manager, not through fields. Each class has
 * a static factory that creates an instance and assigns every scalar property through these
 * setters.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    
    #region Entities
    
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="AffiliateRoster")]
    [global::System.Serializable()]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public partial class AffiliateRoster : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    	/// <summary>
        /// Create a new AffiliateRoster object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="TotalItems">Initial value of the TotalItems property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static AffiliateRoster CreateAffiliateRoster(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 TotalItems, global::System.Boolean operationResult)
        {
            // Creates the roster with the parameterless constructor and then assigns through the
            // public setters rather than the backing fields, so each assignment runs the same
            // guard, hooks, reports and SetValidValue check that a later caller's assignment
            // would. The Items collection is not touched here and stays with the relationship
            // manager.
            AffiliateRoster affiliateRoster = new AffiliateRoster();
            // Every field is null on the fresh instance, so a null InternalKey makes the setter's
            // equality guard false and its body never runs; SetValidValue's rejection of null is
            // only reached when an already set key is later replaced by null.
            affiliateRoster.InternalKey = InternalKey;
            affiliateRoster.NavigationKey = NavigationKey;
            // The parameter is a plain Int64 but the property is Nullable<Int64>, so the value is
            // wrapped on assignment and the factory never leaves TotalItems null; 0 still counts
            // as a change, because null != 0 is true, and the hooks run for it.
            affiliateRoster.TotalItems = TotalItems;
            // false is stored as a real value rather than left as null: null != false is true, so
            // the setter body runs just as it would for true.
            affiliateRoster.operationResult = operationResult;
            // This method only builds and fills the object; attaching it to or adding it through a
            // context is left to the caller.
            return affiliateRoster;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// InternalKey is the only member of AffiliateRoster marked EntityKeyProperty=true, so it
        /// alone forms the entity key, and IsNullable=false declares it required in the model; the
        /// setter below enforces the same rule when it hands the value to SetValidValue with false.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                // Reads return the backing field directly and do not go through the change
                // reports, so reading has no side effects.
                return _InternalKey;
            }
            set
            {
                // String != compares by value and is ordinal, so assigning an equal string, even a
                // different instance, skips the whole block: no hook runs and nothing is reported.
                // Repeating the same assignment is therefore cheap and leaves no trace.
                if (_InternalKey != value)
                {
                    // The partial Changing hook receives the proposed value while the field still
                    // holds the old one; unless another part of this partial class implements it,
                    // the call does nothing, and if an implementation throws, the assignment stops
                    // before anything is reported.
                    OnInternalKeyChanging(value);
                    // Called before the field is written, so at this moment the field still holds
                    // the old value; the property name is passed as a literal, so renaming the
                    // property without changing this string leaves the two out of step.
                    ReportPropertyChanging("InternalKey");
                    // With false, SetValidValue throws ConstraintException for null; the field
                    // then keeps its old value and the Changed report and Changed hook are
                    // skipped, although the Changing report has already gone out. A non-null
                    // string is returned as given.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    // Comes only after the field holds the new value and pairs with the Changing
                    // report above; every scalar setter in this file keeps the same order of hook,
                    // report, write, report, hook.
                    ReportPropertyChanged("InternalKey");
                    // Runs last, after both reports, so an implementation can read the updated
                    // property and react to it.
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Null on a new instance; this is the value the factory's first assignment is compared
        /// against.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// Declared without a body; together with the Changed hook below it is the place for checks
        /// or side effects in another part of this partial class, and with no implementing
        /// declaration both calls in the setter have no effect.
        /// </summary>
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
        /// <summary>
        /// Unlike the key, NavigationKey is nullable in the model and not part of the entity key,
        /// so it can be changed or cleared freely.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                // Going from a string to null is a change, since "x" != null is true, so clearing
                // the value runs the hooks and reports like any other assignment.
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // With true, SetValidValue returns the string as given, null included, so
                    // assigning null never throws here.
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
        /// Declared Nullable&lt;Int64&gt;, so although the factory always fills it, an instance
        /// built with the constructor and setters can leave TotalItems null.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> TotalItems
        {
            get
            {
                return _TotalItems;
            }
            set
            {
                // Lifted comparison on Nullable<Int64>: null != null is false and null != 5 is
                // true, so going from unset to 5 or from 5 back to null both count as changes,
                // while setting 5 over 5 does nothing.
                if (_TotalItems != value)
                {
                    OnTotalItemsChanging(value);
                    ReportPropertyChanging("TotalItems");
                    // The Nullable overload of SetValidValue takes no isNullable argument and
                    // returns the value unchanged, so this property performs no null check of its
                    // own.
                    _TotalItems = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalItems");
                    OnTotalItemsChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _TotalItems;
        partial void OnTotalItemsChanging(global::System.Nullable<global::System.Int64> value);
        partial void OnTotalItemsChanged();
    
        /// <summary>
        /// A Nullable&lt;Boolean&gt; with three possible states; the factory always gives it true
        /// or false, while null remains possible for instances filled another way. Its name is used
        /// as it stands in the property, both hooks and the reported string, so all of them move
        /// together if it is renamed.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // For bool?, null to false is as much a change as null to true, and true to false
                // is one too; only repeating the current value, null over null included, skips the
                // block.
                if (_operationResult != value)
                {
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    // Stored as returned by the Nullable overload, unchanged, so null is kept as
                    // null.
                    _operationResult = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();
        #endregion
    
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlArray("Items")]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName = "RosterItem", Type = typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.RosterItem))]
        [global::System.Xml.Serialization.SoapIgnore]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "AffiliateRosterItemsToRosterItem", "RosterItem")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.RosterItem> Items
        {
            // For XmlSerializer this collection is written as an Items element holding one
            // RosterItem element per entry, SoapIgnore leaves it out of SOAP-encoded output, and
            // DataMember keeps it in DataContract serialization. Nothing is cached in a field:
            // each get asks the relationship manager again.
            get
            {
                // Looks the collection up by the relationship name
                // AffiliateRosterItemsToRosterItem and the RosterItem role; both are plain strings
                // that must match the model metadata exactly, since a mismatch only shows up when
                // this line runs.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.RosterItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AffiliateRosterItemsToRosterItem", "RosterItem");
            }
            // A deserializer or caller that assigns this property lands here; the given collection
            // is bound to this entity's relationship through InitializeRelatedCollection instead
            // of being kept in a field of this class.
            set
            {
                // Null is ignored without error, so assigning null neither clears nor detaches the
                // items already related to this roster.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.RosterItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AffiliateRosterItemsToRosterItem", "RosterItem", value);
                }
            }
        }

        #endregion
    }
    
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="AffiliateRosterInput")]
    [global::System.Serializable()]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public partial class AffiliateRosterInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    	/// <summary>
        /// Create a new AffiliateRosterInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="SegmentOwnerMasterCustomerId">Initial value of the SegmentOwnerMasterCustomerId property.</param>
        /// <param name="SegmentOwnerSubCustomerId">Initial value of the SegmentOwnerSubCustomerId property.</param>
        /// <param name="FirstName">Initial value of the FirstName property.</param>
        /// <param name="LastName">Initial value of the LastName property.</param>
        /// <param name="City">Initial value of the City property.</param>
        /// <param name="JobTitle">Initial value of the JobTitle property.</param>
        /// <param name="Email">Initial value of the Email property.</param>
        /// <param name="StateCode">Initial value of the StateCode property.</param>
        /// <param name="CountryCode">Initial value of the CountryCode property.</param>
        /// <param name="RoleCode">Initial value of the RoleCode property.</param>
        /// <param name="SortField">Initial value of the SortField property.</param>
        /// <param name="Ascending">Initial value of the Ascending property.</param>
        /// <param name="NewlyAddedMemberIdentifier">Initial value of the NewlyAddedMemberIdentifier property.</param>
        /// <param name="PageNumber">Initial value of the PageNumber property.</param>
        /// <param name="PageSize">Initial value of the PageSize property.</param>
        /// <param name="UserDefinedIsUsedForCensus">Initial value of the UserDefinedIsUsedForCensus property.</param>
        /// <param name="UserDefinedKeyContactFlag">Initial value of the UserDefinedKeyContactFlag property.</param>
        public static AffiliateRosterInput CreateAffiliateRosterInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String SegmentOwnerMasterCustomerId, global::System.Int32 SegmentOwnerSubCustomerId, global::System.String FirstName, global::System.String LastName, global::System.String City, global::System.String JobTitle, global::System.String Email, global::System.String StateCode, global::System.String CountryCode, global::System.String RoleCode, global::System.String SortField, global::System.Boolean Ascending, global::System.String NewlyAddedMemberIdentifier, global::System.Int32 PageNumber, global::System.Int32 PageSize, global::System.Boolean UserDefinedIsUsedForCensus, global::System.Boolean UserDefinedKeyContactFlag)
        {
            // Same construction path as the roster factory but for nineteen values; the
            // assignments run in the order listed, so any implemented Changing or Changed hooks
            // fire in that order too, beginning with InternalKey.
            AffiliateRosterInput affiliateRosterInput = new AffiliateRosterInput();
            // As in the roster factory, a null key passed here leaves the field null without an
            // exception, because the fresh field is already null and the guard skips the setter.
            affiliateRosterInput.InternalKey = InternalKey;
            affiliateRosterInput.NavigationKey = NavigationKey;
            affiliateRosterInput.SegmentOwnerMasterCustomerId = SegmentOwnerMasterCustomerId;
            // The int argument is wrapped into int?, so the factory never leaves this id null; 0
            // is stored as a real value and still runs the hooks.
            affiliateRosterInput.SegmentOwnerSubCustomerId = SegmentOwnerSubCustomerId;
            affiliateRosterInput.FirstName = FirstName;
            affiliateRosterInput.LastName = LastName;
            affiliateRosterInput.City = City;
            affiliateRosterInput.JobTitle = JobTitle;
            affiliateRosterInput.Email = Email;
            affiliateRosterInput.StateCode = StateCode;
            affiliateRosterInput.CountryCode = CountryCode;
            affiliateRosterInput.RoleCode = RoleCode;
            // SortField is copied as given; nothing here checks it against property names or
            // allows only a fixed set of values.
            affiliateRosterInput.SortField = SortField;
            // Ascending is a required bool here, so every instance made by this factory carries an
            // explicit sort direction, false included.
            affiliateRosterInput.Ascending = Ascending;
            affiliateRosterInput.NewlyAddedMemberIdentifier = NewlyAddedMemberIdentifier;
            // PageNumber and PageSize are taken as given; nothing in these setters checks a range,
            // so 0 or a negative size passes SetValidValue unchanged.
            affiliateRosterInput.PageNumber = PageNumber;
            affiliateRosterInput.PageSize = PageSize;
            // Both user-defined flags come from bool parameters, so the factory always sets them
            // to true or false and never to null.
            affiliateRosterInput.UserDefinedIsUsedForCensus = UserDefinedIsUsedForCensus;
            affiliateRosterInput.UserDefinedKeyContactFlag = UserDefinedKeyContactFlag;
            // The returned object holds only these scalar values; this class declares no
            // navigation property.
            return affiliateRosterInput;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// InternalKey is the only key member of AffiliateRosterInput, so instances of this type
        /// are told apart by it alone; it shares only a name with the AffiliateRoster key, which
        /// belongs to a different entity type.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // As for every key in this file, false makes SetValidValue throw for null, so
                    // replacing a set key with null fails and leaves the old key in place.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
        /// Stored as a nullable string, while its sub id below is a nullable number; the two are
        /// separate properties and nothing here ties their values together.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SegmentOwnerMasterCustomerId
        {
            get
            {
                return _SegmentOwnerMasterCustomerId;
            }
            set
            {
                if (_SegmentOwnerMasterCustomerId != value)
                {
                    OnSegmentOwnerMasterCustomerIdChanging(value);
                    ReportPropertyChanging("SegmentOwnerMasterCustomerId");
                    // A new string is stored as given; the comparison above is case-sensitive, so
                    // an id that differs only in letter case counts as a change.
                    _SegmentOwnerMasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentOwnerMasterCustomerId");
                    OnSegmentOwnerMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _SegmentOwnerMasterCustomerId;
        partial void OnSegmentOwnerMasterCustomerIdChanging(global::System.String value);
        partial void OnSegmentOwnerMasterCustomerIdChanged();
    
        /// <summary>
        /// Nullable int; 0 and null are distinct states, because null != 0 is true, so switching
        /// between them is a reported change.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> SegmentOwnerSubCustomerId
        {
            get
            {
                return _SegmentOwnerSubCustomerId;
            }
            set
            {
                if (_SegmentOwnerSubCustomerId != value)
                {
                    OnSegmentOwnerSubCustomerIdChanging(value);
                    ReportPropertyChanging("SegmentOwnerSubCustomerId");
                    _SegmentOwnerSubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SegmentOwnerSubCustomerId");
                    OnSegmentOwnerSubCustomerIdChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _SegmentOwnerSubCustomerId;
        partial void OnSegmentOwnerSubCustomerIdChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnSegmentOwnerSubCustomerIdChanged();
    
        /// <summary>
        /// Nullable string with no length or format check in its setter; an empty string and null
        /// differ ("" != null is true), so switching between them runs both hooks.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String FirstName
        {
            get
            {
                return _FirstName;
            }
            set
            {
                if (_FirstName != value)
                {
                    OnFirstNameChanging(value);
                    ReportPropertyChanging("FirstName");
                    _FirstName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FirstName");
                    OnFirstNameChanged();
                }
            }
        }
        private global::System.String _FirstName;
        partial void OnFirstNameChanging(global::System.String value);
        partial void OnFirstNameChanged();
    
        /// <summary>
        /// Same nullable string pattern as FirstName; the two name parts are independent, and
        /// changing one never touches the other.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String LastName
        {
            get
            {
                return _LastName;
            }
            set
            {
                if (_LastName != value)
                {
                    OnLastNameChanging(value);
                    ReportPropertyChanging("LastName");
                    _LastName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LastName");
                    OnLastNameChanged();
                }
            }
        }
        private global::System.String _LastName;
        partial void OnLastNameChanging(global::System.String value);
        partial void OnLastNameChanged();
    
        /// <summary>
        /// Free text; no check here ties it to StateCode or CountryCode.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String City
        {
            get
            {
                return _City;
            }
            set
            {
                if (_City != value)
                {
                    OnCityChanging(value);
                    ReportPropertyChanging("City");
                    _City = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("City");
                    OnCityChanged();
                }
            }
        }
        private global::System.String _City;
        partial void OnCityChanging(global::System.String value);
        partial void OnCityChanged();
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String JobTitle
        {
            get
            {
                return _JobTitle;
            }
            set
            {
                if (_JobTitle != value)
                {
                    OnJobTitleChanging(value);
                    ReportPropertyChanging("JobTitle");
                    _JobTitle = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("JobTitle");
                    OnJobTitleChanged();
                }
            }
        }
        private global::System.String _JobTitle;
        partial void OnJobTitleChanging(global::System.String value);
        partial void OnJobTitleChanged();
    
        /// <summary>
        /// No address format check happens in this setter; any string, or null, is stored as given.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Email
        {
            get
            {
                return _Email;
            }
            set
            {
                if (_Email != value)
                {
                    OnEmailChanging(value);
                    ReportPropertyChanging("Email");
                    _Email = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Email");
                    OnEmailChanged();
                }
            }
        }
        private global::System.String _Email;
        partial void OnEmailChanging(global::System.String value);
        partial void OnEmailChanged();
    
        /// <summary>
        /// Code value held as a plain string; since the comparison is ordinal, changing only the
        /// letter case counts as a change and runs the hooks.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String StateCode
        {
            get
            {
                return _StateCode;
            }
            set
            {
                if (_StateCode != value)
                {
                    OnStateCodeChanging(value);
                    ReportPropertyChanging("StateCode");
                    _StateCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("StateCode");
                    OnStateCodeChanged();
                }
            }
        }
        private global::System.String _StateCode;
        partial void OnStateCodeChanging(global::System.String value);
        partial void OnStateCodeChanged();
    
        /// <summary>
        /// Same rules as StateCode; the two codes are set independently, and nothing here checks
        /// that they form a valid pair.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CountryCode
        {
            get
            {
                return _CountryCode;
            }
            set
            {
                if (_CountryCode != value)
                {
                    OnCountryCodeChanging(value);
                    ReportPropertyChanging("CountryCode");
                    _CountryCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CountryCode");
                    OnCountryCodeChanged();
                }
            }
        }
        private global::System.String _CountryCode;
        partial void OnCountryCodeChanging(global::System.String value);
        partial void OnCountryCodeChanged();
    
        /// <summary>
        /// Nullable string like the other filter fields; the factory sets it from its RoleCode
        /// argument, which may be null.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String RoleCode
        {
            get
            {
                return _RoleCode;
            }
            set
            {
                if (_RoleCode != value)
                {
                    OnRoleCodeChanging(value);
                    ReportPropertyChanging("RoleCode");
                    _RoleCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RoleCode");
                    OnRoleCodeChanged();
                }
            }
        }
        private global::System.String _RoleCode;
        partial void OnRoleCodeChanging(global::System.String value);
        partial void OnRoleCodeChanged();
    
        /// <summary>
        /// Held as free text; whatever reads it has to cope with null or a name that matches no
        /// field.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SortField
        {
            get
            {
                return _SortField;
            }
            set
            {
                if (_SortField != value)
                {
                    OnSortFieldChanging(value);
                    ReportPropertyChanging("SortField");
                    _SortField = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SortField");
                    OnSortFieldChanged();
                }
            }
        }
        private global::System.String _SortField;
        partial void OnSortFieldChanging(global::System.String value);
        partial void OnSortFieldChanged();
    
        /// <summary>
        /// bool? with three states once set outside the factory: true, false or null.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> Ascending
        {
            get
            {
                return _Ascending;
            }
            set
            {
                if (_Ascending != value)
                {
                    OnAscendingChanging(value);
                    ReportPropertyChanging("Ascending");
                    _Ascending = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Ascending");
                    OnAscendingChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _Ascending;
        partial void OnAscendingChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnAscendingChanged();
    
        /// <summary>
        /// Nullable string; on a new instance it starts as null, and the factory sets it from its
        /// own argument, which may also be null.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String NewlyAddedMemberIdentifier
        {
            get
            {
                return _NewlyAddedMemberIdentifier;
            }
            set
            {
                if (_NewlyAddedMemberIdentifier != value)
                {
                    OnNewlyAddedMemberIdentifierChanging(value);
                    ReportPropertyChanging("NewlyAddedMemberIdentifier");
                    _NewlyAddedMemberIdentifier = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NewlyAddedMemberIdentifier");
                    OnNewlyAddedMemberIdentifierChanged();
                }
            }
        }
        private global::System.String _NewlyAddedMemberIdentifier;
        partial void OnNewlyAddedMemberIdentifierChanging(global::System.String value);
        partial void OnNewlyAddedMemberIdentifierChanged();
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> PageNumber
        {
            get
            {
                return _PageNumber;
            }
            set
            {
                // Setting PageNumber from 2 to 2 does nothing, while 2 to 3 runs the full
                // sequence; the lifted int? comparison treats null as differing from every number.
                if (_PageNumber != value)
                {
                    OnPageNumberChanging(value);
                    ReportPropertyChanging("PageNumber");
                    _PageNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PageNumber");
                    OnPageNumberChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _PageNumber;
        partial void OnPageNumberChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnPageNumberChanged();
    
        /// <summary>
        /// Nullable int like PageNumber; the factory always fills it, so null occurs only on
        /// instances built another way.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> PageSize
        {
            get
            {
                return _PageSize;
            }
            set
            {
                if (_PageSize != value)
                {
                    OnPageSizeChanging(value);
                    ReportPropertyChanging("PageSize");
                    _PageSize = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PageSize");
                    OnPageSizeChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _PageSize;
        partial void OnPageSizeChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnPageSizeChanged();
    
        /// <summary>
        /// Nullable bool; the factory forces it to true or false.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> UserDefinedIsUsedForCensus
        {
            get
            {
                return _UserDefinedIsUsedForCensus;
            }
            set
            {
                if (_UserDefinedIsUsedForCensus != value)
                {
                    OnUserDefinedIsUsedForCensusChanging(value);
                    ReportPropertyChanging("UserDefinedIsUsedForCensus");
                    _UserDefinedIsUsedForCensus = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UserDefinedIsUsedForCensus");
                    OnUserDefinedIsUsedForCensusChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _UserDefinedIsUsedForCensus;
        partial void OnUserDefinedIsUsedForCensusChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnUserDefinedIsUsedForCensusChanged();
    
        /// <summary>
        /// Last scalar property of the input type; like the flag above, it holds true, false or
        /// null, and only the factory guarantees a non-null value.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> UserDefinedKeyContactFlag
        {
            get
            {
                return _UserDefinedKeyContactFlag;
            }
            set
            {
                if (_UserDefinedKeyContactFlag != value)
                {
                    OnUserDefinedKeyContactFlagChanging(value);
                    ReportPropertyChanging("UserDefinedKeyContactFlag");
                    _UserDefinedKeyContactFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UserDefinedKeyContactFlag");
                    OnUserDefinedKeyContactFlagChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _UserDefinedKeyContactFlag;
        partial void OnUserDefinedKeyContactFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnUserDefinedKeyContactFlagChanged();
        #endregion
    
    }
    
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ApplicationCode")]
    [global::System.Serializable()]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public partial class ApplicationCode : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    	/// <summary>
        /// Create a new ApplicationCode object.
        /// </summary>
        /// <param name="SubsystemString">Initial value of the SubsystemString property.</param>
        /// <param name="Type">Initial value of the Type property.</param>
        /// <param name="Code">Initial value of the Code property.</param>
        /// <param name="Description">Initial value of the Description property.</param>
        /// <param name="Option1">Initial value of the Option1 property.</param>
        /// <param name="Option2">Initial value of the Option2 property.</param>
        /// <param name="Option3">Initial value of the Option3 property.</param>
        /// <param name="Option4">Initial value of the Option4 property.</param>
        /// <param name="AvailableToWebFlag">Initial value of the AvailableToWebFlag property.</param>
        /// <param name="DisplayOrder">Initial value of the DisplayOrder property.</param>
        /// <param name="ActiveFlag">Initial value of the ActiveFlag property.</param>
        /// <param name="HelpText">Initial value of the HelpText property.</param>
        /// <param name="Option5">Initial value of the Option5 property.</param>
        /// <param name="Option6">Initial value of the Option6 property.</param>
        /// <param name="ResourceId">Initial value of the ResourceId property.</param>
        /// <param name="UserInstruction">Initial value of the UserInstruction property.</param>
        public static ApplicationCode CreateApplicationCode(global::System.String SubsystemString, global::System.String Type, global::System.String Code, global::System.String Description, global::System.String Option1, global::System.String Option2, global::System.String Option3, global::System.String Option4, global::System.Boolean AvailableToWebFlag, global::System.Int32 DisplayOrder, global::System.Boolean ActiveFlag, global::System.String HelpText, global::System.String Option5, global::System.String Option6, global::System.Int64 ResourceId, global::System.String UserInstruction)
        {
            // Builds an ApplicationCode from sixteen values, assigning the three key parts first,
            // SubsystemString, Type and Code, and the remaining fields after them.
            ApplicationCode applicationCode = new ApplicationCode();
            // The null behaviour of the other factories holds for each of the three key parts: a
            // null argument on the fresh instance is skipped by the guard, so the returned object
            // can lack a key part without any exception.
            applicationCode.SubsystemString = SubsystemString;
            applicationCode.Type = Type;
            applicationCode.Code = Code;
            applicationCode.Description = Description;
            applicationCode.Option1 = Option1;
            applicationCode.Option2 = Option2;
            applicationCode.Option3 = Option3;
            applicationCode.Option4 = Option4;
            // AvailableToWebFlag, DisplayOrder, ActiveFlag and ResourceId are required value types
            // in this signature but nullable properties, so the factory always fills all four.
            applicationCode.AvailableToWebFlag = AvailableToWebFlag;
            applicationCode.DisplayOrder = DisplayOrder;
            applicationCode.ActiveFlag = ActiveFlag;
            applicationCode.HelpText = HelpText;
            applicationCode.Option5 = Option5;
            applicationCode.Option6 = Option6;
            // The Int64 argument is wrapped into long?, so the factory never stores null here, and
            // 0 runs the hooks like any other value.
            applicationCode.ResourceId = ResourceId;
            applicationCode.UserInstruction = UserInstruction;
            return applicationCode;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// First of three members marked EntityKeyProperty=true, so the key of ApplicationCode is
        /// the combination of SubsystemString, Type and Code: two instances with equal Code but
        /// different Type are different entities.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SubsystemString
        {
            get
            {
                return _SubsystemString;
            }
            set
            {
                if (_SubsystemString != value)
                {
                    OnSubsystemStringChanging(value);
                    ReportPropertyChanging("SubsystemString");
                    // Each key part passes false, so replacing a set key part with null throws and
                    // leaves the old value in place.
                    _SubsystemString = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("SubsystemString");
                    OnSubsystemStringChanged();
                }
            }
        }
        private global::System.String _SubsystemString;
        partial void OnSubsystemStringChanging(global::System.String value);
        partial void OnSubsystemStringChanged();
    
        /// <summary>
        /// Second key part; inside this class an unqualified Type resolves to this string property,
        /// so code added here that needs System.Type must qualify it.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Type
        {
            get
            {
                return _Type;
            }
            set
            {
                if (_Type != value)
                {
                    OnTypeChanging(value);
                    ReportPropertyChanging("Type");
                    _Type = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("Type");
                    OnTypeChanged();
                }
            }
        }
        private global::System.String _Type;
        partial void OnTypeChanging(global::System.String value);
        partial void OnTypeChanged();
    
        /// <summary>
        /// Third key part; apart from the non-null check, the setter treats key parts like any
        /// other string property.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Code
        {
            get
            {
                return _Code;
            }
            set
            {
                if (_Code != value)
                {
                    OnCodeChanging(value);
                    ReportPropertyChanging("Code");
                    _Code = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("Code");
                    OnCodeChanged();
                }
            }
        }
        private global::System.String _Code;
        partial void OnCodeChanging(global::System.String value);
        partial void OnCodeChanged();
    
        /// <summary>
        /// Nullable string outside the key; changing it does not touch the three key parts.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    OnDescriptionChanging(value);
                    ReportPropertyChanging("Description");
                    _Description = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                    OnDescriptionChanged();
                }
            }
        }
        private global::System.String _Description;
        partial void OnDescriptionChanging(global::System.String value);
        partial void OnDescriptionChanged();
    
        /// <summary>
        /// Option1 through Option6 are six nullable strings with identical setters; Option5 and
        /// Option6 are declared after HelpText rather than next to Option4, and the factory takes
        /// them in that same order.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Option1
        {
            get
            {
                return _Option1;
            }
            set
            {
                if (_Option1 != value)
                {
                    OnOption1Changing(value);
                    ReportPropertyChanging("Option1");
                    _Option1 = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Option1");
                    OnOption1Changed();
                }
            }
        }
        private global::System.String _Option1;
        partial void OnOption1Changing(global::System.String value);
        partial void OnOption1Changed();
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Option2
        {
            get
            {
                return _Option2;
            }
            set
            {
                if (_Option2 != value)
                {
                    OnOption2Changing(value);
                    ReportPropertyChanging("Option2");
                    _Option2 = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Option2");
                    OnOption2Changed();
                }
            }
        }
        private global::System.String _Option2;
        partial void OnOption2Changing(global::System.String value);
        partial void OnOption2Changed();
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Option3
        {
            get
            {
                return _Option3;
            }
            set
            {
                if (_Option3 != value)
                {
                    OnOption3Changing(value);
                    ReportPropertyChanging("Option3");
                    _Option3 = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Option3");
                    OnOption3Changed();
                }
            }
        }
        private global::System.String _Option3;
        partial void OnOption3Changing(global::System.String value);
        partial void OnOption3Changed();
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Option4
        {
            get
            {
                return _Option4;
            }
            set
            {
                if (_Option4 != value)
                {
                    OnOption4Changing(value);
                    ReportPropertyChanging("Option4");
                    _Option4 = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Option4");
                    OnOption4Changed();
                }
            }
        }
        private global::System.String _Option4;
        partial void OnOption4Changing(global::System.String value);
        partial void OnOption4Changed();
    
        /// <summary>
        /// bool? flag; the factory always sets it, and null is possible only on instances filled
        /// another way.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> AvailableToWebFlag
        {
            get
            {
                return _AvailableToWebFlag;
            }
            set
            {
                if (_AvailableToWebFlag != value)
                {
                    OnAvailableToWebFlagChanging(value);
                    ReportPropertyChanging("AvailableToWebFlag");
                    _AvailableToWebFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AvailableToWebFlag");
                    OnAvailableToWebFlagChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _AvailableToWebFlag;
        partial void OnAvailableToWebFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnAvailableToWebFlagChanged();
    
        /// <summary>
        /// Nullable int; nothing here keeps it unique or non-negative, so several codes can share a
        /// DisplayOrder.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> DisplayOrder
        {
            get
            {
                return _DisplayOrder;
            }
            set
            {
                // From null to 0 is a change, because the lifted comparison treats null as
                // differing from 0, so the first assignment of 0 runs the hooks.
                if (_DisplayOrder != value)
                {
                    OnDisplayOrderChanging(value);
                    ReportPropertyChanging("DisplayOrder");
                    _DisplayOrder = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DisplayOrder");
                    OnDisplayOrderChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _DisplayOrder;
        partial void OnDisplayOrderChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnDisplayOrderChanged();
    
        /// <summary>
        /// Same three-state flag pattern as AvailableToWebFlag; the two flags are independent of
        /// each other.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> ActiveFlag
        {
            get
            {
                return _ActiveFlag;
            }
            set
            {
                if (_ActiveFlag != value)
                {
                    OnActiveFlagChanging(value);
                    ReportPropertyChanging("ActiveFlag");
                    _ActiveFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ActiveFlag");
                    OnActiveFlagChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _ActiveFlag;
        partial void OnActiveFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnActiveFlagChanged();
    
        /// <summary>
        /// Nullable string with no length limit checked in this setter.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String HelpText
        {
            get
            {
                return _HelpText;
            }
            set
            {
                if (_HelpText != value)
                {
                    OnHelpTextChanging(value);
                    ReportPropertyChanging("HelpText");
                    _HelpText = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("HelpText");
                    OnHelpTextChanged();
                }
            }
        }
        private global::System.String _HelpText;
        partial void OnHelpTextChanging(global::System.String value);
        partial void OnHelpTextChanged();
    
        /// <summary>
        /// Same pattern as Option1 to Option4.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Option5
        {
            get
            {
                return _Option5;
            }
            set
            {
                if (_Option5 != value)
                {
                    OnOption5Changing(value);
                    ReportPropertyChanging("Option5");
                    _Option5 = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Option5");
                    OnOption5Changed();
                }
            }
        }
        private global::System.String _Option5;
        partial void OnOption5Changing(global::System.String value);
        partial void OnOption5Changed();
    
        /// <summary>
        /// Last of the Option fields; it is stored exactly like the other five.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Option6
        {
            get
            {
                return _Option6;
            }
            set
            {
                if (_Option6 != value)
                {
                    OnOption6Changing(value);
                    ReportPropertyChanging("Option6");
                    _Option6 = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Option6");
                    OnOption6Changed();
                }
            }
        }
        private global::System.String _Option6;
        partial void OnOption6Changing(global::System.String value);
        partial void OnOption6Changed();
    
        /// <summary>
        /// Int64 in the factory but long? here, so null is possible only outside the factory.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> ResourceId
        {
            get
            {
                return _ResourceId;
            }
            set
            {
                if (_ResourceId != value)
                {
                    OnResourceIdChanging(value);
                    ReportPropertyChanging("ResourceId");
                    _ResourceId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ResourceId");
                    OnResourceIdChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _ResourceId;
        partial void OnResourceIdChanging(global::System.Nullable<global::System.Int64> value);
        partial void OnResourceIdChanged();
    
        /// <summary>
        /// Last scalar property of ApplicationCode; nullable string stored as given.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String UserInstruction
        {
            get
            {
                return _UserInstruction;
            }
            set
            {
                if (_UserInstruction != value)
                {
                    OnUserInstructionChanging(value);
                    ReportPropertyChanging("UserInstruction");
                    _UserInstruction = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("UserInstruction");
                    OnUserInstructionChanged();
                }
            }
        }
        private global::System.String _UserInstruction;
        partial void OnUserInstructionChanging(global::System.String value);
        partial void OnUserInstructionChanged();
        #endregion
    
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.SoapIgnore]
        [global::System.Xml.Serialization.XmlIgnore]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ApplicationCodeToApplicationSubcode", "ApplicationSubcode")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ApplicationSubcode> ApplicationSubcode
        {
            // Unlike Items on AffiliateRoster, this collection carries XmlIgnore as well as
            // SoapIgnore, so XmlSerializer skips it entirely, while DataMember keeps it in
            // DataContract output. The property shares its name with its element type, which is
            // why the type is always written fully qualified in this member.
            get
            {
                // Looks the collection up by the relationship ApplicationCodeToApplicationSubcode
                // and the role ApplicationSubcode; both strings must match the model, and nothing
                // is kept in a field between calls.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ApplicationSubcode>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ApplicationCodeToApplicationSubcode", "ApplicationSubcode");
            }
            set
            {
                // Null is ignored, as it is for Items, so the subcodes already related to this
                // code stay in place; a non-null collection is bound through
                // InitializeRelatedCollection.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ApplicationSubcode>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ApplicationCodeToApplicationSubcode", "ApplicationSubcode", value);
                }
            }
        }

        #endregion
    }

    #endregion
    
}
