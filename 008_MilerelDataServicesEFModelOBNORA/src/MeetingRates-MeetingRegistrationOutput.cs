/*
 * Defines three Entity Framework entity classes bound to the conceptual model: a meeting rate row,
 * a meeting registration input record and a meeting registration output record. Every scalar
 * setter runs the same sequence. It compares the new value with the stored one and, only if they
 * differ, calls a partial "Changing" hook, reports the pending change to the inherited change
 * tracking, stores the value through StructuralObject.SetValidValue, reports completion and calls
 * a partial "Changed" hook. Navigation properties keep no fields; they read and write related
 * entities through the RelationshipManager, using relationship and role names that must match the
 * model. The factory methods assign every scalar through these setters, so hooks and notifications
 * also run while an entity is being built.
 */
using System.Data.Objects.DataClasses;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities

    [global::System.Runtime.Serialization.DataContractAttribute(IsReference = true)]
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MeetingRates")]
    public partial class MeetingRates : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MeetingRates object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="RateCode">Initial value of the RateCode property.</param>
        /// <param name="RateCodeDescr">Initial value of the RateCodeDescr property.</param>
        /// <param name="Price">Initial value of the Price property.</param>
        /// <param name="IsDefaultRate">Initial value of the IsDefaultRate property.</param>
        /// <param name="IsDailyRate">Initial value of the IsDailyRate property.</param>
        /// <param name="DisplayOrder">Initial value of the DisplayOrder property.</param>
        public static MeetingRates CreateMeetingRates(global::System.String InternalKey, global::System.String NavigationKey, global::System.String RateCode, global::System.String RateCodeDescr, global::System.Decimal Price, global::System.Boolean IsDefaultRate, global::System.Boolean IsDailyRate, global::System.Int32 DisplayOrder)
        {
            // The Decimal, Boolean and Int32 parameters convert implicitly to the Nullable
            // property types, so an entity built here always starts with values in Price,
            // IsDefaultRate, IsDailyRate and DisplayOrder, even though the model allows nulls
            // there. Each assignment goes through its setter, so it only takes effect if the value
            // differs from the initial default. For example, Price = 0m fires the hooks because 0
            // differs from the initial null. A null RateCode leaves the field untouched, because
            // null equals null.
            MeetingRates meetingRates = new MeetingRates();
            meetingRates.InternalKey = InternalKey;
            meetingRates.NavigationKey = NavigationKey;
            meetingRates.RateCode = RateCode;
            meetingRates.RateCodeDescr = RateCodeDescr;
            meetingRates.Price = Price;
            meetingRates.IsDefaultRate = IsDefaultRate;
            meetingRates.IsDailyRate = IsDailyRate;
            meetingRates.DisplayOrder = DisplayOrder;
            return meetingRates;
        }

        #endregion

        #region Primitive Properties

        /// <summary>
        /// InternalKey is the entity key (EntityKeyProperty=true) and is the only non-nullable
        /// column of this type. Entity Framework refuses changes to key properties once a context
        /// tracks the entity in any state other than Added, so set it before the entity is
        /// attached.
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
                // String != compares values ordinally and case-sensitively. Writing "R1" over "R1"
                // does nothing, while "r1" over "R1" runs the full change sequence. This guard
                // stops a repeated identical write from marking the property modified.
                if (_InternalKey != value)
                {
                    // The hook runs before the tracker is told anything, so an implementation that
                    // throws here leaves the field and the tracked state unchanged.
                    OnInternalKeyChanging(value);
                    // This must come before the field write so the tracker can still record the
                    // original value. It is also the point where Entity Framework rejects a key
                    // change on a tracked entity.
                    ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue throw a ConstraintException for null. That
                    // check is only reached when null differs from the stored value, so on a fresh
                    // object, whose field is still null, assigning null skips it.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // Runs after the store, so PropertyChanged listeners and the tracker see the
                    // new value in place.
                    ReportPropertyChanged("InternalKey");
                    // The Changed hook sees the value already stored, while the Changing hook
                    // above saw it only as an argument.
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for the key. It starts null on a new instance, and the setter keeps it in
        /// step with change tracking, so writing it directly would bypass the notifications.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// Partial method declarations. If no other part of this partial class implements them, the
        /// calls in the setter and the evaluation of their arguments are omitted.
        /// </summary>
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();

        /// <summary>
        /// IsNullable=true in the attribute matches the true passed to SetValidValue below, so null
        /// is accepted. The attribute, that argument and the model must agree.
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
                // Same ordinal equality guard as the key, so only a real change reaches the
                // tracker.
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // true lets null through, so clearing NavigationKey is a normal change from a
                    // value to null.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();

        /// <summary>
        /// Nullable string column with no length or format check in this code, so any string,
        /// including an empty one, is stored as given.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String RateCode
        {
            get
            {
                return _RateCode;
            }
            set
            {
                if (_RateCode != value)
                {
                    OnRateCodeChanging(value);
                    ReportPropertyChanging("RateCode");
                    // Null is accepted here, which is why the factory can leave RateCode null
                    // without error.
                    _RateCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateCode");
                    OnRateCodeChanged();
                }
            }
        }
        private global::System.String _RateCode;
        partial void OnRateCodeChanging(global::System.String value);
        partial void OnRateCodeChanged();

        /// <summary>
        /// Same pattern as RateCode. It has its own field, hooks and notification name, so the two
        /// change independently.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String RateCodeDescr
        {
            get
            {
                return _RateCodeDescr;
            }
            set
            {
                if (_RateCodeDescr != value)
                {
                    OnRateCodeDescrChanging(value);
                    ReportPropertyChanging("RateCodeDescr");
                    _RateCodeDescr = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateCodeDescr");
                    OnRateCodeDescrChanged();
                }
            }
        }
        private global::System.String _RateCodeDescr;
        partial void OnRateCodeDescrChanging(global::System.String value);
        partial void OnRateCodeDescrChanged();

        /// <summary>
        /// The Nullable&lt;Decimal&gt; comparison is lifted. Going from null to 10.00m differs and
        /// fires the sequence. Going from 10.0m to 10.00m compares equal in value and does nothing,
        /// so the stored 10.0m keeps its original scale.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> Price
        {
            get
            {
                return _Price;
            }
            set
            {
                if (_Price != value)
                {
                    OnPriceChanging(value);
                    ReportPropertyChanging("Price");
                    // The Nullable overload of SetValidValue takes no nullability flag, so a null
                    // Price is stored without error.
                    _Price = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Price");
                    OnPriceChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _Price;
        partial void OnPriceChanging(global::System.Nullable<global::System.Decimal> value);
        partial void OnPriceChanged();

        /// <summary>
        /// Three-state flag: null, true or false. A change from null to false counts as a change,
        /// because lifted != treats null as different from either value.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> IsDefaultRate
        {
            get
            {
                return _IsDefaultRate;
            }
            set
            {
                if (_IsDefaultRate != value)
                {
                    OnIsDefaultRateChanging(value);
                    ReportPropertyChanging("IsDefaultRate");
                    // Nothing here keeps IsDefaultRate unique across rates, so several
                    // MeetingRates rows can all hold true.
                    _IsDefaultRate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsDefaultRate");
                    OnIsDefaultRateChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _IsDefaultRate;
        partial void OnIsDefaultRateChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnIsDefaultRateChanged();

        /// <summary>
        /// Independent of IsDefaultRate. Both flags can be true, false or null in any combination,
        /// because neither setter reads the other.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> IsDailyRate
        {
            get
            {
                return _IsDailyRate;
            }
            set
            {
                if (_IsDailyRate != value)
                {
                    OnIsDailyRateChanging(value);
                    ReportPropertyChanging("IsDailyRate");
                    _IsDailyRate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsDailyRate");
                    OnIsDailyRateChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _IsDailyRate;
        partial void OnIsDailyRateChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnIsDailyRateChanged();

        /// <summary>
        /// Nullable Int32 with no range check, so negative or duplicate orders are stored as given.
        /// Any ordering by this value is up to the code that reads it.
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
                if (_DisplayOrder != value)
                {
                    OnDisplayOrderChanging(value);
                    ReportPropertyChanging("DisplayOrder");
                    _DisplayOrder = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DisplayOrder");
                    OnDisplayOrderChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _DisplayOrder;
        partial void OnDisplayOrderChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnDisplayOrderChanged();

        #endregion

        #region Navigation Properties

        /// <summary>
        /// XmlIgnore and SoapIgnore keep XmlSerializer and SOAP output from following this
        /// reference, while DataMember still includes it in DataContract serialization.
        /// IsReference=true on the class lets that serializer handle cycles and shared instances in
        /// the graph. The attribute links the property to the relationship and the
        /// GroupPurchaseCustomerProductList role.
        /// </summary>
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GroupPurchaseCustomerProductListYourMeetingRatesToMeetingRates", "GroupPurchaseCustomerProductList")]
        public GroupPurchaseCustomerProductList YourMeetingRates
        {
            get
            {
                // Returns the Value of the related EntityReference, which is null when no related
                // entity is attached or loaded.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GroupPurchaseCustomerProductList>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GroupPurchaseCustomerProductListYourMeetingRatesToMeetingRates", "GroupPurchaseCustomerProductList").Value;
            }
            // Assigning an entity sets the relationship, and assigning null removes it. Both act
            // through the relationship manager, since there is no local field.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GroupPurchaseCustomerProductList>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GroupPurchaseCustomerProductListYourMeetingRatesToMeetingRates", "GroupPurchaseCustomerProductList").Value = value;
            }
        }
    
        /// <summary>
        /// Exposes the EntityReference itself rather than its Value, giving access to members such
        /// as Load and EntityKey. Browsable(false) hides it from property grids, and DataMember
        /// serializes it with the entity.
        /// </summary>
        [global::System.ComponentModel.Browsable(false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<GroupPurchaseCustomerProductList> YourMeetingRatesReference
        {
            get
            {
                // Uses the same relationship and role names as YourMeetingRates, so both
                // properties view the same relationship. A rename in one place must be made in
                // both.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GroupPurchaseCustomerProductList>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GroupPurchaseCustomerProductListYourMeetingRatesToMeetingRates", "GroupPurchaseCustomerProductList");
            }
            set
            {
                // Null is ignored, so a serializer that writes null leaves the existing reference
                // in place. A non-null value is handed to InitializeRelatedReference rather than
                // assigned, which is how Entity Framework accepts a reference rebuilt outside a
                // context.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GroupPurchaseCustomerProductList>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GroupPurchaseCustomerProductListYourMeetingRatesToMeetingRates", "GroupPurchaseCustomerProductList", value);
                }
            }
        }

        #endregion

    }
    
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference = true)]
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MeetingRegistrationInput")]
    public partial class MeetingRegistrationInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MeetingRegistrationInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MarketCode">Initial value of the MarketCode property.</param>
        /// <param name="WorkflowId">Initial value of the WorkflowId property.</param>
        /// <param name="WorkflowName">Initial value of the WorkflowName property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="PreferredCurrencyCode">Initial value of the PreferredCurrencyCode property.</param>
        /// <param name="AnonymousUserId">Initial value of the AnonymousUserId property.</param>
        /// <param name="AddedOrModifiedBy">Initial value of the AddedOrModifiedBy property.</param>
        /// <param name="OrderNumber">Initial value of the OrderNumber property.</param>
        /// <param name="MeetingRegistrationOrderLineNumber">Initial value of the MeetingRegistrationOrderLineNumber property.</param>
        /// <param name="QuestionnaireWorkflowId">Initial value of the QuestionnaireWorkflowId property.</param>
        /// <param name="CartItemId">Initial value of the CartItemId property.</param>
        public static MeetingRegistrationInput CreateMeetingRegistrationInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MarketCode, global::System.String WorkflowId, global::System.String WorkflowName, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String PreferredCurrencyCode, global::System.String AnonymousUserId, global::System.String AddedOrModifiedBy, global::System.String OrderNumber, global::System.Int32 MeetingRegistrationOrderLineNumber, global::System.String QuestionnaireWorkflowId, global::System.Int64 CartItemId)
        {
            // SubCustomerId, MeetingRegistrationOrderLineNumber and CartItemId are passed as
            // non-nullable types, so entities built here always have values in those columns. The
            // string parameters may be null, except InternalKey, which follows the key rules
            // above.
            MeetingRegistrationInput meetingRegistrationInput = new MeetingRegistrationInput();
            meetingRegistrationInput.InternalKey = InternalKey;
            meetingRegistrationInput.NavigationKey = NavigationKey;
            meetingRegistrationInput.MarketCode = MarketCode;
            meetingRegistrationInput.WorkflowId = WorkflowId;
            meetingRegistrationInput.WorkflowName = WorkflowName;
            meetingRegistrationInput.MasterCustomerId = MasterCustomerId;
            meetingRegistrationInput.SubCustomerId = SubCustomerId;
            meetingRegistrationInput.PreferredCurrencyCode = PreferredCurrencyCode;
            meetingRegistrationInput.AnonymousUserId = AnonymousUserId;
            meetingRegistrationInput.AddedOrModifiedBy = AddedOrModifiedBy;
            meetingRegistrationInput.OrderNumber = OrderNumber;
            meetingRegistrationInput.MeetingRegistrationOrderLineNumber = MeetingRegistrationOrderLineNumber;
            meetingRegistrationInput.QuestionnaireWorkflowId = QuestionnaireWorkflowId;
            meetingRegistrationInput.CartItemId = CartItemId;
            return meetingRegistrationInput;
        }

        #endregion

        #region Primitive Properties

        /// <summary>
        /// Key of the input entity, with the same rules as MeetingRates.InternalKey. Its field and
        /// hooks belong to this class only, even though the hook names repeat across the three
        /// classes.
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
                // Ordinal guard: rewriting the same key string makes no tracker call at all.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // false rejects a null key whenever the stored value is non-null.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();

        /// <summary>
        /// Optional string. The true passed to SetValidValue matches IsNullable=true.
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
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();

        /// <summary>
        /// Optional string with no format check, so case and whitespace are stored exactly as
        /// passed. Because the equality guard is case-sensitive, "US" and "us" count as different
        /// values.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String MarketCode
        {
            get
            {
                return _MarketCode;
            }
            set
            {
                if (_MarketCode != value)
                {
                    OnMarketCodeChanging(value);
                    ReportPropertyChanging("MarketCode");
                    _MarketCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MarketCode");
                    OnMarketCodeChanged();
                }
            }
        }
        private global::System.String _MarketCode;
        partial void OnMarketCodeChanging(global::System.String value);
        partial void OnMarketCodeChanged();

        /// <summary>
        /// Optional string. Changing it does not touch WorkflowName, so keeping the two consistent
        /// is up to the caller.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String WorkflowId
        {
            get
            {
                return _WorkflowId;
            }
            set
            {
                if (_WorkflowId != value)
                {
                    OnWorkflowIdChanging(value);
                    ReportPropertyChanging("WorkflowId");
                    _WorkflowId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("WorkflowId");
                    OnWorkflowIdChanged();
                }
            }
        }
        private global::System.String _WorkflowId;
        partial void OnWorkflowIdChanging(global::System.String value);
        partial void OnWorkflowIdChanged();

        /// <summary>
        /// Optional string, independent of WorkflowId.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String WorkflowName
        {
            get
            {
                return _WorkflowName;
            }
            set
            {
                if (_WorkflowName != value)
                {
                    OnWorkflowNameChanging(value);
                    ReportPropertyChanging("WorkflowName");
                    _WorkflowName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("WorkflowName");
                    OnWorkflowNameChanged();
                }
            }
        }
        private global::System.String _WorkflowName;
        partial void OnWorkflowNameChanging(global::System.String value);
        partial void OnWorkflowNameChanged();

        /// <summary>
        /// String identifier, while SubCustomerId below is a nullable Int32. The two are stored
        /// separately and no code here relates them.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                if (_MasterCustomerId != value)
                {
                    OnMasterCustomerIdChanging(value);
                    ReportPropertyChanging("MasterCustomerId");
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                    OnMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _MasterCustomerId;
        partial void OnMasterCustomerIdChanging(global::System.String value);
        partial void OnMasterCustomerIdChanged();

        /// <summary>
        /// Nullable Int32. Going from 0 to null counts as a change, because lifted != treats null
        /// as different from 0.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                if (_SubCustomerId != value)
                {
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _SubCustomerId;
        partial void OnSubCustomerIdChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnSubCustomerIdChanged();

        /// <summary>
        /// Optional string with no length or code-list check here.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String PreferredCurrencyCode
        {
            get
            {
                return _PreferredCurrencyCode;
            }
            set
            {
                if (_PreferredCurrencyCode != value)
                {
                    OnPreferredCurrencyCodeChanging(value);
                    ReportPropertyChanging("PreferredCurrencyCode");
                    _PreferredCurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PreferredCurrencyCode");
                    OnPreferredCurrencyCodeChanged();
                }
            }
        }
        private global::System.String _PreferredCurrencyCode;
        partial void OnPreferredCurrencyCodeChanging(global::System.String value);
        partial void OnPreferredCurrencyCodeChanged();

        /// <summary>
        /// Optional string. Null is accepted, so an entity can carry both this and
        /// MasterCustomerId, or neither.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String AnonymousUserId
        {
            get
            {
                return _AnonymousUserId;
            }
            set
            {
                if (_AnonymousUserId != value)
                {
                    OnAnonymousUserIdChanging(value);
                    ReportPropertyChanging("AnonymousUserId");
                    _AnonymousUserId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AnonymousUserId");
                    OnAnonymousUserIdChanged();
                }
            }
        }
        private global::System.String _AnonymousUserId;
        partial void OnAnonymousUserIdChanging(global::System.String value);
        partial void OnAnonymousUserIdChanged();

        /// <summary>
        /// Optional string. Nothing fills it automatically; it changes only when assigned.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String AddedOrModifiedBy
        {
            get
            {
                return _AddedOrModifiedBy;
            }
            set
            {
                if (_AddedOrModifiedBy != value)
                {
                    OnAddedOrModifiedByChanging(value);
                    ReportPropertyChanging("AddedOrModifiedBy");
                    _AddedOrModifiedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedOrModifiedBy");
                    OnAddedOrModifiedByChanged();
                }
            }
        }
        private global::System.String _AddedOrModifiedBy;
        partial void OnAddedOrModifiedByChanging(global::System.String value);
        partial void OnAddedOrModifiedByChanged();

        /// <summary>
        /// Optional string, separate from MeetingRegistrationOrderLineNumber, which is numeric.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String OrderNumber
        {
            get
            {
                return _OrderNumber;
            }
            set
            {
                if (_OrderNumber != value)
                {
                    OnOrderNumberChanging(value);
                    ReportPropertyChanging("OrderNumber");
                    _OrderNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderNumber");
                    OnOrderNumberChanged();
                }
            }
        }
        private global::System.String _OrderNumber;
        partial void OnOrderNumberChanging(global::System.String value);
        partial void OnOrderNumberChanged();

        /// <summary>
        /// Nullable Int32 with no range check, so zero and negative numbers are stored as given.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> MeetingRegistrationOrderLineNumber
        {
            get
            {
                return _MeetingRegistrationOrderLineNumber;
            }
            set
            {
                if (_MeetingRegistrationOrderLineNumber != value)
                {
                    OnMeetingRegistrationOrderLineNumberChanging(value);
                    ReportPropertyChanging("MeetingRegistrationOrderLineNumber");
                    _MeetingRegistrationOrderLineNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingRegistrationOrderLineNumber");
                    OnMeetingRegistrationOrderLineNumberChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _MeetingRegistrationOrderLineNumber;
        partial void OnMeetingRegistrationOrderLineNumberChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnMeetingRegistrationOrderLineNumberChanged();

        /// <summary>
        /// Optional string, independent of WorkflowId even though both hold workflow identifiers.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String QuestionnaireWorkflowId
        {
            get
            {
                return _QuestionnaireWorkflowId;
            }
            set
            {
                if (_QuestionnaireWorkflowId != value)
                {
                    OnQuestionnaireWorkflowIdChanging(value);
                    ReportPropertyChanging("QuestionnaireWorkflowId");
                    _QuestionnaireWorkflowId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("QuestionnaireWorkflowId");
                    OnQuestionnaireWorkflowIdChanged();
                }
            }
        }
        private global::System.String _QuestionnaireWorkflowId;
        partial void OnQuestionnaireWorkflowIdChanging(global::System.String value);
        partial void OnQuestionnaireWorkflowIdChanged();

        /// <summary>
        /// Nullable Int64. Setting it to 0 on a fresh entity still fires the sequence, because 0
        /// differs from the initial null.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> CartItemId
        {
            get
            {
                return _CartItemId;
            }
            set
            {
                if (_CartItemId != value)
                {
                    OnCartItemIdChanging(value);
                    ReportPropertyChanging("CartItemId");
                    _CartItemId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CartItemId");
                    OnCartItemIdChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _CartItemId;
        partial void OnCartItemIdChanging(global::System.Nullable<global::System.Int64> value);
        partial void OnCartItemIdChanged();

        #endregion

        #region Navigation Properties

        /// <summary>
        /// Collection navigation over the MtgProductList relationship to CartItemProduct. XmlArray
        /// and XmlArrayItem make XmlSerializer wrap the items in an MtgProductList element, with
        /// one CartItemProduct element per item. Unlike YourMeetingRates, this property has no
        /// XmlIgnore, so XML output includes it.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MeetingRegistrationInputMtgProductListToCartItemProduct", "CartItemProduct")]
        [global::System.Xml.Serialization.XmlArray("MtgProductList")]
        [global::System.Xml.Serialization.XmlArrayItem(ElementName = "CartItemProduct", Type=typeof(CartItemProduct))]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<CartItemProduct> MtgProductList
        {
            get
            {
                // GetRelatedCollection returns the EntityCollection for this relationship, which
                // has zero items when nothing is related or loaded.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CartItemProduct>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MeetingRegistrationInputMtgProductListToCartItemProduct", "CartItemProduct");
            }
            set
            {
                // A null value is ignored and leaves the current collection as it is. A non-null
                // one is handed to InitializeRelatedCollection, which is how a collection rebuilt
                // outside a context is attached.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CartItemProduct>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MeetingRegistrationInputMtgProductListToCartItemProduct", "CartItemProduct", value);
                }
            }
        }

        /// <summary>
        /// A second relationship to the same CartItemProduct type, named differently from
        /// MtgProductList. Adding a product to one collection does not place it in the other,
        /// because each is tied to its own relationship name.
        /// </summary>
        [global::System.Xml.Serialization.XmlArray("MtgRelatedProductList")]
        [global::System.Xml.Serialization.XmlArrayItem(ElementName = "CartItemProduct", Type=typeof(CartItemProduct))]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MeetingRegistrationInputMtgRelatedProductListToCartItemProduct", "CartItemProduct")]
        public global::System.Data.Objects.DataClasses.EntityCollection<CartItemProduct> MtgRelatedProductList
        {
            get
            {
                // The relationship name here must match the one in the attribute above. Reusing
                // the MtgProductList name would make both properties show the same collection.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CartItemProduct>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MeetingRegistrationInputMtgRelatedProductListToCartItemProduct", "CartItemProduct");
            }
            set
            {
                // Same null handling as MtgProductList: null keeps the existing collection.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CartItemProduct>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MeetingRegistrationInputMtgRelatedProductListToCartItemProduct", "CartItemProduct", value);
                }
            }
        }
        #endregion

    }
    
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference = true)]
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MeetingRegistrationOutput")]
    public partial class MeetingRegistrationOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MeetingRegistrationOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Result">Initial value of the Result property.</param>
        /// <param name="Message">Initial value of the Message property.</param>
        /// <param name="ShoppingCartItemId">Initial value of the ShoppingCartItemId property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static MeetingRegistrationOutput CreateMeetingRegistrationOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean Result, global::System.String Message, global::System.Int64 ShoppingCartItemId, global::System.Boolean operationResult)
        {
            // Result and operationResult are both passed as non-nullable Boolean, so an entity
            // built here always has a definite value in each, and ShoppingCartItemId always has a
            // number.
            MeetingRegistrationOutput meetingRegistrationOutput = new MeetingRegistrationOutput();
            meetingRegistrationOutput.InternalKey = InternalKey;
            meetingRegistrationOutput.NavigationKey = NavigationKey;
            meetingRegistrationOutput.Result = Result;
            meetingRegistrationOutput.Message = Message;
            meetingRegistrationOutput.ShoppingCartItemId = ShoppingCartItemId;
            meetingRegistrationOutput.operationResult = operationResult;
            return meetingRegistrationOutput;
        }

        #endregion

        #region Primitive Properties
        
        /// <summary>
        /// Key of the output entity, with the same rules as the other InternalKey properties:
        /// non-null, and fixed once tracked outside the Added state.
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
                // Ordinal guard, as in the other key setters.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // false rejects null whenever it replaces a stored key.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();

        /// <summary>
        /// Optional string. It accepts null through the true passed to SetValidValue.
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
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();

        /// <summary>
        /// Three-state flag. It is stored apart from operationResult, and no code here keeps the
        /// two in agreement.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> Result
        {
            get
            {
                return _Result;
            }
            set
            {
                // A change from null to true or false counts as a change, while false to false
                // does nothing.
                if (_Result != value)
                {
                    OnResultChanging(value);
                    ReportPropertyChanging("Result");
                    _Result = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Result");
                    OnResultChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _Result;
        partial void OnResultChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnResultChanged();

        /// <summary>
        /// Optional string. An empty string and null are different values, so switching between
        /// them runs the full change sequence.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Message
        {
            get
            {
                return _Message;
            }
            set
            {
                if (_Message != value)
                {
                    OnMessageChanging(value);
                    ReportPropertyChanging("Message");
                    _Message = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Message");
                    OnMessageChanged();
                }
            }
        }
        private global::System.String _Message;
        partial void OnMessageChanging(global::System.String value);
        partial void OnMessageChanged();

        /// <summary>
        /// Nullable Int64, the same width as CartItemId on the input type. No code here copies one
        /// into the other.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> ShoppingCartItemId
        {
            get
            {
                return _ShoppingCartItemId;
            }
            set
            {
                if (_ShoppingCartItemId != value)
                {
                    OnShoppingCartItemIdChanging(value);
                    ReportPropertyChanging("ShoppingCartItemId");
                    // The Nullable overload stores null without error.
                    _ShoppingCartItemId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShoppingCartItemId");
                    OnShoppingCartItemIdChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _ShoppingCartItemId;
        partial void OnShoppingCartItemIdChanging(global::System.Nullable<global::System.Int64> value);
        partial void OnShoppingCartItemIdChanged();

        /// <summary>
        /// The lowercase name is used as is in the notification string and the hook names, so any
        /// rename must change all of them together with the model.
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
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    // Stored independently of Result. Setting one never changes the other.
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        /// <summary>
        /// Backing field. It starts null until set through the property or the factory.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

        #endregion

    }

    #endregion

}
