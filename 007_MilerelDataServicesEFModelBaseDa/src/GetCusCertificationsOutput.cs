/*
 * Returns the outcome of a certification-list request as an Entity Framework entity: a key, an
 * optional navigation key, a nullable result flag and a related collection of certification
 * records. Scalar setters store a value only when it differs, and wrap the store in
 * ReportPropertyChanging and ReportPropertyChanged. The Certifications property holds no field of
 * its own. It reads and replaces the collection through the relationship manager obtained by
 * casting the instance to IEntityWithRelationships.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;
namespace Milerel.DataServices.EF.Model.Base.DataModel {    
    [Serializable()]    
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetCusCertificationsOutput")]    
    [DataContractAttribute(IsReference=true)]    
    public class GetCusCertificationsOutput : BusinessEntity {        
        private string _InternalKey;
        private string _NavigationKey;
        /// <summary>
        /// Nullable so that an unset result (null) can be told apart from an explicit false.
        /// </summary>
        private Nullable<bool> _operationResult;
        /// <summary>
        /// Create a new GetCusCertificationsOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetCusCertificationsOutput CreateGetCusCertificationsOutput(string InternalKey, string NavigationKey, bool operationResult) {
            // The factory takes a plain bool, so an object built here always has operationResult
            // set to true or false, never null. A null result only comes from a later assignment
            // or from a default-constructed instance.
            GetCusCertificationsOutput getCusCertificationsOutput = new GetCusCertificationsOutput();
            getCusCertificationsOutput.InternalKey = InternalKey;
            getCusCertificationsOutput.NavigationKey = NavigationKey;
            getCusCertificationsOutput.operationResult = operationResult;
            return getCusCertificationsOutput;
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
                // Nullable != treats null and false as different. For example, setting false over
                // null stores the value and notifies, while setting null over null is skipped.
                if ((_operationResult != value)) {
                    this.ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("operationResult");
                }
            }
        }
        /// <summary>
        /// The relationship attribute names the model namespace, the association and the target
        /// role, and these must match the strings used in the getter and setter below. XmlArray
        /// wraps the items in a Certifications element with one CrtCusCertificationInfo element
        /// each. SoapIgnore leaves the collection out of SOAP-encoded XML.
        /// </summary>
        [DataMemberAttribute()]        
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetCusCertificationsOutputCertificationsToCrtCusCertificationInfo", "CrtCusCertificationInfo")]        
        [XmlArrayItem(ElementName="CrtCusCertificationInfo", Type=typeof(CrtCusCertificationInfo))]        
        [XmlArray("Certifications")]        
        [SoapIgnore()]        
        public EntityCollection<CrtCusCertificationInfo> Certifications {
            get {
                // The relationship manager returns its collection for the fully qualified
                // association name and the CrtCusCertificationInfo role. The same instance is
                // returned on repeated reads, so items added to it stay with this object.
                return ((IEntityWithRelationships)(this)).RelationshipManager.GetRelatedCollection<CrtCusCertificationInfo>("Milerel.DataServices.EF.Model.Base.DataModel.GetCusCertificationsOutputCertificationsToCrtCusCertificationInfo", "CrtCusCertificationInfo");
            }
            set {
                // A null assignment is ignored and the existing collection stays in place. A
                // non-null collection is handed to InitializeRelatedCollection to become this end
                // of the association.
                if ((value != null)) {
                    ((IEntityWithRelationships)(this)).RelationshipManager.InitializeRelatedCollection<CrtCusCertificationInfo>("Milerel.DataServices.EF.Model.Base.DataModel.GetCusCertificationsOutputCertificationsToCrtCusCertificationInfo", "CrtCusCertificationInfo", value);
                }
            }
        }}}
