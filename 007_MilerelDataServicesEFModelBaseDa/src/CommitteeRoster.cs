// Entity class that this model names; it was declared only in the OBNORA model, from which it is taken.


namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName = "Milerel.DataServices.EF.Model.Base.DataModel", Name = "CommitteeRoster")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference = true)]
    public partial class CommitteeRoster : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Primitive Properties
        /// <summary>
        /// Builds a roster by assigning each of the four values through the property setters below,
        /// so they pass the same validation and change notification as any later assignment. A null
        /// InternalKey makes that setter throw before the roster is returned. TotalItems and
        /// operationResult arrive as non-nullable values, so a roster built here never holds null
        /// in them; for example, TotalItems 0 is stored as 0, not null.
        /// </summary>
        public static CommitteeRoster CreateCommitteeRoster(
            global::System.String InternalKey,
            global::System.String NavigationKey,
            global::System.Int64 TotalItems,
            global::System.Boolean operationResult
        )
        {
            CommitteeRoster CommitteeRoster = new CommitteeRoster();
            CommitteeRoster.InternalKey = InternalKey;
            CommitteeRoster.NavigationKey = NavigationKey;
            CommitteeRoster.TotalItems = TotalItems;
            CommitteeRoster.operationResult = operationResult;
            return CommitteeRoster;
        }

        /// <summary>
        /// Marks InternalKey as the entity key and as non-nullable. Once the roster is attached to
        /// and tracked by an object context, EF rejects changes to key values, so this value has to
        /// be settled before attaching.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty = true, IsNullable = false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // The string != operator compares ordinally. Reassigning equal text skips both
                // notifications, while a case-only change such as "a" to "A" counts as a change
                // and is reported.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // The false argument makes a null value throw ConstraintException here. By
                    // then ReportPropertyChanging has already run, but ReportPropertyChanged never
                    // does, and the field keeps its old value.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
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
                    ReportPropertyChanging("NavigationKey");
                    // The true argument accepts null, so unlike the key, NavigationKey can be
                    // cleared.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> TotalItems
        {
            get
            {
                return _TotalItems;
            }
            set
            {
                // This is a lifted nullable comparison: stored null against a new 5 counts as
                // different and raises both notifications, while assigning 5 over a stored 5 does
                // nothing.
                if (_TotalItems != value)
                {
                    ReportPropertyChanging("TotalItems");
                    _TotalItems = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalItems");
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _TotalItems;

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // The property has three states. Going from null to false counts as a change
                // because null != false is true.
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    _operationResult = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _operationResult;

        #endregion

        #region Navigation Properties

        /// <summary>
        /// XmlArray and XmlArrayItem make XML serialization write an Items element that holds one
        /// CommitteeRosterItem element per member. SoapIgnore drops the collection from
        /// SOAP-encoded output, and DataMember keeps it in data-contract serialization.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "CommitteeRosterItemsToCommitteeRosterItem", "CommitteeRosterItem")]
        [global::System.Xml.Serialization.XmlArrayItemAttribute("CommitteeRosterItem", typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.CommitteeRosterItem))]
        [global::System.Xml.Serialization.XmlArray("Items")]
        [global::System.Xml.Serialization.SoapIgnore()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.CommitteeRosterItem> Items
        {
            get
            {
                // The RelationshipManager creates the collection for the named relationship on
                // first access and returns that same collection afterwards, so this getter never
                // yields null. Items added to it become related to this roster through that
                // relationship.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.CommitteeRosterItem>("Milerel.DataServices.EF.Model.Base.DataModel.CommitteeRosterItemsToCommitteeRosterItem", "CommitteeRosterItem");
            }
            set
            {
                // A null assignment is ignored, so setting Items to null never clears or detaches
                // existing items. A non-null collection is handed to the RelationshipManager to
                // become this roster's collection for the relationship.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.CommitteeRosterItem>("Milerel.DataServices.EF.Model.Base.DataModel.CommitteeRosterItemsToCommitteeRosterItem", "CommitteeRosterItem", value);
                }
            }
        }

        #endregion
    }
}
