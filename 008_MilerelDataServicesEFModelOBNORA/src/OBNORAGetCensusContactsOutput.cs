/*
 * Returns the result of a census contact lookup as an Entity Framework entity keyed by
 * InternalKey: a nullable operationResult flag and a CensusContacts collection. The scalar
 * properties follow the usual setter path: compare, report changing, validate through
 * StructuralObject.SetValidValue, store, report changed. The collection is not kept in a field but
 * fetched from the relationship manager under a fixed relationship name and the CensusContact
 * role. The factory sets only the three scalars, and contacts are added to the collection
 * afterwards.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel {
    using Milerel.DataServices.Common.Interfaces;
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    
    /// <summary>
    /// The complex output of the Get Census Contact operation
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="OBNORAGetCensusContactsOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class OBNORAGetCensusContactsOutput : BusinessEntity {
        /// <summary>
        /// Create a new OBNORAGetCensusContactsOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static OBNORAGetCensusContactsOutput CreateOBNORAGetCensusContactsOutput(string InternalKey, string NavigationKey, bool operationResult) {
            // Fields start null, so each setter call below compares against null.
            OBNORAGetCensusContactsOutput obnoRaGetCensusContactsOutput = new OBNORAGetCensusContactsOutput();
            obnoRaGetCensusContactsOutput.InternalKey = InternalKey;
            obnoRaGetCensusContactsOutput.NavigationKey = NavigationKey;
            // The bool converts to Nullable<bool>, so both true and false differ from the null
            // default and are stored. A null result can only come from a later assignment.
            obnoRaGetCensusContactsOutput.operationResult = operationResult;
            return obnoRaGetCensusContactsOutput;
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public string InternalKey {
            get {
                return this._InternalKey;
            }
            set {
                if ((this._InternalKey != value)) {
                    this.ReportPropertyChanging("InternalKey");
                    // Rejects null only once the key already holds a value. A null passed into the
                    // factory equals the null default and never reaches this call.
                    this._InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        private string _InternalKey;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string NavigationKey {
            get {
                return this._NavigationKey;
            }
            set {
                if ((this._NavigationKey != value)) {
                    this.ReportPropertyChanging("NavigationKey");
                    this._NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private string _NavigationKey;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<bool> operationResult {
            get {
                return this._operationResult;
            }
            set {
                // Null, false and true are three distinct states here, so going from null to false
                // raises both notifications.
                if ((this._operationResult != value)) {
                    this.ReportPropertyChanging("operationResult");
                    this._operationResult = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("operationResult");
                }
            }
        }
        private Nullable<bool> _operationResult;
        /// <summary>
        /// Census Contacts of the contact of interest from forwarding and source mastercustomer records
        /// </summary>
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "OBNORAGetCensusContactsOutputCensusContactsToCensusContact", "CensusContact")]
        [DataMemberAttribute()]
        [SoapIgnoreAttribute()]
        [XmlArray("CensusContacts")]
        [XmlArrayItem(ElementName="CensusContact", Type=typeof(CensusContact))]
        public EntityCollection<CensusContact> CensusContacts {
            // XmlSerializer writes the contacts as a CensusContacts element wrapping CensusContact
            // items, and SoapIgnore leaves them out of SOAP-encoded output.
            get {
                // Nothing is cached in this class; each get asks the relationship manager for the
                // collection under this relationship name and role. Both strings must match the
                // EDM model exactly.
                return ((IEntityWithRelationships)(this)).RelationshipManager.GetRelatedCollection<CensusContact>("Milerel.DataServices.EF.Model.OBNORA.DataModel.OBNORAGetCensusContactsOutputCensusContactsToCensusContact", "CensusContact");
            }
            set {
                // A null assignment is ignored and the current collection stays in place. Only a
                // non-null collection is passed to InitializeRelatedCollection.
                if ((value != null)) {
                    ((IEntityWithRelationships)(this)).RelationshipManager.InitializeRelatedCollection<CensusContact>("Milerel.DataServices.EF.Model.OBNORA.DataModel.OBNORAGetCensusContactsOutputCensusContactsToCensusContact", "CensusContact", value);
                }
            }
        }
    }
}
