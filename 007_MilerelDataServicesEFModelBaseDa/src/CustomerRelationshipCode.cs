/*
 * Defines an Entity Framework entity for a customer relationship code record. The entity is keyed
 * jointly by RelationshipType, RelationshipCode and ReciprocalCode, and also holds flag, audit,
 * ordering and description columns. A static factory builds an instance by passing each argument
 * through the public setters, so construction and later edits take the same path. Each setter
 * compares the new value with its backing field and acts only when they differ: it calls
 * ReportPropertyChanging, stores the value through StructuralObject.SetValidValue, then calls
 * ReportPropertyChanged. The class is marked for binary serialization and for data-contract
 * serialization that keeps object references.
 */
using System;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;
using System.Data.Objects.DataClasses;
using System.Data.EntityClient;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="CustomerRelationshipCode")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class CustomerRelationshipCode : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new CustomerRelationshipCode object.
        /// </summary>
        /// <param name="RelationshipType">Initial value of the RelationshipType property.</param>
        /// <param name="RelationshipCode">Initial value of the RelationshipCode property.</param>
        /// <param name="ReciprocalCode">Initial value of the ReciprocalCode property.</param>
        /// <param name="ActiveFlag">Initial value of the ActiveFlag property.</param>
        /// <param name="AddedBy">Initial value of the AddedBy property.</param>
        /// <param name="AddedOn">Initial value of the AddedOn property.</param>
        /// <param name="ChangedBy">Initial value of the ChangedBy property.</param>
        /// <param name="ChangedOn">Initial value of the ChangedOn property.</param>
        /// <param name="ConcurrencyId">Initial value of the ConcurrencyId property.</param>
        /// <param name="DisplayOrder">Initial value of the DisplayOrder property.</param>
        /// <param name="IncludeInHierarchicalTreeFlag">Initial value of the IncludeInHierarchicalTreeFlag property.</param>
        /// <param name="ReciprocalCodeDescription">Initial value of the ReciprocalCodeDescription property.</param>
        /// <param name="RelationshipCodeDescription">Initial value of the RelationshipCodeDescription property.</param>
        /// <param name="RelationshipCodeIsParentCodeFlag">Initial value of the RelationshipCodeIsParentCodeFlag property.</param>
        public static CustomerRelationshipCode CreateCustomerRelationshipCode(global::System.String RelationshipType, global::System.String RelationshipCode, global::System.String ReciprocalCode, global::System.Boolean ActiveFlag, global::System.String AddedBy, global::System.DateTime AddedOn, global::System.String ChangedBy, global::System.DateTime ChangedOn, global::System.Int64 ConcurrencyId, global::System.Int32 DisplayOrder, global::System.Boolean IncludeInHierarchicalTreeFlag, global::System.String ReciprocalCodeDescription, global::System.String RelationshipCodeDescription, global::System.Boolean RelationshipCodeIsParentCodeFlag)
        {
            // Starts from a parameterless instance whose backing fields are all null, so any
            // assignment below that supplies a non-null value differs from the field and raises
            // the changing and changed pair.
            CustomerRelationshipCode customerRelationshipCode = new CustomerRelationshipCode();
            // A null key argument equals the still-null field, so the guard skips the setter body
            // and no check runs: the key stays null here without an exception, which only happens
            // once a non-null key is later set back to null.
            customerRelationshipCode.RelationshipType = RelationshipType;
            customerRelationshipCode.RelationshipCode = RelationshipCode;
            customerRelationshipCode.ReciprocalCode = ReciprocalCode;
            // The bool, DateTime, long and int parameters convert implicitly to the nullable
            // property types. An instance built by this factory therefore never holds null for
            // these seven values, though later assignments may set them to null.
            customerRelationshipCode.ActiveFlag = ActiveFlag;
            customerRelationshipCode.AddedBy = AddedBy;
            customerRelationshipCode.AddedOn = AddedOn;
            customerRelationshipCode.ChangedBy = ChangedBy;
            customerRelationshipCode.ChangedOn = ChangedOn;
            // Stored as supplied; nothing in this type increments or compares it.
            customerRelationshipCode.ConcurrencyId = ConcurrencyId;
            customerRelationshipCode.DisplayOrder = DisplayOrder;
            customerRelationshipCode.IncludeInHierarchicalTreeFlag = IncludeInHierarchicalTreeFlag;
            customerRelationshipCode.ReciprocalCodeDescription = ReciprocalCodeDescription;
            customerRelationshipCode.RelationshipCodeDescription = RelationshipCodeDescription;
            customerRelationshipCode.RelationshipCodeIsParentCodeFlag = RelationshipCodeIsParentCodeFlag;
            // Returns the populated instance, with no context attached by this method.
            return customerRelationshipCode;
        }
        #endregion
        #region Simple Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String RelationshipType
        {
            get
            {
                return _RelationshipType;
            }
            set
            {
                // String inequality compares contents, so assigning an equal string, even a
                // different instance, raises no notifications and leaves the field as it is.
                if (_RelationshipType != value)
                {
                    // The changing notice comes before the field is written, so the hooks still
                    // see the old value. The name literal must match the property name exactly,
                    // and renaming the property means updating this string and the one below
                    // together.
                    ReportPropertyChanging("RelationshipType");
                    // Passing false as isNullable makes SetValidValue throw on null, so a key
                    // cannot be cleared once set. The throw comes after ReportPropertyChanging, so
                    // that notice then has no matching changed notice.
                    _RelationshipType = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("RelationshipType");
                }
            }
        }
        /// <summary>
        /// Backing field for the first key part; write it only through the setter so the null check
        /// and notifications are not bypassed.
        /// </summary>
        private global::System.String _RelationshipType;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String RelationshipCode
        {
            get
            {
                return _RelationshipCode;
            }
            set
            {
                // Same content comparison as the other key; for example, changing the value from
                // "A" to "B" raises the pair once, and assigning "A" again raises nothing.
                if (_RelationshipCode != value)
                {
                    ReportPropertyChanging("RelationshipCode");
                    // Non-nullable like the other key parts, so assigning null after a value has
                    // been set throws before the field changes.
                    _RelationshipCode = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("RelationshipCode");
                }
            }
        }
        /// <summary>
        /// Backing field for the second key part, null until first assigned.
        /// </summary>
        private global::System.String _RelationshipCode;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
                    // The third key part follows the same rule: null is refused once the field
                    // differs from it.
                    _ReciprocalCode = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("ReciprocalCode");
                }
            }
        }
        /// <summary>
        /// Backing field for the third key part; together with the other two it makes up the entity
        /// key.
        /// </summary>
        private global::System.String _ReciprocalCode;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> ActiveFlag
        {
            get
            {
                return _ActiveFlag;
            }
            set
            {
                // Nullable comparison treats null and false as different, so setting false on a
                // fresh instance reports a change, while null to null or true to true does
                // nothing.
                if (_ActiveFlag != value)
                {
                    ReportPropertyChanging("ActiveFlag");
                    // The single-argument SetValidValue overload for a nullable value type does no
                    // null check, so null is accepted and stored.
                    _ActiveFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ActiveFlag");
                }
            }
        }
        /// <summary>
        /// Holds true, false or null, even though the factory only ever supplies true or false.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _ActiveFlag;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String AddedBy
        {
            get
            {
                return _AddedBy;
            }
            set
            {
                if (_AddedBy != value)
                {
                    ReportPropertyChanging("AddedBy");
                    // Passing true as isNullable lets null through, so AddedBy can be cleared
                    // without an exception.
                    _AddedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedBy");
                }
            }
        }
        private global::System.String _AddedBy;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.DateTime> AddedOn
        {
            get
            {
                return _AddedOn;
            }
            set
            {
                // DateTime equality compares ticks and ignores Kind, so a value that differs only
                // in Kind counts as unchanged and raises no notifications.
                if (_AddedOn != value)
                {
                    ReportPropertyChanging("AddedOn");
                    // Stored exactly as given; no time zone conversion or rounding happens here.
                    _AddedOn = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AddedOn");
                }
            }
        }
        private Nullable<global::System.DateTime> _AddedOn;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ChangedBy
        {
            get
            {
                return _ChangedBy;
            }
            set
            {
                if (_ChangedBy != value)
                {
                    ReportPropertyChanging("ChangedBy");
                    // Nullable like AddedBy, so assigning null after a value clears the column and
                    // reports the change.
                    _ChangedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ChangedBy");
                }
            }
        }
        private global::System.String _ChangedBy;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.DateTime> ChangedOn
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
                    // Nothing in this class sets ChangedOn on its own when other properties
                    // change; callers must assign it themselves.
                    _ChangedOn = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ChangedOn");
                }
            }
        }
        private Nullable<global::System.DateTime> _ChangedOn;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int64> ConcurrencyId
        {
            get
            {
                return _ConcurrencyId;
            }
            set
            {
                // For example, going from 5 to 6 raises one changing and one changed notice, and
                // assigning 6 again raises nothing.
                if (_ConcurrencyId != value)
                {
                    ReportPropertyChanging("ConcurrencyId");
                    // Any long value, including negative ones or null, is accepted; no range is
                    // enforced.
                    _ConcurrencyId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ConcurrencyId");
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _ConcurrencyId;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int32> DisplayOrder
        {
            get
            {
                return _DisplayOrder;
            }
            set
            {
                // Setting DisplayOrder from 3 to 3 raises nothing; from 3 to 4, or from 3 to null,
                // raises the pair once.
                if (_DisplayOrder != value)
                {
                    ReportPropertyChanging("DisplayOrder");
                    // No range or uniqueness check is made, so duplicate or negative orders are
                    // stored as given.
                    _DisplayOrder = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DisplayOrder");
                }
            }
        }
        private Nullable<global::System.Int32> _DisplayOrder;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> IncludeInHierarchicalTreeFlag
        {
            get
            {
                return _IncludeInHierarchicalTreeFlag;
            }
            set
            {
                // Uses the same three-state comparison as ActiveFlag, so null, false and true are
                // all distinct values.
                if (_IncludeInHierarchicalTreeFlag != value)
                {
                    ReportPropertyChanging("IncludeInHierarchicalTreeFlag");
                    _IncludeInHierarchicalTreeFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IncludeInHierarchicalTreeFlag");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _IncludeInHierarchicalTreeFlag;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    // The description may be null and is stored without trimming or length checks.
                    _ReciprocalCodeDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ReciprocalCodeDescription");
                }
            }
        }
        private global::System.String _ReciprocalCodeDescription;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    // Same nullable string handling as the reciprocal description; only a real
                    // content change raises notifications.
                    _RelationshipCodeDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RelationshipCodeDescription");
                }
            }
        }
        private global::System.String _RelationshipCodeDescription;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> RelationshipCodeIsParentCodeFlag
        {
            get
            {
                return _RelationshipCodeIsParentCodeFlag;
            }
            set
            {
                // For example, going from true to null counts as a change and is reported; going
                // from null to null is not.
                if (_RelationshipCodeIsParentCodeFlag != value)
                {
                    ReportPropertyChanging("RelationshipCodeIsParentCodeFlag");
                    _RelationshipCodeIsParentCodeFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RelationshipCodeIsParentCodeFlag");
                }
            }
        }
        /// <summary>
        /// Backing field for the last column; like the others, it should be written only through
        /// its setter so the notifications are raised.
        /// </summary>
        private Nullable<global::System.Boolean> _RelationshipCodeIsParentCodeFlag;
        #endregion
    
    }

    #endregion

    
}
