/*
 * Holds the input for adding members to a committee: the committee's master and sub customer ids,
 * the user making the change, and a CommitteeMembers collection of NewCommitteeMembers entries
 * kept by the relationship manager. CreateAddCommitteeMembersInput builds an instance by assigning
 * each argument through its property setter, so the factory gets the same change notices and null
 * check as any later assignment. Every scalar setter follows one pattern: compare with the stored
 * value, raise the changing notice, validate and store, then raise the changed notice. The class
 * is marked for data-contract serialization with object references preserved, and for binary
 * serialization.
 */
using System.Data.Objects.DataClasses;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// There are no comments for Milerel.DataServices.EF.Model.Base.DataModel.AddCommitteeMembersInput in the schema.
    /// </summary>
    /// <KeyProperties>
    /// InternalKey
    /// </KeyProperties>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="AddCommitteeMembersInput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class AddCommitteeMembersInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// There are no comments for AddCommitteeMembersInput in the schema.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="CommitteeMasterCustomerId">Initial value of the CommitteeMasterCustomerId property.</param>
        /// <param name="CommitteeSubCustomerId">Initial value of the CommitteeSubCustomerId property.</param>
        /// <param name="AddedOrModifiedBy">Initial value of the AddedOrModifiedBy property.</param>
        public static AddCommitteeMembersInput CreateAddCommitteeMembersInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String CommitteeMasterCustomerId, global::System.Int32 CommitteeSubCustomerId, global::System.String AddedOrModifiedBy)
        {
            // The default constructor leaves every string field null and CommitteeSubCustomerId at
            // 0, and the setters below compare against those values; the factory never touches the
            // CommitteeMembers collection, so it starts empty.
            AddCommitteeMembersInput addCommitteeMembersInput = new AddCommitteeMembersInput();
            // The key setter skips equal values, so a null InternalKey meets a null field and is
            // never validated: CreateAddCommitteeMembersInput(null, ...) returns an object with no
            // key instead of throwing.
            addCommitteeMembersInput.InternalKey = InternalKey;
            addCommitteeMembersInput.NavigationKey = NavigationKey;
            addCommitteeMembersInput.CommitteeMasterCustomerId = CommitteeMasterCustomerId;
            // Passing 0 matches the default field, so the setter raises no notices; any other
            // number, such as 5, raises both notices and is stored.
            addCommitteeMembersInput.CommitteeSubCustomerId = CommitteeSubCustomerId;
            addCommitteeMembersInput.AddedOrModifiedBy = AddedOrModifiedBy;
            // Nothing in this method attaches the new object to a context; the caller decides
            // whether and where it gets tracked.
            return addCommitteeMembersInput;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// There are no comments for Milerel.DataServices.EF.Model.Base.DataModel.AddCommitteeMembersInput.InternalKey in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // String != compares text, not references, so assigning the same key again raises
                // no notices and the entity does not look modified.
                if (_InternalKey != value)
                {
                    // The changing notice comes before the write and the changed notice after it,
                    // so the inherited tracking sees the old key first and the new key second.
                    ReportPropertyChanging("InternalKey");
                    // With false as the second argument, SetValidValue throws a
                    // ConstraintException for null, so a key that has been set can't be cleared;
                    // this is the only string setter in the class that makes that check.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing store of the entity key; writes go through InternalKey so they are always
        /// bracketed by the change notices.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// Backs AddedOrModifiedBy, whose property is declared further down; where the field sits
        /// among the others has no effect.
        /// </summary>
        private global::System.String _AddedOrModifiedBy;
        /// <summary>
        /// There are no comments for Milerel.DataServices.EF.Model.Base.DataModel.AddCommitteeMembersInput.NavigationKey in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                // Null and the empty string count as different values here: changing null to "" is
                // a change and raises both notices.
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // The true argument lets null through, so assigning null clears the navigation
                    // key instead of throwing.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// There are no comments for Milerel.DataServices.EF.Model.Base.DataModel.AddCommitteeMembersInput.CommitteeMasterCustomerId in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        public global::System.String CommitteeMasterCustomerId
        {
            get
            {
                return _CommitteeMasterCustomerId;
            }
            set
            {
                // Same compare-before-notify step as the key, so writing an unchanged id
                // repeatedly leaves the change tracking untouched.
                if (_CommitteeMasterCustomerId != value)
                {
                    ReportPropertyChanging("CommitteeMasterCustomerId");
                    _CommitteeMasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CommitteeMasterCustomerId");
                }
            }
        }
        private global::System.String _CommitteeMasterCustomerId;
    
        /// <summary>
        /// There are no comments for Milerel.DataServices.EF.Model.Base.DataModel.AddCommitteeMembersInput.CommitteeSubCustomerId in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        public global::System.Int32 CommitteeSubCustomerId
        {
            get
            {
                return _CommitteeSubCustomerId;
            }
            set
            {
                // Int32 compares numerically: setting 7 over 7 does nothing, while 7 over the
                // default 0 raises both notices.
                if (_CommitteeSubCustomerId != value)
                {
                    ReportPropertyChanging("CommitteeSubCustomerId");
                    // The Int32 overload of SetValidValue has no null case to check and returns
                    // the value it was given.
                    _CommitteeSubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CommitteeSubCustomerId");
                }
            }
        }
        private global::System.Int32 _CommitteeSubCustomerId;
        /// <summary>
        /// There are no comments for Milerel.DataServices.EF.Model.Base.DataModel.AddCommitteeMembersInput.AddedOrModifiedBy in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        public global::System.String AddedOrModifiedBy
        {
            get
            {
                return _AddedOrModifiedBy;
            }
            set
            {
                // Notices fire only on a real change, so setting the same user name on every save
                // does not mark this property as modified.
                if (_AddedOrModifiedBy != value)
                {
                    ReportPropertyChanging("AddedOrModifiedBy");
                    _AddedOrModifiedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedOrModifiedBy");
                }
            }
        }
        #endregion
        #region Navigation Properties
    
        /// <summary>
        /// There are no comments for CommitteeMembers in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlArray("CommitteeMembers")]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName = "NewCommitteeMembers", Type = typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.NewCommitteeMembers))]
        [global::System.Xml.Serialization.SoapIgnore]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "AddCommitteeMembersInputCommitteeMembersToNewCommitteeMembers", "NewCommitteeMembers")]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.NewCommitteeMembers> CommitteeMembers
        {
            get
            {
                // The qualified relationship name and role given here must match the
                // EdmRelationshipNavigationPropertyAttribute on this property with the namespace
                // prepended; the setter repeats both strings, so a rename has to change all three
                // places.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.NewCommitteeMembers>("Milerel.DataServices.EF.Model.Base.DataModel.AddCommitteeMembersInputCommitteeMembersToNewCommitteeMembers", "NewCommitteeMembers");
            }
            set
            {
                // A null assignment is ignored and the current collection stays; a non-null
                // collection is handed to InitializeRelatedCollection, which makes it the tracked
                // collection for this relationship rather than copying its items into the existing
                // one.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.NewCommitteeMembers>("Milerel.DataServices.EF.Model.Base.DataModel.AddCommitteeMembersInputCommitteeMembersToNewCommitteeMembers", "NewCommitteeMembers", value);
                }
            }
        }
        #endregion
    }
}
