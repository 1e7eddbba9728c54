/*
 * Holds one customer relationship row as an Entity Framework entity keyed by
 * CustomerRelationshipId. The row links a master/sub customer pair to a related master/sub pair,
 * with a type, code, reciprocal code and begin date. The static factory routes every value through
 * the public setters, so construction takes the same path as any later edit. Each setter compares
 * the new value with its backing field and acts only on a difference: it reports the change as
 * pending, stores the value through StructuralObject.SetValidValue, then reports it as done.
 * IsReference on the data contract keeps shared object references intact when serialized.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel {
    using Milerel.DataServices.Common.Interfaces;
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="OBNORACustomerRelationships")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class OBNORACustomerRelationships : BusinessEntity {
        /// <summary>
        /// Create a new OBNORACustomerRelationships object.
        /// </summary>
        /// <param name="EntityGUID">Initial value of the EntityGUID property.</param>
        /// <param name="CustomerRelationshipId">Initial value of the CustomerRelationshipId property.</param>
        /// <param name="AddedBy">Initial value of the AddedBy property.</param>
        /// <param name="ChangedBy">Initial value of the ChangedBy property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="RelatedMasterCustomerId">Initial value of the RelatedMasterCustomerId property.</param>
        /// <param name="RelatedSubCustomerId">Initial value of the RelatedSubCustomerId property.</param>
        /// <param name="RelationshipType">Initial value of the RelationshipType property.</param>
        /// <param name="RelationshipCode">Initial value of the RelationshipCode property.</param>
        /// <param name="ReciprocalCode">Initial value of the ReciprocalCode property.</param>
        /// <param name="RelationshipBeginDate">Initial value of the RelationshipBeginDate property.</param>
        public static OBNORACustomerRelationships CreateOBNORACustomerRelationships(string EntityGUID, long CustomerRelationshipId, string AddedBy, string ChangedBy, string MasterCustomerId, int SubCustomerId, string RelatedMasterCustomerId, int RelatedSubCustomerId, string RelationshipType, string RelationshipCode, string ReciprocalCode, System.DateTime RelationshipBeginDate) {
            // Starts from a blank object whose fields hold their defaults: null for strings and
            // nullables, 0 for the key. The setter calls below compare against those defaults.
            OBNORACustomerRelationships obnoRaCustomerRelationships = new OBNORACustomerRelationships();
            obnoRaCustomerRelationships.EntityGUID = EntityGUID;
            // The key setter compares with the default 0. Passing 0 leaves the field untouched and
            // raises no notifications, while any other value, such as 42, is stored and reported.
            obnoRaCustomerRelationships.CustomerRelationshipId = CustomerRelationshipId;
            obnoRaCustomerRelationships.AddedBy = AddedBy;
            obnoRaCustomerRelationships.ChangedBy = ChangedBy;
            // Passing null for any string argument equals the null default, so that setter does
            // nothing and no notification is raised.
            obnoRaCustomerRelationships.MasterCustomerId = MasterCustomerId;
            // The int argument converts implicitly to Nullable<int>. Because the field starts
            // null, even 0 differs from it and is stored, so an object built here never has a null
            // SubCustomerId.
            obnoRaCustomerRelationships.SubCustomerId = SubCustomerId;
            obnoRaCustomerRelationships.RelatedMasterCustomerId = RelatedMasterCustomerId;
            // Same conversion as SubCustomerId: the related sub id is always non-null after the
            // factory, even when 0 is passed.
            obnoRaCustomerRelationships.RelatedSubCustomerId = RelatedSubCustomerId;
            obnoRaCustomerRelationships.RelationshipType = RelationshipType;
            obnoRaCustomerRelationships.RelationshipCode = RelationshipCode;
            obnoRaCustomerRelationships.ReciprocalCode = ReciprocalCode;
            // The begin date arrives as a non-nullable DateTime, so the factory always fills it.
            // The property becomes null only through a later direct assignment.
            obnoRaCustomerRelationships.RelationshipBeginDate = RelationshipBeginDate;
            return obnoRaCustomerRelationships;
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string EntityGUID {
            get {
                return this._EntityGUID;
            }
            set {
                // String inequality compares contents, not instances. Assigning an equal string
                // held in a different instance therefore reports nothing and leaves the field as
                // it is.
                if ((this._EntityGUID != value)) {
                    // Changing is reported before the field is written and changed after it, so
                    // the pair brackets the write. Every setter in this class keeps that order.
                    this.ReportPropertyChanging("EntityGUID");
                    // The true argument lets SetValidValue accept null, matching IsNullable=true
                    // on the attribute, so clearing the value is allowed.
                    this._EntityGUID = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("EntityGUID");
                }
            }
        }
        /// <summary>
        /// Backing field for EntityGUID. Writing it directly skips both change notifications that
        /// the setter raises.
        /// </summary>
        private string _EntityGUID;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public long CustomerRelationshipId {
            get {
                return this._CustomerRelationshipId;
            }
            set {
                // The key is a non-nullable long and cannot hold null. Re-assigning the same
                // number is a no-op.
                if ((this._CustomerRelationshipId != value)) {
                    this.ReportPropertyChanging("CustomerRelationshipId");
                    // The long overload of SetValidValue takes no nullability flag, since the type
                    // cannot hold null.
                    this._CustomerRelationshipId = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("CustomerRelationshipId");
                }
            }
        }
        /// <summary>
        /// Holds 0 until a different value is assigned. The factory leaves it at 0 when 0 is passed
        /// in.
        /// </summary>
        private long _CustomerRelationshipId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string AddedBy {
            get {
                return this._AddedBy;
            }
            set {
                if ((this._AddedBy != value)) {
                    this.ReportPropertyChanging("AddedBy");
                    this._AddedBy = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("AddedBy");
                }
            }
        }
        private string _AddedBy;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string ChangedBy {
            get {
                return this._ChangedBy;
            }
            set {
                if ((this._ChangedBy != value)) {
                    this.ReportPropertyChanging("ChangedBy");
                    this._ChangedBy = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ChangedBy");
                }
            }
        }
        private string _ChangedBy;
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
        public Nullable<int> SubCustomerId {
            get {
                return this._SubCustomerId;
            }
            set {
                // Nullable comparison: null against 5 differs and is stored, 5 against 5 is equal
                // and skipped, and null against null is equal and skipped. So setting null on a
                // fresh object raises nothing.
                if ((this._SubCustomerId != value)) {
                    this.ReportPropertyChanging("SubCustomerId");
                    // No nullability flag is passed because Nullable<int> carries its own null.
                    this._SubCustomerId = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        private Nullable<int> _SubCustomerId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string RelatedMasterCustomerId {
            get {
                return this._RelatedMasterCustomerId;
            }
            set {
                if ((this._RelatedMasterCustomerId != value)) {
                    this.ReportPropertyChanging("RelatedMasterCustomerId");
                    // Accepts null like MasterCustomerId. No setter here compares the related pair
                    // with the master pair, so both pairs may hold the same values.
                    this._RelatedMasterCustomerId = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("RelatedMasterCustomerId");
                }
            }
        }
        private string _RelatedMasterCustomerId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<int> RelatedSubCustomerId {
            get {
                return this._RelatedSubCustomerId;
            }
            set {
                if ((this._RelatedSubCustomerId != value)) {
                    this.ReportPropertyChanging("RelatedSubCustomerId");
                    // Same Nullable<int> rule as SubCustomerId: changes are reported only when the
                    // value or its null state differs.
                    this._RelatedSubCustomerId = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("RelatedSubCustomerId");
                }
            }
        }
        private Nullable<int> _RelatedSubCustomerId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string RelationshipType {
            get {
                return this._RelationshipType;
            }
            set {
                if ((this._RelationshipType != value)) {
                    this.ReportPropertyChanging("RelationshipType");
                    this._RelationshipType = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("RelationshipType");
                }
            }
        }
        private string _RelationshipType;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string RelationshipCode {
            get {
                return this._RelationshipCode;
            }
            set {
                if ((this._RelationshipCode != value)) {
                    this.ReportPropertyChanging("RelationshipCode");
                    // Stored on its own. No setter in this class relates RelationshipCode to
                    // RelationshipType or ReciprocalCode.
                    this._RelationshipCode = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("RelationshipCode");
                }
            }
        }
        private string _RelationshipCode;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string ReciprocalCode {
            get {
                return this._ReciprocalCode;
            }
            set {
                if ((this._ReciprocalCode != value)) {
                    this.ReportPropertyChanging("ReciprocalCode");
                    // Stored independently of RelationshipCode, and nothing here keeps the two
                    // codes consistent.
                    this._ReciprocalCode = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ReciprocalCode");
                }
            }
        }
        private string _ReciprocalCode;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<System.DateTime> RelationshipBeginDate {
            get {
                return this._RelationshipBeginDate;
            }
            set {
                // Nullable<DateTime> equality compares HasValue and then the full tick count. A
                // date that differs only in its time of day therefore still counts as a change and
                // is reported.
                if ((this._RelationshipBeginDate != value)) {
                    this.ReportPropertyChanging("RelationshipBeginDate");
                    this._RelationshipBeginDate = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("RelationshipBeginDate");
                }
            }
        }
        private Nullable<System.DateTime> _RelationshipBeginDate;
    }
}
