/*
 * Defines an Entity Framework entity that holds a session ID with short and long names, plus a
 * link to one MobileSpeaker. The static factory fills all five scalars through their setters. Each
 * setter skips equal values and otherwise surrounds the write with change notifications for the
 * tracker. Only InternalKey, the entity key, rejects null. The speaker link is reached through the
 * relationship manager by relationship name and role, once as the related entity and once as the
 * EntityReference.
 */
using System;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileSessionDetails")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class MobileSessionDetails : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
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
            // Assigns through the setters so SetValidValue runs, which means a null InternalKey
            // throws a ConstraintException here. The Int64 SessionId argument converts implicitly
            // to Nullable<Int64>, so an instance built by this factory never has a null SessionId.
            MobileSessionDetails mobileSessionDetails = new MobileSessionDetails();
            mobileSessionDetails.InternalKey = InternalKey;
            mobileSessionDetails.NavigationKey = NavigationKey;
            mobileSessionDetails.SessionId = SessionId;
            mobileSessionDetails.ShortName = ShortName;
            mobileSessionDetails.LongName = LongName;
            return mobileSessionDetails;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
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
                // String != compares contents, so re-assigning the same key text raises no
                // notifications.
                if (_InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    // The false argument enforces the non-nullable entity key. For a null value
                    // SetValidValue throws, and the field keeps its previous value.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Starts as null, so a constructor-built instance has no valid key until InternalKey is
        /// set.
        /// </summary>
        private global::System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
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
                    this.ReportPropertyChanging("NavigationKey");
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int64> SessionId
        {
            get
            {
                return _SessionId;
            }
            set
            {
                // Lifted comparison on Nullable<Int64>: for example, going from null to 0 is a
                // change, while going from 7 to 7 is not.
                if (_SessionId != value)
                {
                    this.ReportPropertyChanging("SessionId");
                    // The one-argument overload applies no null check, which matches
                    // IsNullable=true.
                    _SessionId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SessionId");
                }
            }
        }
        private Nullable<global::System.Int64> _SessionId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    this.ReportPropertyChanging("ShortName");
                    // True allows null, and no length check is made, so ShortName may be longer
                    // than LongName.
                    _ShortName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ShortName");
                }
            }
        }
        private global::System.String _ShortName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    this.ReportPropertyChanging("LongName");
                    // Same nullable-string handling as ShortName. Nothing requires either name to
                    // be set.
                    _LongName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("LongName");
                }
            }
        }
        private global::System.String _LongName;

        #endregion
        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileSpeakerSessionListToMobileSessionDetails", "MobileSpeaker")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileSpeaker SessionList
        {
            // XmlIgnore and SoapIgnore leave this link out of XML and SOAP output, while
            // DataMember keeps it for data contracts. The property is named SessionList but
            // returns the single related MobileSpeaker, or null when none is linked.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileSpeaker>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileSpeakerSessionListToMobileSessionDetails", "MobileSpeaker").Value;
            }
            // Assigning through Value links a speaker or replaces the current one. Assigning null
            // removes the link.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileSpeaker>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileSpeakerSessionListToMobileSessionDetails", "MobileSpeaker").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.ComponentModel.BrowsableAttribute(false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileSpeaker> SessionListReference
        {
            // Returns the EntityReference itself, using the same relationship name and role as
            // SessionList so that both properties work on one relationship. It is hidden from
            // designers by Browsable(false).
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileSpeaker>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileSpeakerSessionListToMobileSessionDetails", "MobileSpeaker");
            }
            set
            {
                // A null assignment is ignored and leaves the existing reference untouched. A
                // non-null reference is bound through InitializeRelatedReference.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileSpeaker>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileSpeakerSessionListToMobileSessionDetails", "MobileSpeaker", value);
                }
            }
        }

        #endregion
    }
}
