/*
 * Models the result of a meeting-sessions request as the parent entity: a string key, a session
 * count, a result flag and two child collections. Its Sessions collection is the other end of the
 * association that each GetMeetingSessionsList reaches through its own Sessions reference, so
 * linking from either side shows up on the other through the relationship manager. Scalars use the
 * same compare, report-changing, store, report-changed setter pattern as the row type, and the
 * factory routes its arguments through those setters.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Namespaces

    using System;
    using Milerel.DataServices.Common.Interfaces;
    using System.Data.Objects.DataClasses;
    using System.Xml.Serialization;
    using System.Runtime.Serialization;

    #endregion

    /// <summary>
    /// gets track list and sessions
    /// </summary>
    [Serializable]
    [DataContract(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetMeetingSessionsOutput")]
    public class GetMeetingSessionsOutput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetMeetingSessionsOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="SessionCount">Initial value of the SessionCount property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetMeetingSessionsOutput CreateGetMeetingSessionsOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int32 SessionCount, global::System.Boolean operationResult)
        {
            // Fields start null; SessionCount and operationResult arrive as non-nullable Int32 and
            // Boolean, so both hold values after the factory, while a null InternalKey leaves the
            // key unset because the setter's equality check skips it.
            GetMeetingSessionsOutput getMeetingSessionsOutput = new GetMeetingSessionsOutput();
            getMeetingSessionsOutput.InternalKey = InternalKey;
            getMeetingSessionsOutput.NavigationKey = NavigationKey;
            getMeetingSessionsOutput.SessionCount = SessionCount;
            getMeetingSessionsOutput.operationResult = operationResult;
            // The returned object is attached to no context and has no child rows or tracks until
            // items are added or a collection is assigned.
            return getMeetingSessionsOutput;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// The only key and only non-nullable property here; a tracked, non-added object refuses a
        /// key change, and SetValidValue(value, false) throws only when null replaces a non-null
        /// key.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
        /// SessionCount is stored independently of the Sessions collection; nothing here recomputes
        /// it when rows are added or removed, so Sessions.Count and SessionCount can differ.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int32> SessionCount
        {
            get
            {
                return _SessionCount;
            }
            set
            {
                if (_SessionCount != value)
                {
                    ReportPropertyChanging("SessionCount");
                    _SessionCount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SessionCount");
                }
            }
        }
        private Nullable<global::System.Int32> _SessionCount;
    
        /// <summary>
        /// Three states are possible: true, false, or null when never set or cleared; the factory
        /// always leaves it true or false.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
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
        [XmlArray(ElementName="Sessions")]
        [XmlArrayItem(ElementName="GetMeetingSessionsList", Type=typeof(GetMeetingSessionsList))]
        [SoapIgnore()]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingSessionsOutputSessionsToGetMeetingSessionsList", "GetMeetingSessionsList")]
        public EntityCollection<GetMeetingSessionsList> Sessions
        {
            // Returns the collection of session rows for this output; on the row side the same
            // association is reached through GetMeetingSessionsList.Sessions, which holds a single
            // reference back to this object.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<GetMeetingSessionsList>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingSessionsOutputSessionsToGetMeetingSessionsList", "GetMeetingSessionsList");
            }
            set
            {
                // A null assignment is ignored and keeps the current collection; a non-null one is
                // registered with the relationship manager as this end's collection.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<GetMeetingSessionsList>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingSessionsOutputSessionsToGetMeetingSessionsList", "GetMeetingSessionsList", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray(ElementName="Tracks")]
        [XmlArrayItem(ElementName="GetMeetingSessionTrackList", Type=typeof(GetMeetingSessionTrackList))]
        [SoapIgnore()]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingSessionsOutputTracksToGetMeetingSessionTrackList", "GetMeetingSessionTrackList")]
        public EntityCollection<GetMeetingSessionTrackList> Tracks
        {
            // Tracks belongs to a separate association from Sessions; this class does not link
            // track items to session rows.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<GetMeetingSessionTrackList>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingSessionsOutputTracksToGetMeetingSessionTrackList", "GetMeetingSessionTrackList");
            }
            set
            {
                // As with Sessions, null is ignored and a non-null collection is installed as this
                // end of the track association.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<GetMeetingSessionTrackList>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingSessionsOutputTracksToGetMeetingSessionTrackList", "GetMeetingSessionTrackList", value);
                }
            }
        }

        #endregion
    }
}
