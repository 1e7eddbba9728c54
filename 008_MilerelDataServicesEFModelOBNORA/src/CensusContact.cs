/*
 * Defines an Entity Framework entity type whose scalar columns are mapped through
 * EdmScalarPropertyAttribute and whose single navigation property links each row to an
 * OBNORAGetCensusContactsOutput parent. Callers build an instance with the static factory, which
 * sends every argument through the public setters, so the same compare, notify and validate path
 * runs as for any later edit. Each setter does nothing when the new value equals the stored one.
 * Otherwise it writes the field between a ReportPropertyChanging and a ReportPropertyChanged call
 * that carry the property's name. The parent link is held by the relationship manager rather than
 * a field, and both navigation members read and write that one relationship.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel {
    /// <summary>
    /// IsReference=true makes the DataContractSerializer keep object identity, so an entity reached
    /// twice, for example down to the parent and back again, is written once and then referenced
    /// instead of looping. The EdmEntityType attribute names the conceptual-model type this class
    /// is bound to, and the namespace and name given here must match that model.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CensusContact")]
    [global::System.Serializable()]
    public class CensusContact : global::Milerel.DataServices.Common.Interfaces.BusinessEntity {
        #region Factory Method
        /// <summary>
        /// Create a new CensusContact object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="customerSegmentControlId">Initial value of the CustomerSegmentControlId property.</param>
        /// <param name="segmentRuleCode">Initial value of the SegmentRuleCode property.</param>
        /// <param name="segmentQualifier1">Initial value of the SegmentQualifier1 property.</param>
        /// <param name="segmentQualifier2">Initial value of the SegmentQualifier2 property.</param>
        /// <param name="segmentDescription">Initial value of the SegmentDescription property.</param>
        /// <param name="companyMasterCustomerId">Initial value of the CompanyMasterCustomerId property.</param>
        /// <param name="companySubCustomerId">Initial value of the CompanySubCustomerId property.</param>
        /// <param name="companyLabelName">Initial value of the CompanyLabelName property.</param>
        /// <param name="readOnlyFlag">Initial value of the ReadOnlyFlag property.</param>
        /// <param name="canAddMemberFlag">Initial value of the CanAddMemberFlag property.</param>
        /// <param name="canRemoveMemberFlag">Initial value of the CanRemoveMemberFlag property.</param>
        /// <param name="canPlaceOrderFlag">Initial value of the CanPlaceOrderFlag property.</param>
        /// <param name="canEditSegmentOwnerFlag">Initial value of the CanEditSegmentOwnerFlag property.</param>
        /// <param name="canAssignGroupManagerFlag">Initial value of the CanAssignGroupManagerFlag property.</param>
        /// <param name="managerMasterCustomerId">Initial value of the ManagerMasterCustomerId property.</param>
        /// <param name="managerSubCustomerId">Initial value of the ManagerSubCustomerId property.</param>
        public static CensusContact CreateCensusContact(global::System.String internalKey, global::System.String navigationKey, global::System.Int32 customerSegmentControlId, global::System.String segmentRuleCode, global::System.String segmentQualifier1, global::System.String segmentQualifier2, global::System.String segmentDescription, global::System.String companyMasterCustomerId, global::System.Int16 companySubCustomerId, global::System.String companyLabelName, global::System.Boolean readOnlyFlag, global::System.Boolean canAddMemberFlag, global::System.Boolean canRemoveMemberFlag, global::System.Boolean canPlaceOrderFlag, global::System.Boolean canEditSegmentOwnerFlag, global::System.Boolean canAssignGroupManagerFlag, global::System.String managerMasterCustomerId, global::System.Int16 managerSubCustomerId) {
            // The new instance starts with every field at its default, which is null for the
            // strings and the nullable values, and is then filled one property at a time through
            // the setters, so each assignment raises the change notifications. The Int32, Int16
            // and Boolean parameters convert implicitly to the Nullable properties, so this
            // factory can never leave those columns null; only a later assignment through a
            // property can clear them.
            CensusContact censusContact = new CensusContact();
            // This runs first and is the only assignment here that rejects null, because
            // InternalKey is validated as non-nullable. So CreateCensusContact(null, ...) throws
            // at this point, before any other property has been set.
            censusContact.InternalKey = internalKey;
            // NavigationKey and the other string arguments may be null, since their setters
            // validate with nullability allowed and store null as given.
            censusContact.NavigationKey = navigationKey;
            censusContact.CustomerSegmentControlId = customerSegmentControlId;
            censusContact.SegmentRuleCode = segmentRuleCode;
            censusContact.SegmentQualifier1 = segmentQualifier1;
            censusContact.SegmentQualifier2 = segmentQualifier2;
            censusContact.SegmentDescription = segmentDescription;
            censusContact.CompanyMasterCustomerId = companyMasterCustomerId;
            // For example, a companySubCustomerId of 5 becomes a Nullable<Int16> holding 5. The
            // setter compares it with the initial null, finds them different and stores it.
            censusContact.CompanySubCustomerId = companySubCustomerId;
            censusContact.CompanyLabelName = companyLabelName;
            // Each Boolean is stored even when it is false, because false differs from the field's
            // initial null and so passes the unchanged-value check. After the factory returns,
            // every flag is true or false and none is null.
            censusContact.ReadOnlyFlag = readOnlyFlag;
            censusContact.CanAddMemberFlag = canAddMemberFlag;
            censusContact.CanRemoveMemberFlag = canRemoveMemberFlag;
            censusContact.CanPlaceOrderFlag = canPlaceOrderFlag;
            censusContact.CanEditSegmentOwnerFlag = canEditSegmentOwnerFlag;
            censusContact.CanAssignGroupManagerFlag = canAssignGroupManagerFlag;
            censusContact.ManagerMasterCustomerId = managerMasterCustomerId;
            censusContact.ManagerSubCustomerId = managerSubCustomerId;
            // The entity is returned without being added to any context or object set.
            return censusContact;
        }
        #endregion
        #region Primitive Properties
        /// <summary>
        /// The field is null right after construction until the setter runs, and every write in
        /// this class goes through that setter, which refuses null.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// EntityKeyProperty=true makes this the entity's key in the model. IsNullable=false
        /// matches the false passed to SetValidValue below, so the two have to be kept in step.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String InternalKey {
            get {
                return _InternalKey;
            }
            set {
                // String != compares contents, not references. Assigning an equal string built
                // elsewhere therefore raises no notifications and leaves the field untouched.
                if (_InternalKey != value) {
                    // The notification runs before the write, so a listener called here still
                    // reads the old value through the getter.
                    ReportPropertyChanging("InternalKey");
                    // SetValidValue with isNullable false throws for null. By then
                    // ReportPropertyChanging has already been raised, but the field keeps its
                    // previous value because the assignment never completes.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    // This is raised only after the new value is stored, so a listener that reads
                    // InternalKey here gets the new key.
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Unlike InternalKey, this is not part of the key and is nullable in the model, matching
        /// the true passed to SetValidValue in its setter.
        /// </summary>
        private global::System.String _NavigationKey;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String NavigationKey {
            get {
                return _NavigationKey;
            }
            set {
                if (_NavigationKey != value) {
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        /// <summary>
        /// The property is nullable even though the factory takes a plain Int32, so null can be
        /// reached only by assigning through the property after creation.
        /// </summary>
        private global::System.Nullable<global::System.Int32> _CustomerSegmentControlId;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> CustomerSegmentControlId {
            get {
                return _CustomerSegmentControlId;
            }
            set {
                // The != here is the lifted operator on Nullable<Int32>. Null against null counts
                // as equal and skips the notifications, while null against 0 counts as different,
                // so a change from no value to 0 is reported.
                if (_CustomerSegmentControlId != value) {
                    ReportPropertyChanging("CustomerSegmentControlId");
                    // The Nullable overload of SetValidValue takes no nullability flag and passes
                    // the value through, so null is accepted.
                    _CustomerSegmentControlId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CustomerSegmentControlId");
                }
            }
        }
        /// <summary>
        /// SegmentRuleCode follows the same nullable-string pattern as NavigationKey: check for a
        /// change, notify, store with null allowed, then notify again.
        /// </summary>
        private global::System.String _SegmentRuleCode;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SegmentRuleCode {
            get {
                return _SegmentRuleCode;
            }
            set {
                if (_SegmentRuleCode != value) {
                    ReportPropertyChanging("SegmentRuleCode");
                    _SegmentRuleCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentRuleCode");
                }
            }
        }
        /// <summary>
        /// SegmentQualifier1 and SegmentQualifier2 are separate columns. Setting one raises
        /// notifications only under its own name and leaves the other as it was.
        /// </summary>
        private global::System.String _SegmentQualifier1;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SegmentQualifier1 {
            get {
                return _SegmentQualifier1;
            }
            set {
                if (_SegmentQualifier1 != value) {
                    ReportPropertyChanging("SegmentQualifier1");
                    _SegmentQualifier1 = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentQualifier1");
                }
            }
        }
        private global::System.String _SegmentQualifier2;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SegmentQualifier2 {
            get {
                return _SegmentQualifier2;
            }
            set {
                if (_SegmentQualifier2 != value) {
                    ReportPropertyChanging("SegmentQualifier2");
                    _SegmentQualifier2 = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentQualifier2");
                }
            }
        }
        private global::System.String _SegmentDescription;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SegmentDescription {
            get {
                return _SegmentDescription;
            }
            set {
                if (_SegmentDescription != value) {
                    // The string passed to both notification calls identifies which property
                    // changed, so it has to stay equal to the property name if either one is
                    // renamed.
                    ReportPropertyChanging("SegmentDescription");
                    _SegmentDescription = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentDescription");
                }
            }
        }
        /// <summary>
        /// CompanyMasterCustomerId is a string and CompanySubCustomerId a Nullable&lt;Int16&gt;.
        /// They are stored and reported separately, so a caller that changes both triggers two
        /// changing/changed pairs.
        /// </summary>
        private global::System.String _CompanyMasterCustomerId;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CompanyMasterCustomerId {
            get {
                return _CompanyMasterCustomerId;
            }
            set {
                if (_CompanyMasterCustomerId != value) {
                    ReportPropertyChanging("CompanyMasterCustomerId");
                    _CompanyMasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CompanyMasterCustomerId");
                }
            }
        }
        private global::System.Nullable<global::System.Int16> _CompanySubCustomerId;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int16> CompanySubCustomerId {
            get {
                return _CompanySubCustomerId;
            }
            set {
                // An Int16 holds -32768 to 32767, and there is no implicit narrowing into it, so a
                // wider integer has to be cast by the caller before it is assigned here.
                if (_CompanySubCustomerId != value) {
                    ReportPropertyChanging("CompanySubCustomerId");
                    _CompanySubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CompanySubCustomerId");
                }
            }
        }
        private global::System.String _CompanyLabelName;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CompanyLabelName {
            get {
                return _CompanyLabelName;
            }
            set {
                if (_CompanyLabelName != value) {
                    ReportPropertyChanging("CompanyLabelName");
                    _CompanyLabelName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CompanyLabelName");
                }
            }
        }
        /// <summary>
        /// The field holds true, false or null. Null can be reached only by an assignment after the
        /// factory, because the factory passes a plain Boolean.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _ReadOnlyFlag;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> ReadOnlyFlag {
            get {
                return _ReadOnlyFlag;
            }
            set {
                // With the lifted comparison, setting null over false, or false over null, counts
                // as a change and is reported.
                if (_ReadOnlyFlag != value) {
                    ReportPropertyChanging("ReadOnlyFlag");
                    _ReadOnlyFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ReadOnlyFlag");
                }
            }
        }
        /// <summary>
        /// CanAddMemberFlag and the flags after it follow the same three-state pattern as
        /// ReadOnlyFlag. Nothing in this class ties one flag to another, so setting ReadOnlyFlag to
        /// true leaves the Can flags unchanged.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _CanAddMemberFlag;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> CanAddMemberFlag {
            get {
                return _CanAddMemberFlag;
            }
            set {
                if (_CanAddMemberFlag != value) {
                    ReportPropertyChanging("CanAddMemberFlag");
                    _CanAddMemberFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CanAddMemberFlag");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _CanRemoveMemberFlag;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> CanRemoveMemberFlag {
            get {
                return _CanRemoveMemberFlag;
            }
            set {
                if (_CanRemoveMemberFlag != value) {
                    ReportPropertyChanging("CanRemoveMemberFlag");
                    _CanRemoveMemberFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CanRemoveMemberFlag");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _CanPlaceOrderFlag;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> CanPlaceOrderFlag {
            get {
                return _CanPlaceOrderFlag;
            }
            set {
                if (_CanPlaceOrderFlag != value) {
                    ReportPropertyChanging("CanPlaceOrderFlag");
                    _CanPlaceOrderFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CanPlaceOrderFlag");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _CanEditSegmentOwnerFlag;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> CanEditSegmentOwnerFlag {
            get {
                return _CanEditSegmentOwnerFlag;
            }
            set {
                if (_CanEditSegmentOwnerFlag != value) {
                    ReportPropertyChanging("CanEditSegmentOwnerFlag");
                    _CanEditSegmentOwnerFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CanEditSegmentOwnerFlag");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _CanAssignGroupManagerFlag;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> CanAssignGroupManagerFlag {
            get {
                return _CanAssignGroupManagerFlag;
            }
            set {
                if (_CanAssignGroupManagerFlag != value) {
                    ReportPropertyChanging("CanAssignGroupManagerFlag");
                    _CanAssignGroupManagerFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CanAssignGroupManagerFlag");
                }
            }
        }
        /// <summary>
        /// ManagerMasterCustomerId and ManagerSubCustomerId have the same types as the Company
        /// pair, a string plus a Nullable&lt;Int16&gt;, and are set independently of it.
        /// </summary>
        private global::System.String _ManagerMasterCustomerId;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ManagerMasterCustomerId {
            get {
                return _ManagerMasterCustomerId;
            }
            set {
                if (_ManagerMasterCustomerId != value) {
                    ReportPropertyChanging("ManagerMasterCustomerId");
                    _ManagerMasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ManagerMasterCustomerId");
                }
            }
        }
        private global::System.Nullable<global::System.Int16> _ManagerSubCustomerId;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int16> ManagerSubCustomerId {
            get {
                return _ManagerSubCustomerId;
            }
            set {
                if (_ManagerSubCustomerId != value) {
                    ReportPropertyChanging("ManagerSubCustomerId");
                    _ManagerSubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ManagerSubCustomerId");
                }
            }
        }
        #endregion
        #region Navigation Properties
        /// <summary>
        /// XmlIgnore and SoapIgnore stop XmlSerializer and SOAP serialization from walking up to
        /// the parent. DataMember still includes the property for the DataContractSerializer, which
        /// depends on IsReference on the class to handle the link back. The relationship attribute
        /// names the association and the role at the far end, and the getter and setter below must
        /// repeat those exactly.
        /// </summary>
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "OBNORAGetCensusContactsOutputCensusContactsToCensusContact", "OBNORAGetCensusContactsOutput")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::Milerel.DataServices.EF.Model.OBNORA.DataModel.OBNORAGetCensusContactsOutput CensusContacts {
            get {
                // The two string literals join into one relationship name equal to the one on the
                // attribute above; the split only spans lines. Value is the parent entity held by
                // that reference, or null when the reference holds none.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)(this)).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.OBNORAGetCensusContactsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.OBNORAGetCensusContactsOutputCensusContac" +
                        "tsToCensusContact", "OBNORAGetCensusContactsOutput").Value;
            }
            // Assigning here sets the same reference's Value, so the parent changes as seen
            // through both CensusContacts and CensusContactsReference. Assigning null clears the
            // link.
            set {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)(this)).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.OBNORAGetCensusContactsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.OBNORAGetCensusContactsOutputCensusContac" +
                        "tsToCensusContact", "OBNORAGetCensusContactsOutput").Value = value;
            }
        }
        /// <summary>
        /// Browsable(false) hides this member from designers and property grids. It exposes the
        /// EntityReference itself, a handle for inspecting or loading the parent link rather than
        /// only its value.
        /// </summary>
        [global::System.ComponentModel.BrowsableAttribute(false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.OBNORAGetCensusContactsOutput> CensusContactsReference {
            get {
                // This returns the reference for the same relationship and role as CensusContacts,
                // so its Value matches what the CensusContacts getter returns.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)(this)).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.OBNORAGetCensusContactsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.OBNORAGetCensusContactsOutputCensusContac" +
                        "tsToCensusContact", "OBNORAGetCensusContactsOutput");
            }
            set {
                // A null assignment is ignored and leaves the existing reference in place; to
                // clear the parent, assign null to CensusContacts instead. A non-null reference is
                // handed to InitializeRelatedReference, which binds it to this entity under the
                // same relationship name and role.
                if ((value != null)) {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)(this)).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.OBNORAGetCensusContactsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.OBNORAGetCensusContactsOutputCensusContac" +
                            "tsToCensusContact", "OBNORAGetCensusContactsOutput", value);
                }
            }
        }
        #endregion
    }
}
