/*
 * Carries the arguments for a survey-relationship update as an Entity Framework entity with scalar
 * properties only and no navigation collections. The factory fills all thirteen values through the
 * public setters. Each value therefore passes the equality check, the optional partial hooks and
 * the change reports that a later assignment would also trigger. InternalKey is the entity key and
 * the only string checked against null. The other strings accept null, and the numeric and flag
 * values are nullable, so an instance created without the factory starts with all of them null.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using Milerel.DataServices.Common.Interfaces;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="OBNORAUpdateSurveyRelationshipsInput")]
    [DataContract(IsReference=true)]
    public partial class OBNORAUpdateSurveyRelationshipsInput : BusinessEntity
    {
        #region Factory Methods
        
        /// <summary>
        /// Create a new OBNORAUpdateSurveyRelationshipsInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="RelatedMasterCustomerId">Initial value of the RelatedMasterCustomerId property.</param>
        /// <param name="RelatedSubCustomerId">Initial value of the RelatedSubCustomerId property.</param>
        /// <param name="JobFunctionCodeString">Initial value of the JobFunctionCodeString property.</param>
        /// <param name="JobTitleCodeString">Initial value of the JobTitleCodeString property.</param>
        /// <param name="OBNORASurveyInfoRelationship">Initial value of the OBNORASurveyInfoRelationship property.</param>
        /// <param name="OBNORAServicesRelationship">Initial value of the OBNORAServicesRelationship property.</param>
        /// <param name="OBNORAWebAccessRelationship">Initial value of the OBNORAWebAccessRelationship property.</param>
        /// <param name="OrganizationId">Initial value of the OrganizationId property.</param>
        /// <param name="OrganizationUnitId">Initial value of the OrganizationUnitId property.</param>
        public static OBNORAUpdateSurveyRelationshipsInput CreateOBNORAUpdateSurveyRelationshipsInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerId, global::System.Int16 SubCustomerId, global::System.String RelatedMasterCustomerId, global::System.Int16 RelatedSubCustomerId, global::System.String JobFunctionCodeString, global::System.String JobTitleCodeString, global::System.Boolean OBNORASurveyInfoRelationship, global::System.Boolean OBNORAServicesRelationship, global::System.Boolean OBNORAWebAccessRelationship, global::System.String OrganizationId, global::System.String OrganizationUnitId)
        {
            // Each argument goes through its setter in parameter order, so hooks fire in that
            // order too. A null string matches the field's initial null, skips its setter body and
            // produces no report.
            OBNORAUpdateSurveyRelationshipsInput obnoRaUpdateSurveyRelationshipsInput = new OBNORAUpdateSurveyRelationshipsInput();
            obnoRaUpdateSurveyRelationshipsInput.InternalKey = InternalKey;
            obnoRaUpdateSurveyRelationshipsInput.NavigationKey = NavigationKey;
            obnoRaUpdateSurveyRelationshipsInput.MasterCustomerId = MasterCustomerId;
            // The short argument widens to short?, so SubCustomerId is non-null after this call.
            // For example, 0 is stored as 0, and because the field started null, that change is
            // reported.
            obnoRaUpdateSurveyRelationshipsInput.SubCustomerId = SubCustomerId;
            obnoRaUpdateSurveyRelationshipsInput.RelatedMasterCustomerId = RelatedMasterCustomerId;
            obnoRaUpdateSurveyRelationshipsInput.RelatedSubCustomerId = RelatedSubCustomerId;
            obnoRaUpdateSurveyRelationshipsInput.JobFunctionCodeString = JobFunctionCodeString;
            obnoRaUpdateSurveyRelationshipsInput.JobTitleCodeString = JobTitleCodeString;
            // The three bool flags likewise become non-null bool? values, so a factory-built input
            // always holds true or false for each flag, while a directly constructed one leaves
            // them null.
            obnoRaUpdateSurveyRelationshipsInput.OBNORASurveyInfoRelationship = OBNORASurveyInfoRelationship;
            obnoRaUpdateSurveyRelationshipsInput.OBNORAServicesRelationship = OBNORAServicesRelationship;
            obnoRaUpdateSurveyRelationshipsInput.OBNORAWebAccessRelationship = OBNORAWebAccessRelationship;
            obnoRaUpdateSurveyRelationshipsInput.OrganizationId = OrganizationId;
            obnoRaUpdateSurveyRelationshipsInput.OrganizationUnitId = OrganizationUnitId;
            return obnoRaUpdateSurveyRelationshipsInput;
        }

        #endregion
    
        #region Primitive Properties
    
        /// <summary>
        /// There are no comments for Property InternalKey in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // An equal string, compared by content, returns early with no report; only a
                // different value reaches the steps below.
                if (_InternalKey != value)
                {
                    // Runs before anything changes, so an implementation in another part of the
                    // class sees the incoming value while the old one is still stored.
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // The false flag forbids null for the entity key. Assigning null over an
                    // existing key throws from SetValidValue, after the changing report above has
                    // already been sent.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    // Called last, after the tracker has been told the change is complete, so an
                    // implementation can read the new value through the property.
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Entity key backing field; null until a different value is assigned.
        /// </summary>
        private global::System.String _InternalKey;
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
        /// <summary>
        /// There are no comments for NavigationKey in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    // True lets the navigation key be cleared to null without an exception.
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
        /// There are no comments for Property MasterCustomerId in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                if (_MasterCustomerId != value)
                {
                    OnMasterCustomerIdChanging(value);
                    ReportPropertyChanging("MasterCustomerId");
                    // MasterCustomerId and SubCustomerId are stored and reported separately;
                    // nothing here requires them to be set together.
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Int16> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // Lifted comparison on short?: null and 0 differ, so the first assignment of 0
                // counts as a change, while assigning 5 over 5 is skipped.
                if (_SubCustomerId != value)
                {
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    // The nullable overload takes no flag and stores null as given.
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        /// <summary>
        /// Starts null; a set value is an Int16, so callers converting from a wider integer must
        /// stay within -32768 through 32767.
        /// </summary>
        private global::System.Nullable<global::System.Int16> _SubCustomerId;
        partial void OnSubCustomerIdChanging(global::System.Nullable<global::System.Int16> value);
        partial void OnSubCustomerIdChanged();
    
        /// <summary>
        /// There are no comments for Property RelatedMasterCustomerId in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String RelatedMasterCustomerId
        {
            get
            {
                return _RelatedMasterCustomerId;
            }
            set
            {
                if (_RelatedMasterCustomerId != value)
                {
                    OnRelatedMasterCustomerIdChanging(value);
                    ReportPropertyChanging("RelatedMasterCustomerId");
                    // Same rule as MasterCustomerId: null is accepted and stored.
                    _RelatedMasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RelatedMasterCustomerId");
                    OnRelatedMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _RelatedMasterCustomerId;
        partial void OnRelatedMasterCustomerIdChanging(global::System.String value);
        partial void OnRelatedMasterCustomerIdChanged();
    
        /// <summary>
        /// There are no comments for Property RelatedSubCustomerId in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Int16> RelatedSubCustomerId
        {
            get
            {
                return _RelatedSubCustomerId;
            }
            set
            {
                // The related pair mirrors MasterCustomerId and SubCustomerId with the same
                // nullability, so either side may be null on its own.
                if (_RelatedSubCustomerId != value)
                {
                    OnRelatedSubCustomerIdChanging(value);
                    ReportPropertyChanging("RelatedSubCustomerId");
                    _RelatedSubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RelatedSubCustomerId");
                    OnRelatedSubCustomerIdChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int16> _RelatedSubCustomerId;
        partial void OnRelatedSubCustomerIdChanging(global::System.Nullable<global::System.Int16> value);
        partial void OnRelatedSubCustomerIdChanged();
    
        /// <summary>
        /// Job Function Property
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String JobFunctionCodeString
        {
            get
            {
                return _JobFunctionCodeString;
            }
            set
            {
                if (_JobFunctionCodeString != value)
                {
                    // A partial implementation elsewhere must match this hook's name and string
                    // parameter exactly to be bound to this call.
                    OnJobFunctionCodeStringChanging(value);
                    ReportPropertyChanging("JobFunctionCodeString");
                    // Stored as given, with no trimming or parsing. An empty string and null are
                    // different values here, so changing one to the other raises the change
                    // reports.
                    _JobFunctionCodeString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("JobFunctionCodeString");
                    OnJobFunctionCodeStringChanged();
                }
            }
        }
        private global::System.String _JobFunctionCodeString;
        partial void OnJobFunctionCodeStringChanging(global::System.String value);
        partial void OnJobFunctionCodeStringChanged();
    
        /// <summary>
        /// Job Title Property
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String JobTitleCodeString
        {
            get
            {
                return _JobTitleCodeString;
            }
            set
            {
                if (_JobTitleCodeString != value)
                {
                    OnJobTitleCodeStringChanging(value);
                    ReportPropertyChanging("JobTitleCodeString");
                    // Also accepts null; the code text is kept as is and is not checked against
                    // any list of codes in this class.
                    _JobTitleCodeString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("JobTitleCodeString");
                    OnJobTitleCodeStringChanged();
                }
            }
        }
        private global::System.String _JobTitleCodeString;
        partial void OnJobTitleCodeStringChanging(global::System.String value);
        partial void OnJobTitleCodeStringChanged();
    
        /// <summary>
        /// There are no comments for Property OBNORASurveyInfoRelationship in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Boolean> OBNORASurveyInfoRelationship
        {
            get
            {
                return _OBNORASurveyInfoRelationship;
            }
            set
            {
                // null, false and true are three distinct states, and moving between any two of
                // them raises the change reports.
                if (_OBNORASurveyInfoRelationship != value)
                {
                    OnOBNORASurveyInfoRelationshipChanging(value);
                    ReportPropertyChanging("OBNORASurveyInfoRelationship");
                    _OBNORASurveyInfoRelationship = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OBNORASurveyInfoRelationship");
                    OnOBNORASurveyInfoRelationshipChanged();
                }
            }
        }
        /// <summary>
        /// Backing field; null until the factory or a setter gives it a value.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _OBNORASurveyInfoRelationship;
        partial void OnOBNORASurveyInfoRelationshipChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnOBNORASurveyInfoRelationshipChanged();
    
        /// <summary>
        /// There are no comments for Property OBNORAServicesRelationship in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Boolean> OBNORAServicesRelationship
        {
            get
            {
                return _OBNORAServicesRelationship;
            }
            set
            {
                if (_OBNORAServicesRelationship != value)
                {
                    OnOBNORAServicesRelationshipChanging(value);
                    ReportPropertyChanging("OBNORAServicesRelationship");
                    // Each of the three flags is independent; setting one never touches the
                    // others.
                    _OBNORAServicesRelationship = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OBNORAServicesRelationship");
                    OnOBNORAServicesRelationshipChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _OBNORAServicesRelationship;
        partial void OnOBNORAServicesRelationshipChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnOBNORAServicesRelationshipChanged();
    
        /// <summary>
        /// There are no comments for Property OBNORAWebAccessRelationship in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Boolean> OBNORAWebAccessRelationship
        {
            get
            {
                return _OBNORAWebAccessRelationship;
            }
            set
            {
                if (_OBNORAWebAccessRelationship != value)
                {
                    OnOBNORAWebAccessRelationshipChanging(value);
                    ReportPropertyChanging("OBNORAWebAccessRelationship");
                    // As with the other two flags, this overload takes no nullability flag, so
                    // null is kept as assigned.
                    _OBNORAWebAccessRelationship = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OBNORAWebAccessRelationship");
                    OnOBNORAWebAccessRelationshipChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _OBNORAWebAccessRelationship;
        partial void OnOBNORAWebAccessRelationshipChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnOBNORAWebAccessRelationshipChanged();
    
        /// <summary>
        /// There are no comments for Property OrganizationId in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    // OrganizationId and OrganizationUnitId both accept null and are set and
                    // reported independently of each other.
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
        /// There are no comments for Property OrganizationUnitId in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    // This is the last value the factory assigns, so when it differs from the
                    // initial null, OnOrganizationUnitIdChanged is the final hook to run during
                    // factory construction.
                    _OrganizationUnitId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrganizationUnitId");
                    OnOrganizationUnitIdChanged();
                }
            }
        }
        private global::System.String _OrganizationUnitId;
        partial void OnOrganizationUnitIdChanging(global::System.String value);
        partial void OnOrganizationUnitIdChanged();

        #endregion

    }
}
