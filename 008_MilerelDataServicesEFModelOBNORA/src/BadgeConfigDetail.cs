/*
 * Holds one detail row of a badge layout as an Entity Framework entity with no behaviour beyond
 * storing and reporting values. Each property pairs a private backing field with a setter that
 * skips equal values, raises the inherited ReportPropertyChanging notice, stores the value through
 * StructuralObject.SetValidValue and then raises ReportPropertyChanged. The static factory builds
 * a new instance and assigns every mapped property through those same setters, so a new object has
 * already reported a change for each argument that differs from its field's default. The row
 * refers to its master only through the scalar MeetingBadgeConfigMasterId; no navigation property
 * is defined here.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    using Milerel.DataServices.Common.Interfaces;
    
    /// <summary>
    /// The NamespaceName and Name here must match the entity type in the model, because the Entity
    /// Framework metadata finds this class through them, so renaming either one on its own breaks
    /// the mapping. IsReference=true makes the data contract serializer keep object identity,
    /// writing a shared instance once and referring to it again, instead of copying it.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="BadgeConfigDetail")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class BadgeConfigDetail : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new BadgeConfigDetail object.
        /// </summary>
        /// <param name="meetingBadgeConfigDetailId">Initial value of the MeetingBadgeConfigDetailId property.</param>
        /// <param name="badgeFieldCodeString">Initial value of the BadgeFieldCodeString property.</param>
        /// <param name="boldFlag">Initial value of the BoldFlag property.</param>
        /// <param name="delimiter">Initial value of the Delimiter property.</param>
        /// <param name="displayForInternationalOnlyFlag">Initial value of the DisplayForInternationalOnlyFlag property.</param>
        /// <param name="displayOnWeb">Initial value of the DisplayOnWeb property.</param>
        /// <param name="fieldCaptionOnScreen">Initial value of the FieldCaptionOnScreen property.</param>
        /// <param name="fontSizeCodeString">Initial value of the FontSizeCodeString property.</param>
        /// <param name="fontTypeCodeString">Initial value of the FontTypeCodeString property.</param>
        /// <param name="italicsFlag">Initial value of the ItalicsFlag property.</param>
        /// <param name="lineNumberCodeString">Initial value of the LineNumberCodeString property.</param>
        /// <param name="meetingBadgeConfigMasterId">Initial value of the MeetingBadgeConfigMasterId property.</param>
        /// <param name="positionCodeString">Initial value of the PositionCodeString property.</param>
        /// <param name="requiredFlag">Initial value of the RequiredFlag property.</param>
        public static BadgeConfigDetail CreateBadgeConfigDetail(global::System.Int64 meetingBadgeConfigDetailId, global::System.String badgeFieldCodeString, global::System.Boolean boldFlag, global::System.String delimiter, global::System.Boolean displayForInternationalOnlyFlag, global::System.Boolean displayOnWeb, global::System.String fieldCaptionOnScreen, global::System.String fontSizeCodeString, global::System.String fontTypeCodeString, global::System.Boolean italicsFlag, global::System.String lineNumberCodeString, global::System.Int64 meetingBadgeConfigMasterId, global::System.String positionCodeString, global::System.Boolean requiredFlag)
        {
            // Every argument goes through the public setter rather than the field, so the equality
            // guard and both notices apply. For example, boldFlag false is compared with the
            // field's initial null, differs, and is stored as false with both notices raised.
            BadgeConfigDetail badgeConfigDetail = new BadgeConfigDetail();
            badgeConfigDetail.MeetingBadgeConfigDetailId = meetingBadgeConfigDetailId;
            badgeConfigDetail.BadgeFieldCodeString = badgeFieldCodeString;
            badgeConfigDetail.BoldFlag = boldFlag;
            badgeConfigDetail.Delimiter = delimiter;
            // Each Boolean argument converts implicitly to the nullable property type, so the
            // factory can never produce a null flag; only a later assignment can set one back to
            // null.
            badgeConfigDetail.DisplayForInternationalOnlyFlag = displayForInternationalOnlyFlag;
            badgeConfigDetail.DisplayOnWeb = displayOnWeb;
            badgeConfigDetail.FieldCaptionOnScreen = fieldCaptionOnScreen;
            badgeConfigDetail.FontSizeCodeString = fontSizeCodeString;
            badgeConfigDetail.FontTypeCodeString = fontTypeCodeString;
            badgeConfigDetail.ItalicsFlag = italicsFlag;
            badgeConfigDetail.LineNumberCodeString = lineNumberCodeString;
            // The argument is a non-nullable long, so an object made here always starts with a
            // master id, although the property itself can be set to null afterwards.
            badgeConfigDetail.MeetingBadgeConfigMasterId = meetingBadgeConfigMasterId;
            badgeConfigDetail.PositionCodeString = positionCodeString;
            badgeConfigDetail.RequiredFlag = requiredFlag;
            // No value is checked against any other here: an empty caption or a delimiter of any
            // length is returned as given.
            return badgeConfigDetail;
        }

        #endregion

        #region Entity Properties
        
        /// <summary>
        /// Marked as the entity key and not nullable; as a plain Int64 it holds 0 until the factory
        /// or a caller assigns a value.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int64 MeetingBadgeConfigDetailId
        {
            get
            {
                return _MeetingBadgeConfigDetailId;
            }
            set
            {
                // Assigning the value already held raises no notice, so nothing is recorded as
                // changed; setting 5 when the field already holds 5 does nothing.
                if (_MeetingBadgeConfigDetailId != value)
                {
                    // The changing notice must come before the field is written so listeners can
                    // still read the old value, and the changed notice after it lets them read the
                    // new one; swapping the order would give both notices the same value.
                    ReportPropertyChanging("MeetingBadgeConfigDetailId");
                    // The Int64 overload of SetValidValue has no null case to check and hands the
                    // value back unchanged.
                    _MeetingBadgeConfigDetailId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingBadgeConfigDetailId");
                }
            }
        }
        private global::System.Int64 _MeetingBadgeConfigDetailId;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String BadgeFieldCodeString
        {
            get
            {
                return _BadgeFieldCodeString;
            }
            set
            {
                // String != compares contents, not references, so a newly built string with the
                // same characters as the stored one counts as no change.
                if (_BadgeFieldCodeString != value)
                {
                    ReportPropertyChanging("BadgeFieldCodeString");
                    // The second argument true allows null here, matching IsNullable=true above;
                    // with false the call would throw a ConstraintException when given null.
                    _BadgeFieldCodeString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BadgeFieldCodeString");
                }
            }
        }
        private global::System.String _BadgeFieldCodeString;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Boolean? BoldFlag
        {
            get
            {
                return _BoldFlag;
            }
            set
            {
                // For a nullable Boolean the lifted != treats two nulls as equal and null versus
                // false as different, so clearing a flag that is already null raises nothing,
                // while changing null to false raises both notices.
                if (_BoldFlag != value)
                {
                    ReportPropertyChanging("BoldFlag");
                    _BoldFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BoldFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _BoldFlag;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Delimiter
        {
            get
            {
                return _Delimiter;
            }
            set
            {
                // An empty string and null are different values to this check, so replacing null
                // with "" raises both notices and stores the empty string.
                if (_Delimiter != value)
                {
                    ReportPropertyChanging("Delimiter");
                    _Delimiter = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Delimiter");
                }
            }
        }
        private global::System.String _Delimiter;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Boolean? DisplayForInternationalOnlyFlag
        {
            get
            {
                return _DisplayForInternationalOnlyFlag;
            }
            set
            {
                // Same guard as the other flags: true to false, false to null and null to true
                // each count as changes.
                if (_DisplayForInternationalOnlyFlag != value)
                {
                    ReportPropertyChanging("DisplayForInternationalOnlyFlag");
                    _DisplayForInternationalOnlyFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DisplayForInternationalOnlyFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _DisplayForInternationalOnlyFlag;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Boolean? DisplayOnWeb
        {
            get
            {
                return _DisplayOnWeb;
            }
            set
            {
                if (_DisplayOnWeb != value)
                {
                    ReportPropertyChanging("DisplayOnWeb");
                    _DisplayOnWeb = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DisplayOnWeb");
                }
            }
        }
        private Nullable<global::System.Boolean> _DisplayOnWeb;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String FieldCaptionOnScreen
        {
            get
            {
                return _FieldCaptionOnScreen;
            }
            set
            {
                if (_FieldCaptionOnScreen != value)
                {
                    ReportPropertyChanging("FieldCaptionOnScreen");
                    // Null is accepted, so a detail row can exist without any caption text.
                    _FieldCaptionOnScreen = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FieldCaptionOnScreen");
                }
            }
        }
        private global::System.String _FieldCaptionOnScreen;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String FontSizeCodeString
        {
            get
            {
                return _FontSizeCodeString;
            }
            set
            {
                // Any text is accepted, including null or an empty string; nothing in the setter
                // limits it to a fixed set of codes.
                if (_FontSizeCodeString != value)
                {
                    ReportPropertyChanging("FontSizeCodeString");
                    _FontSizeCodeString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FontSizeCodeString");
                }
            }
        }
        private global::System.String _FontSizeCodeString;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String FontTypeCodeString
        {
            get
            {
                return _FontTypeCodeString;
            }
            set
            {
                // Like the font size, the font type is stored as free text with no check against a
                // list.
                if (_FontTypeCodeString != value)
                {
                    ReportPropertyChanging("FontTypeCodeString");
                    _FontTypeCodeString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FontTypeCodeString");
                }
            }
        }
        private global::System.String _FontTypeCodeString;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Boolean? ItalicsFlag
        {
            get
            {
                return _ItalicsFlag;
            }
            set
            {
                if (_ItalicsFlag != value)
                {
                    ReportPropertyChanging("ItalicsFlag");
                    _ItalicsFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ItalicsFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _ItalicsFlag;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String LineNumberCodeString
        {
            get
            {
                return _LineNumberCodeString;
            }
            set
            {
                // Although the name speaks of a line number, the value is kept as a string, so "1"
                // and "01" are different values and switching between them raises change notices.
                if (_LineNumberCodeString != value)
                {
                    ReportPropertyChanging("LineNumberCodeString");
                    _LineNumberCodeString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LineNumberCodeString");
                }
            }
        }
        private global::System.String _LineNumberCodeString;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> MeetingBadgeConfigMasterId
        {
            get
            {
                return _MeetingBadgeConfigMasterId;
            }
            set
            {
                // The lifted comparison treats null and a number as different, so moving from null
                // to 7 or from 7 to null raises both notices.
                if (_MeetingBadgeConfigMasterId != value)
                {
                    ReportPropertyChanging("MeetingBadgeConfigMasterId");
                    // This holds a copy of a master's Int64 key; nothing here checks that a master
                    // with this id exists.
                    _MeetingBadgeConfigMasterId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingBadgeConfigMasterId");
                }
            }
        }
        private Nullable<global::System.Int64> _MeetingBadgeConfigMasterId;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String PositionCodeString
        {
            get
            {
                return _PositionCodeString;
            }
            set
            {
                if (_PositionCodeString != value)
                {
                    ReportPropertyChanging("PositionCodeString");
                    // Position, like the other code strings, accepts null and any text.
                    _PositionCodeString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PositionCodeString");
                }
            }
        }
        private global::System.String _PositionCodeString;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Boolean? RequiredFlag
        {
            get
            {
                return _RequiredFlag;
            }
            set
            {
                if (_RequiredFlag != value)
                {
                    ReportPropertyChanging("RequiredFlag");
                    // The last mapped property follows the same sequence as the others: guard,
                    // changing notice, store, changed notice.
                    _RequiredFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RequiredFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _RequiredFlag;

        #endregion

    
    }
}
