/*
 * Request entity for fetching the details of one customer certification. Alongside the string keys
 * it carries a master customer id, an Int32 sub-customer id, an Int64 certification id, a
 * certification code and an application date. The factory takes all of them and routes each
 * through its property setter, so validation and change reporting apply at creation just as on
 * later edits. Each setter skips unchanged values, calls its partial Changing hook, brackets the
 * validated store with the inherited change reports, then calls the partial Changed hook. It has
 * no navigation properties.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetCusCertificationDetailsInput")]
    public partial class GetCusCertificationDetailsInput : BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new GetCusCertificationDetailsInput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="masterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="subCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="certificationId">Initial value of the CertificationId property.</param>
        /// <param name="certificationCode">Initial value of the CertificationCode property.</param>
        /// <param name="applicationDate">Initial value of the ApplicationDate property.</param>
        public static GetCusCertificationDetailsInput CreateGetCusCertificationDetailsInput(global::System.String internalKey, global::System.String navigationKey, global::System.String masterCustomerId, global::System.Int32 subCustomerId, global::System.Int64 certificationId, global::System.String certificationCode, global::System.DateTime applicationDate)
        {
            // Until the assignments below, the value-type fields hold 0, 0 and DateTime.MinValue,
            // and the strings hold null.
            GetCusCertificationDetailsInput getCusCertificationDetailsInput = new GetCusCertificationDetailsInput();
            // A null internalKey throws in the key setter before any other property is set.
            getCusCertificationDetailsInput.InternalKey = internalKey;
            getCusCertificationDetailsInput.NavigationKey = navigationKey;
            // The master customer id setter accepts null, so a null argument is stored without
            // error.
            getCusCertificationDetailsInput.MasterCustomerId = masterCustomerId;
            // SubCustomerId starts at 0. Passing 0 hits the equality guard and raises no
            // notifications, while any other value reports a change.
            getCusCertificationDetailsInput.SubCustomerId = subCustomerId;
            // CertificationId behaves the same way with Int64. Passing 0 leaves it untouched,
            // while 42, for example, is reported as a change from 0 to 42.
            getCusCertificationDetailsInput.CertificationId = certificationId;
            getCusCertificationDetailsInput.CertificationCode = certificationCode;
            // ApplicationDate uses DateTime equality, which compares ticks and ignores Kind.
            // Passing default(DateTime) therefore equals the initial MinValue and reports no
            // change.
            getCusCertificationDetailsInput.ApplicationDate = applicationDate;
            return getCusCertificationDetailsInput;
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
                // Reassigning the current key returns early.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // The false argument disallows null for the entity key.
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
                    // SetValidValue is called with true here, so a null MasterCustomerId is stored
                    // rather than rejected.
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
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int32 SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // Plain Int32 comparison with no null state; 0 is both the initial value and a
                // valid assignment.
                if (_SubCustomerId != value)
                {
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    // Value-type overload: nothing is validated, and the number is stored as
                    // given.
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        /// <summary>
        /// Holds 0 on an instance made with new until assigned.
        /// </summary>
        private global::System.Int32 _SubCustomerId;
        partial void OnSubCustomerIdChanging(global::System.Int32 value);
        partial void OnSubCustomerIdChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int64 CertificationId
        {
            get
            {
                return _CertificationId;
            }
            set
            {
                if (_CertificationId != value)
                {
                    OnCertificationIdChanging(value);
                    ReportPropertyChanging("CertificationId");
                    _CertificationId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CertificationId");
                    OnCertificationIdChanged();
                }
            }
        }
        /// <summary>
        /// Int64 field, so values beyond Int32.MaxValue fit. It starts at 0.
        /// </summary>
        private global::System.Int64 _CertificationId;
        partial void OnCertificationIdChanging(global::System.Int64 value);
        partial void OnCertificationIdChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String CertificationCode
        {
            get
            {
                return _CertificationCode;
            }
            set
            {
                if (_CertificationCode != value)
                {
                    OnCertificationCodeChanging(value);
                    ReportPropertyChanging("CertificationCode");
                    // The certification code setter also passes true, so null is stored here as
                    // well.
                    _CertificationCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CertificationCode");
                    OnCertificationCodeChanged();
                }
            }
        }
        private global::System.String _CertificationCode;
        partial void OnCertificationCodeChanging(global::System.String value);
        partial void OnCertificationCodeChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.DateTime ApplicationDate
        {
            get
            {
                return _ApplicationDate;
            }
            set
            {
                // DateTime comparison by ticks: two values that differ only in Kind count as equal
                // and are skipped.
                if (_ApplicationDate != value)
                {
                    OnApplicationDateChanging(value);
                    ReportPropertyChanging("ApplicationDate");
                    // Stored unchanged, with no range check or Kind conversion.
                    _ApplicationDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ApplicationDate");
                    OnApplicationDateChanged();
                }
            }
        }
        /// <summary>
        /// DateTime.MinValue until assigned.
        /// </summary>
        private global::System.DateTime _ApplicationDate;
        partial void OnApplicationDateChanging(global::System.DateTime value);
        partial void OnApplicationDateChanged();

        #endregion

    }
}
