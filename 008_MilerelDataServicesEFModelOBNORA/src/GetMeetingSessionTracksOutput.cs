/*
 * Represents an Entity Framework entity with a required string key, an optional navigation string,
 * a three-state operationResult flag and a one-to-many link to MeetingSessionTracks entities. The
 * static factory assigns the scalar values through their setters. The SessionTracks collection is
 * reached only through the RelationshipManager, so tracks are added or removed through the
 * collection that the getter returns.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    using Milerel.DataServices.Common.Interfaces;
    
    [DataContract(IsReference=true)]
    [Serializable()]
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetMeetingSessionTracksOutput")]
    public class GetMeetingSessionTracksOutput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetMeetingSessionTracksOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetMeetingSessionTracksOutput CreateGetMeetingSessionTracksOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean operationResult)
        {
            // The factory takes operationResult as a plain Boolean, so an object built here always
            // holds true or false; only a later assignment through the property can make it null.
            GetMeetingSessionTracksOutput getMeetingSessionTracksOutput = new GetMeetingSessionTracksOutput();
            getMeetingSessionTracksOutput.InternalKey = InternalKey;
            getMeetingSessionTracksOutput.NavigationKey = NavigationKey;
            getMeetingSessionTracksOutput.operationResult = operationResult;
            return getMeetingSessionTracksOutput;
        }

        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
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
                    this.ReportPropertyChanging("InternalKey");
                    // A null key throws from SetValidValue because the nullability flag is false.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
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
                    this.ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // The comparison is lifted over Nullable, so null against false counts as a change
                // and raises both notifications, while null against null or true against true does
                // nothing.
                if (_operationResult != value)
                {
                    this.ReportPropertyChanging("operationResult");
                    // For a nullable value type, SetValidValue takes no nullability flag and
                    // stores the value as given, including null.
                    _operationResult = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("operationResult");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _operationResult;

        #endregion
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("SessionTracks")]
        [XmlArrayItem(ElementName="MeetingSessionTracks", Type=typeof(MeetingSessionTracks))]
        [SoapIgnore()]
        [DataMember()]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingSessionTracksOutputSessionTracksToMeetingSessionTracks", "MeetingSessionTracks")]
        public EntityCollection<MeetingSessionTracks> SessionTracks
        {
            get
            {
                // GetRelatedCollection returns the EntityCollection for this relationship,
                // creating one when none exists yet, so callers can add items to it directly. When
                // XmlSerializer writes this property, the XmlArray attributes wrap the items in a
                // SessionTracks element holding one MeetingSessionTracks element each.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MeetingSessionTracks>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingSessionTracksOutputSessionTracksToMeetingSessionTracks", "MeetingSessionTracks");
            }
            set
            {
                // Null is ignored, so the existing collection stays. A non-null collection is
                // installed through InitializeRelatedCollection, the route a deserializer uses
                // when it sets this DataMember property.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MeetingSessionTracks>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingSessionTracksOutputSessionTracksToMeetingSessionTracks", "MeetingSessionTracks", value);
                }
            }
        }

        #endregion
    }
}
