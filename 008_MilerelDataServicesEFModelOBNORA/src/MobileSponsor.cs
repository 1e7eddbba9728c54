/*
 * Represents one sponsor row as an Entity Framework entity object with six scalar values and two
 * single-valued links, one to a MobileIEvents and one to a MobileMeetingSession. Every scalar
 * setter skips an equal value, runs the changing hook, reports the pending change, validates and
 * stores, reports the completed change and runs the changed hook. The links store nothing locally
 * and go through the relationship manager by relationship name and role. DataContract with
 * IsReference=true makes the data contract serializer preserve shared references, so a sponsor and
 * the entities it links to can be written as one graph.
 */
using System;
using System.ComponentModel;
using System.Data.EntityClient;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileSponsor")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class MobileSponsor : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new MobileSponsor object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="SponsorName">Initial value of the SponsorName property.</param>
        /// <param name="ImageURL">Initial value of the ImageURL property.</param>
        public static MobileSponsor CreateMobileSponsor(string InternalKey, string NavigationKey, string MasterCustomerId, int SubCustomerId, string SponsorName, string ImageURL)
        {
            // Each argument passes through its setter. A null string over the initially null field
            // is skipped entirely, so a null InternalKey leaves the key unset instead of throwing.
            MobileSponsor mobileSponsor = new MobileSponsor();
            mobileSponsor.InternalKey = InternalKey;
            mobileSponsor.NavigationKey = NavigationKey;
            mobileSponsor.MasterCustomerId = MasterCustomerId;
            // The int argument becomes an int? value, so SubCustomerId is never null after this
            // factory; for example, 42 is stored as 42.
            mobileSponsor.SubCustomerId = SubCustomerId;
            mobileSponsor.SponsorName = SponsorName;
            mobileSponsor.ImageURL = ImageURL;
            // Returned detached; it is only persisted once a caller adds or attaches it to an
            // ObjectContext.
            return mobileSponsor;
        }

        #endregion
        #region Primitive Properties
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public string InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // Equal strings skip the block, so assigning the same key again reports nothing.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    // Reported before the write so the change tracker can still capture the key's
                    // old value.
                    ReportPropertyChanging("InternalKey");
                    // false forbids null: replacing a non-null key with null throws a
                    // ConstraintException before the field changes, leaving the old key in place.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private string _InternalKey;
        partial void OnInternalKeyChanging(string value);
        partial void OnInternalKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string NavigationKey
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
                    // true lets null through, so NavigationKey can be cleared.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private string _NavigationKey;
        partial void OnNavigationKeyChanging(string value);
        partial void OnNavigationKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                // The name strings passed to the report calls below must stay identical to the
                // property name, MasterCustomerId, including its letter case.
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
        private string _MasterCustomerId;
        partial void OnMasterCustomerIdChanging(string value);
        partial void OnMasterCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<int> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // Lifted comparison on int?: null to 3 counts as a change, while 3 to 3 does not.
                if (_SubCustomerId != value)
                {
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    // The int? overload accepts null and returns the value as given.
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        private global::System.Nullable<int> _SubCustomerId;
        partial void OnSubCustomerIdChanging(global::System.Nullable<int> value);
        partial void OnSubCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string SponsorName
        {
            get
            {
                return _SponsorName;
            }
            set
            {
                // Case-sensitive text comparison, so "Acme" to "ACME" is reported as a change.
                if (_SponsorName != value)
                {
                    OnSponsorNameChanging(value);
                    ReportPropertyChanging("SponsorName");
                    // SponsorName is nullable, so null and the empty string are both stored as
                    // given.
                    _SponsorName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SponsorName");
                    OnSponsorNameChanged();
                }
            }
        }
        private string _SponsorName;
        partial void OnSponsorNameChanging(string value);
        partial void OnSponsorNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string ImageURL
        {
            get
            {
                return _ImageURL;
            }
            set
            {
                if (_ImageURL != value)
                {
                    OnImageURLChanging(value);
                    ReportPropertyChanging("ImageURL");
                    // Any string is stored as ImageURL; no format check happens here.
                    _ImageURL = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ImageURL");
                    OnImageURLChanged();
                }
            }
        }
        private string _ImageURL;
        partial void OnImageURLChanging(string value);
        partial void OnImageURLChanged();

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileIEventsSponsorListToMobileSponsor", "MobileIEvents")]
        [DataMemberAttribute()]
        public MobileIEvents SponsorList
        {
            get
            {
                // Yields the single MobileIEvents related through
                // MobileIEventsSponsorListToMobileSponsor, or null when none is held.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileIEvents>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileIEventsSponsorListToMobileSponsor", "MobileIEvents").Value;
            }
            // Assigning null removes the link; assigning an event replaces any existing one on
            // this single-valued end.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileIEvents>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileIEventsSponsorListToMobileSponsor", "MobileIEvents").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<MobileIEvents> SponsorListReference
        {
            get
            {
                // Returns the reference object behind SponsorList, giving access to members such
                // as Load and EntityKey.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileIEvents>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileIEventsSponsorListToMobileSponsor", "MobileIEvents");
            }
            set
            {
                // Null is ignored, so this property cannot clear the link. A non-null reference
                // created elsewhere, such as by a deserializer, is wired to this entity.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileIEvents>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileIEventsSponsorListToMobileSponsor", "MobileIEvents", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileMeetingSessionSponsorsToMobileSponsor", "MobileMeetingSession")]
        [DataMemberAttribute()]
        public MobileMeetingSession Sponsors
        {
            get
            {
                // Yields one MobileMeetingSession, or null when this sponsor has no session on the
                // other end.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileMeetingSession>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMeetingSessionSponsorsToMobileSponsor", "MobileMeetingSession").Value;
            }
            // Replaces or, with null, removes the link to the meeting session.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileMeetingSession>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMeetingSessionSponsorsToMobileSponsor", "MobileMeetingSession").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<MobileMeetingSession> SponsorsReference
        {
            get
            {
                // Returns the same relationship end that Sponsors reads through, so both
                // properties see the same link.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileMeetingSession>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMeetingSessionSponsorsToMobileSponsor", "MobileMeetingSession");
            }
            set
            {
                // Only a non-null reference is wired in; null leaves the current one as it is.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileMeetingSession>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMeetingSessionSponsorsToMobileSponsor", "MobileMeetingSession", value);
                }
            }
        }

        #endregion
    }
}
