/*
 * Returns the outcome of a donation-history request as an Entity Framework entity: a key, an
 * optional navigation key, a nullable result flag and a related collection of donation order
 * detail records. Scalar setters store only changed values, with a changing notice before and a
 * changed notice after the store. DonationHistoryOrderDetails keeps no field. It goes through the
 * relationship manager obtained by casting the instance to IEntityWithRelationships, so the
 * association and role strings in the attribute, getter and setter must all agree.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;
namespace Milerel.DataServices.EF.Model.Base.DataModel {    
    /// <summary>
    /// Serializable, the EDM type mapping and IsReference=true let the same object serve the Entity
    /// Framework model, formatter serialization and identity-preserving data-contract
    /// serialization.
    /// </summary>
    [Serializable()]    
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetCusDonationHistoryOutput")]    
    [DataContractAttribute(IsReference=true)]    
    public class GetCusDonationHistoryOutput : BusinessEntity {        
        private string _InternalKey;
        private string _NavigationKey;
        /// <summary>
        /// Nullable so that "no result yet" (null) differs from an explicit false.
        /// </summary>
        private Nullable<bool> _operationResult;
        /// <summary>
        /// Create a new GetCusDonationHistoryOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetCusDonationHistoryOutput CreateGetCusDonationHistoryOutput(string InternalKey, string NavigationKey, bool operationResult) {
            // The factory's bool parameter means an object it builds always has a non-null
            // operationResult. Null appears only on a default-constructed instance or after
            // assigning null to the property.
            GetCusDonationHistoryOutput getCusDonationHistoryOutput = new GetCusDonationHistoryOutput();
            getCusDonationHistoryOutput.InternalKey = InternalKey;
            getCusDonationHistoryOutput.NavigationKey = NavigationKey;
            getCusDonationHistoryOutput.operationResult = operationResult;
            return getCusDonationHistoryOutput;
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
                // Null and false compare as unequal under Nullable !=, so replacing one with the
                // other stores the value and raises both notifications.
                if ((_operationResult != value)) {
                    this.ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("operationResult");
                }
            }
        }
        /// <summary>
        /// The association name is built from two literals the compiler joins, and it must match
        /// the joined name in the getter and setter. The items are written inside a
        /// DonationHistoryOrderDetails element, one DonationHistoryOrderDetail element each, and
        /// SoapIgnore drops the collection from SOAP-encoded output.
        /// </summary>
        [DataMemberAttribute()]        
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetCusDonationHistoryOutputDonationHistoryOrderDetailsToDonationHistoryOrder" +
            "Detail", "DonationHistoryOrderDetail")]        
        [XmlArrayItem(ElementName="DonationHistoryOrderDetail", Type=typeof(DonationHistoryOrderDetail))]        
        [XmlArray("DonationHistoryOrderDetails")]        
        [SoapIgnore()]        
        public EntityCollection<DonationHistoryOrderDetail> DonationHistoryOrderDetails {
            get {
                // The collection is looked up by fully qualified association name and the
                // DonationHistoryOrderDetail target role. Repeated reads return the relationship
                // manager's same collection, so items added through it stay attached to this
                // object.
                return ((IEntityWithRelationships)(this)).RelationshipManager.GetRelatedCollection<DonationHistoryOrderDetail>("Milerel.DataServices.EF.Model.Base.DataModel.GetCusDonationHistoryOutputDonatio" +
                        "nHistoryOrderDetailsToDonationHistoryOrderDetail", "DonationHistoryOrderDetail");
            }
            set {
                // A null value is ignored and leaves the existing collection in place. Only a
                // non-null collection is passed to InitializeRelatedCollection to become this end
                // of the association.
                if ((value != null)) {
                    ((IEntityWithRelationships)(this)).RelationshipManager.InitializeRelatedCollection<DonationHistoryOrderDetail>("Milerel.DataServices.EF.Model.Base.DataModel.GetCusDonationHistoryOutputDonatio" +
                            "nHistoryOrderDetailsToDonationHistoryOrderDetail", "DonationHistoryOrderDetail", value);
                }
            }
        }}}
