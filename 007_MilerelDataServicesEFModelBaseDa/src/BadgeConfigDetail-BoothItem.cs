using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="BadgeConfigDetail")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class BadgeConfigDetail : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new BadgeConfigDetail object.
        /// </summary>
        /// <param name="MeetingBadgeConfigDetailId">Initial value of the MeetingBadgeConfigDetailId property.</param>
        /// <param name="BadgeFieldCodeString">Initial value of the BadgeFieldCodeString property.</param>
        /// <param name="BoldFlag">Initial value of the BoldFlag property.</param>
        /// <param name="Delimiter">Initial value of the Delimiter property.</param>
        /// <param name="DisplayForInternationalOnlyFlag">Initial value of the DisplayForInternationalOnlyFlag property.</param>
        /// <param name="DisplayOnWeb">Initial value of the DisplayOnWeb property.</param>
        /// <param name="FieldCaptionOnScreen">Initial value of the FieldCaptionOnScreen property.</param>
        /// <param name="FontSizeCodeString">Initial value of the FontSizeCodeString property.</param>
        /// <param name="FontTypeCodeString">Initial value of the FontTypeCodeString property.</param>
        /// <param name="ItalicsFlag">Initial value of the ItalicsFlag property.</param>
        /// <param name="LineNumberCodeString">Initial value of the LineNumberCodeString property.</param>
        /// <param name="MeetingBadgeConfigMasterId">Initial value of the MeetingBadgeConfigMasterId property.</param>
        /// <param name="PositionCodeString">Initial value of the PositionCodeString property.</param>
        /// <param name="RequiredFlag">Initial value of the RequiredFlag property.</param>
        public static BadgeConfigDetail CreateBadgeConfigDetail(global::System.Int64 MeetingBadgeConfigDetailId, global::System.String BadgeFieldCodeString, global::System.Boolean BoldFlag, global::System.String Delimiter, global::System.Boolean DisplayForInternationalOnlyFlag, global::System.Boolean DisplayOnWeb, global::System.String FieldCaptionOnScreen, global::System.String FontSizeCodeString, global::System.String FontTypeCodeString, global::System.Boolean ItalicsFlag, global::System.String LineNumberCodeString, global::System.Int64 MeetingBadgeConfigMasterId, global::System.String PositionCodeString, global::System.Boolean RequiredFlag)
        {
            BadgeConfigDetail badgeConfigDetail = new BadgeConfigDetail();
            badgeConfigDetail.MeetingBadgeConfigDetailId = MeetingBadgeConfigDetailId;
            badgeConfigDetail.BadgeFieldCodeString = BadgeFieldCodeString;
            badgeConfigDetail.BoldFlag = BoldFlag;
            badgeConfigDetail.Delimiter = Delimiter;
            badgeConfigDetail.DisplayForInternationalOnlyFlag = DisplayForInternationalOnlyFlag;
            badgeConfigDetail.DisplayOnWeb = DisplayOnWeb;
            badgeConfigDetail.FieldCaptionOnScreen = FieldCaptionOnScreen;
            badgeConfigDetail.FontSizeCodeString = FontSizeCodeString;
            badgeConfigDetail.FontTypeCodeString = FontTypeCodeString;
            badgeConfigDetail.ItalicsFlag = ItalicsFlag;
            badgeConfigDetail.LineNumberCodeString = LineNumberCodeString;
            badgeConfigDetail.MeetingBadgeConfigMasterId = MeetingBadgeConfigMasterId;
            badgeConfigDetail.PositionCodeString = PositionCodeString;
            badgeConfigDetail.RequiredFlag = RequiredFlag;
            return badgeConfigDetail;
        }
        /// <summary>
        /// No Metadata Documentation available.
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
                if (_MeetingBadgeConfigDetailId != value)
                {
                    OnMeetingBadgeConfigDetailIdChanging(value);
                    ReportPropertyChanging("MeetingBadgeConfigDetailId");
                    _MeetingBadgeConfigDetailId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingBadgeConfigDetailId");
                    OnMeetingBadgeConfigDetailIdChanged();
                }
            }
        }
        private global::System.Int64 _MeetingBadgeConfigDetailId;
        partial void OnMeetingBadgeConfigDetailIdChanging(global::System.Int64 value);
        partial void OnMeetingBadgeConfigDetailIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                if (_BadgeFieldCodeString != value)
                {
                    OnBadgeFieldCodeStringChanging(value);
                    ReportPropertyChanging("BadgeFieldCodeString");
                    _BadgeFieldCodeString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BadgeFieldCodeString");
                    OnBadgeFieldCodeStringChanged();
                }
            }
        }
        private global::System.String _BadgeFieldCodeString;
        partial void OnBadgeFieldCodeStringChanging(global::System.String value);
        partial void OnBadgeFieldCodeStringChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> BoldFlag
        {
            get
            {
                return _BoldFlag;
            }
            set
            {
                if (_BoldFlag != value)
                {
                    OnBoldFlagChanging(value);
                    ReportPropertyChanging("BoldFlag");
                    _BoldFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BoldFlag");
                    OnBoldFlagChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _BoldFlag;
        partial void OnBoldFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnBoldFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                if (_Delimiter != value)
                {
                    OnDelimiterChanging(value);
                    ReportPropertyChanging("Delimiter");
                    _Delimiter = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Delimiter");
                    OnDelimiterChanged();
                }
            }
        }
        private global::System.String _Delimiter;
        partial void OnDelimiterChanging(global::System.String value);
        partial void OnDelimiterChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> DisplayForInternationalOnlyFlag
        {
            get
            {
                return _DisplayForInternationalOnlyFlag;
            }
            set
            {
                if (_DisplayForInternationalOnlyFlag != value)
                {
                    OnDisplayForInternationalOnlyFlagChanging(value);
                    ReportPropertyChanging("DisplayForInternationalOnlyFlag");
                    _DisplayForInternationalOnlyFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DisplayForInternationalOnlyFlag");
                    OnDisplayForInternationalOnlyFlagChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _DisplayForInternationalOnlyFlag;
        partial void OnDisplayForInternationalOnlyFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnDisplayForInternationalOnlyFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> DisplayOnWeb
        {
            get
            {
                return _DisplayOnWeb;
            }
            set
            {
                if (_DisplayOnWeb != value)
                {
                    OnDisplayOnWebChanging(value);
                    ReportPropertyChanging("DisplayOnWeb");
                    _DisplayOnWeb = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DisplayOnWeb");
                    OnDisplayOnWebChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _DisplayOnWeb;
        partial void OnDisplayOnWebChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnDisplayOnWebChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                    OnFieldCaptionOnScreenChanging(value);
                    ReportPropertyChanging("FieldCaptionOnScreen");
                    _FieldCaptionOnScreen = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FieldCaptionOnScreen");
                    OnFieldCaptionOnScreenChanged();
                }
            }
        }
        private global::System.String _FieldCaptionOnScreen;
        partial void OnFieldCaptionOnScreenChanging(global::System.String value);
        partial void OnFieldCaptionOnScreenChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                if (_FontSizeCodeString != value)
                {
                    OnFontSizeCodeStringChanging(value);
                    ReportPropertyChanging("FontSizeCodeString");
                    _FontSizeCodeString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FontSizeCodeString");
                    OnFontSizeCodeStringChanged();
                }
            }
        }
        private global::System.String _FontSizeCodeString;
        partial void OnFontSizeCodeStringChanging(global::System.String value);
        partial void OnFontSizeCodeStringChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                if (_FontTypeCodeString != value)
                {
                    OnFontTypeCodeStringChanging(value);
                    ReportPropertyChanging("FontTypeCodeString");
                    _FontTypeCodeString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FontTypeCodeString");
                    OnFontTypeCodeStringChanged();
                }
            }
        }
        private global::System.String _FontTypeCodeString;
        partial void OnFontTypeCodeStringChanging(global::System.String value);
        partial void OnFontTypeCodeStringChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> ItalicsFlag
        {
            get
            {
                return _ItalicsFlag;
            }
            set
            {
                if (_ItalicsFlag != value)
                {
                    OnItalicsFlagChanging(value);
                    ReportPropertyChanging("ItalicsFlag");
                    _ItalicsFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ItalicsFlag");
                    OnItalicsFlagChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _ItalicsFlag;
        partial void OnItalicsFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnItalicsFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                if (_LineNumberCodeString != value)
                {
                    OnLineNumberCodeStringChanging(value);
                    ReportPropertyChanging("LineNumberCodeString");
                    _LineNumberCodeString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LineNumberCodeString");
                    OnLineNumberCodeStringChanged();
                }
            }
        }
        private global::System.String _LineNumberCodeString;
        partial void OnLineNumberCodeStringChanging(global::System.String value);
        partial void OnLineNumberCodeStringChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> MeetingBadgeConfigMasterId
        {
            get
            {
                return _MeetingBadgeConfigMasterId;
            }
            set
            {
                if (_MeetingBadgeConfigMasterId != value)
                {
                    OnMeetingBadgeConfigMasterIdChanging(value);
                    ReportPropertyChanging("MeetingBadgeConfigMasterId");
                    _MeetingBadgeConfigMasterId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingBadgeConfigMasterId");
                    OnMeetingBadgeConfigMasterIdChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _MeetingBadgeConfigMasterId;
        partial void OnMeetingBadgeConfigMasterIdChanging(global::System.Nullable<global::System.Int64> value);
        partial void OnMeetingBadgeConfigMasterIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                    OnPositionCodeStringChanging(value);
                    ReportPropertyChanging("PositionCodeString");
                    _PositionCodeString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PositionCodeString");
                    OnPositionCodeStringChanged();
                }
            }
        }
        private global::System.String _PositionCodeString;
        partial void OnPositionCodeStringChanging(global::System.String value);
        partial void OnPositionCodeStringChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> RequiredFlag
        {
            get
            {
                return _RequiredFlag;
            }
            set
            {
                if (_RequiredFlag != value)
                {
                    OnRequiredFlagChanging(value);
                    ReportPropertyChanging("RequiredFlag");
                    _RequiredFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RequiredFlag");
                    OnRequiredFlagChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _RequiredFlag;
        partial void OnRequiredFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnRequiredFlagChanged();
    
        #endregion

    
    }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="BadgeConfigMaster")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class BadgeConfigMaster : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new BadgeConfigMaster object.
        /// </summary>
        /// <param name="MeetingBadgeConfigMasterId">Initial value of the MeetingBadgeConfigMasterId property.</param>
        /// <param name="DisplayBadgeOnWebFlag">Initial value of the DisplayBadgeOnWebFlag property.</param>
        /// <param name="DisplayLogoFlag">Initial value of the DisplayLogoFlag property.</param>
        /// <param name="DisplayRegistrantPhotoFlag">Initial value of the DisplayRegistrantPhotoFlag property.</param>
        /// <param name="OrganizationId">Initial value of the OrganizationId property.</param>
        /// <param name="OrganizationUnitId">Initial value of the OrganizationUnitId property.</param>
        /// <param name="BadgeSizeCodeString">Initial value of the BadgeSizeCodeString property.</param>
        /// <param name="BadgeFormat">Initial value of the BadgeFormat property.</param>
        public static BadgeConfigMaster CreateBadgeConfigMaster(global::System.Int64 MeetingBadgeConfigMasterId, global::System.Boolean DisplayBadgeOnWebFlag, global::System.Boolean DisplayLogoFlag, global::System.Boolean DisplayRegistrantPhotoFlag, global::System.String OrganizationId, global::System.String OrganizationUnitId, global::System.String BadgeSizeCodeString, global::System.String BadgeFormat)
        {
            BadgeConfigMaster badgeConfigMaster = new BadgeConfigMaster();
            badgeConfigMaster.MeetingBadgeConfigMasterId = MeetingBadgeConfigMasterId;
            badgeConfigMaster.DisplayBadgeOnWebFlag = DisplayBadgeOnWebFlag;
            badgeConfigMaster.DisplayLogoFlag = DisplayLogoFlag;
            badgeConfigMaster.DisplayRegistrantPhotoFlag = DisplayRegistrantPhotoFlag;
            badgeConfigMaster.OrganizationId = OrganizationId;
            badgeConfigMaster.OrganizationUnitId = OrganizationUnitId;
            badgeConfigMaster.BadgeSizeCodeString = BadgeSizeCodeString;
            badgeConfigMaster.BadgeFormat = BadgeFormat;
            return badgeConfigMaster;
        }
        /// <summary>
        /// No Metadata Documentation available.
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
                if (_MeetingBadgeConfigMasterId != value)
                {
                    OnMeetingBadgeConfigMasterIdChanging(value);
                    ReportPropertyChanging("MeetingBadgeConfigMasterId");
                    _MeetingBadgeConfigMasterId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingBadgeConfigMasterId");
                    OnMeetingBadgeConfigMasterIdChanged();
                }
            }
        }
        private global::System.Int64 _MeetingBadgeConfigMasterId;
        partial void OnMeetingBadgeConfigMasterIdChanging(global::System.Int64 value);
        partial void OnMeetingBadgeConfigMasterIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> DisplayBadgeOnWebFlag
        {
            get
            {
                return _DisplayBadgeOnWebFlag;
            }
            set
            {
                if (_DisplayBadgeOnWebFlag != value)
                {
                    OnDisplayBadgeOnWebFlagChanging(value);
                    ReportPropertyChanging("DisplayBadgeOnWebFlag");
                    _DisplayBadgeOnWebFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DisplayBadgeOnWebFlag");
                    OnDisplayBadgeOnWebFlagChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _DisplayBadgeOnWebFlag;
        partial void OnDisplayBadgeOnWebFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnDisplayBadgeOnWebFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> DisplayLogoFlag
        {
            get
            {
                return _DisplayLogoFlag;
            }
            set
            {
                if (_DisplayLogoFlag != value)
                {
                    OnDisplayLogoFlagChanging(value);
                    ReportPropertyChanging("DisplayLogoFlag");
                    _DisplayLogoFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DisplayLogoFlag");
                    OnDisplayLogoFlagChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _DisplayLogoFlag;
        partial void OnDisplayLogoFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnDisplayLogoFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> DisplayRegistrantPhotoFlag
        {
            get
            {
                return _DisplayRegistrantPhotoFlag;
            }
            set
            {
                if (_DisplayRegistrantPhotoFlag != value)
                {
                    OnDisplayRegistrantPhotoFlagChanging(value);
                    ReportPropertyChanging("DisplayRegistrantPhotoFlag");
                    _DisplayRegistrantPhotoFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DisplayRegistrantPhotoFlag");
                    OnDisplayRegistrantPhotoFlagChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _DisplayRegistrantPhotoFlag;
        partial void OnDisplayRegistrantPhotoFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnDisplayRegistrantPhotoFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                    OnOrganizationIdChanging(value);
                    ReportPropertyChanging("OrganizationId");
                    _OrganizationId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrganizationId");
                    OnOrganizationIdChanged();
                }
            }
        }
        private global::System.String _OrganizationId;
        partial void OnOrganizationIdChanging(global::System.String value);
        partial void OnOrganizationIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                if (_OrganizationUnitId != value)
                {
                    OnOrganizationUnitIdChanging(value);
                    ReportPropertyChanging("OrganizationUnitId");
                    _OrganizationUnitId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrganizationUnitId");
                    OnOrganizationUnitIdChanged();
                }
            }
        }
        private global::System.String _OrganizationUnitId;
        partial void OnOrganizationUnitIdChanging(global::System.String value);
        partial void OnOrganizationUnitIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                if (_BadgeSizeCodeString != value)
                {
                    OnBadgeSizeCodeStringChanging(value);
                    ReportPropertyChanging("BadgeSizeCodeString");
                    _BadgeSizeCodeString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BadgeSizeCodeString");
                    OnBadgeSizeCodeStringChanged();
                }
            }
        }
        private global::System.String _BadgeSizeCodeString;
        partial void OnBadgeSizeCodeStringChanging(global::System.String value);
        partial void OnBadgeSizeCodeStringChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                if (_BadgeFormat != value)
                {
                    OnBadgeFormatChanging(value);
                    ReportPropertyChanging("BadgeFormat");
                    _BadgeFormat = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BadgeFormat");
                    OnBadgeFormatChanged();
                }
            }
        }
        private global::System.String _BadgeFormat;
        partial void OnBadgeFormatChanging(global::System.String value);
        partial void OnBadgeFormatChanged();
    
        #endregion

    
    }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="BoothItem")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class BoothItem : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new BoothItem object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Location">Initial value of the Location property.</param>
        /// <param name="BoothType">Initial value of the BoothType property.</param>
        /// <param name="BoothNumber">Initial value of the BoothNumber property.</param>
        /// <param name="Length">Initial value of the Length property.</param>
        /// <param name="Width">Initial value of the Width property.</param>
        /// <param name="Adjustement">Initial value of the Adjustement property.</param>
        /// <param name="FreeBadges">Initial value of the FreeBadges property.</param>
        /// <param name="AssessSpaceReductionFee">Initial value of the AssessSpaceReductionFee property.</param>
        public static BoothItem CreateBoothItem(global::System.String InternalKey, global::System.String NavigationKey, global::System.String Location, global::System.String BoothType, global::System.String BoothNumber, global::System.Decimal Length, global::System.Decimal Width, global::System.Decimal Adjustement, global::System.Int32 FreeBadges, global::System.Boolean AssessSpaceReductionFee)
        {
            BoothItem boothItem = new BoothItem();
            boothItem.InternalKey = InternalKey;
            boothItem.NavigationKey = NavigationKey;
            boothItem.Location = Location;
            boothItem.BoothType = BoothType;
            boothItem.BoothNumber = BoothNumber;
            boothItem.Length = Length;
            boothItem.Width = Width;
            boothItem.Adjustement = Adjustement;
            boothItem.FreeBadges = FreeBadges;
            boothItem.AssessSpaceReductionFee = AssessSpaceReductionFee;
            return boothItem;
        }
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
        public global::System.String Location
        {
            get
            {
                return _Location;
            }
            set
            {
                if (_Location != value)
                {
                    OnLocationChanging(value);
                    ReportPropertyChanging("Location");
                    _Location = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Location");
                    OnLocationChanged();
                }
            }
        }
        private global::System.String _Location;
        partial void OnLocationChanging(global::System.String value);
        partial void OnLocationChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String BoothType
        {
            get
            {
                return _BoothType;
            }
            set
            {
                if (_BoothType != value)
                {
                    OnBoothTypeChanging(value);
                    ReportPropertyChanging("BoothType");
                    _BoothType = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BoothType");
                    OnBoothTypeChanged();
                }
            }
        }
        private global::System.String _BoothType;
        partial void OnBoothTypeChanging(global::System.String value);
        partial void OnBoothTypeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String BoothNumber
        {
            get
            {
                return _BoothNumber;
            }
            set
            {
                if (_BoothNumber != value)
                {
                    OnBoothNumberChanging(value);
                    ReportPropertyChanging("BoothNumber");
                    _BoothNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BoothNumber");
                    OnBoothNumberChanged();
                }
            }
        }
        private global::System.String _BoothNumber;
        partial void OnBoothNumberChanging(global::System.String value);
        partial void OnBoothNumberChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> Length
        {
            get
            {
                return _Length;
            }
            set
            {
                if (_Length != value)
                {
                    OnLengthChanging(value);
                    ReportPropertyChanging("Length");
                    _Length = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Length");
                    OnLengthChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _Length;
        partial void OnLengthChanging(global::System.Nullable<global::System.Decimal> value);
        partial void OnLengthChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> Width
        {
            get
            {
                return _Width;
            }
            set
            {
                if (_Width != value)
                {
                    OnWidthChanging(value);
                    ReportPropertyChanging("Width");
                    _Width = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Width");
                    OnWidthChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _Width;
        partial void OnWidthChanging(global::System.Nullable<global::System.Decimal> value);
        partial void OnWidthChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> Adjustement
        {
            get
            {
                return _Adjustement;
            }
            set
            {
                if (_Adjustement != value)
                {
                    OnAdjustementChanging(value);
                    ReportPropertyChanging("Adjustement");
                    _Adjustement = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Adjustement");
                    OnAdjustementChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _Adjustement;
        partial void OnAdjustementChanging(global::System.Nullable<global::System.Decimal> value);
        partial void OnAdjustementChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> FreeBadges
        {
            get
            {
                return _FreeBadges;
            }
            set
            {
                if (_FreeBadges != value)
                {
                    OnFreeBadgesChanging(value);
                    ReportPropertyChanging("FreeBadges");
                    _FreeBadges = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("FreeBadges");
                    OnFreeBadgesChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _FreeBadges;
        partial void OnFreeBadgesChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnFreeBadgesChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> AssessSpaceReductionFee
        {
            get
            {
                return _AssessSpaceReductionFee;
            }
            set
            {
                if (_AssessSpaceReductionFee != value)
                {
                    OnAssessSpaceReductionFeeChanging(value);
                    ReportPropertyChanging("AssessSpaceReductionFee");
                    _AssessSpaceReductionFee = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AssessSpaceReductionFee");
                    OnAssessSpaceReductionFeeChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _AssessSpaceReductionFee;
        partial void OnAssessSpaceReductionFeeChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnAssessSpaceReductionFeeChanged();
    
        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore()]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "UpdateBoothInfoInputBoothInfoToBoothItem", "UpdateBoothInfoInput")]
        public UpdateBoothInfoInput BoothInfo
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<UpdateBoothInfoInput>("Milerel.DataServices.EF.Model.Base.DataModel.UpdateBoothInfoInputBoothInfoToBoothItem", "UpdateBoothInfoInput").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<UpdateBoothInfoInput>("Milerel.DataServices.EF.Model.Base.DataModel.UpdateBoothInfoInputBoothInfoToBoothItem", "UpdateBoothInfoInput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<UpdateBoothInfoInput> BoothInfoReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<UpdateBoothInfoInput>("Milerel.DataServices.EF.Model.Base.DataModel.UpdateBoothInfoInputBoothInfoToBoothItem", "UpdateBoothInfoInput");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<UpdateBoothInfoInput>("Milerel.DataServices.EF.Model.Base.DataModel.UpdateBoothInfoInputBoothInfoToBoothItem", "UpdateBoothInfoInput", value);
                }
            }
        }

        #endregion
    }
}
