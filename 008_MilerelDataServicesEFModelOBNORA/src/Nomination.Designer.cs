namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Serializable()]
    [System.Data.Objects.DataClasses.EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="Nomination")]
    [System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public partial class Nomination : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new Nomination object.
        /// </summary>
        /// <param name="EntityGUID">Initial value of the EntityGUID property.</param>
        /// <param name="AwardNomineeNominationId">Initial value of the AwardNomineeNominationId property.</param>
        /// <param name="AddedBy">Initial value of the AddedBy property.</param>
        /// <param name="ChangedBy">Initial value of the ChangedBy property.</param>
        /// <param name="NomineeId">Initial value of the NomineeId property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="AwardId">Initial value of the AwardId property.</param>
        /// <param name="FirstNominationFlag">Initial value of the FirstNominationFlag property.</param>
        /// <param name="NominationDate">Initial value of the NominationDate property.</param>
        /// <param name="NominationStatusCode">Initial value of the NominationStatusCode property.</param>
        /// <param name="RequiredAttachmentsUploaded">Initial value of the RequiredAttachmentsUploaded property.</param>
        /// <param name="RequiredResponsesProvided">Initial value of the RequiredResponsesProvided property.</param>
        /// <param name="NominatorLastFirstName">Initial value of the NominatorLastFirstName property.</param>
        public static Nomination CreateNomination(global::System.String EntityGUID, global::System.Int64 AwardNomineeNominationId, global::System.String AddedBy, global::System.String ChangedBy, global::System.Int64 NomineeId, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.Int64 AwardId, global::System.Boolean FirstNominationFlag, global::System.DateTime NominationDate, global::System.String NominationStatusCode, global::System.Boolean RequiredAttachmentsUploaded, global::System.Boolean RequiredResponsesProvided, global::System.String NominatorLastFirstName)
        {
            Nomination nomination = new Nomination();
            nomination.EntityGUID = EntityGUID;
            nomination.AwardNomineeNominationId = AwardNomineeNominationId;
            nomination.AddedBy = AddedBy;
            nomination.ChangedBy = ChangedBy;
            nomination.NomineeId = NomineeId;
            nomination.MasterCustomerId = MasterCustomerId;
            nomination.SubCustomerId = SubCustomerId;
            nomination.AwardId = AwardId;
            nomination.FirstNominationFlag = FirstNominationFlag;
            nomination.NominationDate = NominationDate;
            nomination.NominationStatusCode = NominationStatusCode;
            nomination.RequiredAttachmentsUploaded = RequiredAttachmentsUploaded;
            nomination.RequiredResponsesProvided = RequiredResponsesProvided;
            nomination.NominatorLastFirstName = NominatorLastFirstName;
            return nomination;
        }
        #endregion
        #region Simple Properties
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String EntityGUID
        {
            get
            {
                return _EntityGUID;
            }
            set
            {
                if (_EntityGUID != value)
                {
                    OnEntityGUIDChanging(value);
                    ReportPropertyChanging("EntityGUID");
                    _EntityGUID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EntityGUID");
                    OnEntityGUIDChanged();
                }
            }
        }
        private global::System.String _EntityGUID;
        partial void OnEntityGUIDChanging(global::System.String value);
        partial void OnEntityGUIDChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.Int64 AwardNomineeNominationId
        {
            get
            {
                return _AwardNomineeNominationId;
            }
            set
            {
                if (_AwardNomineeNominationId != value)
                {
                    OnAwardNomineeNominationIdChanging(value);
                    ReportPropertyChanging("AwardNomineeNominationId");
                    _AwardNomineeNominationId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AwardNomineeNominationId");
                    OnAwardNomineeNominationIdChanged();
                }
            }
        }
        private global::System.Int64 _AwardNomineeNominationId;
        partial void OnAwardNomineeNominationIdChanging(global::System.Int64 value);
        partial void OnAwardNomineeNominationIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String AddedBy
        {
            get
            {
                return _AddedBy;
            }
            set
            {
                if (_AddedBy != value)
                {
                    OnAddedByChanging(value);
                    ReportPropertyChanging("AddedBy");
                    _AddedBy = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedBy");
                    OnAddedByChanged();
                }
            }
        }
        private global::System.String _AddedBy;
        partial void OnAddedByChanging(global::System.String value);
        partial void OnAddedByChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ChangedBy
        {
            get
            {
                return _ChangedBy;
            }
            set
            {
                if (_ChangedBy != value)
                {
                    OnChangedByChanging(value);
                    ReportPropertyChanging("ChangedBy");
                    _ChangedBy = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ChangedBy");
                    OnChangedByChanged();
                }
            }
        }
        private global::System.String _ChangedBy;
        partial void OnChangedByChanging(global::System.String value);
        partial void OnChangedByChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int64> NomineeId
        {
            get
            {
                return _NomineeId;
            }
            set
            {
                if (_NomineeId != value)
                {
                    OnNomineeIdChanging(value);
                    ReportPropertyChanging("NomineeId");
                    _NomineeId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NomineeId");
                    OnNomineeIdChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _NomineeId;
        partial void OnNomineeIdChanging(global::System.Nullable<global::System.Int64> value);
        partial void OnNomineeIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    _MasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                    OnMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _MasterCustomerId;
        partial void OnMasterCustomerIdChanging(global::System.String value);
        partial void OnMasterCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                if (_SubCustomerId != value)
                {
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    _SubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _SubCustomerId;
        partial void OnSubCustomerIdChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnSubCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int64> AwardId
        {
            get
            {
                return _AwardId;
            }
            set
            {
                if (_AwardId != value)
                {
                    OnAwardIdChanging(value);
                    ReportPropertyChanging("AwardId");
                    _AwardId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AwardId");
                    OnAwardIdChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _AwardId;
        partial void OnAwardIdChanging(global::System.Nullable<global::System.Int64> value);
        partial void OnAwardIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> FirstNominationFlag
        {
            get
            {
                return _FirstNominationFlag;
            }
            set
            {
                if (_FirstNominationFlag != value)
                {
                    OnFirstNominationFlagChanging(value);
                    ReportPropertyChanging("FirstNominationFlag");
                    _FirstNominationFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("FirstNominationFlag");
                    OnFirstNominationFlagChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _FirstNominationFlag;
        partial void OnFirstNominationFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnFirstNominationFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.DateTime> NominationDate
        {
            get
            {
                return _NominationDate;
            }
            set
            {
                if (_NominationDate != value)
                {
                    OnNominationDateChanging(value);
                    ReportPropertyChanging("NominationDate");
                    _NominationDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NominationDate");
                    OnNominationDateChanged();
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _NominationDate;
        partial void OnNominationDateChanging(global::System.Nullable<global::System.DateTime> value);
        partial void OnNominationDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String NominationStatusCode
        {
            get
            {
                return _NominationStatusCode;
            }
            set
            {
                if (_NominationStatusCode != value)
                {
                    OnNominationStatusCodeChanging(value);
                    ReportPropertyChanging("NominationStatusCode");
                    _NominationStatusCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NominationStatusCode");
                    OnNominationStatusCodeChanged();
                }
            }
        }
        private global::System.String _NominationStatusCode;
        partial void OnNominationStatusCodeChanging(global::System.String value);
        partial void OnNominationStatusCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> RequiredAttachmentsUploaded
        {
            get
            {
                return _RequiredAttachmentsUploaded;
            }
            set
            {
                if (_RequiredAttachmentsUploaded != value)
                {
                    OnRequiredAttachmentsUploadedChanging(value);
                    ReportPropertyChanging("RequiredAttachmentsUploaded");
                    _RequiredAttachmentsUploaded = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RequiredAttachmentsUploaded");
                    OnRequiredAttachmentsUploadedChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _RequiredAttachmentsUploaded;
        partial void OnRequiredAttachmentsUploadedChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnRequiredAttachmentsUploadedChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> RequiredResponsesProvided
        {
            get
            {
                return _RequiredResponsesProvided;
            }
            set
            {
                if (_RequiredResponsesProvided != value)
                {
                    OnRequiredResponsesProvidedChanging(value);
                    ReportPropertyChanging("RequiredResponsesProvided");
                    _RequiredResponsesProvided = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RequiredResponsesProvided");
                    OnRequiredResponsesProvidedChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _RequiredResponsesProvided;
        partial void OnRequiredResponsesProvidedChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnRequiredResponsesProvidedChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String NominatorLastFirstName
        {
            get
            {
                return _NominatorLastFirstName;
            }
            set
            {
                if (_NominatorLastFirstName != value)
                {
                    OnNominatorLastFirstNameChanging(value);
                    ReportPropertyChanging("NominatorLastFirstName");
                    _NominatorLastFirstName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NominatorLastFirstName");
                    OnNominatorLastFirstNameChanged();
                }
            }
        }
        private global::System.String _NominatorLastFirstName;
        partial void OnNominatorLastFirstNameChanging(global::System.String value);
        partial void OnNominatorLastFirstNameChanged();

        #endregion
    }

    #endregion

}
