/*
 * Returns a meeting's session dates together with an operationResult flag, as an Entity Framework
 * entity keyed by InternalKey. The scalar properties use the same guarded setter sequence as the
 * request types, and the dates themselves are a SessionDates collection of MeetingSessionDates
 * entities obtained from the relationship manager under a named relationship. The factory sets the
 * keys and flag; dates are added to the collection afterwards.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel {
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetMeetingSessionDatesOutput")]
    public partial class GetMeetingSessionDatesOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity {
        #region Factory Method
        /// <summary>
        /// Create a new GetMeetingSessionDatesOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetMeetingSessionDatesOutput CreateGetMeetingSessionDatesOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean operationResult) {
            // The factory never touches SessionDates, so a new instance starts with whatever
            // collection the relationship manager hands out on first read.
            GetMeetingSessionDatesOutput getMeetingSessionDatesOutput = new GetMeetingSessionDatesOutput();
            getMeetingSessionDatesOutput.InternalKey = InternalKey;
            getMeetingSessionDatesOutput.NavigationKey = NavigationKey;
            // The Boolean parameter is non-nullable, so the factory always stores true or false;
            // null is only reachable through a later assignment.
            getMeetingSessionDatesOutput.operationResult = operationResult;
            return getMeetingSessionDatesOutput;
        }
        #endregion

        #region Primitive Properties
        /// <summary>
        /// There are no comments for Property InternalKey in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String InternalKey {
            get {
                return _InternalKey;
            }
            set {
                // Ordinal comparison; an equal key skips the hooks and both reports.
                if (_InternalKey != value) {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // Non-nullable validation: null throws a ConstraintException after the
                    // changing report, so the stored key is left as it was.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
        /// <summary>
        /// There are no comments for Property NavigationKey in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String NavigationKey {
            get {
                return _NavigationKey;
            }
            set {
                if (_NavigationKey != value) {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Nullable validation: null and empty strings are stored as given.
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
        /// There are no comments for Property operationResult in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> operationResult {
            get {
                return _operationResult;
            }
            set {
                // Lifted comparison over three states: null to false counts as a change, false to
                // false does not.
                if (_operationResult != value) {
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    // No null check on this overload, so the flag can be set back to null after a
                    // result.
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
        [global::System.Xml.Serialization.XmlArray("SessionDates")]
        [global::System.Xml.Serialization.XmlArrayItem(ElementName="MeetingSessionDates", Type=typeof(MeetingSessionDates))]
        [global::System.Xml.Serialization.SoapIgnore]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMeetingSessionDatesOutputSessionDatesToMeetingSessionDates", "MeetingSessionDates")]
        public global::System.Data.Objects.DataClasses.EntityCollection<MeetingSessionDates> SessionDates {
            // For XML serialization the collection is written as a SessionDates element with one
            // MeetingSessionDates element per item; SoapIgnore leaves it out of SOAP-encoded
            // output, and DataMember keeps it in data contract serialization.
            get {
                // The relationship name is split across two literals joined with +; constant
                // concatenation yields one string, which must equal the model's relationship name
                // exactly for the lookup to find the collection.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MeetingSessionDates>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingSessionDatesOutputSessionDatesToM" +
                        "eetingSessionDates", "MeetingSessionDates");
            }
            set {
                // Null is ignored and leaves the current collection; a non-null one is linked to
                // this object through InitializeRelatedCollection under the same relationship and
                // role names as the getter.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MeetingSessionDates>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingSessionDatesOutputSessionDatesToM" +
                            "eetingSessionDates", "MeetingSessionDates", value);
                }
            }
        }

        #endregion
    }
}
