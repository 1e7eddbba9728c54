/*
 * Defines an Entity Framework entity for one sub-system entry. It holds a required InternalKey
 * string, optional NavigationKey, SubSystem and Description strings, and a single link to a
 * MobileGetPurchaseHistoryOutput. Each scalar value lives in a private field and changes only
 * through its setter. When the new value differs, a setter runs, in order, a partial Changing
 * hook, ReportPropertyChanging, a validated store, ReportPropertyChanged and a partial Changed
 * hook. The link has no field of its own: SubSystemList and SubSystemListReference both reach the
 * same EntityReference through the relationship manager. Warning 1591 on missing doc comments is
 * off for the whole file and restored at its end.
 */
#pragma warning disable 1591

using System;
using System.Data.Objects.DataClasses;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    
    /// <summary>
    /// Class for type MobileSubSystems
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true), global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileSubSystems")]
    public partial class MobileSubSystems : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileSubSystems object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="SubSystem">Initial value of the SubSystem property.</param>
        /// <param name="Description">Initial value of the Description property.</param>
        public static MobileSubSystems CreateMobileSubSystems(global::System.String InternalKey, global::System.String NavigationKey, global::System.String SubSystem, global::System.String Description)
        {
            // Every value goes through its property setter, not the field, so the same validation
            // and change reports apply. InternalKey is assigned first, so a null key throws from
            // SetValidValue before any other value is set. On a fresh object all four fields are
            // null, so passing null for an optional string skips that setter entirely.
            MobileSubSystems mobileSubSystems = new MobileSubSystems();
            mobileSubSystems.InternalKey = InternalKey;
            mobileSubSystems.NavigationKey = NavigationKey;
            mobileSubSystems.SubSystem = SubSystem;
            mobileSubSystems.Description = Description;
            return mobileSubSystems;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// There are no comments for Property InternalKey in the schema.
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
                // Strings compare by value here, so assigning an equal string, or null over null,
                // runs no hooks and reports nothing. For example, with the field holding "K1",
                // assigning "K1" is a no-op, while assigning "K2" runs all five steps below.
                if (_InternalKey != value)
                {
                    OninternalKeyChanging(value);
                    // The change is reported while the field still holds the old value, so change
                    // tracking can record the original before it is overwritten.
                    ReportPropertyChanging("InternalKey");
                    // The false flag marks the key as non-nullable, so SetValidValue rejects null
                    // with an exception. The assignment is then skipped and the field keeps its
                    // old value, even though the changing report has already gone out.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OninternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Backing store for the entity key; in this class only the InternalKey getter and setter
        /// touch it.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// Partial hooks with no body shown here. If no other part of the class implements them,
        /// the compiler drops the calls and the setter only validates, stores and reports.
        /// </summary>
        partial void OninternalKeyChanging(global::System.String value);
        partial void OninternalKeyChanged();
    
        /// <summary>
        /// There are no comments for Property NavigationKey in the schema.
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
                    // The true flag matches IsNullable=true on the attribute, so the navigation
                    // key may be cleared to null.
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
        /// There are no comments for Property SubSystem in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SubSystem
        {
            get
            {
                return _SubSystem;
            }
            set
            {
                if (_SubSystem != value)
                {
                    OnSubSystemChanging(value);
                    ReportPropertyChanging("SubSystem");
                    // Optional like NavigationKey, so null is stored as is.
                    _SubSystem = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SubSystem");
                    OnSubSystemChanged();
                }
            }
        }
        private global::System.String _SubSystem;
        partial void OnSubSystemChanging(global::System.String value);
        partial void OnSubSystemChanged();
    
        /// <summary>
        /// There are no comments for Property Description in the schema.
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
                    // Same nullable store as the other optional strings.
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
        /// There are no comments for SubSystemList in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetPurchaseHistoryOutputSubSystemListToMobileSubSystems", "MobileGetPurchaseHistoryOutput")]
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Milerel.DataServices.EF.Model.Base.DataModel.MobileGetPurchaseHistoryOutput SubSystemList
        {
            get
            {
                // Returns Value of the reference found by relationship name and the
                // MobileGetPurchaseHistoryOutput role. It is null when no related entity has been
                // set or loaded. The property is skipped by XML and SOAP serialization but kept as
                // a data member.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileGetPurchaseHistoryOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetPurchaseHistoryOutputSubSystemListToMobileSubSystems", "MobileGetPurchaseHistoryOutput").Value;
            }
            // Assigning an entity links it on this end; assigning null removes the current link.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileGetPurchaseHistoryOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetPurchaseHistoryOutputSubSystemListToMobileSubSystems", "MobileGetPurchaseHistoryOutput").Value = value;
            }
        }
        /// <summary>
        /// There are no comments for SubSystemList in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.BrowsableAttribute(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileGetPurchaseHistoryOutput> SubSystemListReference
        {
            get
            {
                // Returns the EntityReference object rather than the entity, so a caller can load
                // it or read its key without going through Value.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileGetPurchaseHistoryOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetPurchaseHistoryOutputSubSystemListToMobileSubSystems", "MobileGetPurchaseHistoryOutput");
            }
            set
            {
                // A null assignment is ignored and the current reference stays. A non-null
                // reference object is bound to this entity with InitializeRelatedReference under
                // the same relationship and role names that the getter uses.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileGetPurchaseHistoryOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetPurchaseHistoryOutputSubSystemListToMobileSubSystems", "MobileGetPurchaseHistoryOutput", value);
                }
            }
        }

        #endregion
    
    }
    
    #endregion
    
}

#pragma warning restore 1591
