/*
 * Maps a marketing list as an Entity Framework entity. It carries a three-part key, descriptive
 * codes, Lyris template and segment settings, deletion details, upload and reference counters, and
 * a one-to-many link to MarketingListDetail entities. CreateMarketingList assigns every scalar
 * through its setter, so each value passes the same equality check, null rule and change reporting
 * as a later assignment. Each scalar setter compares against its backing field first, then
 * brackets the write with ReportPropertyChanging and ReportPropertyChanged. The detail collection
 * has no backing field; it is fetched by relationship and role name from the relationship manager
 * on every read.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    [Serializable()]
    [DataContract(IsReference=true)]
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MarketingList")]
    public class MarketingList : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// The dates, counters and flags arrive as non-nullable DateTime, Int64 and Boolean values
        /// but are stored in nullable properties. Every list built here therefore has all of them
        /// set, including ListDeletedDate, which must be given some DateTime even for a list that
        /// is not deleted. The three key strings are not checked for null here: each field starts
        /// null, so a null argument is seen as no change and SetValidValue is skipped. The
        /// MarketingListDetail collection is left untouched.
        /// </summary>
        public static MarketingList CreateMarketingList(global::System.String OrganizationId, global::System.String OrganizationUnitId, global::System.String ListCode, global::System.String CreationMethodCode, global::System.String ListSourceCode, global::System.String Description, global::System.String ListSubjectCode, global::System.String DepartmentCode, global::System.String CampaignCode, global::System.String ListCategory, global::System.DateTime ListCreationDate, global::System.Int64 SubmittedJobId, global::System.Boolean UsageExhaustedFlag, global::System.Boolean ExcludeRemovalFlag, global::System.String RegenerationFrequencyCode, global::System.String LyrisTemplate, global::System.String LyrisSegmentName, global::System.Boolean LyrisSegmentFlag, global::System.Boolean ListDeletedFlag, global::System.DateTime ListDeletedDate, global::System.String ListDeletedOperator, global::System.Int64 RecordsUploaded, global::System.Int64 ProspectsReferenced, global::System.Int64 NewProspectsAdded, global::System.Int64 RemovalsRejected, global::System.Int64 CustomersReferenced, global::System.Int64 RecordsRejected, global::System.Boolean MemberOnlyFlag)
        {
            // Each setter touches only its own field, so the assignments below do not depend on
            // one another. Reordering them only changes the order in which change notifications
            // are raised.
            MarketingList marketingList = new MarketingList();
            marketingList.OrganizationId = OrganizationId;
            marketingList.OrganizationUnitId = OrganizationUnitId;
            marketingList.ListCode = ListCode;
            marketingList.CreationMethodCode = CreationMethodCode;
            marketingList.ListSourceCode = ListSourceCode;
            marketingList.Description = Description;
            marketingList.ListSubjectCode = ListSubjectCode;
            marketingList.DepartmentCode = DepartmentCode;
            marketingList.CampaignCode = CampaignCode;
            marketingList.ListCategory = ListCategory;
            marketingList.ListCreationDate = ListCreationDate;
            marketingList.SubmittedJobId = SubmittedJobId;
            marketingList.UsageExhaustedFlag = UsageExhaustedFlag;
            marketingList.ExcludeRemovalFlag = ExcludeRemovalFlag;
            marketingList.RegenerationFrequencyCode = RegenerationFrequencyCode;
            marketingList.LyrisTemplate = LyrisTemplate;
            marketingList.LyrisSegmentName = LyrisSegmentName;
            marketingList.LyrisSegmentFlag = LyrisSegmentFlag;
            marketingList.ListDeletedFlag = ListDeletedFlag;
            marketingList.ListDeletedDate = ListDeletedDate;
            marketingList.ListDeletedOperator = ListDeletedOperator;
            marketingList.RecordsUploaded = RecordsUploaded;
            marketingList.ProspectsReferenced = ProspectsReferenced;
            marketingList.NewProspectsAdded = NewProspectsAdded;
            marketingList.RemovalsRejected = RemovalsRejected;
            marketingList.CustomersReferenced = CustomersReferenced;
            marketingList.RecordsRejected = RecordsRejected;
            marketingList.MemberOnlyFlag = MemberOnlyFlag;
            return marketingList;
        }
    
        #region Primitive Properties
    
        /// <summary>
        /// This is the first of three entity-key properties, together with OrganizationUnitId and
        /// ListCode. Only all three together identify a list, so two lists with the same ListCode
        /// but different organisation values are separate entities. Passing false to SetValidValue
        /// makes a null assignment throw whenever the stored value is non-null.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String OrganizationId
        {
            get
            {
                return _OrganizationId;
            }
            set
            {
                // String inequality compares content, not references. Assigning an equal string
                // that was built elsewhere therefore raises no notifications.
                if (_OrganizationId != value)
                {
                    // Changing is reported before validation. If SetValidValue rejects the value,
                    // the old value stays in the field and ReportPropertyChanged is not called.
                    ReportPropertyChanging("OrganizationId");
                    _OrganizationId = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("OrganizationId");
                }
            }
        }
        private global::System.String _OrganizationId;
    
        /// <summary>
        /// This is the second key part and follows the same non-null rule as OrganizationId.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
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
                    ReportPropertyChanging("OrganizationUnitId");
                    _OrganizationUnitId = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("OrganizationUnitId");
                }
            }
        }
        private global::System.String _OrganizationUnitId;
    
        /// <summary>
        /// This is the third key part. All three key strings must be non-null for any later
        /// assignment to succeed.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String ListCode
        {
            get
            {
                return _ListCode;
            }
            set
            {
                if (_ListCode != value)
                {
                    ReportPropertyChanging("ListCode");
                    _ListCode = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("ListCode");
                }
            }
        }
        private global::System.String _ListCode;
    
        /// <summary>
        /// From here on, string properties pass true to SetValidValue, so null is accepted and
        /// stored, clearing the value. Only the three key strings above reject null.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String CreationMethodCode
        {
            get
            {
                return _CreationMethodCode;
            }
            set
            {
                if (_CreationMethodCode != value)
                {
                    ReportPropertyChanging("CreationMethodCode");
                    _CreationMethodCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CreationMethodCode");
                }
            }
        }
        private global::System.String _CreationMethodCode;
    
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ListSourceCode
        {
            get
            {
                return _ListSourceCode;
            }
            set
            {
                if (_ListSourceCode != value)
                {
                    ReportPropertyChanging("ListSourceCode");
                    _ListSourceCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ListSourceCode");
                }
            }
        }
        private global::System.String _ListSourceCode;
    
        /// <summary>
        /// Description follows the same nullable-string pattern. Its length is not checked in this
        /// setter.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Description
        {
            get
            {
                return _Description;
            }
            set
            {
                if (_Description != value)
                {
                    ReportPropertyChanging("Description");
                    _Description = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                }
            }
        }
        private global::System.String _Description;
    
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ListSubjectCode
        {
            get
            {
                return _ListSubjectCode;
            }
            set
            {
                if (_ListSubjectCode != value)
                {
                    ReportPropertyChanging("ListSubjectCode");
                    _ListSubjectCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ListSubjectCode");
                }
            }
        }
        private global::System.String _ListSubjectCode;
    
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String DepartmentCode
        {
            get
            {
                return _DepartmentCode;
            }
            set
            {
                if (_DepartmentCode != value)
                {
                    ReportPropertyChanging("DepartmentCode");
                    _DepartmentCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DepartmentCode");
                }
            }
        }
        private global::System.String _DepartmentCode;
    
        /// <summary>
        /// The campaign, department and subject codes are independent strings. No setter checks or
        /// updates one against another.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String CampaignCode
        {
            get
            {
                return _CampaignCode;
            }
            set
            {
                if (_CampaignCode != value)
                {
                    ReportPropertyChanging("CampaignCode");
                    _CampaignCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CampaignCode");
                }
            }
        }
        private global::System.String _CampaignCode;
    
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ListCategory
        {
            get
            {
                return _ListCategory;
            }
            set
            {
                if (_ListCategory != value)
                {
                    ReportPropertyChanging("ListCategory");
                    _ListCategory = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ListCategory");
                }
            }
        }
        private global::System.String _ListCategory;
    
        /// <summary>
        /// Nullable value-type properties use the one-argument SetValidValue overload, which has no
        /// nullability flag. Whether anything changes is decided only by the lifted != operator. A
        /// stored null compared with any date is unequal, so both notifications fire. Two nulls are
        /// equal, so nothing is reported.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.DateTime> ListCreationDate
        {
            get
            {
                return _ListCreationDate;
            }
            set
            {
                if (_ListCreationDate != value)
                {
                    ReportPropertyChanging("ListCreationDate");
                    _ListCreationDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ListCreationDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _ListCreationDate;
    
        /// <summary>
        /// For example, with 42 stored, assigning 42 again raises nothing, while assigning 43
        /// raises Changing, stores 43 and raises Changed. Assigning null after 42 also counts as a
        /// change.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int64> SubmittedJobId
        {
            get
            {
                return _SubmittedJobId;
            }
            set
            {
                if (_SubmittedJobId != value)
                {
                    ReportPropertyChanging("SubmittedJobId");
                    _SubmittedJobId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubmittedJobId");
                }
            }
        }
        private Nullable<global::System.Int64> _SubmittedJobId;
    
        /// <summary>
        /// Each flag has three states: null, false and true. A change from null to false is
        /// reported like any other change, so an unset flag and a false flag stay distinguishable.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> UsageExhaustedFlag
        {
            get
            {
                return _UsageExhaustedFlag;
            }
            set
            {
                if (_UsageExhaustedFlag != value)
                {
                    ReportPropertyChanging("UsageExhaustedFlag");
                    _UsageExhaustedFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UsageExhaustedFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _UsageExhaustedFlag;
    
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> ExcludeRemovalFlag
        {
            get
            {
                return _ExcludeRemovalFlag;
            }
            set
            {
                if (_ExcludeRemovalFlag != value)
                {
                    ReportPropertyChanging("ExcludeRemovalFlag");
                    _ExcludeRemovalFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ExcludeRemovalFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _ExcludeRemovalFlag;
    
        /// <summary>
        /// This is a plain nullable string; the setter does not check the code against any list of
        /// allowed values.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String RegenerationFrequencyCode
        {
            get
            {
                return _RegenerationFrequencyCode;
            }
            set
            {
                if (_RegenerationFrequencyCode != value)
                {
                    ReportPropertyChanging("RegenerationFrequencyCode");
                    _RegenerationFrequencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RegenerationFrequencyCode");
                }
            }
        }
        private global::System.String _RegenerationFrequencyCode;
    
        /// <summary>
        /// The Lyris template, segment name and segment flag are stored independently. Setting
        /// LyrisSegmentFlag does not require or clear LyrisSegmentName, and the reverse is also
        /// true.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String LyrisTemplate
        {
            get
            {
                return _LyrisTemplate;
            }
            set
            {
                if (_LyrisTemplate != value)
                {
                    ReportPropertyChanging("LyrisTemplate");
                    _LyrisTemplate = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LyrisTemplate");
                }
            }
        }
        private global::System.String _LyrisTemplate;
    
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String LyrisSegmentName
        {
            get
            {
                return _LyrisSegmentName;
            }
            set
            {
                if (_LyrisSegmentName != value)
                {
                    ReportPropertyChanging("LyrisSegmentName");
                    _LyrisSegmentName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LyrisSegmentName");
                }
            }
        }
        private global::System.String _LyrisSegmentName;
    
        /// <summary>
        /// This flag is not derived from LyrisSegmentName being present; it holds only what is
        /// assigned to it.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> LyrisSegmentFlag
        {
            get
            {
                return _LyrisSegmentFlag;
            }
            set
            {
                if (_LyrisSegmentFlag != value)
                {
                    ReportPropertyChanging("LyrisSegmentFlag");
                    _LyrisSegmentFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("LyrisSegmentFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _LyrisSegmentFlag;
    
        /// <summary>
        /// The deletion state is spread over ListDeletedFlag, ListDeletedDate and
        /// ListDeletedOperator. None of these setters updates the others, so marking a list deleted
        /// means setting each one.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> ListDeletedFlag
        {
            get
            {
                return _ListDeletedFlag;
            }
            set
            {
                if (_ListDeletedFlag != value)
                {
                    ReportPropertyChanging("ListDeletedFlag");
                    _ListDeletedFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ListDeletedFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _ListDeletedFlag;
    
        /// <summary>
        /// Nothing ties this date to ListDeletedFlag or orders it against ListCreationDate. Any
        /// DateTime or null is stored as given.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.DateTime> ListDeletedDate
        {
            get
            {
                return _ListDeletedDate;
            }
            set
            {
                if (_ListDeletedDate != value)
                {
                    ReportPropertyChanging("ListDeletedDate");
                    _ListDeletedDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ListDeletedDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _ListDeletedDate;
    
        /// <summary>
        /// This is a nullable string, so clearing the operator with null is allowed and reported as
        /// a change when a value was stored before.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ListDeletedOperator
        {
            get
            {
                return _ListDeletedOperator;
            }
            set
            {
                if (_ListDeletedOperator != value)
                {
                    ReportPropertyChanging("ListDeletedOperator");
                    _ListDeletedOperator = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ListDeletedOperator");
                }
            }
        }
        private global::System.String _ListDeletedOperator;
    
        /// <summary>
        /// The counters are Int64 values with no range check. Negative values are stored as given,
        /// and the setter never adds to the existing value, it only replaces it.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int64> RecordsUploaded
        {
            get
            {
                return _RecordsUploaded;
            }
            set
            {
                if (_RecordsUploaded != value)
                {
                    ReportPropertyChanging("RecordsUploaded");
                    _RecordsUploaded = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RecordsUploaded");
                }
            }
        }
        private Nullable<global::System.Int64> _RecordsUploaded;
    
        /// <summary>
        /// ProspectsReferenced has the same replace-only behaviour as RecordsUploaded. No setter
        /// keeps any sum or ratio between the counters.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int64> ProspectsReferenced
        {
            get
            {
                return _ProspectsReferenced;
            }
            set
            {
                if (_ProspectsReferenced != value)
                {
                    ReportPropertyChanging("ProspectsReferenced");
                    _ProspectsReferenced = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProspectsReferenced");
                }
            }
        }
        private Nullable<global::System.Int64> _ProspectsReferenced;
    
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int64> NewProspectsAdded
        {
            get
            {
                return _NewProspectsAdded;
            }
            set
            {
                if (_NewProspectsAdded != value)
                {
                    ReportPropertyChanging("NewProspectsAdded");
                    _NewProspectsAdded = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NewProspectsAdded");
                }
            }
        }
        private Nullable<global::System.Int64> _NewProspectsAdded;
    
        /// <summary>
        /// There is no check that RemovalsRejected or RecordsRejected stays at or below
        /// RecordsUploaded.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int64> RemovalsRejected
        {
            get
            {
                return _RemovalsRejected;
            }
            set
            {
                if (_RemovalsRejected != value)
                {
                    ReportPropertyChanging("RemovalsRejected");
                    _RemovalsRejected = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RemovalsRejected");
                }
            }
        }
        private Nullable<global::System.Int64> _RemovalsRejected;
    
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int64> CustomersReferenced
        {
            get
            {
                return _CustomersReferenced;
            }
            set
            {
                if (_CustomersReferenced != value)
                {
                    ReportPropertyChanging("CustomersReferenced");
                    _CustomersReferenced = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CustomersReferenced");
                }
            }
        }
        private Nullable<global::System.Int64> _CustomersReferenced;
    
        /// <summary>
        /// Assigning the value that is already stored does nothing, so repeated writes of an
        /// unchanged count raise no notifications.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int64> RecordsRejected
        {
            get
            {
                return _RecordsRejected;
            }
            set
            {
                if (_RecordsRejected != value)
                {
                    ReportPropertyChanging("RecordsRejected");
                    _RecordsRejected = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RecordsRejected");
                }
            }
        }
        private Nullable<global::System.Int64> _RecordsRejected;
    
        /// <summary>
        /// This is the last scalar property. The factory always sets it to true or false, never
        /// null.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> MemberOnlyFlag
        {
            get
            {
                return _MemberOnlyFlag;
            }
            set
            {
                if (_MemberOnlyFlag != value)
                {
                    ReportPropertyChanging("MemberOnlyFlag");
                    _MemberOnlyFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MemberOnlyFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _MemberOnlyFlag;

        #endregion
    
        #region Navigation Properties
    
        /// <summary>
        /// The collection is a data member, so DataContract serialization includes it, while
        /// XmlIgnore and SoapIgnore keep the XML and SOAP serializers from following it.
        /// IsReference=true on the class lets the data-contract serializer write a reference
        /// instead of a second copy when the same list is reached again.
        /// </summary>
        [DataMember()]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.Base.DataModel", "MarketingListToMarketingListDetail", "MarketingListDetail")]
        [System.Xml.Serialization.SoapIgnore()]
        [System.Xml.Serialization.XmlIgnore()]
        public EntityCollection<MarketingListDetail> MarketingListDetail
        {
            get
            {
                // Each read asks the relationship manager for the collection under the
                // MarketingListToMarketingListDetail relationship and the MarketingListDetail
                // role. These strings must stay in step with the names in the attribute above.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MarketingListDetail>("Milerel.DataServices.EF.Model.Base.DataModel.MarketingListToMarketingListDetail", "MarketingListDetail");
            }
            set
            {
                // A null assignment is ignored, so reading the property afterwards still returns
                // the managed collection. A non-null collection is handed to
                // InitializeRelatedCollection, which attaches it to this entity for that
                // relationship.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MarketingListDetail>("Milerel.DataServices.EF.Model.Base.DataModel.MarketingListToMarketingListDetail", "MarketingListDetail", value);
                }
            }
        }

        #endregion
    }
}
