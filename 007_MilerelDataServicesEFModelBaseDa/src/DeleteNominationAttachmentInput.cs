/*
 * Carries the two ids needed to delete an attachment of a nomination, NominationId and
 * AttachmentId, as an Entity Framework entity keyed by InternalKey with an optional NavigationKey.
 * The factory assigns all four values through the property setters. Each setter only acts on a
 * real change and, around the store, calls a partial Changing hook and a Changing report before it
 * and a Changed report and a partial Changed hook after it.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="DeleteNominationAttachmentInput")]
    [DataContractAttribute(IsReference=true)]
    [Serializable()]
    public partial class DeleteNominationAttachmentInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new DeleteNominationAttachmentInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="NominationId">Initial value of the NominationId property.</param>
        /// <param name="AttachmentId">Initial value of the AttachmentId property.</param>
        public static DeleteNominationAttachmentInput CreateDeleteNominationAttachmentInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 NominationId, global::System.Int64 AttachmentId)
        {
            // Fields start as null strings and zero ids; any factory argument equal to its default
            // leaves that setter silent.
            DeleteNominationAttachmentInput deleteNominationAttachmentInput = new DeleteNominationAttachmentInput();
            // A null InternalKey is accepted here without error, since the guard sees no change
            // from the null field and skips validation.
            deleteNominationAttachmentInput.InternalKey = InternalKey;
            deleteNominationAttachmentInput.NavigationKey = NavigationKey;
            deleteNominationAttachmentInput.NominationId = NominationId;
            deleteNominationAttachmentInput.AttachmentId = AttachmentId;
            return deleteNominationAttachmentInput;
        }
        #endregion
        #region Primitive Properties
        /// <summary>
        /// InternalKey is the model's entity key and is declared non-nullable.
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
                // Content comparison of strings; an equal value causes no hooks or reports.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // With a false flag, SetValidValue throws a ConstraintException for null, so a
                    // set key cannot be cleared this way.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        /// <summary>
        /// Hooks without a body elsewhere in the partial class are removed along with their calls.
        /// </summary>
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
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
                    // NavigationKey accepts null because the flag is true.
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
        /// Both ids are non-nullable Int64 values, so neither can be absent; an id of 0 is
        /// indistinguishable from an unset one.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int64 NominationId
        {
            get
            {
                return _NominationId;
            }
            set
            {
                // For example, assigning 42 to a fresh object runs the sequence once, and
                // assigning 42 again does nothing.
                if (_NominationId != value)
                {
                    OnNominationIdChanging(value);
                    ReportPropertyChanging("NominationId");
                    _NominationId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NominationId");
                    OnNominationIdChanged();
                }
            }
        }
        private global::System.Int64 _NominationId;
        partial void OnNominationIdChanging(global::System.Int64 value);
        partial void OnNominationIdChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int64 AttachmentId
        {
            get
            {
                return _AttachmentId;
            }
            set
            {
                // The guard works the same way for AttachmentId; the two ids are stored
                // independently, and nothing here relates one to the other.
                if (_AttachmentId != value)
                {
                    OnAttachmentIdChanging(value);
                    ReportPropertyChanging("AttachmentId");
                    _AttachmentId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AttachmentId");
                    OnAttachmentIdChanged();
                }
            }
        }
        private global::System.Int64 _AttachmentId;
        partial void OnAttachmentIdChanging(global::System.Int64 value);
        partial void OnAttachmentIdChanged();

        #endregion

    }
}
