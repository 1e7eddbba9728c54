/*
 * Defines DeleteNominationAttachmentInput, a serializable entity-model type holding a string
 * entity key, an optional navigation key and two long ids, one for a nomination and one for an
 * attachment. CreateDeleteNominationAttachmentInput assigns all four through the property setters,
 * so each value is compared with the field's default, validated and reported just as a later
 * assignment would be. Every setter calls its changing hook and ReportPropertyChanging before
 * storing, and ReportPropertyChanged and its changed hook after. Instances hold only their own
 * fields.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Contexts
    
    using System;
    using System.Data.EntityClient;
    using System.Data.Objects;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="DeleteNominationAttachmentInput")]
    public partial class DeleteNominationAttachmentInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new DeleteNominationAttachmentInput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="nominationId">Initial value of the NominationId property.</param>
        /// <param name="attachmentId">Initial value of the AttachmentId property.</param>
        public static DeleteNominationAttachmentInput CreateDeleteNominationAttachmentInput(global::System.String internalKey, global::System.String navigationKey, global::System.Int64 nominationId, global::System.Int64 attachmentId)
        {
            // Both ids start at 0 and both strings at null.
            DeleteNominationAttachmentInput deleteNominationAttachmentInput = new DeleteNominationAttachmentInput();
            // A null key equals the starting null, so creation does not trigger the non-null
            // check.
            deleteNominationAttachmentInput.InternalKey = internalKey;
            deleteNominationAttachmentInput.NavigationKey = navigationKey;
            // Example: nominationId 0 skips the setter entirely, while 42 is stored and reported.
            deleteNominationAttachmentInput.NominationId = nominationId;
            // Same treatment as NominationId, and neither id depends on the other being set first.
            deleteNominationAttachmentInput.AttachmentId = attachmentId;
            return deleteNominationAttachmentInput;
        }
        #endregion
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
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // Non-null rule for the entity key: SetValidValue with false throws
                    // ConstraintException on null.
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
                    // Null accepted because of the true flag.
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
                // Only a different long passes this guard, so reassigning the current id is
                // silent.
                if (_NominationId != value)
                {
                    // Called with the new id while the field still holds the old one.
                    OnNominationIdChanging(value);
                    ReportPropertyChanging("NominationId");
                    // The long overload applies no check, so any Int64, including negative values,
                    // is stored.
                    _NominationId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NominationId");
                    OnNominationIdChanged();
                }
            }
        }
        /// <summary>
        /// Nomination id backing field, defaulting to 0.
        /// </summary>
        private global::System.Int64 _NominationId;
        partial void OnNominationIdChanging(global::System.Int64 value);
        partial void OnNominationIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                // Equal ids are ignored here just as in NominationId.
                if (_AttachmentId != value)
                {
                    OnAttachmentIdChanging(value);
                    ReportPropertyChanging("AttachmentId");
                    // Stores the attachment id unchanged.
                    _AttachmentId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AttachmentId");
                    OnAttachmentIdChanged();
                }
            }
        }
        /// <summary>
        /// Attachment id backing field, 0 until another value arrives through the setter.
        /// </summary>
        private global::System.Int64 _AttachmentId;
        partial void OnAttachmentIdChanging(global::System.Int64 value);
        partial void OnAttachmentIdChanged();

        #endregion
    
    
    }

    #endregion
    
}
