/*
 * Gathers the request for updating customer relationships as an Entity Framework entity keyed by
 * InternalKey. It carries the source master/sub pair and the related pair, plus relationship type,
 * code, reciprocal code and begin date. It also holds organization and unit ids, flags for ending
 * a relationship and for allowing multiple key census contacts, and a separate master/sub pair
 * named for the relationship to end. The factory pushes all sixteen values through the setters,
 * each acting only on a change. Nothing in the class checks that the fields agree with each other.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel {
    using Milerel.DataServices.Common.Interfaces;
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    
    /// <summary>
    /// Clarify Master Customer Relationship input type for DS
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="OBNORAUpdateCustomerRelationshipsInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class OBNORAUpdateCustomerRelationshipsInput : BusinessEntity {
        /// <summary>
        /// Create a new OBNORAUpdateCustomerRelationshipsInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="RelationshipType">Initial value of the RelationshipType property.</param>
        /// <param name="RelationshipCode">Initial value of the RelationshipCode property.</param>
        /// <param name="RelatedMasterCustomerId">Initial value of the RelatedMasterCustomerId property.</param>
        /// <param name="RelatedSubCustomerId">Initial value of the RelatedSubCustomerId property.</param>
        /// <param name="ReciprocalCode">Initial value of the ReciprocalCode property.</param>
        /// <param name="RelationshipBeginDate">Initial value of the RelationshipBeginDate property.</param>
        /// <param name="OrganizationId">Initial value of the OrganizationId property.</param>
        /// <param name="OrganizationUnitId">Initial value of the OrganizationUnitId property.</param>
        /// <param name="EndRelationShip">Initial value of the EndRelationShip property.</param>
        /// <param name="AllowMultipleKeyCensusContactFlag">Initial value of the AllowMultipleKeyCensusContactFlag property.</param>
        /// <param name="MasterCustomerIdToEndRelationship">Initial value of the MasterCustomerIdToEndRelationship property.</param>
        /// <param name="SubCustomerIdToEndRelationship">Initial value of the SubCustomerIdToEndRelationship property.</param>
        public static OBNORAUpdateCustomerRelationshipsInput CreateOBNORAUpdateCustomerRelationshipsInput(string InternalKey, string NavigationKey, string MasterCustomerId, short SubCustomerId, string RelationshipType, string RelationshipCode, string RelatedMasterCustomerId, short RelatedSubCustomerId, string ReciprocalCode, System.DateTime RelationshipBeginDate, string OrganizationId, string OrganizationUnitId, bool EndRelationShip, bool AllowMultipleKeyCensusContactFlag, string MasterCustomerIdToEndRelationship, short SubCustomerIdToEndRelationship) {
            // Every field starts null, including the key, so each setter call below compares
            // against null.
            OBNORAUpdateCustomerRelationshipsInput obnoRaUpdateCustomerRelationshipsInput = new OBNORAUpdateCustomerRelationshipsInput();
            // A null InternalKey equals the null default, so its setter returns without calling
            // SetValidValue and the non-null rule is not enforced here. Only a later change from a
            // real key to null is rejected.
            obnoRaUpdateCustomerRelationshipsInput.InternalKey = InternalKey;
            obnoRaUpdateCustomerRelationshipsInput.NavigationKey = NavigationKey;
            obnoRaUpdateCustomerRelationshipsInput.MasterCustomerId = MasterCustomerId;
            // The short converts to Nullable<short>, so 0 is stored and reported like any other
            // value.
            obnoRaUpdateCustomerRelationshipsInput.SubCustomerId = SubCustomerId;
            obnoRaUpdateCustomerRelationshipsInput.RelationshipType = RelationshipType;
            obnoRaUpdateCustomerRelationshipsInput.RelationshipCode = RelationshipCode;
            obnoRaUpdateCustomerRelationshipsInput.RelatedMasterCustomerId = RelatedMasterCustomerId;
            // Same conversion as SubCustomerId: the related sub id is never null after the
            // factory.
            obnoRaUpdateCustomerRelationshipsInput.RelatedSubCustomerId = RelatedSubCustomerId;
            obnoRaUpdateCustomerRelationshipsInput.ReciprocalCode = ReciprocalCode;
            // The begin date is a non-nullable DateTime here, so the factory always fills it, even
            // with DateTime.MinValue.
            obnoRaUpdateCustomerRelationshipsInput.RelationshipBeginDate = RelationshipBeginDate;
            obnoRaUpdateCustomerRelationshipsInput.OrganizationId = OrganizationId;
            obnoRaUpdateCustomerRelationshipsInput.OrganizationUnitId = OrganizationUnitId;
            // Both flags arrive as plain bools. Even false differs from the null default, so after
            // the factory both flags hold a value and their Value can be read without a HasValue
            // check.
            obnoRaUpdateCustomerRelationshipsInput.EndRelationShip = EndRelationShip;
            obnoRaUpdateCustomerRelationshipsInput.AllowMultipleKeyCensusContactFlag = AllowMultipleKeyCensusContactFlag;
            // The pair named for ending a relationship is stored whatever EndRelationShip holds,
            // and the class does not link the two.
            obnoRaUpdateCustomerRelationshipsInput.MasterCustomerIdToEndRelationship = MasterCustomerIdToEndRelationship;
            // Last assignment; the object is returned with every field set through its setter, in
            // parameter order.
            obnoRaUpdateCustomerRelationshipsInput.SubCustomerIdToEndRelationship = SubCustomerIdToEndRelationship;
            return obnoRaUpdateCustomerRelationshipsInput;
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public string InternalKey {
            get {
                return this._InternalKey;
            }
            set {
                // Only a real difference triggers the notifications and the non-null validation
                // that follow.
                if ((this._InternalKey != value)) {
                    this.ReportPropertyChanging("InternalKey");
                    // The false argument makes SetValidValue throw on null. That happens after
                    // ReportPropertyChanging, so the field keeps its old value and no changed
                    // notification is raised.
                    this._InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        private string _InternalKey;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string NavigationKey {
            get {
                return this._NavigationKey;
            }
            set {
                if ((this._NavigationKey != value)) {
                    this.ReportPropertyChanging("NavigationKey");
                    // Accepts null; stored as given.
                    this._NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private string _NavigationKey;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string MasterCustomerId {
            get {
                return this._MasterCustomerId;
            }
            set {
                if ((this._MasterCustomerId != value)) {
                    this.ReportPropertyChanging("MasterCustomerId");
                    this._MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        private string _MasterCustomerId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<short> SubCustomerId {
            get {
                return this._SubCustomerId;
            }
            set {
                // Nullable<short> comparison: null against 1 differs and is stored, 1 against 1 is
                // skipped, and null against null is skipped.
                if ((this._SubCustomerId != value)) {
                    this.ReportPropertyChanging("SubCustomerId");
                    this._SubCustomerId = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        private Nullable<short> _SubCustomerId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string RelationshipType {
            get {
                return this._RelationshipType;
            }
            set {
                if ((this._RelationshipType != value)) {
                    this.ReportPropertyChanging("RelationshipType");
                    // Accepts null. Type, code and reciprocal code are each stored on their own.
                    this._RelationshipType = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("RelationshipType");
                }
            }
        }
        private string _RelationshipType;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string RelationshipCode {
            get {
                return this._RelationshipCode;
            }
            set {
                if ((this._RelationshipCode != value)) {
                    this.ReportPropertyChanging("RelationshipCode");
                    // Stored independently of RelationshipType and ReciprocalCode; no setter
                    // cross-checks them.
                    this._RelationshipCode = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("RelationshipCode");
                }
            }
        }
        private string _RelationshipCode;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string RelatedMasterCustomerId {
            get {
                return this._RelatedMasterCustomerId;
            }
            set {
                if ((this._RelatedMasterCustomerId != value)) {
                    this.ReportPropertyChanging("RelatedMasterCustomerId");
                    // Accepts null. Nothing here compares the related pair with the source pair.
                    this._RelatedMasterCustomerId = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("RelatedMasterCustomerId");
                }
            }
        }
        private string _RelatedMasterCustomerId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<short> RelatedSubCustomerId {
            get {
                return this._RelatedSubCustomerId;
            }
            set {
                if ((this._RelatedSubCustomerId != value)) {
                    this.ReportPropertyChanging("RelatedSubCustomerId");
                    // Range is that of short, -32768 to 32767. Values are stored as given, with no
                    // further range check in this class.
                    this._RelatedSubCustomerId = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("RelatedSubCustomerId");
                }
            }
        }
        private Nullable<short> _RelatedSubCustomerId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string ReciprocalCode {
            get {
                return this._ReciprocalCode;
            }
            set {
                if ((this._ReciprocalCode != value)) {
                    this.ReportPropertyChanging("ReciprocalCode");
                    // Accepts null and is stored without reference to RelationshipCode.
                    this._ReciprocalCode = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ReciprocalCode");
                }
            }
        }
        private string _ReciprocalCode;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<System.DateTime> RelationshipBeginDate {
            get {
                return this._RelationshipBeginDate;
            }
            set {
                // DateTime equality compares full tick counts, so a change in time of day alone is
                // reported.
                if ((this._RelationshipBeginDate != value)) {
                    this.ReportPropertyChanging("RelationshipBeginDate");
                    this._RelationshipBeginDate = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("RelationshipBeginDate");
                }
            }
        }
        private Nullable<System.DateTime> _RelationshipBeginDate;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string OrganizationId {
            get {
                return this._OrganizationId;
            }
            set {
                if ((this._OrganizationId != value)) {
                    this.ReportPropertyChanging("OrganizationId");
                    // Accepts null. The organization and unit ids are stored independently.
                    this._OrganizationId = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("OrganizationId");
                }
            }
        }
        private string _OrganizationId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string OrganizationUnitId {
            get {
                return this._OrganizationUnitId;
            }
            set {
                if ((this._OrganizationUnitId != value)) {
                    this.ReportPropertyChanging("OrganizationUnitId");
                    // Accepts null like OrganizationId.
                    this._OrganizationUnitId = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("OrganizationUnitId");
                }
            }
        }
        private string _OrganizationUnitId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<bool> EndRelationShip {
            get {
                return this._EndRelationShip;
            }
            set {
                // Three states: null, false and true. Moving from null to false counts as a change
                // and raises both notifications.
                if ((this._EndRelationShip != value)) {
                    this.ReportPropertyChanging("EndRelationShip");
                    this._EndRelationShip = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("EndRelationShip");
                }
            }
        }
        private Nullable<bool> _EndRelationShip;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<bool> AllowMultipleKeyCensusContactFlag {
            get {
                return this._AllowMultipleKeyCensusContactFlag;
            }
            set {
                // Same three-state rule as EndRelationShip. The flag is only stored here; this
                // class does not act on it.
                if ((this._AllowMultipleKeyCensusContactFlag != value)) {
                    this.ReportPropertyChanging("AllowMultipleKeyCensusContactFlag");
                    this._AllowMultipleKeyCensusContactFlag = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("AllowMultipleKeyCensusContactFlag");
                }
            }
        }
        private Nullable<bool> _AllowMultipleKeyCensusContactFlag;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string MasterCustomerIdToEndRelationship {
            get {
                return this._MasterCustomerIdToEndRelationship;
            }
            set {
                if ((this._MasterCustomerIdToEndRelationship != value)) {
                    this.ReportPropertyChanging("MasterCustomerIdToEndRelationship");
                    // Accepts null even when EndRelationShip is true, because no setter checks the
                    // two together.
                    this._MasterCustomerIdToEndRelationship = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("MasterCustomerIdToEndRelationship");
                }
            }
        }
        private string _MasterCustomerIdToEndRelationship;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<short> SubCustomerIdToEndRelationship {
            get {
                return this._SubCustomerIdToEndRelationship;
            }
            set {
                if ((this._SubCustomerIdToEndRelationship != value)) {
                    this.ReportPropertyChanging("SubCustomerIdToEndRelationship");
                    // Nullable<short>, so null and any short value are stored when they differ
                    // from the current value.
                    this._SubCustomerIdToEndRelationship = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SubCustomerIdToEndRelationship");
                }
            }
        }
        /// <summary>
        /// Backing field for SubCustomerIdToEndRelationship. Writing it directly bypasses the
        /// change notifications the setter raises.
        /// </summary>
        private Nullable<short> _SubCustomerIdToEndRelationship;
    }
}
