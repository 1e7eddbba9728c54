/*
 * Carries the customer identification for a certification-list request as an Entity Framework
 * entity that can also be serialized by WCF. The factory routes each argument through its property
 * setter, so the null rule and change notifications apply from construction on. Every setter skips
 * work when the new value equals the stored one. Otherwise it reports the change, validates
 * through StructuralObject.SetValidValue and reports again. Only InternalKey is the entity key,
 * and only its setter refuses null.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;
namespace Milerel.DataServices.EF.Model.Base.DataModel {    
    /// <summary>
    /// IsReference=true preserves object identity in data-contract output, and EdmEntityType maps
    /// the class onto the model type named GetCusCertificationsInput.
    /// </summary>
    [Serializable()]    
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetCusCertificationsInput")]    
    [DataContractAttribute(IsReference=true)]    
    public class GetCusCertificationsInput : BusinessEntity {        
        private string _InternalKey;
        private string _NavigationKey;
        private string _MasterCustomerId;
        private int _SubCustomerId;
        /// <summary>
        /// Create a new GetCusCertificationsInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        public static GetCusCertificationsInput CreateGetCusCertificationsInput(string InternalKey, string NavigationKey, string MasterCustomerId, int SubCustomerId) {
            // Going through the setters rather than the fields means a null InternalKey throws on
            // the first assignment, before the remaining three values are applied.
            GetCusCertificationsInput getCusCertificationsInput = new GetCusCertificationsInput();
            getCusCertificationsInput.InternalKey = InternalKey;
            getCusCertificationsInput.NavigationKey = NavigationKey;
            getCusCertificationsInput.MasterCustomerId = MasterCustomerId;
            getCusCertificationsInput.SubCustomerId = SubCustomerId;
            return getCusCertificationsInput;
        }
        [DataMemberAttribute()]        
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]        
        public string InternalKey {
            get {
                return _InternalKey;
            }
            set {
                // The equality guard uses string content comparison, so reassigning an identical
                // key produces no ReportPropertyChanging or ReportPropertyChanged calls.
                if ((_InternalKey != value)) {
                    this.ReportPropertyChanging("InternalKey");
                    // Passing false declares the key non-nullable, so
                    // StructuralObject.SetValidValue throws a ConstraintException on null. Passing
                    // true, as the other string setters do, lets null through.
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
                    // For an int the validation step has nothing to reject and returns the value
                    // as given. For example, 0 stored over 0 is skipped by the guard above, while
                    // 0 stored over 5 notifies.
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SubCustomerId");
                }
            }
        }}}
