/*
 * Returns the outcome of a communication-method list request as an Entity Framework entity: a key,
 * an optional navigation key, a nullable result flag and a related collection of
 * communication-method records. The scalar setters follow one pattern: skip equal values,
 * otherwise notify, validate and store, then notify again. CommunicationMethodList keeps no field.
 * It is read and replaced through the relationship manager reached by casting the instance to
 * IEntityWithRelationships, using association and role names that must match the model.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;
namespace Milerel.DataServices.EF.Model.Base.DataModel {    
    [Serializable()]    
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetCusCommunicationMethodListOutput")]    
    [DataContractAttribute(IsReference=true)]    
    public class GetCusCommunicationMethodListOutput : BusinessEntity {        
        private string _InternalKey;
        private string _NavigationKey;
        /// <summary>
        /// Nullable result flag: null means no result has been assigned, distinct from false.
        /// </summary>
        private Nullable<bool> _operationResult;
        /// <summary>
        /// Create a new GetCusCommunicationMethodListOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetCusCommunicationMethodListOutput CreateGetCusCommunicationMethodListOutput(string InternalKey, string NavigationKey, bool operationResult) {
            // Because the factory's parameter is a plain bool, an instance created here always
            // starts with a non-null operationResult.
            GetCusCommunicationMethodListOutput getCusCommunicationMethodListOutput = new GetCusCommunicationMethodListOutput();
            getCusCommunicationMethodListOutput.InternalKey = InternalKey;
            getCusCommunicationMethodListOutput.NavigationKey = NavigationKey;
            getCusCommunicationMethodListOutput.operationResult = operationResult;
            return getCusCommunicationMethodListOutput;
        }
        [DataMemberAttribute()]        
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]        
        public string InternalKey {
            get {
                return _InternalKey;
            }
            set {
                if ((_InternalKey != value)) {
                    this.ReportPropertyChanging("InternalKey");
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]        
        public Nullable<bool> operationResult {
            get {
                return _operationResult;
            }
            set {
                // The comparison is lifted over Nullable, so null versus true or false counts as a
                // change and notifies, while null over null does not.
                if ((_operationResult != value)) {
                    this.ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("operationResult");
                }
            }
        }
        /// <summary>
        /// The association name is split across two string literals that the compiler joins. The
        /// joined text must equal the name used in the getter and setter, or the relationship
        /// lookup fails. XmlArray and XmlArrayItem name the wrapper and item elements, and
        /// SoapIgnore removes the collection from SOAP-encoded output.
        /// </summary>
        [DataMemberAttribute()]        
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetCusCommunicationMethodListOutputCommunicationMethodListToCusCommunicationMeth" +
            "odInfo", "CusCommunicationMethodInfo")]        
        [XmlArrayItem(ElementName="CusCommunicationMethodInfo", Type=typeof(CusCommunicationMethodInfo))]        
        [XmlArray("CommunicationMethodList")]        
        [SoapIgnore()]        
        public EntityCollection<CusCommunicationMethodInfo> CommunicationMethodList {
            get {
                // The fully qualified association name and the CusCommunicationMethodInfo role
                // select the collection. Repeated reads give back the same collection held by the
                // relationship manager.
                return ((IEntityWithRelationships)(this)).RelationshipManager.GetRelatedCollection<CusCommunicationMethodInfo>("Milerel.DataServices.EF.Model.Base.DataModel.GetCusCommunicationMethodListOutputCom" +
                        "municationMethodListToCusCommunicationMethodInfo", "CusCommunicationMethodInfo");
            }
            set {
                // Assigning null is silently ignored, so the current collection is kept. Any other
                // collection is passed to InitializeRelatedCollection as this end of the
                // relationship.
                if ((value != null)) {
                    ((IEntityWithRelationships)(this)).RelationshipManager.InitializeRelatedCollection<CusCommunicationMethodInfo>("Milerel.DataServices.EF.Model.Base.DataModel.GetCusCommunicationMethodListOutputCom" +
                            "municationMethodListToCusCommunicationMethodInfo", "CusCommunicationMethodInfo", value);
                }
            }
        }}}
