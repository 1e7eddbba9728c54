/*
 * Holds the master record of a badge layout as an Entity Framework entity, with display flags,
 * organization identifiers, a badge size code and a format string. Each setter skips equal values,
 * raises the inherited changing notice, stores the value through StructuralObject.SetValidValue
 * and raises the changed notice. Detail rows refer to a master by copying its
 * MeetingBadgeConfigMasterId; no collection of details is kept here.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    using Milerel.DataServices.Common.Interfaces;
    
    /// <summary>
    /// The entity type name and namespace must match the model for the mapping to resolve;
    /// IsReference=true keeps shared instances as references when serialized.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="BadgeConfigMaster")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class BadgeConfigMaster : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new BadgeConfigMaster object.
        /// </summary>
        /// <param name="meetingBadgeConfigMasterId">Initial value of the MeetingBadgeConfigMasterId property.</param>
        /// <param name="displayBadgeOnWebFlag">Initial value of the DisplayBadgeOnWebFlag property.</param>
        /// <param name="displayLogoFlag">Initial value of the DisplayLogoFlag property.</param>
        /// <param name="displayRegistrantPhotoFlag">Initial value of the DisplayRegistrantPhotoFlag property.</param>
        /// <param name="organizationId">Initial value of the OrganizationId property.</param>
        /// <param name="organizationUnitId">Initial value of the OrganizationUnitId property.</param>
        /// <param name="badgeSizeCodeString">Initial value of the BadgeSizeCodeString property.</param>
        /// <param name="badgeFormat">Initial value of the BadgeFormat property.</param>
        public static BadgeConfigMaster CreateBadgeConfigMaster(global::System.Int64 meetingBadgeConfigMasterId, global::System.Boolean displayBadgeOnWebFlag, global::System.Boolean displayLogoFlag, global::System.Boolean displayRegistrantPhotoFlag, global::System.String organizationId, global::System.String organizationUnitId, global::System.String badgeSizeCodeString, global::System.String badgeFormat)
        {
            // Assigning through the setters rather than the fields means each argument that
            // differs from its default raises notices; the three Boolean flags always do, since
            // their fields start null and the arguments can never be null.
            BadgeConfigMaster badgeConfigMaster = new BadgeConfigMaster();
            badgeConfigMaster.MeetingBadgeConfigMasterId = meetingBadgeConfigMasterId;
            badgeConfigMaster.DisplayBadgeOnWebFlag = displayBadgeOnWebFlag;
            badgeConfigMaster.DisplayLogoFlag = displayLogoFlag;
            badgeConfigMaster.DisplayRegistrantPhotoFlag = displayRegistrantPhotoFlag;
            // The two organization values are strings, not numbers, so they are passed on exactly
            // as given, with no trimming or parsing.
            badgeConfigMaster.OrganizationId = organizationId;
            badgeConfigMaster.OrganizationUnitId = organizationUnitId;
            badgeConfigMaster.BadgeSizeCodeString = badgeSizeCodeString;
            badgeConfigMaster.BadgeFormat = badgeFormat;
            return badgeConfigMaster;
        }

        #endregion

        #region Entity Properties
        
        /// <summary>
        /// The only key property of this entity; it holds 0 until assigned.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int64 MeetingBadgeConfigMasterId
        {
            get
            {
                return _MeetingBadgeConfigMasterId;
            }
            set
            {
                // Equal values are skipped, so assigning the same id twice records only the first
                // change.
                if (_MeetingBadgeConfigMasterId != value)
                {
                    ReportPropertyChanging("MeetingBadgeConfigMasterId");
                    // For an Int64 SetValidValue has nothing to reject and returns the value as
                    // given.
                    _MeetingBadgeConfigMasterId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingBadgeConfigMasterId");
                }
            }
        }
        private global::System.Int64 _MeetingBadgeConfigMasterId;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Boolean? DisplayBadgeOnWebFlag
        {
            get
            {
                return _DisplayBadgeOnWebFlag;
            }
            set
            {
                // With a nullable Boolean, null and false count as different, so setting false
                // over a null field raises both notices.
                if (_DisplayBadgeOnWebFlag != value)
                {
                    ReportPropertyChanging("DisplayBadgeOnWebFlag");
                    _DisplayBadgeOnWebFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DisplayBadgeOnWebFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _DisplayBadgeOnWebFlag;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Boolean? DisplayLogoFlag
        {
            get
            {
                return _DisplayLogoFlag;
            }
            set
            {
                // Same rule as the other flags: only a real change among true, false and null
                // raises notices.
                if (_DisplayLogoFlag != value)
                {
                    ReportPropertyChanging("DisplayLogoFlag");
                    _DisplayLogoFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DisplayLogoFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _DisplayLogoFlag;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Boolean? DisplayRegistrantPhotoFlag
        {
            get
            {
                return _DisplayRegistrantPhotoFlag;
            }
            set
            {
                if (_DisplayRegistrantPhotoFlag != value)
                {
                    ReportPropertyChanging("DisplayRegistrantPhotoFlag");
                    _DisplayRegistrantPhotoFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DisplayRegistrantPhotoFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _DisplayRegistrantPhotoFlag;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String OrganizationId
        {
            get
            {
                return _OrganizationId;
            }
            set
            {
                if (_OrganizationId != value)
                {
                    ReportPropertyChanging("OrganizationId");
                    // The true argument allows null; passing false instead would make
                    // SetValidValue throw a ConstraintException on null.
                    _OrganizationId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrganizationId");
                }
            }
        }
        private global::System.String _OrganizationId;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String OrganizationUnitId
        {
            get
            {
                return _OrganizationUnitId;
            }
            set
            {
                // String != compares characters, so only a different text, or a switch between
                // null and text, counts as a change.
                if (_OrganizationUnitId != value)
                {
                    ReportPropertyChanging("OrganizationUnitId");
                    _OrganizationUnitId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrganizationUnitId");
                }
            }
        }
        private global::System.String _OrganizationUnitId;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String BadgeSizeCodeString
        {
            get
            {
                return _BadgeSizeCodeString;
            }
            set
            {
                // Any text is accepted as the size code; no list of sizes is enforced here.
                if (_BadgeSizeCodeString != value)
                {
                    ReportPropertyChanging("BadgeSizeCodeString");
                    _BadgeSizeCodeString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BadgeSizeCodeString");
                }
            }
        }
        private global::System.String _BadgeSizeCodeString;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String BadgeFormat
        {
            get
            {
                return _BadgeFormat;
            }
            set
            {
                // The format is a free string as well; null and empty are both allowed and are
                // different values to this check.
                if (_BadgeFormat != value)
                {
                    ReportPropertyChanging("BadgeFormat");
                    _BadgeFormat = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BadgeFormat");
                }
            }
        }
        private global::System.String _BadgeFormat;

        #endregion

    
    }
}
