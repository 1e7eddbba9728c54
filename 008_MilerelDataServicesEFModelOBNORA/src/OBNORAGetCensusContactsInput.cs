/*
 * Carries the criteria for a census contact lookup as an Entity Framework entity keyed by
 * InternalKey: a master/sub customer pair plus organization and organization unit ids. The factory
 * fills each field through its setter. Each setter acts only when the value differs from the
 * current one: it reports a pending change, stores the value through
 * StructuralObject.SetValidValue and reports completion.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel {
    using Milerel.DataServices.Common.Interfaces;
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    
    /// <summary>
    /// The input criteria to the Get Census Contact operation
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="OBNORAGetCensusContactsInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class OBNORAGetCensusContactsInput : BusinessEntity {
        /// <summary>
        /// Create a new OBNORAGetCensusContactsInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="OrganizationId">Initial value of the OrganizationId property.</param>
        /// <param name="OrganizationUnitId">Initial value of the OrganizationUnitId property.</param>
        public static OBNORAGetCensusContactsInput CreateOBNORAGetCensusContactsInput(string InternalKey, string NavigationKey, string MasterCustomerId, short SubCustomerId, string OrganizationId, string OrganizationUnitId) {
            // Every field starts null, so every setter call below compares against null.
            OBNORAGetCensusContactsInput obnoRaGetCensusContactsInput = new OBNORAGetCensusContactsInput();
            // Passing null here equals the null default, so the setter body never runs and the
            // null check on the key is skipped. The object is returned with a null InternalKey.
            // That check fires only when a key that already holds a value is replaced with null.
            obnoRaGetCensusContactsInput.InternalKey = InternalKey;
            obnoRaGetCensusContactsInput.NavigationKey = NavigationKey;
            obnoRaGetCensusContactsInput.MasterCustomerId = MasterCustomerId;
            // The short argument converts to Nullable<short>, so even 0 differs from the null
            // default and is stored.
            obnoRaGetCensusContactsInput.SubCustomerId = SubCustomerId;
            obnoRaGetCensusContactsInput.OrganizationId = OrganizationId;
            obnoRaGetCensusContactsInput.OrganizationUnitId = OrganizationUnitId;
            return obnoRaGetCensusContactsInput;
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
                // The key is the only property declared IsNullable=false.
                if ((this._InternalKey != value)) {
                    this.ReportPropertyChanging("InternalKey");
                    // The false argument makes SetValidValue reject null with an exception.
                    // Because ReportPropertyChanging has already run, a rejected null leaves the
                    // changing notification raised while the field keeps its old value and no
                    // changed notification follows.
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
                    // Accepts null. A null or empty NavigationKey is stored as given.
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
        public string MasterCustomerId {
            get {
                return this._MasterCustomerId;
            }
            set {
                if ((this._MasterCustomerId != value)) {
                    this.ReportPropertyChanging("MasterCustomerId");
                    // Accepts null. No setter here requires a customer id, an organization id or
                    // both to be present.
                    this._MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        private string _MasterCustomerId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<short> SubCustomerId {
            get {
                return this._SubCustomerId;
            }
            set {
                // The sub customer id is a short here, limited to -32768..32767. Null against 3
                // differs and is stored, and 3 against 3 is skipped.
                if ((this._SubCustomerId != value)) {
                    this.ReportPropertyChanging("SubCustomerId");
                    // Nullable<short> needs no nullability flag, since null is part of the type.
                    this._SubCustomerId = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        private Nullable<short> _SubCustomerId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string OrganizationId {
            get {
                return this._OrganizationId;
            }
            set {
                if ((this._OrganizationId != value)) {
                    this.ReportPropertyChanging("OrganizationId");
                    // Accepts null like the other criteria fields.
                    this._OrganizationId = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("OrganizationId");
                }
            }
        }
        private string _OrganizationId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string OrganizationUnitId {
            get {
                return this._OrganizationUnitId;
            }
            set {
                if ((this._OrganizationUnitId != value)) {
                    this.ReportPropertyChanging("OrganizationUnitId");
                    // Stored independently of OrganizationId, and nothing here checks that the two
                    // ids belong together.
                    this._OrganizationUnitId = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("OrganizationUnitId");
                }
            }
        }
        private string _OrganizationUnitId;
    }
}
