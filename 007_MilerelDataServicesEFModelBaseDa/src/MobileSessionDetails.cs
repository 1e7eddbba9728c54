/*
 * Declares an Entity Framework entity with five scalar properties and one single-valued link to a
 * MobileSpeaker. Every setter follows the same pattern as MobileSession: compare, report the
 * coming change, validate through StructuralObject.SetValidValue, store, then report the finished
 * change. The static factory sends every argument through these setters. The link is reached
 * through the entity's RelationshipManager, and serialization attributes expose all members to the
 * data contract serializer while keeping the link out of XML and SOAP output.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Contexts
    
    using System;
    using System.Data.Objects;
    using System.Data.Objects.DataClasses;
    using System.Data.EntityClient;
    using System.ComponentModel;
    using System.Xml.Serialization;
    using System.Runtime.Serialization;
    using Milerel.DataServices.Common.Interfaces;
    
    /// <summary>
    /// There are no comments for MobileSessionDetails in the schema.
    /// </summary>
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileSessionDetails")]
    [DataContract(IsReference=true)]
    public class MobileSessionDetails : BusinessEntity
    {
        /// <summary>
        /// Create a new MobileSessionDetails object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="SessionId">Initial value of the SessionId property.</param>
        /// <param name="ShortName">Initial value of the ShortName property.</param>
        /// <param name="LongName">Initial value of the LongName property.</param>
        public static MobileSessionDetails CreateMobileSessionDetails(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 SessionId, global::System.String ShortName, global::System.String LongName)
        {
            // Assigns through the properties rather than the fields, so each value is validated
            // and reported just as a later edit would be.
            MobileSessionDetails mobileSessionDetails = new MobileSessionDetails();
            // A null key equals the new object's default, so the guard skips it and no exception
            // is raised here; a non-null key is stored unchanged.
            mobileSessionDetails.InternalKey = InternalKey;
            mobileSessionDetails.NavigationKey = NavigationKey;
            // The long argument converts implicitly to the long? property, so a factory-built
            // object never has a null SessionId.
            mobileSessionDetails.SessionId = SessionId;
            mobileSessionDetails.ShortName = ShortName;
            mobileSessionDetails.LongName = LongName;
            return mobileSessionDetails;
        }
        #region Primitive Properties
        
        /// <summary>
        /// The only key member, and the only one marked non-nullable; once a context tracks the
        /// object, a change to it makes ReportPropertyChanging throw.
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
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // The false flag makes SetValidValue reject null with a ConstraintException
                    // before the field changes.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
        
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
                    // The true flag accepts null; ShortName and LongName use the same flag, so
                    // only the key refuses null.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> SessionId
        {
            get
            {
                return _SessionId;
            }
            set
            {
                // Lifted comparison: null against 7 counts as a change, 7 against 7 does not, so
                // reassigning the same id raises no notifications.
                if (_SessionId != value)
                {
                    ReportPropertyChanging("SessionId");
                    // The Nullable overload returns its argument unchanged, so null is stored
                    // without complaint.
                    _SessionId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SessionId");
                }
            }
        }
        private Nullable<global::System.Int64> _SessionId;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ShortName
        {
            get
            {
                return _ShortName;
            }
            set
            {
                if (_ShortName != value)
                {
                    ReportPropertyChanging("ShortName");
                    _ShortName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShortName");
                }
            }
        }
        private global::System.String _ShortName;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String LongName
        {
            get
            {
                return _LongName;
            }
            set
            {
                if (_LongName != value)
                {
                    ReportPropertyChanging("LongName");
                    _LongName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LongName");
                }
            }
        }
        private global::System.String _LongName;

        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// A single MobileSpeaker reached through the named relationship and role, despite the
        /// list-like name. DataMember serializes it; XmlIgnore and SoapIgnore leave it out of XML
        /// and SOAP output.
        /// </summary>
        [DataMemberAttribute()]
        [XmlIgnore()]
        [SoapIgnore()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileSpeakerSessionListToMobileSessionDetails", "MobileSpeaker")]
        public MobileSpeaker SessionList
        {
            get
            {
                // Value is null when no speaker is set or loaded. Both strings must match the
                // relationship in the model, or the relationship manager throws.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileSpeaker>("Milerel.DataServices.EF.Model.Base.DataModel.MobileSpeakerSessionListToMobileSessionDetails", "MobileSpeaker").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileSpeaker>("Milerel.DataServices.EF.Model.Base.DataModel.MobileSpeakerSessionListToMobileSessionDetails", "MobileSpeaker").Value = value;
            }
        }
        /// <summary>
        /// The underlying EntityReference, exposed for loading and inspection and for the data
        /// contract serializer; Browsable(false) hides it from designers.
        /// </summary>
        [DataMemberAttribute()]
        [Browsable(false)]
        public EntityReference<MobileSpeaker> SessionListReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileSpeaker>("Milerel.DataServices.EF.Model.Base.DataModel.MobileSpeakerSessionListToMobileSessionDetails", "MobileSpeaker");
            }
            set
            {
                // Null is skipped, so this setter only installs a reference object; to clear the
                // link, assign null to SessionList.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileSpeaker>("Milerel.DataServices.EF.Model.Base.DataModel.MobileSpeakerSessionListToMobileSessionDetails", "MobileSpeaker", value);
                }
            }
        }

        #endregion
    }
    
    #endregion
    
}
