/*
 * Holds a list of meeting session start dates as an Entity Framework entity whose scalar data are
 * only the InternalKey entity key and an optional NavigationKey. The dates live in the StartDates
 * navigation property, a collection of MeetingSessionDates entities reached through the object's
 * relationship manager under a named relationship instead of a field of this class. The factory
 * sets just the two keys; dates are added to the collection afterwards.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel {
    #region Entities
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetMeetingSessionDateListOutput")]
    public partial class GetMeetingSessionDateListOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity {
        #region Factory Method
        /// <summary>
        /// Create a new GetMeetingSessionDateListOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        public static GetMeetingSessionDateListOutput CreateGetMeetingSessionDateListOutput(global::System.String InternalKey, global::System.String NavigationKey) {
            // The factory does not touch StartDates; the collection is fetched from the
            // relationship manager when the property is first read.
            GetMeetingSessionDateListOutput getMeetingSessionDateListOutput = new GetMeetingSessionDateListOutput();
            getMeetingSessionDateListOutput.InternalKey = InternalKey;
            getMeetingSessionDateListOutput.NavigationKey = NavigationKey;
            return getMeetingSessionDateListOutput;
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
                    // Non-nullable: a null key throws a ConstraintException here and the field
                    // keeps its old value.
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
                    // Nullable: null and empty strings are stored as given.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlArray("StartDates")]
        [global::System.Xml.Serialization.XmlArrayItem(ElementName="MeetingSessionDates", Type=typeof(MeetingSessionDates))]
        [global::System.Xml.Serialization.SoapIgnore]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMeetingSessionDateListOutputStartDatesToMeetingSessionDates", "MeetingSessionDates")]
        public global::System.Data.Objects.DataClasses.EntityCollection<MeetingSessionDates> StartDates {
            // For XML serialization the collection is written as a StartDates element holding one
            // MeetingSessionDates element per item; SoapIgnore leaves it out of SOAP-encoded
            // output, and DataMember keeps it in data contract serialization.
            get {
                // Each read asks the relationship manager for the collection tied to this
                // relationship and role, so no collection is stored in a field here; the
                // relationship and role names must match the model exactly for the lookup to
                // succeed.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MeetingSessionDates>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingSessionDateListOutputStartDatesToMeetingSessionDates", "MeetingSessionDates");
            }
            set {
                // Assigning null is ignored and leaves the current collection; a non-null
                // collection is handed to InitializeRelatedCollection, which links a separately
                // created collection, such as one rebuilt by deserialization, to this object.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MeetingSessionDates>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingSessionDateListOutputStartDatesToMeetingSessionDates", "MeetingSessionDates", value);
                }
            }
        }
        #endregion

    }
    #endregion
    
}
