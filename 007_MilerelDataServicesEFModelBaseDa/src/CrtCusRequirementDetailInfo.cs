/*
 * Represents one detail row under a requirement as a change-tracked, serializable Entity Framework
 * entity. The factory fills an empty instance through the property setters, and each setter stores
 * a value only when it differs, wrapping the store in changing and changed hooks and tracker
 * notifications. Details is a single reference back to the owning CrtCusRequirementInfo, read and
 * written through the RelationshipManager; it is the other end of the Details collection declared
 * on that type.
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
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="CrtCusRequirementDetailInfo")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class CrtCusRequirementDetailInfo : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new CrtCusRequirementDetailInfo object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="OptionNumber">Initial value of the OptionNumber property.</param>
        /// <param name="CompletedFlag">Initial value of the CompletedFlag property.</param>
        /// <param name="CompletedDate">Initial value of the CompletedDate property.</param>
        /// <param name="Description">Initial value of the Description property.</param>
        public static CrtCusRequirementDetailInfo CreateCrtCusRequirementDetailInfo(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int32 OptionNumber, global::System.Boolean CompletedFlag, global::System.DateTime CompletedDate, global::System.String Description)
        {
            // Starts from defaults: null InternalKey and NavigationKey and null nullables. Each
            // setter call below therefore acts unless its argument equals that default.
            CrtCusRequirementDetailInfo crtCusRequirementDetailInfo = new CrtCusRequirementDetailInfo();
            // The key setter rejects null through SetValidValue, but on a fresh instance the field
            // is already null, so passing null here skips the setter body and leaves the key null
            // without an exception.
            crtCusRequirementDetailInfo.InternalKey = InternalKey;
            crtCusRequirementDetailInfo.NavigationKey = NavigationKey;
            // OptionNumber, CompletedFlag and CompletedDate arrive as non-nullable values and
            // convert implicitly, so an object built here always has all three set. A false flag
            // still counts as a change from null.
            crtCusRequirementDetailInfo.OptionNumber = OptionNumber;
            crtCusRequirementDetailInfo.CompletedFlag = CompletedFlag;
            // CompletedDate is stored whatever CompletedFlag holds; nothing here ties the two
            // together.
            crtCusRequirementDetailInfo.CompletedDate = CompletedDate;
            crtCusRequirementDetailInfo.Description = Description;
            // The object is returned without an owner. It is linked to a requirement through
            // Details or DetailsReference, or by adding it to that requirement's Details
            // collection.
            return crtCusRequirementDetailInfo;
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
            // Same order as the other setters: guard, changing hook, ReportPropertyChanging,
            // store, ReportPropertyChanged, changed hook. The report calls must bracket the store
            // so the tracker records the old and new values correctly.
            set
            {
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // The false argument makes SetValidValue throw on null. Clearing a key that
                    // was set throws here, after the changing hook and ReportPropertyChanging have
                    // already run.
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
                    // With true, null is accepted and stored, so NavigationKey may be cleared.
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
        public Nullable<global::System.Int32> OptionNumber
        {
            get
            {
                return _OptionNumber;
            }
            set
            {
                // Lifted != on Nullable<Int32>: null to 1 is a change, 1 to 1 is not, and null to
                // null is not.
                if (_OptionNumber != value)
                {
                    OnOptionNumberChanging(value);
                    ReportPropertyChanging("OptionNumber");
                    // Any Int32 is stored; there is no range check on the option number.
                    _OptionNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OptionNumber");
                    OnOptionNumberChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _OptionNumber;
        partial void OnOptionNumberChanging(Nullable<global::System.Int32> value);
        partial void OnOptionNumberChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> CompletedFlag
        {
            get
            {
                return _CompletedFlag;
            }
            set
            {
                // The flag has three states; going from null to false triggers notifications, and
                // false to false does not.
                if (_CompletedFlag != value)
                {
                    OnCompletedFlagChanging(value);
                    ReportPropertyChanging("CompletedFlag");
                    _CompletedFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CompletedFlag");
                    OnCompletedFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _CompletedFlag;
        partial void OnCompletedFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnCompletedFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> CompletedDate
        {
            get
            {
                return _CompletedDate;
            }
            set
            {
                if (_CompletedDate != value)
                {
                    OnCompletedDateChanging(value);
                    ReportPropertyChanging("CompletedDate");
                    _CompletedDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CompletedDate");
                    OnCompletedDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _CompletedDate;
        partial void OnCompletedDateChanging(Nullable<global::System.DateTime> value);
        partial void OnCompletedDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Description
        {
            get
            {
                return _Description;
            }
            set
            {
                if (_Description != value)
                {
                    OnDescriptionChanging(value);
                    ReportPropertyChanging("Description");
                    // Null is allowed and stored; a non-null description is kept as given.
                    _Description = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                    OnDescriptionChanged();
                }
            }
        }
        private global::System.String _Description;
        partial void OnDescriptionChanging(global::System.String value);
        partial void OnDescriptionChanged();

        #endregion

        #region Navigation Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "CrtCusRequirementInfoDetailsToCrtCusRequirementDetailInfo", "CrtCusRequirementInfo")]
        [SoapIgnore()]
        public global::Milerel.DataServices.EF.Model.Base.DataModel.CrtCusRequirementInfo Details
        {
            get
            {
                // Although it is named Details, this end returns the single owning
                // CrtCusRequirementInfo, found by the association name and the
                // CrtCusRequirementInfo role. XmlIgnore keeps XmlSerializer from following it back
                // up to the requirement, which prevents a cycle with the Details collection there.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.CrtCusRequirementInfo>("Milerel.DataServices.EF.Model.Base.DataModel.CrtCusRequirementInfoDetailsToCrtCusRequirementDetailInfo", "CrtCusRequirementInfo").Value;
            }
            // Setting Value to a requirement links this detail to it, and setting null removes the
            // link; the RelationshipManager keeps the requirement's Details collection in step.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.CrtCusRequirementInfo>("Milerel.DataServices.EF.Model.Base.DataModel.CrtCusRequirementInfoDetailsToCrtCusRequirementDetailInfo", "CrtCusRequirementInfo").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<global::Milerel.DataServices.EF.Model.Base.DataModel.CrtCusRequirementInfo> DetailsReference
        {
            get
            {
                // Returns the EntityReference itself, for loading or key access; Browsable(false)
                // hides it from designer property grids.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.CrtCusRequirementInfo>("Milerel.DataServices.EF.Model.Base.DataModel.CrtCusRequirementInfoDetailsToCrtCusRequirementDetailInfo", "CrtCusRequirementInfo");
            }
            set
            {
                // A null assignment is ignored; a non-null reference is passed to
                // InitializeRelatedReference to become this end of the association.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.CrtCusRequirementInfo>("Milerel.DataServices.EF.Model.Base.DataModel.CrtCusRequirementInfoDetailsToCrtCusRequirementDetailInfo", "CrtCusRequirementInfo", value);
                }
            }
        }

        #endregion

    }
}
