using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    #region MembershipInfo

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContract(IsReference = true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MembershipInfo")]
    public partial class MembershipInfo : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MembershipInfo object.
        /// </summary>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="OrganizationId">Initial value of the OrganizationId property.</param>
        /// <param name="OrganizationUnitId">Initial value of the OrganizationUnitId property.</param>
        /// <param name="BillMasterCustomerId">Initial value of the BillMasterCustomerId property.</param>
        /// <param name="BillSubCustomerId">Initial value of the BillSubCustomerId property.</param>
        /// <param name="AssociateFlag">Initial value of the AssociateFlag property.</param>
        /// <param name="BillLabelName">Initial value of the BillLabelName property.</param>
        /// <param name="Chapter2Description">Initial value of the Chapter2Description property.</param>
        /// <param name="Chapter2Level1">Initial value of the Chapter2Level1 property.</param>
        /// <param name="Chapter2Level2">Initial value of the Chapter2Level2 property.</param>
        /// <param name="Chapter2Level3">Initial value of the Chapter2Level3 property.</param>
        /// <param name="ChapterDescription">Initial value of the ChapterDescription property.</param>
        /// <param name="ChapterLevel1">Initial value of the ChapterLevel1 property.</param>
        /// <param name="ChapterLevel2">Initial value of the ChapterLevel2 property.</param>
        /// <param name="ChapterLevel3">Initial value of the ChapterLevel3 property.</param>
        /// <param name="ConcurrencyId">Initial value of the ConcurrencyId property.</param>
        /// <param name="CorpMasterCustomer">Initial value of the CorpMasterCustomer property.</param>
        /// <param name="CorpNationalDescription">Initial value of the CorpNationalDescription property.</param>
        /// <param name="CorpNationalLevel1">Initial value of the CorpNationalLevel1 property.</param>
        /// <param name="CorpNationalLevel2">Initial value of the CorpNationalLevel2 property.</param>
        /// <param name="CorpNationalLevel3">Initial value of the CorpNationalLevel3 property.</param>
        /// <param name="CorpSubCustomer">Initial value of the CorpSubCustomer property.</param>
        /// <param name="MemberGroup">Initial value of the MemberGroup property.</param>
        /// <param name="MembershipGroupDescription">Initial value of the MembershipGroupDescription property.</param>
        /// <param name="NationalDescription">Initial value of the NationalDescription property.</param>
        /// <param name="NationalLevel1">Initial value of the NationalLevel1 property.</param>
        /// <param name="NationalLevel2">Initial value of the NationalLevel2 property.</param>
        /// <param name="NationalLevel3">Initial value of the NationalLevel3 property.</param>
        /// <param name="NationalSinceDate">Initial value of the NationalSinceDate property.</param>
        /// <param name="Section2Description">Initial value of the Section2Description property.</param>
        /// <param name="Section2Level1">Initial value of the Section2Level1 property.</param>
        /// <param name="Section2Level2">Initial value of the Section2Level2 property.</param>
        /// <param name="Section2Level3">Initial value of the Section2Level3 property.</param>
        /// <param name="SectionDescription">Initial value of the SectionDescription property.</param>
        /// <param name="SectionLevel1">Initial value of the SectionLevel1 property.</param>
        /// <param name="SectionLevel2">Initial value of the SectionLevel2 property.</param>
        /// <param name="SectionLevel3">Initial value of the SectionLevel3 property.</param>
        public static MembershipInfo CreateMembershipInfo(global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String OrganizationId, global::System.String OrganizationUnitId, global::System.String BillMasterCustomerId, global::System.Int32 BillSubCustomerId, global::System.Boolean AssociateFlag, global::System.String BillLabelName, global::System.String Chapter2Description, global::System.String Chapter2Level1, global::System.String Chapter2Level2, global::System.String Chapter2Level3, global::System.String ChapterDescription, global::System.String ChapterLevel1, global::System.String ChapterLevel2, global::System.String ChapterLevel3, global::System.Int64 ConcurrencyId, global::System.String CorpMasterCustomer, global::System.String CorpNationalDescription, global::System.String CorpNationalLevel1, global::System.String CorpNationalLevel2, global::System.String CorpNationalLevel3, global::System.Int32 CorpSubCustomer, global::System.String MemberGroup, global::System.String MembershipGroupDescription, global::System.String NationalDescription, global::System.String NationalLevel1, global::System.String NationalLevel2, global::System.String NationalLevel3, global::System.DateTime NationalSinceDate, global::System.String Section2Description, global::System.String Section2Level1, global::System.String Section2Level2, global::System.String Section2Level3, global::System.String SectionDescription, global::System.String SectionLevel1, global::System.String SectionLevel2, global::System.String SectionLevel3)
        {
            MembershipInfo membershipInfo = new MembershipInfo();
            membershipInfo.MasterCustomerId = MasterCustomerId;
            membershipInfo.SubCustomerId = SubCustomerId;
            membershipInfo.OrganizationId = OrganizationId;
            membershipInfo.OrganizationUnitId = OrganizationUnitId;
            membershipInfo.BillMasterCustomerId = BillMasterCustomerId;
            membershipInfo.BillSubCustomerId = BillSubCustomerId;
            membershipInfo.AssociateFlag = AssociateFlag;
            membershipInfo.BillLabelName = BillLabelName;
            membershipInfo.Chapter2Description = Chapter2Description;
            membershipInfo.Chapter2Level1 = Chapter2Level1;
            membershipInfo.Chapter2Level2 = Chapter2Level2;
            membershipInfo.Chapter2Level3 = Chapter2Level3;
            membershipInfo.ChapterDescription = ChapterDescription;
            membershipInfo.ChapterLevel1 = ChapterLevel1;
            membershipInfo.ChapterLevel2 = ChapterLevel2;
            membershipInfo.ChapterLevel3 = ChapterLevel3;
            membershipInfo.ConcurrencyId = ConcurrencyId;
            membershipInfo.CorpMasterCustomer = CorpMasterCustomer;
            membershipInfo.CorpNationalDescription = CorpNationalDescription;
            membershipInfo.CorpNationalLevel1 = CorpNationalLevel1;
            membershipInfo.CorpNationalLevel2 = CorpNationalLevel2;
            membershipInfo.CorpNationalLevel3 = CorpNationalLevel3;
            membershipInfo.CorpSubCustomer = CorpSubCustomer;
            membershipInfo.MemberGroup = MemberGroup;
            membershipInfo.MembershipGroupDescription = MembershipGroupDescription;
            membershipInfo.NationalDescription = NationalDescription;
            membershipInfo.NationalLevel1 = NationalLevel1;
            membershipInfo.NationalLevel2 = NationalLevel2;
            membershipInfo.NationalLevel3 = NationalLevel3;
            membershipInfo.NationalSinceDate = NationalSinceDate;
            membershipInfo.Section2Description = Section2Description;
            membershipInfo.Section2Level1 = Section2Level1;
            membershipInfo.Section2Level2 = Section2Level2;
            membershipInfo.Section2Level3 = Section2Level3;
            membershipInfo.SectionDescription = SectionDescription;
            membershipInfo.SectionLevel1 = SectionLevel1;
            membershipInfo.SectionLevel2 = SectionLevel2;
            membershipInfo.SectionLevel3 = SectionLevel3;
            return membershipInfo;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// There are no comments for Property MasterCustomerId in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String MasterCustomerId
        {
            get { return _MasterCustomerId; }
            set
            {
                if (_MasterCustomerId != value)
                {
                    OnMasterCustomerIdChanging(value);
                    ReportPropertyChanging("MasterCustomerId");
                    _MasterCustomerId = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("MasterCustomerId");
                    OnMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _MasterCustomerId;
        partial void OnMasterCustomerIdChanging(global::System.String value);
        partial void OnMasterCustomerIdChanged();
    
        /// <summary>
        /// There are no comments for Property SubCustomerId in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int32 SubCustomerId
        {
            get { return _SubCustomerId; }
            set
            {
                if (_SubCustomerId != value)
                {
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        private global::System.Int32 _SubCustomerId;
        partial void OnSubCustomerIdChanging(global::System.Int32 value);
        partial void OnSubCustomerIdChanged();
    
        /// <summary>
        /// There are no comments for Property OrganizationId in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String OrganizationId
        {
            get { return _OrganizationId; }
            set
            {
                if (_OrganizationId != value)
                {
                    OnOrganizationIdChanging(value);
                    ReportPropertyChanging("OrganizationId");
                    _OrganizationId = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("OrganizationId");
                    OnOrganizationIdChanged();
                }
            }
        }
        private global::System.String _OrganizationId;
        partial void OnOrganizationIdChanging(global::System.String value);
        partial void OnOrganizationIdChanged();
    
        /// <summary>
        /// There are no comments for Property OrganizationUnitId in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String OrganizationUnitId
        {
            get { return _OrganizationUnitId; }
            set
            {
                if (_OrganizationUnitId != value)
                {
                    OnOrganizationUnitIdChanging(value);
                    ReportPropertyChanging("OrganizationUnitId");
                    _OrganizationUnitId = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("OrganizationUnitId");
                    OnOrganizationUnitIdChanged();
                }
            }
        }
        private global::System.String _OrganizationUnitId;
        partial void OnOrganizationUnitIdChanging(global::System.String value);
        partial void OnOrganizationUnitIdChanged();
    
        /// <summary>
        /// There are no comments for Property BillMasterCustomerId in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String BillMasterCustomerId
        {
            get { return _BillMasterCustomerId; }
            set
            {
                if (_BillMasterCustomerId != value)
                {
                    OnBillMasterCustomerIdChanging(value);
                    ReportPropertyChanging("BillMasterCustomerId");
                    _BillMasterCustomerId = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("BillMasterCustomerId");
                    OnBillMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _BillMasterCustomerId;
        partial void OnBillMasterCustomerIdChanging(global::System.String value);
        partial void OnBillMasterCustomerIdChanged();
    
        /// <summary>
        /// There are no comments for Property BillSubCustomerId in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int32 BillSubCustomerId
        {
            get { return _BillSubCustomerId; }
            set
            {
                if (_BillSubCustomerId != value)
                {
                    OnBillSubCustomerIdChanging(value);
                    ReportPropertyChanging("BillSubCustomerId");
                    _BillSubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BillSubCustomerId");
                    OnBillSubCustomerIdChanged();
                }
            }
        }
        private global::System.Int32 _BillSubCustomerId;
        partial void OnBillSubCustomerIdChanging(global::System.Int32 value);
        partial void OnBillSubCustomerIdChanged();
    
        /// <summary>
        /// There are no comments for Property AssociateFlag in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> AssociateFlag
        {
            get { return _AssociateFlag; }
            set
            {
                if (_AssociateFlag != value)
                {
                    OnAssociateFlagChanging(value);
                    ReportPropertyChanging("AssociateFlag");
                    _AssociateFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AssociateFlag");
                    OnAssociateFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _AssociateFlag;
        partial void OnAssociateFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnAssociateFlagChanged();
    
        /// <summary>
        /// There are no comments for Property BillLabelName in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String BillLabelName
        {
            get { return _BillLabelName; }
            set
            {
                if (_BillLabelName != value)
                {
                    OnBillLabelNameChanging(value);
                    ReportPropertyChanging("BillLabelName");
                    _BillLabelName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillLabelName");
                    OnBillLabelNameChanged();
                }
            }
        }
        private global::System.String _BillLabelName;
        partial void OnBillLabelNameChanging(global::System.String value);
        partial void OnBillLabelNameChanged();
    
        /// <summary>
        /// There are no comments for Property Chapter2Description in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Chapter2Description
        {
            get { return _Chapter2Description; }
            set
            {
                if (_Chapter2Description != value)
                {
                    OnChapter2DescriptionChanging(value);
                    ReportPropertyChanging("Chapter2Description");
                    _Chapter2Description = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Chapter2Description");
                    OnChapter2DescriptionChanged();
                }
            }
        }
        private global::System.String _Chapter2Description;
        partial void OnChapter2DescriptionChanging(global::System.String value);
        partial void OnChapter2DescriptionChanged();
    
        /// <summary>
        /// There are no comments for Property Chapter2Level1 in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Chapter2Level1
        {
            get { return _Chapter2Level1; }
            set
            {
                if (_Chapter2Level1 != value)
                {
                    OnChapter2Level1Changing(value);
                    ReportPropertyChanging("Chapter2Level1");
                    _Chapter2Level1 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Chapter2Level1");
                    OnChapter2Level1Changed();
                }
            }
        }
        private global::System.String _Chapter2Level1;
        partial void OnChapter2Level1Changing(global::System.String value);
        partial void OnChapter2Level1Changed();
    
        /// <summary>
        /// There are no comments for Property Chapter2Level2 in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Chapter2Level2
        {
            get { return _Chapter2Level2; }
            set
            {
                if (_Chapter2Level2 != value)
                {
                    OnChapter2Level2Changing(value);
                    ReportPropertyChanging("Chapter2Level2");
                    _Chapter2Level2 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Chapter2Level2");
                    OnChapter2Level2Changed();
                }
            }
        }
        private global::System.String _Chapter2Level2;
        partial void OnChapter2Level2Changing(global::System.String value);
        partial void OnChapter2Level2Changed();
    
        /// <summary>
        /// There are no comments for Property Chapter2Level3 in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Chapter2Level3
        {
            get { return _Chapter2Level3; }
            set
            {
                if (_Chapter2Level3 != value)
                {
                    OnChapter2Level3Changing(value);
                    ReportPropertyChanging("Chapter2Level3");
                    _Chapter2Level3 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Chapter2Level3");
                    OnChapter2Level3Changed();
                }
            }
        }
        private global::System.String _Chapter2Level3;
        partial void OnChapter2Level3Changing(global::System.String value);
        partial void OnChapter2Level3Changed();
    
        /// <summary>
        /// There are no comments for Property ChapterDescription in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ChapterDescription
        {
            get { return _ChapterDescription; }
            set
            {
                if (_ChapterDescription != value)
                {
                    OnChapterDescriptionChanging(value);
                    ReportPropertyChanging("ChapterDescription");
                    _ChapterDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ChapterDescription");
                    OnChapterDescriptionChanged();
                }
            }
        }
        private global::System.String _ChapterDescription;
        partial void OnChapterDescriptionChanging(global::System.String value);
        partial void OnChapterDescriptionChanged();
    
        /// <summary>
        /// There are no comments for Property ChapterLevel1 in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ChapterLevel1
        {
            get { return _ChapterLevel1; }
            set
            {
                if (_ChapterLevel1 != value)
                {
                    OnChapterLevel1Changing(value);
                    ReportPropertyChanging("ChapterLevel1");
                    _ChapterLevel1 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ChapterLevel1");
                    OnChapterLevel1Changed();
                }
            }
        }
        private global::System.String _ChapterLevel1;
        partial void OnChapterLevel1Changing(global::System.String value);
        partial void OnChapterLevel1Changed();
    
        /// <summary>
        /// There are no comments for Property ChapterLevel2 in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ChapterLevel2
        {
            get { return _ChapterLevel2; }
            set
            {
                if (_ChapterLevel2 != value)
                {
                    OnChapterLevel2Changing(value);
                    ReportPropertyChanging("ChapterLevel2");
                    _ChapterLevel2 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ChapterLevel2");
                    OnChapterLevel2Changed();
                }
            }
        }
        private global::System.String _ChapterLevel2;
        partial void OnChapterLevel2Changing(global::System.String value);
        partial void OnChapterLevel2Changed();
    
        /// <summary>
        /// There are no comments for Property ChapterLevel3 in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ChapterLevel3
        {
            get { return _ChapterLevel3; }
            set
            {
                if (_ChapterLevel3 != value)
                {
                    OnChapterLevel3Changing(value);
                    ReportPropertyChanging("ChapterLevel3");
                    _ChapterLevel3 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ChapterLevel3");
                    OnChapterLevel3Changed();
                }
            }
        }
        private global::System.String _ChapterLevel3;
        partial void OnChapterLevel3Changing(global::System.String value);
        partial void OnChapterLevel3Changed();
    
        /// <summary>
        /// There are no comments for Property ConcurrencyId in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> ConcurrencyId
        {
            get { return _ConcurrencyId; }
            set
            {
                if (_ConcurrencyId != value)
                {
                    OnConcurrencyIdChanging(value);
                    ReportPropertyChanging("ConcurrencyId");
                    _ConcurrencyId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ConcurrencyId");
                    OnConcurrencyIdChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _ConcurrencyId;
        partial void OnConcurrencyIdChanging(Nullable<global::System.Int64> value);
        partial void OnConcurrencyIdChanged();
    
        /// <summary>
        /// There are no comments for Property CorpMasterCustomer in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CorpMasterCustomer
        {
            get { return _CorpMasterCustomer; }
            set
            {
                if (_CorpMasterCustomer != value)
                {
                    OnCorpMasterCustomerChanging(value);
                    ReportPropertyChanging("CorpMasterCustomer");
                    _CorpMasterCustomer = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CorpMasterCustomer");
                    OnCorpMasterCustomerChanged();
                }
            }
        }
        private global::System.String _CorpMasterCustomer;
        partial void OnCorpMasterCustomerChanging(global::System.String value);
        partial void OnCorpMasterCustomerChanged();
    
        /// <summary>
        /// There are no comments for Property CorpNationalDescription in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CorpNationalDescription
        {
            get { return _CorpNationalDescription; }
            set
            {
                if (_CorpNationalDescription != value)
                {
                    OnCorpNationalDescriptionChanging(value);
                    ReportPropertyChanging("CorpNationalDescription");
                    _CorpNationalDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CorpNationalDescription");
                    OnCorpNationalDescriptionChanged();
                }
            }
        }
        private global::System.String _CorpNationalDescription;
        partial void OnCorpNationalDescriptionChanging(global::System.String value);
        partial void OnCorpNationalDescriptionChanged();
    
        /// <summary>
        /// There are no comments for Property CorpNationalLevel1 in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CorpNationalLevel1
        {
            get { return _CorpNationalLevel1; }
            set
            {
                if (_CorpNationalLevel1 != value)
                {
                    OnCorpNationalLevel1Changing(value);
                    ReportPropertyChanging("CorpNationalLevel1");
                    _CorpNationalLevel1 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CorpNationalLevel1");
                    OnCorpNationalLevel1Changed();
                }
            }
        }
        private global::System.String _CorpNationalLevel1;
        partial void OnCorpNationalLevel1Changing(global::System.String value);
        partial void OnCorpNationalLevel1Changed();
    
        /// <summary>
        /// There are no comments for Property CorpNationalLevel2 in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CorpNationalLevel2
        {
            get { return _CorpNationalLevel2; }
            set
            {
                if (_CorpNationalLevel2 != value)
                {
                    OnCorpNationalLevel2Changing(value);
                    ReportPropertyChanging("CorpNationalLevel2");
                    _CorpNationalLevel2 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CorpNationalLevel2");
                    OnCorpNationalLevel2Changed();
                }
            }
        }
        private global::System.String _CorpNationalLevel2;
        partial void OnCorpNationalLevel2Changing(global::System.String value);
        partial void OnCorpNationalLevel2Changed();
    
        /// <summary>
        /// There are no comments for Property CorpNationalLevel3 in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CorpNationalLevel3
        {
            get { return _CorpNationalLevel3; }
            set
            {
                if (_CorpNationalLevel3 != value)
                {
                    OnCorpNationalLevel3Changing(value);
                    ReportPropertyChanging("CorpNationalLevel3");
                    _CorpNationalLevel3 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CorpNationalLevel3");
                    OnCorpNationalLevel3Changed();
                }
            }
        }
        private global::System.String _CorpNationalLevel3;
        partial void OnCorpNationalLevel3Changing(global::System.String value);
        partial void OnCorpNationalLevel3Changed();
    
        /// <summary>
        /// There are no comments for Property CorpSubCustomer in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> CorpSubCustomer
        {
            get { return _CorpSubCustomer; }
            set
            {
                if (_CorpSubCustomer != value)
                {
                    OnCorpSubCustomerChanging(value);
                    ReportPropertyChanging("CorpSubCustomer");
                    _CorpSubCustomer = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CorpSubCustomer");
                    OnCorpSubCustomerChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _CorpSubCustomer;
        partial void OnCorpSubCustomerChanging(Nullable<global::System.Int32> value);
        partial void OnCorpSubCustomerChanged();
    
        /// <summary>
        /// There are no comments for Property MemberGroup in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String MemberGroup
        {
            get { return _MemberGroup; }
            set
            {
                if (_MemberGroup != value)
                {
                    OnMemberGroupChanging(value);
                    ReportPropertyChanging("MemberGroup");
                    _MemberGroup = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MemberGroup");
                    OnMemberGroupChanged();
                }
            }
        }
        private global::System.String _MemberGroup;
        partial void OnMemberGroupChanging(global::System.String value);
        partial void OnMemberGroupChanged();
    
        /// <summary>
        /// There are no comments for Property MembershipGroupDescription in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String MembershipGroupDescription
        {
            get { return _MembershipGroupDescription; }
            set
            {
                if (_MembershipGroupDescription != value)
                {
                    OnMembershipGroupDescriptionChanging(value);
                    ReportPropertyChanging("MembershipGroupDescription");
                    _MembershipGroupDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MembershipGroupDescription");
                    OnMembershipGroupDescriptionChanged();
                }
            }
        }
        private global::System.String _MembershipGroupDescription;
        partial void OnMembershipGroupDescriptionChanging(global::System.String value);
        partial void OnMembershipGroupDescriptionChanged();
    
        /// <summary>
        /// There are no comments for Property NationalDescription in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String NationalDescription
        {
            get { return _NationalDescription; }
            set
            {
                if (_NationalDescription != value)
                {
                    OnNationalDescriptionChanging(value);
                    ReportPropertyChanging("NationalDescription");
                    _NationalDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NationalDescription");
                    OnNationalDescriptionChanged();
                }
            }
        }
        private global::System.String _NationalDescription;
        partial void OnNationalDescriptionChanging(global::System.String value);
        partial void OnNationalDescriptionChanged();
    
        /// <summary>
        /// There are no comments for Property NationalLevel1 in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String NationalLevel1
        {
            get { return _NationalLevel1; }
            set
            {
                if (_NationalLevel1 != value)
                {
                    OnNationalLevel1Changing(value);
                    ReportPropertyChanging("NationalLevel1");
                    _NationalLevel1 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NationalLevel1");
                    OnNationalLevel1Changed();
                }
            }
        }
        private global::System.String _NationalLevel1;
        partial void OnNationalLevel1Changing(global::System.String value);
        partial void OnNationalLevel1Changed();
    
        /// <summary>
        /// There are no comments for Property NationalLevel2 in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String NationalLevel2
        {
            get { return _NationalLevel2; }
            set
            {
                if (_NationalLevel2 != value)
                {
                    OnNationalLevel2Changing(value);
                    ReportPropertyChanging("NationalLevel2");
                    _NationalLevel2 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NationalLevel2");
                    OnNationalLevel2Changed();
                }
            }
        }
        private global::System.String _NationalLevel2;
        partial void OnNationalLevel2Changing(global::System.String value);
        partial void OnNationalLevel2Changed();
    
        /// <summary>
        /// There are no comments for Property NationalLevel3 in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String NationalLevel3
        {
            get { return _NationalLevel3; }
            set
            {
                if (_NationalLevel3 != value)
                {
                    OnNationalLevel3Changing(value);
                    ReportPropertyChanging("NationalLevel3");
                    _NationalLevel3 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NationalLevel3");
                    OnNationalLevel3Changed();
                }
            }
        }
        private global::System.String _NationalLevel3;
        partial void OnNationalLevel3Changing(global::System.String value);
        partial void OnNationalLevel3Changed();
    
        /// <summary>
        /// There are no comments for Property NationalSinceDate in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> NationalSinceDate
        {
            get { return _NationalSinceDate; }
            set
            {
                if (_NationalSinceDate != value)
                {
                    OnNationalSinceDateChanging(value);
                    ReportPropertyChanging("NationalSinceDate");
                    _NationalSinceDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NationalSinceDate");
                    OnNationalSinceDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _NationalSinceDate;
        partial void OnNationalSinceDateChanging(Nullable<global::System.DateTime> value);
        partial void OnNationalSinceDateChanged();
    
        /// <summary>
        /// There are no comments for Property Section2Description in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Section2Description
        {
            get { return _Section2Description; }
            set
            {
                if (_Section2Description != value)
                {
                    OnSection2DescriptionChanging(value);
                    ReportPropertyChanging("Section2Description");
                    _Section2Description = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Section2Description");
                    OnSection2DescriptionChanged();
                }
            }
        }
        private global::System.String _Section2Description;
        partial void OnSection2DescriptionChanging(global::System.String value);
        partial void OnSection2DescriptionChanged();
    
        /// <summary>
        /// There are no comments for Property Section2Level1 in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Section2Level1
        {
            get { return _Section2Level1; }
            set
            {
                if (_Section2Level1 != value)
                {
                    OnSection2Level1Changing(value);
                    ReportPropertyChanging("Section2Level1");
                    _Section2Level1 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Section2Level1");
                    OnSection2Level1Changed();
                }
            }
        }
        private global::System.String _Section2Level1;
        partial void OnSection2Level1Changing(global::System.String value);
        partial void OnSection2Level1Changed();
    
        /// <summary>
        /// There are no comments for Property Section2Level2 in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Section2Level2
        {
            get { return _Section2Level2; }
            set
            {
                if (_Section2Level2 != value)
                {
                    OnSection2Level2Changing(value);
                    ReportPropertyChanging("Section2Level2");
                    _Section2Level2 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Section2Level2");
                    OnSection2Level2Changed();
                }
            }
        }
        private global::System.String _Section2Level2;
        partial void OnSection2Level2Changing(global::System.String value);
        partial void OnSection2Level2Changed();
    
        /// <summary>
        /// There are no comments for Property Section2Level3 in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Section2Level3
        {
            get { return _Section2Level3; }
            set
            {
                if (_Section2Level3 != value)
                {
                    OnSection2Level3Changing(value);
                    ReportPropertyChanging("Section2Level3");
                    _Section2Level3 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Section2Level3");
                    OnSection2Level3Changed();
                }
            }
        }
        private global::System.String _Section2Level3;
        partial void OnSection2Level3Changing(global::System.String value);
        partial void OnSection2Level3Changed();
    
        /// <summary>
        /// There are no comments for Property SectionDescription in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SectionDescription
        {
            get { return _SectionDescription; }
            set
            {
                if (_SectionDescription != value)
                {
                    OnSectionDescriptionChanging(value);
                    ReportPropertyChanging("SectionDescription");
                    _SectionDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SectionDescription");
                    OnSectionDescriptionChanged();
                }
            }
        }
        private global::System.String _SectionDescription;
        partial void OnSectionDescriptionChanging(global::System.String value);
        partial void OnSectionDescriptionChanged();
    
        /// <summary>
        /// There are no comments for Property SectionLevel1 in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SectionLevel1
        {
            get { return _SectionLevel1; }
            set
            {
                if (_SectionLevel1 != value)
                {
                    OnSectionLevel1Changing(value);
                    ReportPropertyChanging("SectionLevel1");
                    _SectionLevel1 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SectionLevel1");
                    OnSectionLevel1Changed();
                }
            }
        }
        private global::System.String _SectionLevel1;
        partial void OnSectionLevel1Changing(global::System.String value);
        partial void OnSectionLevel1Changed();
    
        /// <summary>
        /// There are no comments for Property SectionLevel2 in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SectionLevel2
        {
            get { return _SectionLevel2; }
            set
            {
                if (_SectionLevel2 != value)
                {
                    OnSectionLevel2Changing(value);
                    ReportPropertyChanging("SectionLevel2");
                    _SectionLevel2 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SectionLevel2");
                    OnSectionLevel2Changed();
                }
            }
        }
        private global::System.String _SectionLevel2;
        partial void OnSectionLevel2Changing(global::System.String value);
        partial void OnSectionLevel2Changed();
    
        /// <summary>
        /// There are no comments for Property SectionLevel3 in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SectionLevel3
        {
            get { return _SectionLevel3; }
            set
            {
                if (_SectionLevel3 != value)
                {
                    OnSectionLevel3Changing(value);
                    ReportPropertyChanging("SectionLevel3");
                    _SectionLevel3 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SectionLevel3");
                    OnSectionLevel3Changed();
                }
            }
        }
        private global::System.String _SectionLevel3;
        partial void OnSectionLevel3Changing(global::System.String value);
        partial void OnSectionLevel3Changed();

        #endregion

    }
    
    #endregion
    #region MobileAddNewContactRecordOutput

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContract(IsReference = true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileAddNewContactRecordOutput")]
    public partial class MobileAddNewContactRecordOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileAddNewContactRecordOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="NewActivityId">Initial value of the NewActivityId property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static MobileAddNewContactRecordOutput CreateMobileAddNewContactRecordOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 NewActivityId, global::System.Boolean operationResult)
        {
            MobileAddNewContactRecordOutput mobileAddNewContactRecordOutput = new MobileAddNewContactRecordOutput();
            mobileAddNewContactRecordOutput.InternalKey = InternalKey;
            mobileAddNewContactRecordOutput.NavigationKey = NavigationKey;
            mobileAddNewContactRecordOutput.NewActivityId = NewActivityId;
            mobileAddNewContactRecordOutput.operationResult = operationResult;
            return mobileAddNewContactRecordOutput;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// There are no comments for Property InternalKey in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get { return _InternalKey; }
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
        /// There are no comments for Property NavigationKey in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String NavigationKey
        {
            get { return _NavigationKey; }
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
        /// There are no comments for Property NewActivityId in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> NewActivityId
        {
            get { return _NewActivityId; }
            set
            {
                if (_NewActivityId != value)
                {
                    OnNewActivityIdChanging(value);
                    ReportPropertyChanging("NewActivityId");
                    _NewActivityId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NewActivityId");
                    OnNewActivityIdChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _NewActivityId;
        partial void OnNewActivityIdChanging(Nullable<global::System.Int64> value);
        partial void OnNewActivityIdChanged();
    
        /// <summary>
        /// There are no comments for Property operationResult in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> operationResult
        {
            get { return _operationResult; }
            set
            {
                if (_operationResult != value)
                {
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

        #endregion

    }
    
    #endregion

    #endregion
}
