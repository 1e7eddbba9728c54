/*
 * Holds the request data for a membership order preview as an Entity Framework entity: a
 * caller-supplied key, navigation and session keys, customer identifiers, the membership product,
 * rate and currency codes, a chapter exclusion value and a related collection of sub-product
 * inputs. The static factory sets each scalar through its public setter, and every setter runs the
 * same sequence: an equality guard, ReportPropertyChanging, StructuralObject.SetValidValue and
 * ReportPropertyChanged. Sub-products are kept by the relationship manager, not in a field, and
 * the factory leaves them alone.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel {
    #region Contexts
    using System;
    using System.Data.EntityClient;
    using System.Data.Objects;
    using System.Data.Objects.DataClasses;
    using System.Linq;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    using Milerel.DataServices.Common.Interfaces;
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetMembershipOrderPreviewInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class GetMembershipOrderPreviewInput : BusinessEntity {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetMembershipOrderPreviewInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="SessionStateKey">Initial value of the SessionStateKey property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="MembershipProductId">Initial value of the MembershipProductId property.</param>
        /// <param name="RateStructure">Initial value of the RateStructure property.</param>
        /// <param name="RateCode">Initial value of the RateCode property.</param>
        /// <param name="CurrencyCode">Initial value of the CurrencyCode property.</param>
        /// <param name="ExcludedChaptersFromWebJoin">Initial value of the ExcludedChaptersFromWebJoin property.</param>
        public static GetMembershipOrderPreviewInput CreateGetMembershipOrderPreviewInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String SessionStateKey, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.Int64 MembershipProductId, global::System.String RateStructure, global::System.String RateCode, global::System.String CurrencyCode, global::System.String ExcludedChaptersFromWebJoin) {
            // New instance with every backing field null; a null InternalKey passed in therefore
            // equals the field, the setter skips its work, and the non-null rule is not checked
            // during construction.
            GetMembershipOrderPreviewInput getMembershipOrderPreviewInput = new GetMembershipOrderPreviewInput();
            getMembershipOrderPreviewInput.InternalKey = InternalKey;
            getMembershipOrderPreviewInput.NavigationKey = NavigationKey;
            getMembershipOrderPreviewInput.SessionStateKey = SessionStateKey;
            getMembershipOrderPreviewInput.MasterCustomerId = MasterCustomerId;
            // The Int32 and Int64 arguments convert implicitly to Nullable, so SubCustomerId and
            // MembershipProductId always hold a value after the factory; 0 is stored as 0, not as
            // null.
            getMembershipOrderPreviewInput.SubCustomerId = SubCustomerId;
            getMembershipOrderPreviewInput.MembershipProductId = MembershipProductId;
            getMembershipOrderPreviewInput.RateStructure = RateStructure;
            getMembershipOrderPreviewInput.RateCode = RateCode;
            // Passing null leaves CurrencyCode null, and as with any null argument on a fresh
            // instance no notification is raised because the field was already null.
            getMembershipOrderPreviewInput.CurrencyCode = CurrencyCode;
            getMembershipOrderPreviewInput.ExcludedChaptersFromWebJoin = ExcludedChaptersFromWebJoin;
            // SubProducts is not set; callers add sub-inputs through the collection after
            // creation.
            return getMembershipOrderPreviewInput;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// Guid allocated by callers so that they can relate their calls by
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey {
            get {
                return _InternalKey;
            }
            set {
                // String != compares contents, so reassigning the same key text raises no
                // notifications.
                if (_InternalKey != value) {
                    ReportPropertyChanging("InternalKey");
                    // The false argument makes SetValidValue reject null with a
                    // ConstraintException; InternalKey is the only property in this class declared
                    // non-nullable.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
        
        /// <summary>
        /// Navigation key from the UI for Telemetry purposes.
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
                    // Null is accepted here, so the navigation key can be cleared after being set.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        
        /// <summary>
        /// Unique to each transaction from the front end (Web or Wizard).  Used to attempt to eliminate duplicate add-to-cart calls
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SessionStateKey {
            get {
                return _SessionStateKey;
            }
            set {
                if (_SessionStateKey != value) {
                    ReportPropertyChanging("SessionStateKey");
                    // Only stores the key; this class does no duplicate detection, and an equal
                    // key assigned again raises no notifications.
                    _SessionStateKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SessionStateKey");
                }
            }
        }
        private global::System.String _SessionStateKey;
        
        /// <summary>
        /// Customer making the purchase
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String MasterCustomerId {
            get {
                return _MasterCustomerId;
            }
            set {
                if (_MasterCustomerId != value) {
                    ReportPropertyChanging("MasterCustomerId");
                    // Kept as a string, so identifiers compare by exact text, including case and
                    // leading zeros.
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        private global::System.String _MasterCustomerId;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> SubCustomerId {
            get {
                return _SubCustomerId;
            }
            set {
                // Compared as Nullable<int>: moving from null to 0 counts as a change, from 0 to 0
                // does not.
                if (_SubCustomerId != value) {
                    ReportPropertyChanging("SubCustomerId");
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        private Nullable<global::System.Int32> _SubCustomerId;
        
        /// <summary>
        /// Link to the Product Catalog.  Can call ValidateProducts to get this (EntityID_pk)
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> MembershipProductId {
            get {
                return _MembershipProductId;
            }
            set {
                if (_MembershipProductId != value) {
                    ReportPropertyChanging("MembershipProductId");
                    // Int64 identifier stored through the pass-through Nullable overload with no
                    // range or existence check.
                    _MembershipProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MembershipProductId");
                }
            }
        }
        private Nullable<global::System.Int64> _MembershipProductId;
        
        /// <summary>
        /// Pricing Rate Structure.  Backend can determine
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String RateStructure {
            get {
                return _RateStructure;
            }
            set {
                if (_RateStructure != value) {
                    ReportPropertyChanging("RateStructure");
                    // Stored independently of RateCode; no check ties the two together.
                    _RateStructure = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateStructure");
                }
            }
        }
        private global::System.String _RateStructure;
        
        /// <summary>
        /// Pricing Rate Code.  Backend can override
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String RateCode {
            get {
                return _RateCode;
            }
            set {
                if (_RateCode != value) {
                    ReportPropertyChanging("RateCode");
                    // Null allowed, so a rate code can be left unset or cleared.
                    _RateCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateCode");
                }
            }
        }
        private global::System.String _RateCode;
        
        /// <summary>
        /// Currency Code.  If null then backend will lookup the customer's currency code (CustomerCurrency store proc)
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CurrencyCode {
            get {
                return _CurrencyCode;
            }
            set {
                if (_CurrencyCode != value) {
                    ReportPropertyChanging("CurrencyCode");
                    // The true flag keeps null valid, so the setter accepts clearing the currency
                    // code.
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
        public global::System.String ExcludedChaptersFromWebJoin {
            get {
                return _ExcludedChaptersFromWebJoin;
            }
            set {
                if (_ExcludedChaptersFromWebJoin != value) {
                    ReportPropertyChanging("ExcludedChaptersFromWebJoin");
                    // Kept as one string; any list structure inside it is not parsed here.
                    _ExcludedChaptersFromWebJoin = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ExcludedChaptersFromWebJoin");
                }
            }
        }
        private global::System.String _ExcludedChaptersFromWebJoin;

        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("SubProducts")]
        [XmlArrayItem(ElementName="GetMembershipOrderPreviewSubInput", Type=typeof(GetMembershipOrderPreviewSubInput))]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMembershipOrderPreviewInputSubProductsToGetMembershipOrderPreviewSubInput", "GetMembershipOrderPreviewSubInput")]
        public EntityCollection<GetMembershipOrderPreviewSubInput> SubProducts {
            get {
                // Reads the collection by full relationship name and target role name; both
                // strings must match the navigation attribute above or the lookup fails.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<GetMembershipOrderPreviewSubInput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMembershipOrderPreviewInputSubProductsToGetMembershipOrderPreviewSubInput", "GetMembershipOrderPreviewSubInput");
            }
            set {
                // Null is ignored, so assigning null cannot detach the existing sub-products; a
                // non-null collection is attached under the same relationship and role.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<GetMembershipOrderPreviewSubInput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMembershipOrderPreviewInputSubProductsToGetMembershipOrderPreviewSubInput", "GetMembershipOrderPreviewSubInput", value);
                }
            }
        }

        #endregion

    }

    #endregion
}
