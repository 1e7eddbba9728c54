using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CustomerMeetingAgenda")]
    [DataContract(IsReference=true)]
    public partial class CustomerMeetingAgenda : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new CustomerMeetingAgenda object.
        /// </summary>
        /// <param name="EntityGUID">Initial value of the EntityGUID property.</param>
        /// <param name="AppointmentId">Initial value of the AppointmentId property.</param>
        /// <param name="OrganizationId">Initial value of the OrganizationId property.</param>
        /// <param name="OrganizationUnitId">Initial value of the OrganizationUnitId property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="AddedBy">Initial value of the AddedBy property.</param>
        /// <param name="ChangedBy">Initial value of the ChangedBy property.</param>
        /// <param name="AddedOn">Initial value of the AddedOn property.</param>
        /// <param name="AppointmentDescription">Initial value of the AppointmentDescription property.</param>
        /// <param name="AppointmentEndDateTime">Initial value of the AppointmentEndDateTime property.</param>
        /// <param name="AppointmentStartDateTime">Initial value of the AppointmentStartDateTime property.</param>
        /// <param name="AppointmentTitle">Initial value of the AppointmentTitle property.</param>
        /// <param name="AppointmentTypeCodeString">Initial value of the AppointmentTypeCodeString property.</param>
        /// <param name="AvailableToOrders">Initial value of the AvailableToOrders property.</param>
        /// <param name="ChangedOn">Initial value of the ChangedOn property.</param>
        /// <param name="ConcurrencyId">Initial value of the ConcurrencyId property.</param>
        /// <param name="MeetingParentProductCode">Initial value of the MeetingParentProductCode property.</param>
        /// <param name="MeetingProductCode">Initial value of the MeetingProductCode property.</param>
        /// <param name="MeetingProductId">Initial value of the MeetingProductId property.</param>
        /// <param name="SessionFee">Initial value of the SessionFee property.</param>
        /// <param name="SessionLocation">Initial value of the SessionLocation property.</param>
        /// <param name="SessionParentProductCode">Initial value of the SessionParentProductCode property.</param>
        /// <param name="SessionProductCode">Initial value of the SessionProductCode property.</param>
        /// <param name="SessionProductId">Initial value of the SessionProductId property.</param>
        /// <param name="SessionTrackCode">Initial value of the SessionTrackCode property.</param>
        /// <param name="SessionTypeCode">Initial value of the SessionTypeCode property.</param>
        /// <param name="SpeakerName">Initial value of the SpeakerName property.</param>
        public static CustomerMeetingAgenda CreateCustomerMeetingAgenda(global::System.String EntityGUID, global::System.Decimal AppointmentId, global::System.String OrganizationId, global::System.String OrganizationUnitId, global::System.String MasterCustomerId, global::System.Decimal SubCustomerId, global::System.String AddedBy, global::System.String ChangedBy, global::System.DateTime AddedOn, global::System.String AppointmentDescription, global::System.DateTime AppointmentEndDateTime, global::System.DateTime AppointmentStartDateTime, global::System.String AppointmentTitle, global::System.String AppointmentTypeCodeString, global::System.Boolean AvailableToOrders, global::System.DateTime ChangedOn, global::System.Int64 ConcurrencyId, global::System.String MeetingParentProductCode, global::System.String MeetingProductCode, global::System.Decimal MeetingProductId, global::System.Decimal SessionFee, global::System.String SessionLocation, global::System.String SessionParentProductCode, global::System.String SessionProductCode, global::System.Decimal SessionProductId, global::System.String SessionTrackCode, global::System.String SessionTypeCode, global::System.String SpeakerName)
        {
            CustomerMeetingAgenda customerMeetingAgenda = new CustomerMeetingAgenda();
            customerMeetingAgenda.EntityGUID = EntityGUID;
            customerMeetingAgenda.AppointmentId = AppointmentId;
            customerMeetingAgenda.OrganizationId = OrganizationId;
            customerMeetingAgenda.OrganizationUnitId = OrganizationUnitId;
            customerMeetingAgenda.MasterCustomerId = MasterCustomerId;
            customerMeetingAgenda.SubCustomerId = SubCustomerId;
            customerMeetingAgenda.AddedBy = AddedBy;
            customerMeetingAgenda.ChangedBy = ChangedBy;
            customerMeetingAgenda.AddedOn = AddedOn;
            customerMeetingAgenda.AppointmentDescription = AppointmentDescription;
            customerMeetingAgenda.AppointmentEndDateTime = AppointmentEndDateTime;
            customerMeetingAgenda.AppointmentStartDateTime = AppointmentStartDateTime;
            customerMeetingAgenda.AppointmentTitle = AppointmentTitle;
            customerMeetingAgenda.AppointmentTypeCodeString = AppointmentTypeCodeString;
            customerMeetingAgenda.AvailableToOrders = AvailableToOrders;
            customerMeetingAgenda.ChangedOn = ChangedOn;
            customerMeetingAgenda.ConcurrencyId = ConcurrencyId;
            customerMeetingAgenda.MeetingParentProductCode = MeetingParentProductCode;
            customerMeetingAgenda.MeetingProductCode = MeetingProductCode;
            customerMeetingAgenda.MeetingProductId = MeetingProductId;
            customerMeetingAgenda.SessionFee = SessionFee;
            customerMeetingAgenda.SessionLocation = SessionLocation;
            customerMeetingAgenda.SessionParentProductCode = SessionParentProductCode;
            customerMeetingAgenda.SessionProductCode = SessionProductCode;
            customerMeetingAgenda.SessionProductId = SessionProductId;
            customerMeetingAgenda.SessionTrackCode = SessionTrackCode;
            customerMeetingAgenda.SessionTypeCode = SessionTypeCode;
            customerMeetingAgenda.SpeakerName = SpeakerName;
            return customerMeetingAgenda;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    _EntityGUID = StructuralObject.SetValidValue(value, true);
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Decimal AppointmentId
        {
            get
            {
                return _AppointmentId;
            }
            set
            {
                if (_AppointmentId != value)
                {
                    OnAppointmentIdChanging(value);
                    ReportPropertyChanging("AppointmentId");
                    _AppointmentId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AppointmentId");
                    OnAppointmentIdChanged();
                }
            }
        }
        private global::System.Decimal _AppointmentId;
        partial void OnAppointmentIdChanging(global::System.Decimal value);
        partial void OnAppointmentIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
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
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Decimal SubCustomerId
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
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        private global::System.Decimal _SubCustomerId;
        partial void OnSubCustomerIdChanging(global::System.Decimal value);
        partial void OnSubCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    _AddedBy = StructuralObject.SetValidValue(value, true);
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    _ChangedBy = StructuralObject.SetValidValue(value, true);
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> AddedOn
        {
            get
            {
                return _AddedOn;
            }
            set
            {
                if (_AddedOn != value)
                {
                    OnAddedOnChanging(value);
                    ReportPropertyChanging("AddedOn");
                    _AddedOn = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AddedOn");
                    OnAddedOnChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _AddedOn;
        partial void OnAddedOnChanging(Nullable<global::System.DateTime> value);
        partial void OnAddedOnChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String AppointmentDescription
        {
            get
            {
                return _AppointmentDescription;
            }
            set
            {
                if (_AppointmentDescription != value)
                {
                    OnAppointmentDescriptionChanging(value);
                    ReportPropertyChanging("AppointmentDescription");
                    _AppointmentDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AppointmentDescription");
                    OnAppointmentDescriptionChanged();
                }
            }
        }
        private global::System.String _AppointmentDescription;
        partial void OnAppointmentDescriptionChanging(global::System.String value);
        partial void OnAppointmentDescriptionChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> AppointmentEndDateTime
        {
            get
            {
                return _AppointmentEndDateTime;
            }
            set
            {
                if (_AppointmentEndDateTime != value)
                {
                    OnAppointmentEndDateTimeChanging(value);
                    ReportPropertyChanging("AppointmentEndDateTime");
                    _AppointmentEndDateTime = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AppointmentEndDateTime");
                    OnAppointmentEndDateTimeChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _AppointmentEndDateTime;
        partial void OnAppointmentEndDateTimeChanging(Nullable<global::System.DateTime> value);
        partial void OnAppointmentEndDateTimeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> AppointmentStartDateTime
        {
            get
            {
                return _AppointmentStartDateTime;
            }
            set
            {
                if (_AppointmentStartDateTime != value)
                {
                    OnAppointmentStartDateTimeChanging(value);
                    ReportPropertyChanging("AppointmentStartDateTime");
                    _AppointmentStartDateTime = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AppointmentStartDateTime");
                    OnAppointmentStartDateTimeChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _AppointmentStartDateTime;
        partial void OnAppointmentStartDateTimeChanging(Nullable<global::System.DateTime> value);
        partial void OnAppointmentStartDateTimeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String AppointmentTitle
        {
            get
            {
                return _AppointmentTitle;
            }
            set
            {
                if (_AppointmentTitle != value)
                {
                    OnAppointmentTitleChanging(value);
                    ReportPropertyChanging("AppointmentTitle");
                    _AppointmentTitle = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AppointmentTitle");
                    OnAppointmentTitleChanged();
                }
            }
        }
        private global::System.String _AppointmentTitle;
        partial void OnAppointmentTitleChanging(global::System.String value);
        partial void OnAppointmentTitleChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String AppointmentTypeCodeString
        {
            get
            {
                return _AppointmentTypeCodeString;
            }
            set
            {
                if (_AppointmentTypeCodeString != value)
                {
                    OnAppointmentTypeCodeStringChanging(value);
                    ReportPropertyChanging("AppointmentTypeCodeString");
                    _AppointmentTypeCodeString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AppointmentTypeCodeString");
                    OnAppointmentTypeCodeStringChanged();
                }
            }
        }
        private global::System.String _AppointmentTypeCodeString;
        partial void OnAppointmentTypeCodeStringChanging(global::System.String value);
        partial void OnAppointmentTypeCodeStringChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> AvailableToOrders
        {
            get
            {
                return _AvailableToOrders;
            }
            set
            {
                if (_AvailableToOrders != value)
                {
                    OnAvailableToOrdersChanging(value);
                    ReportPropertyChanging("AvailableToOrders");
                    _AvailableToOrders = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AvailableToOrders");
                    OnAvailableToOrdersChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _AvailableToOrders;
        partial void OnAvailableToOrdersChanging(Nullable<global::System.Boolean> value);
        partial void OnAvailableToOrdersChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> ChangedOn
        {
            get
            {
                return _ChangedOn;
            }
            set
            {
                if (_ChangedOn != value)
                {
                    OnChangedOnChanging(value);
                    ReportPropertyChanging("ChangedOn");
                    _ChangedOn = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ChangedOn");
                    OnChangedOnChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _ChangedOn;
        partial void OnChangedOnChanging(Nullable<global::System.DateTime> value);
        partial void OnChangedOnChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> ConcurrencyId
        {
            get
            {
                return _ConcurrencyId;
            }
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
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String MeetingParentProductCode
        {
            get
            {
                return _MeetingParentProductCode;
            }
            set
            {
                if (_MeetingParentProductCode != value)
                {
                    OnMeetingParentProductCodeChanging(value);
                    ReportPropertyChanging("MeetingParentProductCode");
                    _MeetingParentProductCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MeetingParentProductCode");
                    OnMeetingParentProductCodeChanged();
                }
            }
        }
        private global::System.String _MeetingParentProductCode;
        partial void OnMeetingParentProductCodeChanging(global::System.String value);
        partial void OnMeetingParentProductCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String MeetingProductCode
        {
            get
            {
                return _MeetingProductCode;
            }
            set
            {
                if (_MeetingProductCode != value)
                {
                    OnMeetingProductCodeChanging(value);
                    ReportPropertyChanging("MeetingProductCode");
                    _MeetingProductCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MeetingProductCode");
                    OnMeetingProductCodeChanged();
                }
            }
        }
        private global::System.String _MeetingProductCode;
        partial void OnMeetingProductCodeChanging(global::System.String value);
        partial void OnMeetingProductCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> MeetingProductId
        {
            get
            {
                return _MeetingProductId;
            }
            set
            {
                if (_MeetingProductId != value)
                {
                    OnMeetingProductIdChanging(value);
                    ReportPropertyChanging("MeetingProductId");
                    _MeetingProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingProductId");
                    OnMeetingProductIdChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _MeetingProductId;
        partial void OnMeetingProductIdChanging(Nullable<global::System.Decimal> value);
        partial void OnMeetingProductIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> SessionFee
        {
            get
            {
                return _SessionFee;
            }
            set
            {
                if (_SessionFee != value)
                {
                    OnSessionFeeChanging(value);
                    ReportPropertyChanging("SessionFee");
                    _SessionFee = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SessionFee");
                    OnSessionFeeChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _SessionFee;
        partial void OnSessionFeeChanging(Nullable<global::System.Decimal> value);
        partial void OnSessionFeeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SessionLocation
        {
            get
            {
                return _SessionLocation;
            }
            set
            {
                if (_SessionLocation != value)
                {
                    OnSessionLocationChanging(value);
                    ReportPropertyChanging("SessionLocation");
                    _SessionLocation = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SessionLocation");
                    OnSessionLocationChanged();
                }
            }
        }
        private global::System.String _SessionLocation;
        partial void OnSessionLocationChanging(global::System.String value);
        partial void OnSessionLocationChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SessionParentProductCode
        {
            get
            {
                return _SessionParentProductCode;
            }
            set
            {
                if (_SessionParentProductCode != value)
                {
                    OnSessionParentProductCodeChanging(value);
                    ReportPropertyChanging("SessionParentProductCode");
                    _SessionParentProductCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SessionParentProductCode");
                    OnSessionParentProductCodeChanged();
                }
            }
        }
        private global::System.String _SessionParentProductCode;
        partial void OnSessionParentProductCodeChanging(global::System.String value);
        partial void OnSessionParentProductCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SessionProductCode
        {
            get
            {
                return _SessionProductCode;
            }
            set
            {
                if (_SessionProductCode != value)
                {
                    OnSessionProductCodeChanging(value);
                    ReportPropertyChanging("SessionProductCode");
                    _SessionProductCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SessionProductCode");
                    OnSessionProductCodeChanged();
                }
            }
        }
        private global::System.String _SessionProductCode;
        partial void OnSessionProductCodeChanging(global::System.String value);
        partial void OnSessionProductCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> SessionProductId
        {
            get
            {
                return _SessionProductId;
            }
            set
            {
                if (_SessionProductId != value)
                {
                    OnSessionProductIdChanging(value);
                    ReportPropertyChanging("SessionProductId");
                    _SessionProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SessionProductId");
                    OnSessionProductIdChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _SessionProductId;
        partial void OnSessionProductIdChanging(Nullable<global::System.Decimal> value);
        partial void OnSessionProductIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SessionTrackCode
        {
            get
            {
                return _SessionTrackCode;
            }
            set
            {
                if (_SessionTrackCode != value)
                {
                    OnSessionTrackCodeChanging(value);
                    ReportPropertyChanging("SessionTrackCode");
                    _SessionTrackCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SessionTrackCode");
                    OnSessionTrackCodeChanged();
                }
            }
        }
        private global::System.String _SessionTrackCode;
        partial void OnSessionTrackCodeChanging(global::System.String value);
        partial void OnSessionTrackCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SessionTypeCode
        {
            get
            {
                return _SessionTypeCode;
            }
            set
            {
                if (_SessionTypeCode != value)
                {
                    OnSessionTypeCodeChanging(value);
                    ReportPropertyChanging("SessionTypeCode");
                    _SessionTypeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SessionTypeCode");
                    OnSessionTypeCodeChanged();
                }
            }
        }
        private global::System.String _SessionTypeCode;
        partial void OnSessionTypeCodeChanging(global::System.String value);
        partial void OnSessionTypeCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SpeakerName
        {
            get
            {
                return _SpeakerName;
            }
            set
            {
                if (_SpeakerName != value)
                {
                    OnSpeakerNameChanging(value);
                    ReportPropertyChanging("SpeakerName");
                    _SpeakerName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SpeakerName");
                    OnSpeakerNameChanged();
                }
            }
        }
        private global::System.String _SpeakerName;
        partial void OnSpeakerNameChanging(global::System.String value);
        partial void OnSpeakerNameChanged();
        #endregion
    }
    #endregion
    
}
