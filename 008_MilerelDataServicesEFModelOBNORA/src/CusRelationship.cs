/*
 * Defines CusRelationship, an Entity Framework entity whose scalar properties map to the
 * CusRelationship type in the Milerel.DataServices.EF.Model.OBNORA.DataModel conceptual namespace,
 * with CustomerRelationshipId as its single key. Each property keeps its value in a private field.
 * On a set, the property skips all work when the new value equals the stored one; otherwise it
 * reports the change before and after writing the field, and passes the value through
 * StructuralObject.SetValidValue. The static CreateCusRelationship factory builds an instance by
 * calling every setter in turn, so the same change reporting runs during construction. The
 * DataContract and Serializable attributes let instances be serialized, and DataContract preserves
 * object references.
 */
using System;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model;
using Milerel.DataServices.EF.Model.OBNORA;   

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
        #region Entities
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CusRelationship")]
        [DataContractAttribute(IsReference=true)]
        [Serializable()]
        public class CusRelationship : BusinessEntity
        {
        /// <summary>
        /// Backing fields for the mapped properties. Each one is read and written through its
        /// property below, where writes are filtered and reported. Reference-typed fields start as
        /// null.
        /// </summary>
        private string _EntityGUID;
        /// <summary>
        /// This is the only field with a non-nullable value type. It starts at 0 and can never hold
        /// null, which matches the key property's IsNullable=false mapping.
        /// </summary>
        private long _CustomerRelationshipId;
        private string _AddedBy;
        private string _ChangedBy;
        /// <summary>
        /// Nullable fields start as null, a third state apart from false or any date or number. The
        /// setters treat null and false as different values.
        /// </summary>
        private Nullable<bool> _ActiveFlag;
        private Nullable<global::System.DateTime> _AddedOn;
        private Nullable<global::System.DateTime> _BeginDate;
        private Nullable<global::System.DateTime> _ChangedOn;
        private string _Comments;
        private Nullable<long> _ConcurrencyId;
        private Nullable<global::System.DateTime> _EndDate;
        private Nullable<bool> _FullTimeFlag;
        private string _JobFunctionCode;
        /// <summary>
        /// MasterCustomerId is a string while SubCustomerId is a nullable int. Nothing in this
        /// class ties the two together or links them to the Related pair further down.
        /// </summary>
        private string _MasterCustomerId;
        private Nullable<bool> _PrimaryContactFlag;
        private Nullable<bool> _PrimaryEmployerFlag;
        private string _ReciprocalCode;
        private Nullable<long> _ReciprocalId;
        private string _RelatedMasterCustomerId;
        private string _RelatedName;
        private Nullable<int> _RelatedSubCustomerId;
        private string _RelationshipCode;
        private string _RelationshipType;
        private Nullable<int> _SubCustomerId;
        private string _SupervisorName;
    
            /// <summary>
            /// Create a new CusRelationship object.
            /// </summary>
            /// <param name="EntityGUID">Initial value of EntityGUID.</param>
            /// <param name="CustomerRelationshipId">Initial value of CustomerRelationshipId.</param>
            /// <param name="AddedBy">Initial value of AddedBy.</param>
            /// <param name="ChangedBy">Initial value of ChangedBy.</param>
            /// <param name="ActiveFlag">Initial value of ActiveFlag.</param>
            /// <param name="AddedOn">Initial value of AddedOn.</param>
            /// <param name="BeginDate">Initial value of BeginDate.</param>
            /// <param name="ChangedOn">Initial value of ChangedOn.</param>
            /// <param name="Comments">Initial value of Comments.</param>
            /// <param name="ConcurrencyId">Initial value of ConcurrencyId.</param>
            /// <param name="EndDate">Initial value of EndDate.</param>
            /// <param name="FullTimeFlag">Initial value of FullTimeFlag.</param>
            /// <param name="JobFunctionCode">Initial value of JobFunctionCode.</param>
            /// <param name="MasterCustomerId">Initial value of MasterCustomerId.</param>
            /// <param name="PrimaryContactFlag">Initial value of PrimaryContactFlag.</param>
            /// <param name="PrimaryEmployerFlag">Initial value of PrimaryEmployerFlag.</param>
            /// <param name="ReciprocalCode">Initial value of ReciprocalCode.</param>
            /// <param name="ReciprocalId">Initial value of ReciprocalId.</param>
            /// <param name="RelatedMasterCustomerId">Initial value of RelatedMasterCustomerId.</param>
            /// <param name="RelatedName">Initial value of RelatedName.</param>
            /// <param name="RelatedSubCustomerId">Initial value of RelatedSubCustomerId.</param>
            /// <param name="RelationshipCode">Initial value of RelationshipCode.</param>
            /// <param name="RelationshipType">Initial value of RelationshipType.</param>
            /// <param name="SubCustomerId">Initial value of SubCustomerId.</param>
            /// <param name="SupervisorName">Initial value of SupervisorName.</param>
            public static CusRelationship CreateCusRelationship(string EntityGUID, global::System.Int64 CustomerRelationshipId, string AddedBy, string ChangedBy, global::System.Boolean ActiveFlag, global::System.DateTime AddedOn, global::System.DateTime BeginDate, global::System.DateTime ChangedOn, string Comments, global::System.Int64 ConcurrencyId, global::System.DateTime EndDate, global::System.Boolean FullTimeFlag, string JobFunctionCode, string MasterCustomerId, global::System.Boolean PrimaryContactFlag, global::System.Boolean PrimaryEmployerFlag, string ReciprocalCode, global::System.Int64 ReciprocalId, string RelatedMasterCustomerId, string RelatedName, global::System.Int32 RelatedSubCustomerId, string RelationshipCode, string RelationshipType, global::System.Int32 SubCustomerId, string SupervisorName)
            {
                // Starts from the parameterless constructor, so every field holds its default
                // (null, or 0 for the key) before the assignments below. Each assignment then runs
                // through the property setter rather than writing the field directly.
                CusRelationship cusRelationship = new CusRelationship();
                // A null argument, or one equal to the current value, leaves the field untouched
                // and raises no change report, because the setter compares first. For example,
                // passing null here keeps _EntityGUID null and reports nothing, while any non-null
                // string reports one change.
                cusRelationship.EntityGUID = EntityGUID;
                // Passing 0 for the key matches the field's default, so the setter returns without
                // reporting. Any other value, say 42, reports a change from 0 to 42.
                cusRelationship.CustomerRelationshipId = CustomerRelationshipId;
                cusRelationship.AddedBy = AddedBy;
                cusRelationship.ChangedBy = ChangedBy;
                // Flag parameters are plain bool, so every created entity has non-null flags.
                // Passing false still moves ActiveFlag from null to false and reports a change,
                // because the lifted != treats null and false as different.
                cusRelationship.ActiveFlag = ActiveFlag;
                // Date parameters are non-nullable DateTime, so the factory can't create an entity
                // with an empty date. default(DateTime) is stored as a real value, not as null.
                cusRelationship.AddedOn = AddedOn;
                cusRelationship.BeginDate = BeginDate;
                cusRelationship.ChangedOn = ChangedOn;
                cusRelationship.Comments = Comments;
                cusRelationship.ConcurrencyId = ConcurrencyId;
                // To get a record with no EndDate, set the property to null after creation,
                // because the factory stores a DateTime here in every case.
                cusRelationship.EndDate = EndDate;
                cusRelationship.FullTimeFlag = FullTimeFlag;
                cusRelationship.JobFunctionCode = JobFunctionCode;
                cusRelationship.MasterCustomerId = MasterCustomerId;
                cusRelationship.PrimaryContactFlag = PrimaryContactFlag;
                cusRelationship.PrimaryEmployerFlag = PrimaryEmployerFlag;
                cusRelationship.ReciprocalCode = ReciprocalCode;
                // ReciprocalId and both sub-customer ids are likewise forced non-null here, even
                // though their properties accept null. A 0 argument is stored as 0, not as null.
                cusRelationship.ReciprocalId = ReciprocalId;
                cusRelationship.RelatedMasterCustomerId = RelatedMasterCustomerId;
                cusRelationship.RelatedName = RelatedName;
                cusRelationship.RelatedSubCustomerId = RelatedSubCustomerId;
                cusRelationship.RelationshipCode = RelationshipCode;
                cusRelationship.RelationshipType = RelationshipType;
                cusRelationship.SubCustomerId = SubCustomerId;
                cusRelationship.SupervisorName = SupervisorName;
                // The new entity is returned without being added to any context or collection by
                // this method, so attaching or saving it is up to the caller.
                return cusRelationship;
            }
            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            [DataMemberAttribute()]
            public string EntityGUID
            {
                // Getters return the stored field directly, with no notification and no
                // validation. A value read here is whatever the last accepted set left behind.
                get
                {
                    return this._EntityGUID;
                }
                set
                {
                    // String != compares contents ordinally, so assigning an equal string is a
                    // no-op. Null and the empty string count as different and trigger a change.
                    if (this._EntityGUID != value)
                    {
                        // The changing report is raised before the field is written, so listeners
                        // can still read the old value. The changed report follows the write, so
                        // they see the new one. Swapping the order would let both reports observe
                        // the same value.
                        this.ReportPropertyChanging("EntityGUID");
                        // The true argument tells SetValidValue that this string may be null, so
                        // null is stored instead of rejected. Every string property in this class
                        // passes true, matching its IsNullable=true mapping.
                        this._EntityGUID = StructuralObject.SetValidValue(value, true);
                        this.ReportPropertyChanged("EntityGUID");
                    }
                }
            }
    
            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
            [DataMemberAttribute()]
            public long CustomerRelationshipId
            {
                get
                {
                    return this._CustomerRelationshipId;
                }
                set
                {
                    // CustomerRelationshipId is the entity key under its EdmScalarProperty mapping
                    // and the only property mapped as non-nullable. The guard means re-assigning
                    // the current id causes no change report.
                    if (this._CustomerRelationshipId != value)
                    {
                        this.ReportPropertyChanging("CustomerRelationshipId");
                        // The long overload of SetValidValue takes no nullability flag, since a
                        // long can't be null, and the value is stored as given.
                        this._CustomerRelationshipId = StructuralObject.SetValidValue(value);
                        this.ReportPropertyChanged("CustomerRelationshipId");
                    }
                }
            }
    
            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            [DataMemberAttribute()]
            public string AddedBy
            {
                get
                {
                    return this._AddedBy;
                }
                set
                {
                    // Nothing in this class fills AddedBy, AddedOn, ChangedBy or ChangedOn on its
                    // own. They hold only what a caller or the factory assigns.
                    if (this._AddedBy != value)
                    {
                        this.ReportPropertyChanging("AddedBy");
                        this._AddedBy = StructuralObject.SetValidValue(value, true);
                        this.ReportPropertyChanged("AddedBy");
                    }
                }
            }
    
            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            [DataMemberAttribute()]
            public string ChangedBy
            {
                get
                {
                    return this._ChangedBy;
                }
                set
                {
                    if (this._ChangedBy != value)
                    {
                        this.ReportPropertyChanging("ChangedBy");
                        this._ChangedBy = StructuralObject.SetValidValue(value, true);
                        this.ReportPropertyChanged("ChangedBy");
                    }
                }
            }
    
            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            [DataMemberAttribute()]
            public Nullable<bool> ActiveFlag
            {
                get
                {
                    return this._ActiveFlag;
                }
                set
                {
                    // != on bool? is lifted: null versus false and null versus true both count as
                    // different, while null versus null counts as equal. So clearing an
                    // already-null flag reports nothing.
                    if (this._ActiveFlag != value)
                    {
                        this.ReportPropertyChanging("ActiveFlag");
                        // SetValidValue on a nullable value returns it as given, null included.
                        // There is no nullability flag to pass for value types.
                        this._ActiveFlag = StructuralObject.SetValidValue(value);
                        this.ReportPropertyChanged("ActiveFlag");
                    }
                }
            }
    
            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            [DataMemberAttribute()]
            public Nullable<global::System.DateTime> AddedOn
            {
                get
                {
                    return this._AddedOn;
                }
                set
                {
                    // DateTime? equality compares ticks only and ignores DateTimeKind. Assigning
                    // the same tick count with a different Kind (Utc versus Local) is treated as
                    // no change, and the stored Kind stays as before.
                    if (this._AddedOn != value)
                    {
                        this.ReportPropertyChanging("AddedOn");
                        this._AddedOn = StructuralObject.SetValidValue(value);
                        this.ReportPropertyChanged("AddedOn");
                    }
                }
            }
    
            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            [DataMemberAttribute()]
            public Nullable<global::System.DateTime> BeginDate
            {
                get
                {
                    return this._BeginDate;
                }
                set
                {
                    // Nothing here relates BeginDate to EndDate. Any pair, including an EndDate
                    // earlier than BeginDate, is stored as given.
                    if (this._BeginDate != value)
                    {
                        this.ReportPropertyChanging("BeginDate");
                        this._BeginDate = StructuralObject.SetValidValue(value);
                        this.ReportPropertyChanged("BeginDate");
                    }
                }
            }
    
            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            [DataMemberAttribute()]
            public Nullable<global::System.DateTime> ChangedOn
            {
                get
                {
                    return this._ChangedOn;
                }
                set
                {
                    if (this._ChangedOn != value)
                    {
                        this.ReportPropertyChanging("ChangedOn");
                        this._ChangedOn = StructuralObject.SetValidValue(value);
                        this.ReportPropertyChanged("ChangedOn");
                    }
                }
            }
    
            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            [DataMemberAttribute()]
            public string Comments
            {
                get
                {
                    return this._Comments;
                }
                set
                {
                    if (this._Comments != value)
                    {
                        this.ReportPropertyChanging("Comments");
                        // No trimming or length check happens here, so a long or whitespace-only
                        // comment is kept exactly as assigned.
                        this._Comments = StructuralObject.SetValidValue(value, true);
                        this.ReportPropertyChanged("Comments");
                    }
                }
            }
    
            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            [DataMemberAttribute()]
            public Nullable<long> ConcurrencyId
            {
                get
                {
                    return this._ConcurrencyId;
                }
                set
                {
                    // ConcurrencyId is an ordinary nullable scalar in this mapping. It changes
                    // only when assigned, and this class never increments it.
                    if (this._ConcurrencyId != value)
                    {
                        this.ReportPropertyChanging("ConcurrencyId");
                        this._ConcurrencyId = StructuralObject.SetValidValue(value);
                        this.ReportPropertyChanged("ConcurrencyId");
                    }
                }
            }
    
            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            [DataMemberAttribute()]
            public Nullable<global::System.DateTime> EndDate
            {
                get
                {
                    return this._EndDate;
                }
                set
                {
                    if (this._EndDate != value)
                    {
                        this.ReportPropertyChanging("EndDate");
                        // Assigning null here clears the date, which the factory cannot do. A
                        // null-to-null assignment is skipped by the guard above.
                        this._EndDate = StructuralObject.SetValidValue(value);
                        this.ReportPropertyChanged("EndDate");
                    }
                }
            }
    
            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            [DataMemberAttribute()]
            public Nullable<bool> FullTimeFlag
            {
                get
                {
                    return this._FullTimeFlag;
                }
                set
                {
                    if (this._FullTimeFlag != value)
                    {
                        this.ReportPropertyChanging("FullTimeFlag");
                        this._FullTimeFlag = StructuralObject.SetValidValue(value);
                        this.ReportPropertyChanged("FullTimeFlag");
                    }
                }
            }
    
            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            [DataMemberAttribute()]
            public string JobFunctionCode
            {
                get
                {
                    return this._JobFunctionCode;
                }
                set
                {
                    if (this._JobFunctionCode != value)
                    {
                        this.ReportPropertyChanging("JobFunctionCode");
                        // Codes are case-sensitive here. The ordinal compare treats "ab" and "AB"
                        // as different values and reports a change between them.
                        this._JobFunctionCode = StructuralObject.SetValidValue(value, true);
                        this.ReportPropertyChanged("JobFunctionCode");
                    }
                }
            }
    
            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            [DataMemberAttribute()]
            public string MasterCustomerId
            {
                get
                {
                    return this._MasterCustomerId;
                }
                set
                {
                    // MasterCustomerId and SubCustomerId are stored independently, and neither
                    // setter checks one against the other.
                    if (this._MasterCustomerId != value)
                    {
                        this.ReportPropertyChanging("MasterCustomerId");
                        this._MasterCustomerId = StructuralObject.SetValidValue(value, true);
                        this.ReportPropertyChanged("MasterCustomerId");
                    }
                }
            }
    
            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            [DataMemberAttribute()]
            public Nullable<bool> PrimaryContactFlag
            {
                get
                {
                    return this._PrimaryContactFlag;
                }
                set
                {
                    if (this._PrimaryContactFlag != value)
                    {
                        this.ReportPropertyChanging("PrimaryContactFlag");
                        // The flag belongs to this entity only. Setting it true does not clear the
                        // same flag on any other CusRelationship instance.
                        this._PrimaryContactFlag = StructuralObject.SetValidValue(value);
                        this.ReportPropertyChanged("PrimaryContactFlag");
                    }
                }
            }
    
            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            [DataMemberAttribute()]
            public Nullable<bool> PrimaryEmployerFlag
            {
                get
                {
                    return this._PrimaryEmployerFlag;
                }
                set
                {
                    if (this._PrimaryEmployerFlag != value)
                    {
                        this.ReportPropertyChanging("PrimaryEmployerFlag");
                        // PrimaryEmployerFlag, FullTimeFlag and PrimaryContactFlag are separate
                        // tri-state values, and setting one never changes another.
                        this._PrimaryEmployerFlag = StructuralObject.SetValidValue(value);
                        this.ReportPropertyChanged("PrimaryEmployerFlag");
                    }
                }
            }
    
            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            [DataMemberAttribute()]
            public string ReciprocalCode
            {
                get
                {
                    return this._ReciprocalCode;
                }
                set
                {
                    if (this._ReciprocalCode != value)
                    {
                        this.ReportPropertyChanging("ReciprocalCode");
                        // ReciprocalCode and ReciprocalId are set separately. Writing one neither
                        // changes nor validates the other, so a caller updating both gets two
                        // separate pairs of change reports.
                        this._ReciprocalCode = StructuralObject.SetValidValue(value, true);
                        this.ReportPropertyChanged("ReciprocalCode");
                    }
                }
            }
    
            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            [DataMemberAttribute()]
            public Nullable<long> ReciprocalId
            {
                get
                {
                    return this._ReciprocalId;
                }
                set
                {
                    if (this._ReciprocalId != value)
                    {
                        this.ReportPropertyChanging("ReciprocalId");
                        this._ReciprocalId = StructuralObject.SetValidValue(value);
                        this.ReportPropertyChanged("ReciprocalId");
                    }
                }
            }
    
            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            [DataMemberAttribute()]
            public string RelatedMasterCustomerId
            {
                get
                {
                    return this._RelatedMasterCustomerId;
                }
                set
                {
                    if (this._RelatedMasterCustomerId != value)
                    {
                        this.ReportPropertyChanging("RelatedMasterCustomerId");
                        // The related ids mirror MasterCustomerId and SubCustomerId in type.
                        // Nothing here stops them from naming the same customer as the owning
                        // pair.
                        this._RelatedMasterCustomerId = StructuralObject.SetValidValue(value, true);
                        this.ReportPropertyChanged("RelatedMasterCustomerId");
                    }
                }
            }
    
            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            [DataMemberAttribute()]
            public string RelatedName
            {
                get
                {
                    return this._RelatedName;
                }
                set
                {
                    if (this._RelatedName != value)
                    {
                        this.ReportPropertyChanging("RelatedName");
                        // RelatedName is stored as its own value beside the related ids, so
                        // changing those ids does not refresh it.
                        this._RelatedName = StructuralObject.SetValidValue(value, true);
                        this.ReportPropertyChanged("RelatedName");
                    }
                }
            }
    
            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            [DataMemberAttribute()]
            public Nullable<int> RelatedSubCustomerId
            {
                get
                {
                    return this._RelatedSubCustomerId;
                }
                set
                {
                    if (this._RelatedSubCustomerId != value)
                    {
                        this.ReportPropertyChanging("RelatedSubCustomerId");
                        // int? comparison treats 0 and null as different, so switching between
                        // them reports a change.
                        this._RelatedSubCustomerId = StructuralObject.SetValidValue(value);
                        this.ReportPropertyChanged("RelatedSubCustomerId");
                    }
                }
            }
    
            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            [DataMemberAttribute()]
            public string RelationshipCode
            {
                get
                {
                    return this._RelationshipCode;
                }
                set
                {
                    if (this._RelationshipCode != value)
                    {
                        this.ReportPropertyChanging("RelationshipCode");
                        // RelationshipCode and RelationshipType are independent strings, and no
                        // list of allowed codes is checked here.
                        this._RelationshipCode = StructuralObject.SetValidValue(value, true);
                        this.ReportPropertyChanged("RelationshipCode");
                    }
                }
            }
    
            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            [DataMemberAttribute()]
            public string RelationshipType
            {
                get
                {
                    return this._RelationshipType;
                }
                set
                {
                    if (this._RelationshipType != value)
                    {
                        this.ReportPropertyChanging("RelationshipType");
                        this._RelationshipType = StructuralObject.SetValidValue(value, true);
                        this.ReportPropertyChanged("RelationshipType");
                    }
                }
            }
    
            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            [DataMemberAttribute()]
            public Nullable<int> SubCustomerId
            {
                get
                {
                    return this._SubCustomerId;
                }
                set
                {
                    if (this._SubCustomerId != value)
                    {
                        this.ReportPropertyChanging("SubCustomerId");
                        // Any int, including negative values, passes through SetValidValue
                        // unchanged. Null is stored as null.
                        this._SubCustomerId = StructuralObject.SetValidValue(value);
                        this.ReportPropertyChanged("SubCustomerId");
                    }
                }
            }
    
            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            [DataMemberAttribute()]
            public string SupervisorName
            {
                get
                {
                    return this._SupervisorName;
                }
                set
                {
                    if (this._SupervisorName != value)
                    {
                        this.ReportPropertyChanging("SupervisorName");
                        this._SupervisorName = StructuralObject.SetValidValue(value, true);
                        // The property name string passed to both reports matches the property's
                        // own name, here and in every setter. Renaming a property means updating
                        // both string literals with it.
                        this.ReportPropertyChanged("SupervisorName");
                    }
                }
            }
    
        }

        #endregion
    
}
