/*
 * Defines the Entity Framework entity for a sponsor with six scalar properties and two
 * single-valued navigation properties. The static factory assigns every scalar through its setter,
 * so construction goes through the same equality check, change reporting and null validation as
 * later edits. InternalKey is the entity key and rejects null; all other scalars accept null. The
 * navigation properties resolve related MobileIEvents and MobileMeetingSession entities through
 * the inherited RelationshipManager, by association names that must match the model.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    using System;
    using System.ComponentModel;
    using System.Data.Objects.DataClasses;
    using System.Data.EntityClient;
    using System.Runtime.Serialization;
    using System.Windows;
    using System.Xml.Serialization;
    using Milerel.DataServices.Common.Interfaces;

    #region Entity Collections
        #endregion
    #region Entities

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [Serializable()]
        [DataContractAttribute(IsReference=true)]
        [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileSponsor")]
        public class MobileSponsor : BusinessEntity
        {
            /// <summary>
            /// Create a new MobileSponsor object.
            /// </summary>
            /// <param name="InternalKey">Initial value of the InternalKey property.</param>
            /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
            /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
            /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
            /// <param name="SponsorName">Initial value of the SponsorName property.</param>
            /// <param name="ImageURL">Initial value of the ImageURL property.</param>
            public static MobileSponsor CreateMobileSponsor(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String SponsorName, global::System.String ImageURL)
            {
                // Each argument goes through its property setter, so a null InternalKey throws a
                // ConstraintException here and the remaining properties are never set. No related
                // entities are attached by the factory.
                MobileSponsor mobileSponsor = new MobileSponsor();
                mobileSponsor.InternalKey = InternalKey;
                mobileSponsor.NavigationKey = NavigationKey;
                mobileSponsor.MasterCustomerId = MasterCustomerId;
                // The Int32 argument widens to Nullable<Int32>, so a factory-built sponsor always
                // has a non-null SubCustomerId.
                mobileSponsor.SubCustomerId = SubCustomerId;
                mobileSponsor.SponsorName = SponsorName;
                mobileSponsor.ImageURL = ImageURL;
                return mobileSponsor;
            }

            #region Primitive Properties
            
        

            /// <summary>
            /// No Metadata Documentation available.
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
                    // Value equality on strings means re-assigning the current key, or null over
                    // null, raises no notifications and leaves the entity unmodified.
                    if (_InternalKey != value)
                    {
                        this.ReportPropertyChanging("InternalKey");
                        // isNullable false makes SetValidValue throw for null, which keeps the key
                        // in line with its IsNullable=false mapping.
                        _InternalKey = StructuralObject.SetValidValue(value, false);
                        this.ReportPropertyChanged("InternalKey");
                    }
                }
            }
            private global::System.String _InternalKey;
                    
        

            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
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
            [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            [DataMemberAttribute()]
            public global::System.String MasterCustomerId
            {
                get
                {
                    return _MasterCustomerId;
                }
                set
                {
                    // This property is spelled MasterCustomerId, while the speaker entity uses
                    // MasterCustomerID. The spelling is part of the mapped and serialized member
                    // name, so code shared across the two entities must use each spelling as it
                    // stands.
                    if (_MasterCustomerId != value)
                    {
                        this.ReportPropertyChanging("MasterCustomerId");
                        _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                        this.ReportPropertyChanged("MasterCustomerId");
                    }
                }
            }
            private global::System.String _MasterCustomerId;
                    
        

            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            [DataMemberAttribute()]
            public Nullable<global::System.Int32> SubCustomerId
            {
                get
                {
                    return _SubCustomerId;
                }
                set
                {
                    // Lifted comparison: null to 3 reports a change, 3 to 3 and null to null do
                    // not.
                    if (_SubCustomerId != value)
                    {
                        this.ReportPropertyChanging("SubCustomerId");
                        _SubCustomerId = StructuralObject.SetValidValue(value);
                        this.ReportPropertyChanged("SubCustomerId");
                    }
                }
            }
            private Nullable<global::System.Int32> _SubCustomerId;
                    
        

            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            [DataMemberAttribute()]
            public global::System.String SponsorName
            {
                get
                {
                    return _SponsorName;
                }
                set
                {
                    if (_SponsorName != value)
                    {
                        this.ReportPropertyChanging("SponsorName");
                        // Stored as given, with null allowed and no length or content check.
                        _SponsorName = StructuralObject.SetValidValue(value, true);
                        this.ReportPropertyChanged("SponsorName");
                    }
                }
            }
            private global::System.String _SponsorName;
                    
        

            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            [DataMemberAttribute()]
            public global::System.String ImageURL
            {
                get
                {
                    return _ImageURL;
                }
                set
                {
                    if (_ImageURL != value)
                    {
                        this.ReportPropertyChanging("ImageURL");
                        // Any string or null is accepted; nothing validates it as an address.
                        _ImageURL = StructuralObject.SetValidValue(value, true);
                        this.ReportPropertyChanged("ImageURL");
                    }
                }
            }
            private global::System.String _ImageURL;
            #endregion

            #region Navigation Properties
        

            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [XmlIgnore()]
            [SoapIgnore()]
            [DataMemberAttribute()]
            [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileIEventsSponsorListToMobileSponsor", "MobileIEvents")]
            public MobileIEvents SponsorList
            {
                get
                {
                    // Returns the Value of the MobileIEvents end of
                    // MobileIEventsSponsorListToMobileSponsor. Despite its name, SponsorList is a
                    // single reference, and it is null when nothing is related or loaded. The
                    // relationship name string must match the attribute and model exactly.
                    return ((IEntityWithRelationships)this).RelationshipManager.
                            GetRelatedReference<MobileIEvents>("Milerel.DataServices.EF.Model.Base.DataModel.MobileIEventsSponsorListToMobileSponsor", "MobileIEvents").Value;
                }
                // Setting a MobileIEvents creates or replaces the relationship, and null removes
                // it; the related side is updated by Entity Framework.
                set
                {
                    ((IEntityWithRelationships)this).RelationshipManager.
                            GetRelatedReference<MobileIEvents>("Milerel.DataServices.EF.Model.Base.DataModel.MobileIEventsSponsorListToMobileSponsor", "MobileIEvents").Value = value;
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
                    // Exposes the EntityReference itself, for IsLoaded checks, explicit Load calls
                    // and DataContract serialization.
                    return ((IEntityWithRelationships)this).RelationshipManager
                            .GetRelatedReference<MobileIEvents>("Milerel.DataServices.EF.Model.Base.DataModel.MobileIEventsSponsorListToMobileSponsor", "MobileIEvents");
                }
                set
                {
                    // Null is ignored so the current reference survives. A non-null reference is
                    // installed through InitializeRelatedReference, which serializers rely on when
                    // rebuilding the entity.
                    if ((value != null))
                    {
                        ((IEntityWithRelationships)this).RelationshipManager
                            .InitializeRelatedReference<MobileIEvents>("Milerel.DataServices.EF.Model.Base.DataModel.MobileIEventsSponsorListToMobileSponsor", "MobileIEvents", value);
                    }
                }
            }
        

            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [XmlIgnore()]
            [SoapIgnore()]
            [DataMemberAttribute()]
            [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileMeetingSessionSponsorsToMobileSponsor", "MobileMeetingSession")]
            public MobileMeetingSession Sponsors
            {
                get
                {
                    // Reads the single MobileMeetingSession related through
                    // MobileMeetingSessionSponsorsToMobileSponsor; a plural name, but it holds one
                    // entity or null.
                    return ((IEntityWithRelationships)this).RelationshipManager.
                            GetRelatedReference<MobileMeetingSession>("Milerel.DataServices.EF.Model.Base.DataModel.MobileMeetingSessionSponsorsToMobileSponsor", "MobileMeetingSession").Value;
                }
                set
                {
                    ((IEntityWithRelationships)this).RelationshipManager.
                            GetRelatedReference<MobileMeetingSession>("Milerel.DataServices.EF.Model.Base.DataModel.MobileMeetingSessionSponsorsToMobileSponsor", "MobileMeetingSession").Value = value;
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
                    return ((IEntityWithRelationships)this).RelationshipManager
                            .GetRelatedReference<MobileMeetingSession>("Milerel.DataServices.EF.Model.Base.DataModel.MobileMeetingSessionSponsorsToMobileSponsor", "MobileMeetingSession");
                }
                set
                {
                    // Ignores null and otherwise installs the supplied reference for the
                    // MobileMeetingSession association.
                    if ((value != null))
                    {
                        ((IEntityWithRelationships)this).RelationshipManager
                            .InitializeRelatedReference<MobileMeetingSession>("Milerel.DataServices.EF.Model.Base.DataModel.MobileMeetingSessionSponsorsToMobileSponsor", "MobileMeetingSession", value);
                    }
                }
            }
            #endregion

    }

        #endregion

    
}
