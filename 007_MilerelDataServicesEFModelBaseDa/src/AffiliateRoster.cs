/*
 * Represents an Entity Framework entity with a required string key, an optional string, an
 * optional count and an optional flag, plus a collection of related RosterItem entities reached
 * through the relationship manager. Callers either use the static factory or the parameterless
 * constructor and then set properties. Each scalar setter runs the same steps: an inequality
 * check, the base class's before-change notice, validation through StructuralObject.SetValidValue,
 * the store, and the after-change notice. The data contract and XML attributes control
 * serialization, and IsReference keeps shared objects and cycles intact.
 */
using System;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    
    /// <Summary>
    /// <para>Entity <c>AffiliateRoster</c> in the database.</para>
    /// </Summary>
    [global::System.Serializable()]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="AffiliateRoster")]
    public class AffiliateRoster : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {

        /// <Summary>
        /// Create a new <see cref="AffiliateRoster"/> object.
        /// </Summary>
        /// <param name="InternalKey">Initial value of <see cref="AffiliateRoster.InternalKey"/>.</param>
        /// <param name="NavigationKey">Initial value of <see cref="AffiliateRoster.NavigationKey"/>.</param>
        /// <param name="TotalItems">Initial value of <see cref="AffiliateRoster.TotalItems"/>.</param>
        /// <param name="operationResult">Initial value of <see cref="AffiliateRoster.operationResult"/>.</param>
        public static AffiliateRoster CreateAffiliateRoster(string InternalKey, string NavigationKey, long TotalItems, bool operationResult)
        {
            // Builds the entity by assigning through the public setters rather than the fields, so
            // every value gets the same validation and change notices as a later assignment.
            // TotalItems and operationResult take non-nullable arguments that convert implicitly.
            // An object built here therefore never starts with either of them null; for example,
            // TotalItems 0 is stored as 0, not null.
            AffiliateRoster affiliateRoster = new AffiliateRoster();
            // The new object's key field starts null. A null argument therefore equals the current
            // value, skips the setter body and leaves the key null without reaching SetValidValue.
            // A non-null string is validated and stored.
            affiliateRoster.InternalKey = InternalKey;
            affiliateRoster.NavigationKey = NavigationKey;
            affiliateRoster.TotalItems = TotalItems;
            affiliateRoster.operationResult = operationResult;
            return affiliateRoster;
        }
        #region Primitive Properties
    
        /// <Summary>
        /// Column InternalKey, string
        /// </Summary>
        /// <value>
        /// Type: System.String
        /// <para>
        /// Allow Null: No
        /// </para>
        /// </value>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // Assigning the value already held does nothing: no notices are raised and no
                // validation runs. String inequality compares contents, so an equal string held in
                // a different instance is also skipped.
                if (_InternalKey != value)
                {
                    
                    // The before-change notice is raised while the field still holds the old
                    // value, and the after-change notice once the new value is stored. Moving
                    // either call across the assignment would give listeners the wrong value.
                    this.ReportPropertyChanging("InternalKey");
                    // The false argument marks the column as not nullable, so SetValidValue throws
                    // a ConstraintException for null. In that case the before-change notice has
                    // already been raised but the after-change notice never is.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing store for the single key column; within this class only the property setter
        /// writes it.
        /// </summary>
        private string _InternalKey;
    
        /// <Summary>
        /// Column NavigationKey, string
        /// </Summary>
        /// <value>
        /// Type: System.String
        /// <para>
        /// Allow Null: Yes
        /// </para>
        /// </value>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    
                    this.ReportPropertyChanging("NavigationKey");
                    // With true, SetValidValue lets null through, so NavigationKey can be cleared.
                    // For example, setting "abc" and then null raises two notice pairs and ends
                    // with null.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private string _NavigationKey;
    
        /// <Summary>
        /// Column TotalItems, Nullable&lt;long&gt;
        /// </Summary>
        /// <value>
        /// Type: System.Nullable&lt;System.Int64&gt;
        /// <para>
        /// Allow Null: Yes
        /// </para>
        /// </value>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<long> TotalItems
        {
            get
            {
                return _TotalItems;
            }
            set
            {
                // Lifted comparison on Nullable<long>: null against 0 counts as different, so
                // setting 0 on an object made with the parameterless constructor reports a change.
                // Setting 5 over 5 does not.
                if (_TotalItems != value)
                {
                    
                    this.ReportPropertyChanging("TotalItems");
                    // The Nullable overload of SetValidValue has no null flag and returns the
                    // value unchanged, so any long or null is accepted.
                    _TotalItems = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("TotalItems");
                }
            }
        }
        private Nullable<long> _TotalItems;
    
        /// <Summary>
        /// Column operationResult, Nullable&lt;bool&gt;
        /// </Summary>
        /// <value>
        /// Type: System.Nullable&lt;System.Boolean&gt;
        /// <para>
        /// Allow Null: Yes
        /// </para>
        /// </value>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<bool> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // Null, true and false are three distinct states here, so moving from null to
                // false is a change and raises both notices.
                if (_operationResult != value)
                {
                    
                    this.ReportPropertyChanging("operationResult");
                    _operationResult = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("operationResult");
                }
            }
        }
        private Nullable<bool> _operationResult;

        #endregion
        #region Navigation Properties
    
        /// <Summary>
        /// Gets or Sets the Items navigation property.
        /// </Summary>
        [global::System.Xml.Serialization.XmlArrayItem(ElementName = "RosterItem", Type = typeof(RosterItem))]
        [global::System.Xml.Serialization.XmlArray("Items")]
        [global::System.Xml.Serialization.SoapIgnore()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "AffiliateRosterItemsToRosterItem", "RosterItem")]
        public global::System.Data.Objects.DataClasses.EntityCollection<RosterItem> Items
        {
            // Each read asks the relationship manager for the collection tied to the
            // AffiliateRosterItemsToRosterItem relationship at its RosterItem end, so these
            // strings must match the model. Under XmlSerializer the collection is written as an
            // Items element with RosterItem children; SOAP encoding skips it.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<RosterItem>("Milerel.DataServices.EF.Model.Base.DataModel.AffiliateRosterItemsToRosterItem", "RosterItem");
            }
            set
            {
                // A null assignment is ignored and the existing collection stays in place. A
                // non-null collection is passed to InitializeRelatedCollection to become this
                // entity's end of the relationship.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<RosterItem>("Milerel.DataServices.EF.Model.Base.DataModel.AffiliateRosterItemsToRosterItem", "RosterItem", value);
                }
            }
        }

        #endregion
    }

}
