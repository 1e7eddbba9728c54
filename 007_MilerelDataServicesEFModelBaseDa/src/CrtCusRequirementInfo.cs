/*
 * Represents one requirement as a change-tracked, serializable Entity Framework entity that sits
 * between a certification and its detail rows. The factory builds an empty instance and fills it
 * through the property setters, so every value passes the same equality guard, null validation and
 * notifications as later edits. Requirements is the single reference up to the owning
 * CrtCusCertificationInfo, and Details is the collection of CrtCusRequirementDetailInfo rows
 * below. Both are held by the RelationshipManager under the same association names used on the
 * related types, so a change at one end is reflected at the other.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Contexts
    
    using System;
    using System.ComponentModel;
    using System.Data.EntityClient;
    using System.Data.Objects;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    
    
    #endregion
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="CrtCusRequirementInfo")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class CrtCusRequirementInfo : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new CrtCusRequirementInfo object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="RequirementId">Initial value of the RequirementId property.</param>
        /// <param name="RequirementStatusCode">Initial value of the RequirementStatusCode property.</param>
        /// <param name="RequirementDescription">Initial value of the RequirementDescription property.</param>
        /// <param name="NthWithinOption">Initial value of the NthWithinOption property.</param>
        /// <param name="RequirementSatisfiedDate">Initial value of the RequirementSatisfiedDate property.</param>
        public static CrtCusRequirementInfo CreateCrtCusRequirementInfo(global::System.String InternalKey, global::System.String NavigationKey, global::System.String RequirementId, global::System.String RequirementStatusCode, global::System.String RequirementDescription, global::System.Int64 NthWithinOption, global::System.DateTime RequirementSatisfiedDate)
        {
            // A new instance begins with every field null, so the setters below act only when
            // their argument is non-null.
            CrtCusRequirementInfo crtCusRequirementInfo = new CrtCusRequirementInfo();
            // SetValidValue rejects a null key, but because the field starts null, passing null
            // here fails the inequality test, skips the check and leaves the key null without an
            // exception.
            crtCusRequirementInfo.InternalKey = InternalKey;
            crtCusRequirementInfo.NavigationKey = NavigationKey;
            // RequirementId is a string here, so a null argument is allowed by the model and, on a
            // fresh object, simply leaves the field null.
            crtCusRequirementInfo.RequirementId = RequirementId;
            crtCusRequirementInfo.RequirementStatusCode = RequirementStatusCode;
            crtCusRequirementInfo.RequirementDescription = RequirementDescription;
            // The Int64 argument converts to Nullable<Int64>; even 0 is assigned and notified,
            // because lifted != treats null and 0 as different.
            crtCusRequirementInfo.NthWithinOption = NthWithinOption;
            // A DateTime argument can never be null, so objects built here always carry a
            // RequirementSatisfiedDate.
            crtCusRequirementInfo.RequirementSatisfiedDate = RequirementSatisfiedDate;
            // The returned object has no certification link and an empty Details collection until
            // these are set through the navigation properties.
            return crtCusRequirementInfo;
        }

        #endregion

        #region Properties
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
            // The setter order is guard, changing hook, ReportPropertyChanging, store,
            // ReportPropertyChanged, changed hook. The changing hook still sees the old
            // _InternalKey, and the tracker captures the original value before the store.
            set
            {
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // The false argument makes SetValidValue throw on null. Clearing a key that
                    // was set throws after the changing notifications have already been raised.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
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
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // With true, SetValidValue accepts null, so NavigationKey may be cleared.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String RequirementId
        {
            get
            {
                return _RequirementId;
            }
            set
            {
                // String != is ordinal and case-sensitive, so changing "r1" to "R1" counts as a
                // change and raises notifications.
                if (_RequirementId != value)
                {
                    OnRequirementIdChanging(value);
                    ReportPropertyChanging("RequirementId");
                    _RequirementId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RequirementId");
                    OnRequirementIdChanged();
                }
            }
        }
        private global::System.String _RequirementId;
        partial void OnRequirementIdChanging(global::System.String value);
        partial void OnRequirementIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String RequirementStatusCode
        {
            get
            {
                return _RequirementStatusCode;
            }
            set
            {
                if (_RequirementStatusCode != value)
                {
                    OnRequirementStatusCodeChanging(value);
                    ReportPropertyChanging("RequirementStatusCode");
                    // Null is accepted; a non-null status code is stored as given, with no check
                    // against a list of codes.
                    _RequirementStatusCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RequirementStatusCode");
                    OnRequirementStatusCodeChanged();
                }
            }
        }
        private global::System.String _RequirementStatusCode;
        partial void OnRequirementStatusCodeChanging(global::System.String value);
        partial void OnRequirementStatusCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String RequirementDescription
        {
            get
            {
                return _RequirementDescription;
            }
            set
            {
                if (_RequirementDescription != value)
                {
                    OnRequirementDescriptionChanging(value);
                    ReportPropertyChanging("RequirementDescription");
                    _RequirementDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RequirementDescription");
                    OnRequirementDescriptionChanged();
                }
            }
        }
        private global::System.String _RequirementDescription;
        partial void OnRequirementDescriptionChanging(global::System.String value);
        partial void OnRequirementDescriptionChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> NthWithinOption
        {
            get
            {
                return _NthWithinOption;
            }
            set
            {
                // For Nullable<Int64>, null to 0 is a change, 3 to 3 is not, and null to null is
                // not.
                if (_NthWithinOption != value)
                {
                    OnNthWithinOptionChanging(value);
                    ReportPropertyChanging("NthWithinOption");
                    // Any Int64, including zero or negative values, is stored as given.
                    _NthWithinOption = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NthWithinOption");
                    OnNthWithinOptionChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _NthWithinOption;
        partial void OnNthWithinOptionChanging(Nullable<global::System.Int64> value);
        partial void OnNthWithinOptionChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> RequirementSatisfiedDate
        {
            get
            {
                return _RequirementSatisfiedDate;
            }
            set
            {
                // Lifted comparison: only a differing date, or a change between null and a date,
                // passes the guard.
                if (_RequirementSatisfiedDate != value)
                {
                    OnRequirementSatisfiedDateChanging(value);
                    ReportPropertyChanging("RequirementSatisfiedDate");
                    _RequirementSatisfiedDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RequirementSatisfiedDate");
                    OnRequirementSatisfiedDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _RequirementSatisfiedDate;
        partial void OnRequirementSatisfiedDateChanging(Nullable<global::System.DateTime> value);
        partial void OnRequirementSatisfiedDateChanged();

        #endregion

        #region Navigation Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "CrtCusCertificationInfoRequirementsToCrtCusRequirementInfo", "CrtCusCertificationInfo")]
        [SoapIgnore()]
        public global::Milerel.DataServices.EF.Model.Base.DataModel.CrtCusCertificationInfo Requirements
        {
            get
            {
                // Although it is named Requirements, this end returns the single owning
                // CrtCusCertificationInfo through the same association that backs the
                // certification's Requirements collection. XmlIgnore stops XmlSerializer from
                // walking back up to the certification.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.CrtCusCertificationInfo>("Milerel.DataServices.EF.Model.Base.DataModel.CrtCusCertificationInfoRequirementsToCrtCusRequirementInfo", "CrtCusCertificationInfo").Value;
            }
            // Assigning a certification links this requirement to it, and assigning null removes
            // the link; the RelationshipManager updates the certification's collection to match.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.CrtCusCertificationInfo>("Milerel.DataServices.EF.Model.Base.DataModel.CrtCusCertificationInfoRequirementsToCrtCusRequirementInfo", "CrtCusCertificationInfo").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<global::Milerel.DataServices.EF.Model.Base.DataModel.CrtCusCertificationInfo> RequirementsReference
        {
            get
            {
                // Returns the EntityReference itself, for loading the link or reading its key;
                // Browsable(false) hides it from designer property grids.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.CrtCusCertificationInfo>("Milerel.DataServices.EF.Model.Base.DataModel.CrtCusCertificationInfoRequirementsToCrtCusRequirementInfo", "CrtCusCertificationInfo");
            }
            set
            {
                // A null assignment is ignored; a non-null reference is handed to
                // InitializeRelatedReference.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.CrtCusCertificationInfo>("Milerel.DataServices.EF.Model.Base.DataModel.CrtCusCertificationInfoRequirementsToCrtCusRequirementInfo", "CrtCusCertificationInfo", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("Details")]
        [XmlArrayItem(Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.CrtCusRequirementDetailInfo), ElementName="CrtCusRequirementDetailInfo")]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "CrtCusRequirementInfoDetailsToCrtCusRequirementDetailInfo", "CrtCusRequirementDetailInfo")]
        [SoapIgnore()]
        public EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.CrtCusRequirementDetailInfo> Details
        {
            get
            {
                // Returns the live collection of detail rows for this requirement through the
                // CrtCusRequirementInfoDetailsToCrtCusRequirementDetailInfo association. XmlArray
                // writes the rows as a Details element of CrtCusRequirementDetailInfo items, so
                // XML nests certification, requirement and detail downward.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.CrtCusRequirementDetailInfo>("Milerel.DataServices.EF.Model.Base.DataModel.CrtCusRequirementInfoDetailsToCrtCusRequirementDetailInfo", "CrtCusRequirementDetailInfo");
            }
            set
            {
                // A null value is ignored, so assigning null leaves the existing detail rows
                // attached; a non-null collection is passed to InitializeRelatedCollection.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.CrtCusRequirementDetailInfo>("Milerel.DataServices.EF.Model.Base.DataModel.CrtCusRequirementInfoDetailsToCrtCusRequirementDetailInfo", "CrtCusRequirementDetailInfo", value);
                }
            }
        }

        #endregion

    }
}
