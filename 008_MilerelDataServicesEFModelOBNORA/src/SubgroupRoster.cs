/*
 * Defines an entity with a required string key, an optional second key, an optional Int64 count,
 * an optional flag and a collection of SubgroupRosterItem entities. The collection is reached
 * through the SubgroupRosterItemsToSubgroupRosterItem relationship. Scalar setters share one
 * sequence: a guard, a Changing hook, change reports around a SetValidValue store, and a Changed
 * hook. The factory assigns through those setters and converts its non-nullable Int64 and Boolean
 * arguments to the nullable property types.
 */
using System;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// Generated Data Model representing an entity of type 'SubgroupRoster'
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="SubgroupRoster")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public partial class SubgroupRoster : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Create a new SubgroupRoster object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="TotalItems">Initial value of the TotalItems property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static SubgroupRoster CreateSubgroupRoster(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 TotalItems, global::System.Boolean operationResult)
        {
            // Every field of the new object is null, including the nullable count and flag.
            SubgroupRoster subgroupRoster = new SubgroupRoster();
            subgroupRoster.InternalKey = InternalKey;
            subgroupRoster.NavigationKey = NavigationKey;
            // The Int64 argument converts to Nullable<Int64>. Since the field starts null, even 0
            // differs and is stored, so TotalItems is never null straight after this factory
            // returns.
            subgroupRoster.TotalItems = TotalItems;
            // The same holds for the flag: true and false both differ from the initial null and
            // are stored.
            subgroupRoster.operationResult = operationResult;
            return subgroupRoster;
        }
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
                // A null key compared with the initial null field is not a change, so the setter
                // body is skipped and no exception is raised.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // The false flag marks the key as not nullable, so SetValidValue throws on a
                    // null string here.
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
                    // Passed with true, so null is an accepted NavigationKey.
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
        public Nullable<global::System.Int64> TotalItems
        {
            get
            {
                return _TotalItems;
            }
            set
            {
                // The comparison is lifted: 5 against null is a change, while 5 against 5 and null
                // against null are not.
                if (_TotalItems != value)
                {
                    OnTotalItemsChanging(value);
                    ReportPropertyChanging("TotalItems");
                    // No range check is made; any Int64, including a negative one, is stored as
                    // given.
                    _TotalItems = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalItems");
                    OnTotalItemsChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _TotalItems;
        partial void OnTotalItemsChanging(Nullable<global::System.Int64> value);
        partial void OnTotalItemsChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // True against null or false against null both count as changes, so clearing the
                // flag to null is reported like any other change.
                if (_operationResult != value)
                {
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    // The nullable Boolean overload is used, so null, true and false are each kept
                    // exactly as given.
                    _operationResult = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

        #endregion

        #region Navigation Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "SubgroupRosterItemsToSubgroupRosterItem", "SubgroupRosterItem")]
        [global::System.Xml.Serialization.XmlArrayAttribute("Items")]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName="SubgroupRosterItem", Type=typeof(SubgroupRosterItem))]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.SubgroupRosterItem> Items
        {
            // XML serialization writes this collection as an Items element with one
            // SubgroupRosterItem element per entry, and SOAP serialization skips it.
            get
            {
                // Returns the RelationshipManager's live collection for the SubgroupRosterItem
                // role; adding to it links items to this roster, and removing unlinks them.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.SubgroupRosterItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.SubgroupRosterItemsToSubgroupRosterItem", "SubgroupRosterItem");
            }
            set
            {
                // A null collection is ignored; otherwise InitializeRelatedCollection attaches the
                // given collection to this entity.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.SubgroupRosterItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.SubgroupRosterItemsToSubgroupRosterItem", "SubgroupRosterItem", value);
                }
            }
        }

        #endregion
    }
}
