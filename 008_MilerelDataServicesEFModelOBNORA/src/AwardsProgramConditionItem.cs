/*
 * Defines an Entity Framework entity whose entity key is the string InternalKey. It also has four
 * nullable scalar columns and a single-valued relationship to AwardsProgramListingItem. The
 * factory assigns all five scalars through their setters, which share the same compare, hook,
 * report, store, report, hook sequence. The relationship goes through the entity's
 * RelationshipManager, looked up by association name and the AwardsProgramListingItem role.
 * Conditions reads or writes the related entity itself, and ConditionsReference exposes the
 * EntityReference object that holds it.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="AwardsProgramConditionItem")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public partial class AwardsProgramConditionItem : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Methods
        
        /// <summary>
        /// Create a new AwardsProgramConditionItem object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ConditionTypeCode">Initial value of the ConditionTypeCode property.</param>
        /// <param name="Description">Initial value of the Description property.</param>
        /// <param name="SortOrder">Initial value of the SortOrder property.</param>
        public static AwardsProgramConditionItem CreateAwardsProgramConditionItem(global::System.String InternalKey, global::System.String NavigationKey, global::System.String ConditionTypeCode, global::System.String Description, global::System.Int32 SortOrder)
        {
            // Every field of the new instance is null before the assignments below, including the
            // string key and the nullable SortOrder.
            AwardsProgramConditionItem awardsProgramConditionItem = new AwardsProgramConditionItem();
            // The key field starts null, so passing null here matches the guard and never reaches
            // SetValidValue. A non-null key goes through the non-nullable check in the setter.
            awardsProgramConditionItem.InternalKey = InternalKey;
            awardsProgramConditionItem.NavigationKey = NavigationKey;
            awardsProgramConditionItem.ConditionTypeCode = ConditionTypeCode;
            awardsProgramConditionItem.Description = Description;
            // The Int32 argument converts to Nullable<Int32>, so SortOrder is never null on a
            // fresh factory result.
            awardsProgramConditionItem.SortOrder = SortOrder;
            return awardsProgramConditionItem;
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
                // The guard runs before validation. Null over a non-null key reaches SetValidValue
                // and is rejected, while null over a null key is skipped.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // The false argument marks the key non-nullable. SetValidValue throws a
                    // ConstraintException for null and returns any other string unchanged. The
                    // throw happens after ReportPropertyChanging and the partial Changing hook
                    // have already run.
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
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // The true argument lets NavigationKey hold null, the same way as the other
                    // non-key string columns.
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
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ConditionTypeCode
        {
            get
            {
                return _ConditionTypeCode;
            }
            set
            {
                if (_ConditionTypeCode != value)
                {
                    OnConditionTypeCodeChanging(value);
                    ReportPropertyChanging("ConditionTypeCode");
                    // Null is stored without error, and equal contents were already filtered out
                    // by the guard above.
                    _ConditionTypeCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ConditionTypeCode");
                    OnConditionTypeCodeChanged();
                }
            }
        }
        private global::System.String _ConditionTypeCode;
        partial void OnConditionTypeCodeChanging(global::System.String value);
        partial void OnConditionTypeCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _Description = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                    OnDescriptionChanged();
                }
            }
        }
        private global::System.String _Description;
        partial void OnDescriptionChanging(global::System.String value);
        partial void OnDescriptionChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> SortOrder
        {
            get
            {
                return _SortOrder;
            }
            set
            {
                // The comparison is lifted: 3 over 3 is skipped, and 3 over null runs the full
                // sequence.
                if (_SortOrder != value)
                {
                    OnSortOrderChanging(value);
                    ReportPropertyChanging("SortOrder");
                    _SortOrder = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SortOrder");
                    OnSortOrderChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _SortOrder;
        partial void OnSortOrderChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnSortOrderChanged();

        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "AwardsProgramListingItemConditionsToAwardsProgramConditionItem", "AwardsProgramListingItem")]
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        public AwardsProgramListingItem Conditions
        {
            // XmlIgnore and SoapIgnore keep the XML and SOAP serializers off this property.
            // DataMember still includes it in data-contract serialization.
            get
            {
                // The getter resolves the EntityReference for the AwardsProgramListingItem end of
                // the named association and returns its Value. That Value is null when no related
                // entity is set or loaded.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AwardsProgramListingItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AwardsProgramListingItemConditionsToAwardsProgramConditionItem", "AwardsProgramListingItem").Value;
            }
            // Setting Value on the same EntityReference replaces the related entity, and assigning
            // null clears the relationship from this side.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AwardsProgramListingItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AwardsProgramListingItemConditionsToAwardsProgramConditionItem", "AwardsProgramListingItem").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.BrowsableAttribute(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<AwardsProgramListingItem> ConditionsReference
        {
            get
            {
                // The getter returns the reference object itself, through which callers can check
                // IsLoaded or call Load to fetch the related entity.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AwardsProgramListingItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AwardsProgramListingItemConditionsToAwardsProgramConditionItem", "AwardsProgramListingItem");
            }
            set
            {
                // A null assignment is ignored, leaving the current reference in place. A non-null
                // one goes to InitializeRelatedReference for this association and role. This is
                // the path that a deserialized reference takes, since this property is a
                // DataMember.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<AwardsProgramListingItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AwardsProgramListingItemConditionsToAwardsProgramConditionItem", "AwardsProgramListingItem", value);
                }
            }
        }

        #endregion
    }

    #endregion

    
}
