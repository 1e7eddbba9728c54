/*
 * Defines an Entity Framework entity that holds one customer relationship code row. The row is
 * keyed by the three strings RelationshipType, RelationshipCode and ReciprocalCode, and carries
 * descriptions, flags, audit fields, a display order and a concurrency number. A static factory
 * builds a detached instance by assigning every property through its public setter. Each setter
 * runs the same sequence: skip if the value is unchanged, report the pending change, validate and
 * store the value, then report the completed change. That sequence is what lets a tracking context
 * that holds the object record original and current values.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel 
{
    using System;
    using System.Data.EntityClient;
    using System.Data.Objects;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    
    /// <summary>
    /// The EdmEntityType namespace and name must match the entity in the conceptual model, or the
    /// mapping cannot bind this class to it. Serializable allows binary serialization of the
    /// private backing fields. DataContract with IsReference=true makes DataContractSerializer
    /// write object references, so an instance reached twice in one graph is serialized once and
    /// referenced after that.
    /// </summary>
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CustomerRelationshipCode")]
    [Serializable()]
    [DataContract(IsReference=true)]
    public class CustomerRelationshipCode : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new CustomerRelationshipCode object.
        /// </summary>
        /// <param name="relationshipType">Initial value of the RelationshipType property.</param>
        /// <param name="relationshipCode">Initial value of the RelationshipCode property.</param>
        /// <param name="reciprocalCode">Initial value of the ReciprocalCode property.</param>
        /// <param name="activeFlag">Initial value of the ActiveFlag property.</param>
        /// <param name="addedBy">Initial value of the AddedBy property.</param>
        /// <param name="addedOn">Initial value of the AddedOn property.</param>
        /// <param name="changedBy">Initial value of the ChangedBy property.</param>
        /// <param name="changedOn">Initial value of the ChangedOn property.</param>
        /// <param name="concurrencyId">Initial value of the ConcurrencyId property.</param>
        /// <param name="displayOrder">Initial value of the DisplayOrder property.</param>
        /// <param name="includeInHierarchicalTreeFlag">Initial value of the IncludeInHierarchicalTreeFlag property.</param>
        /// <param name="reciprocalCodeDescription">Initial value of the ReciprocalCodeDescription property.</param>
        /// <param name="relationshipCodeDescription">Initial value of the RelationshipCodeDescription property.</param>
        /// <param name="relationshipCodeIsParentCodeFlag">Initial value of the RelationshipCodeIsParentCodeFlag property.</param>
        /// <param name="userDefinedKeyCensusContactFlag">Initial value of the UserDefinedKeyCensusContactFlag property.</param>
        /// <param name="userDefinedWebEnabledFlag">Initial value of the UserDefinedWebEnabledFlag property.</param>
        /// <param name="userDefinedAllowMultipleKeyCensusContactFlag">Initial value of the UserDefinedAllowMultipleKeyCensusContactFlag property.</param>
        /// <param name="userDefinedRelationshipCodeLongDescription">Initial value of the UserDefinedRelationshipCodeLongDescription property.</param>
        public static CustomerRelationshipCode CreateCustomerRelationshipCode(global::System.String relationshipType, global::System.String relationshipCode, global::System.String reciprocalCode, global::System.Boolean activeFlag, global::System.String addedBy, global::System.DateTime addedOn, global::System.String changedBy, global::System.DateTime changedOn, global::System.Int64 concurrencyId, global::System.Int32 displayOrder, global::System.Boolean includeInHierarchicalTreeFlag, global::System.String reciprocalCodeDescription, global::System.String relationshipCodeDescription, global::System.Boolean relationshipCodeIsParentCodeFlag, global::System.Boolean userDefinedKeyCensusContactFlag, global::System.Boolean userDefinedWebEnabledFlag, global::System.Boolean userDefinedAllowMultipleKeyCensusContactFlag, global::System.String userDefinedRelationshipCodeLongDescription)
        {
            // The factory creates a plain instance and assigns each argument through its property
            // setter rather than its field. Every value therefore goes through the same change
            // reporting and StructuralObject validation as a later edit. The object comes back
            // detached; nothing here adds it to a context.
            CustomerRelationshipCode customerRelationshipCode = new CustomerRelationshipCode();
            // The backing field starts as null, so a null argument for any of the three key
            // strings makes the setter's inequality test false. The setter then returns before
            // SetValidValue runs, and the factory leaves the key null without throwing.
            customerRelationshipCode.RelationshipType = relationshipType;
            customerRelationshipCode.RelationshipCode = relationshipCode;
            customerRelationshipCode.ReciprocalCode = reciprocalCode;
            // The parameter is a non-nullable bool but the property is bool?, so the argument is
            // implicitly wrapped. An instance built by this factory therefore never has null in
            // ActiveFlag, AddedOn, ChangedOn, ConcurrencyId, DisplayOrder or any of the flag
            // properties.
            customerRelationshipCode.ActiveFlag = activeFlag;
            customerRelationshipCode.AddedBy = addedBy;
            customerRelationshipCode.AddedOn = addedOn;
            customerRelationshipCode.ChangedBy = changedBy;
            customerRelationshipCode.ChangedOn = changedOn;
            customerRelationshipCode.ConcurrencyId = concurrencyId;
            customerRelationshipCode.DisplayOrder = displayOrder;
            customerRelationshipCode.IncludeInHierarchicalTreeFlag = includeInHierarchicalTreeFlag;
            customerRelationshipCode.ReciprocalCodeDescription = reciprocalCodeDescription;
            customerRelationshipCode.RelationshipCodeDescription = relationshipCodeDescription;
            customerRelationshipCode.RelationshipCodeIsParentCodeFlag = relationshipCodeIsParentCodeFlag;
            customerRelationshipCode.UserDefinedKeyCensusContactFlag = userDefinedKeyCensusContactFlag;
            customerRelationshipCode.UserDefinedWebEnabledFlag = userDefinedWebEnabledFlag;
            customerRelationshipCode.UserDefinedAllowMultipleKeyCensusContactFlag = userDefinedAllowMultipleKeyCensusContactFlag;
            customerRelationshipCode.UserDefinedRelationshipCodeLongDescription = userDefinedRelationshipCodeLongDescription;
            // Callers that need the row persisted must attach or add the returned object to a
            // context themselves.
            return customerRelationshipCode;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// RelationshipType is one of three key properties, together with RelationshipCode and
        /// ReciprocalCode. Only the full triple identifies a row, so two instances can share a
        /// RelationshipType and still be different entities. For an entity that a context already
        /// tracks, Entity Framework rejects changes to key properties.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public global::System.String RelationshipType
        {
            get
            {
                return _RelationshipType;
            }
            set
            {
                // String != compares by value and ordinally, so "A" differs from "a" and counts as
                // a change, while assigning an equal string raises no notifications. When neither
                // side is null, the test never throws.
                if (_RelationshipType != value)
                {
                    // ReportPropertyChanging must come before the field is written and
                    // ReportPropertyChanged after it. The tracker then captures the old value
                    // first and the new value second. The string argument must match the property
                    // name exactly, because the tracker uses it to find the member.
                    ReportPropertyChanging("RelationshipType");
                    // With isNullable set to false, StructuralObject.SetValidValue throws a
                    // ConstraintException for a null string. A null assigned over an existing key
                    // value therefore fails here, after ReportPropertyChanging has already run.
                    _RelationshipType = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("RelationshipType");
                }
            }
        }
        /// <summary>
        /// The backing field for one third of the composite key. It is written only through the
        /// setter above, except when serializers fill it directly.
        /// </summary>
        private global::System.String _RelationshipType;
        
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public global::System.String RelationshipCode
        {
            get
            {
                return _RelationshipCode;
            }
            set
            {
                if (_RelationshipCode != value)
                {
                    ReportPropertyChanging("RelationshipCode");
                    _RelationshipCode = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("RelationshipCode");
                }
            }
        }
        private global::System.String _RelationshipCode;
        
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public global::System.String ReciprocalCode
        {
            get
            {
                return _ReciprocalCode;
            }
            set
            {
                if (_ReciprocalCode != value)
                {
                    ReportPropertyChanging("ReciprocalCode");
                    _ReciprocalCode = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("ReciprocalCode");
                }
            }
        }
        private global::System.String _ReciprocalCode;
        
        /// <summary>
        /// The model marks this column nullable, so null is a legal stored value even though the
        /// factory always supplies true or false.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Boolean> ActiveFlag
        {
            get
            {
                return _ActiveFlag;
            }
            set
            {
                // Lifted inequality on bool? counts null versus a value as a change and null
                // versus null as no change. So clearing an already null flag does nothing.
                if (_ActiveFlag != value)
                {
                    ReportPropertyChanging("ActiveFlag");
                    // This StructuralObject.SetValidValue overload for nullable value types
                    // performs no null check and stores the value as given.
                    _ActiveFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ActiveFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _ActiveFlag;
        
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String AddedBy
        {
            get
            {
                return _AddedBy;
            }
            set
            {
                // Comparing with a string that is already null takes no action.
                if (_AddedBy != value)
                {
                    ReportPropertyChanging("AddedBy");
                    // Passing true as isNullable tells SetValidValue to accept null, so clearing
                    // AddedBy stores null instead of throwing.
                    _AddedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedBy");
                }
            }
        }
        private global::System.String _AddedBy;
        
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.DateTime> AddedOn
        {
            get
            {
                return _AddedOn;
            }
            set
            {
                // DateTime? inequality compares Ticks only, so two values with the same ticks but
                // a different Kind count as equal and raise no change notification.
                if (_AddedOn != value)
                {
                    ReportPropertyChanging("AddedOn");
                    _AddedOn = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AddedOn");
                }
            }
        }
        private Nullable<global::System.DateTime> _AddedOn;
        
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String ChangedBy
        {
            get
            {
                return _ChangedBy;
            }
            set
            {
                // The audit fields are plain properties here; nothing in this class fills
                // ChangedBy or ChangedOn automatically when other properties change.
                if (_ChangedBy != value)
                {
                    ReportPropertyChanging("ChangedBy");
                    _ChangedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ChangedBy");
                }
            }
        }
        private global::System.String _ChangedBy;
        
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.DateTime> ChangedOn
        {
            get
            {
                return _ChangedOn;
            }
            set
            {
                if (_ChangedOn != value)
                {
                    ReportPropertyChanging("ChangedOn");
                    _ChangedOn = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ChangedOn");
                }
            }
        }
        private Nullable<global::System.DateTime> _ChangedOn;
        
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Int64> ConcurrencyId
        {
            get
            {
                return _ConcurrencyId;
            }
            set
            {
                // ConcurrencyId is set and compared like any other nullable scalar. Nothing in
                // this class increments it, so its value changes only when a caller or a
                // materialized row supplies a new one.
                if (_ConcurrencyId != value)
                {
                    ReportPropertyChanging("ConcurrencyId");
                    _ConcurrencyId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ConcurrencyId");
                }
            }
        }
        private Nullable<global::System.Int64> _ConcurrencyId;
        
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Int32> DisplayOrder
        {
            get
            {
                return _DisplayOrder;
            }
            set
            {
                // DisplayOrder is an int? with no range check in the setter, so negative numbers
                // and null are stored as given.
                if (_DisplayOrder != value)
                {
                    ReportPropertyChanging("DisplayOrder");
                    _DisplayOrder = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DisplayOrder");
                }
            }
        }
        private Nullable<global::System.Int32> _DisplayOrder;
        
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Boolean> IncludeInHierarchicalTreeFlag
        {
            get
            {
                return _IncludeInHierarchicalTreeFlag;
            }
            set
            {
                // As with the other flags, assigning the same bool? value twice reports the change
                // only the first time.
                if (_IncludeInHierarchicalTreeFlag != value)
                {
                    ReportPropertyChanging("IncludeInHierarchicalTreeFlag");
                    _IncludeInHierarchicalTreeFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IncludeInHierarchicalTreeFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _IncludeInHierarchicalTreeFlag;
        
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String ReciprocalCodeDescription
        {
            get
            {
                return _ReciprocalCodeDescription;
            }
            set
            {
                if (_ReciprocalCodeDescription != value)
                {
                    ReportPropertyChanging("ReciprocalCodeDescription");
                    // Descriptions accept null through the true argument, unlike the key codes
                    // they describe, which go through the non-nullable path.
                    _ReciprocalCodeDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ReciprocalCodeDescription");
                }
            }
        }
        private global::System.String _ReciprocalCodeDescription;
        
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String RelationshipCodeDescription
        {
            get
            {
                return _RelationshipCodeDescription;
            }
            set
            {
                if (_RelationshipCodeDescription != value)
                {
                    ReportPropertyChanging("RelationshipCodeDescription");
                    _RelationshipCodeDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RelationshipCodeDescription");
                }
            }
        }
        private global::System.String _RelationshipCodeDescription;
        
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Boolean> RelationshipCodeIsParentCodeFlag
        {
            get
            {
                return _RelationshipCodeIsParentCodeFlag;
            }
            set
            {
                if (_RelationshipCodeIsParentCodeFlag != value)
                {
                    ReportPropertyChanging("RelationshipCodeIsParentCodeFlag");
                    // The flag is stored as given; nothing in this class relates it to
                    // RelationshipType, RelationshipCode or ReciprocalCode.
                    _RelationshipCodeIsParentCodeFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RelationshipCodeIsParentCodeFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _RelationshipCodeIsParentCodeFlag;
        
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Boolean> UserDefinedKeyCensusContactFlag
        {
            get
            {
                return _UserDefinedKeyCensusContactFlag;
            }
            set
            {
                if (_UserDefinedKeyCensusContactFlag != value)
                {
                    ReportPropertyChanging("UserDefinedKeyCensusContactFlag");
                    // The setter does not compare this flag with
                    // UserDefinedAllowMultipleKeyCensusContactFlag. Any combination of the two,
                    // including nulls, is accepted.
                    _UserDefinedKeyCensusContactFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UserDefinedKeyCensusContactFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _UserDefinedKeyCensusContactFlag;
        
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Boolean> UserDefinedWebEnabledFlag
        {
            get
            {
                return _UserDefinedWebEnabledFlag;
            }
            set
            {
                if (_UserDefinedWebEnabledFlag != value)
                {
                    ReportPropertyChanging("UserDefinedWebEnabledFlag");
                    _UserDefinedWebEnabledFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UserDefinedWebEnabledFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _UserDefinedWebEnabledFlag;
        
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Boolean> UserDefinedAllowMultipleKeyCensusContactFlag
        {
            get
            {
                return _UserDefinedAllowMultipleKeyCensusContactFlag;
            }
            set
            {
                if (_UserDefinedAllowMultipleKeyCensusContactFlag != value)
                {
                    ReportPropertyChanging("UserDefinedAllowMultipleKeyCensusContactFlag");
                    // Like the other nullable flags, this one is stored without validation. A
                    // false value and a null value are distinct states that the setter keeps
                    // apart.
                    _UserDefinedAllowMultipleKeyCensusContactFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UserDefinedAllowMultipleKeyCensusContactFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _UserDefinedAllowMultipleKeyCensusContactFlag;
        
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String UserDefinedRelationshipCodeLongDescription
        {
            get
            {
                return _UserDefinedRelationshipCodeLongDescription;
            }
            set
            {
                // The inequality test means reassigning an identical long description causes no
                // notifications and leaves the tracked state unchanged.
                if (_UserDefinedRelationshipCodeLongDescription != value)
                {
                    ReportPropertyChanging("UserDefinedRelationshipCodeLongDescription");
                    // SetValidValue with true accepts null, and no length limit is applied here.
                    // Any maximum length the column has is not checked by this setter.
                    _UserDefinedRelationshipCodeLongDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("UserDefinedRelationshipCodeLongDescription");
                }
            }
        }
        /// <summary>
        /// The last backing field. Like the others it carries no serialization attribute of its
        /// own, so binary serialization writes it directly, while the data contract serializer goes
        /// through the public property marked DataMember.
        /// </summary>
        private global::System.String _UserDefinedRelationshipCodeLongDescription;

        #endregion

    }
}
