/*
 * Holds the parameters of one certification-detail lookup as an Entity Framework entity that can
 * also be sent through WCF data-contract serialization. The static factory fills every property
 * through its setter, so each value gets the same validation and change notification as a later
 * assignment would. Each setter compares the new value with its backing field. Only when they
 * differ does it call ReportPropertyChanging, store the value through
 * StructuralObject.SetValidValue and call ReportPropertyChanged. InternalKey is the only property
 * marked as the entity key, and the only string whose setter rejects null.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;
namespace Milerel.DataServices.EF.Model.Base.DataModel {    
    /// <summary>
    /// Serializable allows formatter serialization, and EdmEntityType binds the class to the
    /// conceptual-model type of the same name. IsReference=true makes the data-contract serializer
    /// keep object identity, so an instance reached twice is written once and referenced the second
    /// time.
    /// </summary>
    [Serializable()]    
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetCusCertificationDetailsInput")]    
    [DataContractAttribute(IsReference=true)]    
    public class GetCusCertificationDetailsInput : BusinessEntity {        
        /// <summary>
        /// Backing fields keep their type defaults (null strings, 0 for the numbers,
        /// DateTime.MinValue for the date) until the factory or a setter assigns them.
        /// </summary>
        private string _InternalKey;
        private string _NavigationKey;
        private string _MasterCustomerId;
        private int _SubCustomerId;
        private long _CertificationId;
        private string _CertificationCode;
        private System.DateTime _ApplicationDate;
        /// <summary>
        /// Create a new GetCusCertificationDetailsInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="CertificationId">Initial value of the CertificationId property.</param>
        /// <param name="CertificationCode">Initial value of the CertificationCode property.</param>
        /// <param name="ApplicationDate">Initial value of the ApplicationDate property.</param>
        public static GetCusCertificationDetailsInput CreateGetCusCertificationDetailsInput(string InternalKey, string NavigationKey, string MasterCustomerId, int SubCustomerId, long CertificationId, string CertificationCode, System.DateTime ApplicationDate) {
            // Values go through the properties rather than the fields, so the null check on
            // InternalKey applies here too. InternalKey is assigned first, so a null key throws
            // before any other property is set.
            GetCusCertificationDetailsInput getCusCertificationDetailsInput = new GetCusCertificationDetailsInput();
            getCusCertificationDetailsInput.InternalKey = InternalKey;
            getCusCertificationDetailsInput.NavigationKey = NavigationKey;
            getCusCertificationDetailsInput.MasterCustomerId = MasterCustomerId;
            getCusCertificationDetailsInput.SubCustomerId = SubCustomerId;
            getCusCertificationDetailsInput.CertificationId = CertificationId;
            getCusCertificationDetailsInput.CertificationCode = CertificationCode;
            getCusCertificationDetailsInput.ApplicationDate = ApplicationDate;
            return getCusCertificationDetailsInput;
        }
        /// <summary>
        /// DataMember includes the property in data-contract serialization, and
        /// EntityKeyProperty=true makes InternalKey the value that identifies this entity.
        /// </summary>
        [DataMemberAttribute()]        
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]        
        public string InternalKey {
            get {
                return _InternalKey;
            }
            set {
                // String != compares contents, so assigning "A1" over an existing "A1" leaves the
                // field untouched and raises no notifications.
                if ((_InternalKey != value)) {
                    // The changing notice comes before the field is overwritten and the changed
                    // notice after it. Any new property should keep this same pair around its
                    // store.
                    this.ReportPropertyChanging("InternalKey");
                    // The false argument marks the value as non-nullable, so a null throws a
                    // ConstraintException instead of being stored.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        [DataMemberAttribute()]        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]        
        public string NavigationKey {
            get {
                return _NavigationKey;
            }
            set {
                if ((_NavigationKey != value)) {
                    this.ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        [DataMemberAttribute()]        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]        
        public string MasterCustomerId {
            get {
                return _MasterCustomerId;
            }
            set {
                if ((_MasterCustomerId != value)) {
                    this.ReportPropertyChanging("MasterCustomerId");
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        [DataMemberAttribute()]        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]        
        public int SubCustomerId {
            get {
                return _SubCustomerId;
            }
            set {
                if ((_SubCustomerId != value)) {
                    this.ReportPropertyChanging("SubCustomerId");
                    // An int can never be null, so SetValidValue returns the value unchanged.
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        [DataMemberAttribute()]        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]        
        public long CertificationId {
            get {
                return _CertificationId;
            }
            set {
                if ((_CertificationId != value)) {
                    this.ReportPropertyChanging("CertificationId");
                    // A long, like the int above, passes through SetValidValue unchanged; only the
                    // inequality check decides whether notifications fire.
                    _CertificationId = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("CertificationId");
                }
            }
        }
        [DataMemberAttribute()]        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]        
        public string CertificationCode {
            get {
                return _CertificationCode;
            }
            set {
                if ((_CertificationCode != value)) {
                    this.ReportPropertyChanging("CertificationCode");
                    _CertificationCode = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("CertificationCode");
                }
            }
        }
        [DataMemberAttribute()]        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]        
        public System.DateTime ApplicationDate {
            get {
                return _ApplicationDate;
            }
            set {
                // DateTime != compares ticks only. Two values with the same ticks but a different
                // Kind count as equal, so switching only the Kind neither updates the field nor
                // notifies.
                if ((_ApplicationDate != value)) {
                    this.ReportPropertyChanging("ApplicationDate");
                    _ApplicationDate = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ApplicationDate");
                }
            }
        }}}
