/*
 * Carries the customer identification for a communication-method list request as an Entity
 * Framework entity that can also be serialized through WCF data contracts. The factory sets all
 * four values through their properties, so construction triggers the same validation and
 * notifications as ordinary assignment. Each setter does nothing when the incoming value equals
 * the current one. Otherwise it calls ReportPropertyChanging, stores through
 * StructuralObject.SetValidValue, then calls ReportPropertyChanged. InternalKey is the entity key
 * and the only string declared non-nullable to SetValidValue.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;
namespace Milerel.DataServices.EF.Model.Base.DataModel {    
    /// <summary>
    /// EdmEntityType maps this class to the GetCusCommunicationMethodListInput model type, and
    /// IsReference=true keeps shared instances as references during data-contract serialization.
    /// </summary>
    [Serializable()]    
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetCusCommunicationMethodListInput")]    
    [DataContractAttribute(IsReference=true)]    
    public class GetCusCommunicationMethodListInput : BusinessEntity {        
        private string _InternalKey;
        private string _NavigationKey;
        private string _MasterCustomerId;
        private int _SubCustomerId;
        /// <summary>
        /// Create a new GetCusCommunicationMethodListInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        public static GetCusCommunicationMethodListInput CreateGetCusCommunicationMethodListInput(string InternalKey, string NavigationKey, string MasterCustomerId, int SubCustomerId) {
            // Property setters are used instead of fields, so a null InternalKey throws at the
            // first assignment and the object is never returned.
            GetCusCommunicationMethodListInput getCusCommunicationMethodListInput = new GetCusCommunicationMethodListInput();
            getCusCommunicationMethodListInput.InternalKey = InternalKey;
            getCusCommunicationMethodListInput.NavigationKey = NavigationKey;
            getCusCommunicationMethodListInput.MasterCustomerId = MasterCustomerId;
            getCusCommunicationMethodListInput.SubCustomerId = SubCustomerId;
            return getCusCommunicationMethodListInput;
        }
        [DataMemberAttribute()]        
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]        
        public string InternalKey {
            get {
                return _InternalKey;
            }
            set {
                // Strings compare by content here, so reassigning the same text causes no change
                // notifications.
                if ((_InternalKey != value)) {
                    this.ReportPropertyChanging("InternalKey");
                    // The false flag makes StructuralObject.SetValidValue reject a null key with a
                    // ConstraintException. A null therefore never reaches the field through this
                    // setter.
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
                    // An int cannot be null, so SetValidValue passes it through unchanged. The
                    // guard above is what filters repeated values, e.g. 2 over 2 is skipped.
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SubCustomerId");
                }
            }
        }}}
