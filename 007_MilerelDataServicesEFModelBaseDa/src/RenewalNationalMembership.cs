/*
 * Defines an Entity Framework entity for a renewal national membership record, with twelve scalar
 * properties mapped through EDM attributes. It also has relationships to membership rates,
 * additional benefits, components and one owning renewal output. The static factory builds an
 * instance and fills every scalar through the property setters. Each setter compares the new value
 * with its backing field and, only when they differ, brackets the assignment with the changing and
 * changed reports so change tracking sees the old value before the new one. The relationship
 * properties keep no fields of their own; they read and write through the entity's
 * RelationshipManager, using fully qualified association names that must match the model.
 */
using System;
using System.ComponentModel;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

#pragma warning disable 1591

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="RenewalNationalMembership")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class RenewalNationalMembership : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new RenewalNationalMembership object.
        /// </summary>
        public static RenewalNationalMembership CreateRenewalNationalMembership(global::System.String InternalKey, global::System.String NavigationKey, global::System.String ProductName, global::System.String ProductCode, global::System.DateTime CycleBeginDate, global::System.DateTime CycleEndDate, global::System.Int32 OrderLineNumber, global::System.Boolean AutoRenew, global::System.String ShipMasterCustomerId, global::System.Int32 ShipSubCustomerId, global::System.Int64 ShipAddressId, global::System.String ShipCustomerLabelName)
        {
            // A new instance starts with every backing field at its default, which is null for
            // both the strings and the Nullable fields. The assignments below go through the
            // public setters, so each one raises the same change reports as any later edit.
            RenewalNationalMembership renewalNationalMembership = new RenewalNationalMembership();
            // InternalKey is the entity key and its setter rejects null, so a null argument makes
            // the factory throw here before any other property is set.
            renewalNationalMembership.InternalKey = InternalKey;
            renewalNationalMembership.NavigationKey = NavigationKey;
            renewalNationalMembership.ProductName = ProductName;
            renewalNationalMembership.ProductCode = ProductCode;
            // The DateTime, Int32, Boolean and Int64 parameters convert implicitly to the Nullable
            // property types. An instance built by this factory therefore has a value in each of
            // those fields; only direct construction or a later null assignment leaves them empty.
            renewalNationalMembership.CycleBeginDate = CycleBeginDate;
            renewalNationalMembership.CycleEndDate = CycleEndDate;
            renewalNationalMembership.OrderLineNumber = OrderLineNumber;
            renewalNationalMembership.AutoRenew = AutoRenew;
            renewalNationalMembership.ShipMasterCustomerId = ShipMasterCustomerId;
            renewalNationalMembership.ShipSubCustomerId = ShipSubCustomerId;
            renewalNationalMembership.ShipAddressId = ShipAddressId;
            renewalNationalMembership.ShipCustomerLabelName = ShipCustomerLabelName;
            return renewalNationalMembership;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // String inequality compares by value, so assigning an equal string, for example
                // "A1" over "A1", skips both reports and leaves change tracking untouched.
                if (_InternalKey != value)
                {
                    // The changing report comes before the field is overwritten and the changed
                    // report after it, so whatever listens can still read the original value
                    // between the two calls.
                    ReportPropertyChanging("InternalKey");
                    // Passing false declares the value non-nullable, so SetValidValue throws for
                    // null instead of storing it, matching IsNullable=false on the attribute
                    // above.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Holds the key; it stays null on an instance made with new until the factory or the
        /// setter assigns it, even though the setter itself refuses null.
        /// </summary>
        private global::System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // Passing true allows null, matching IsNullable=true, so clearing
                    // NavigationKey stores null instead of throwing.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ProductName
        {
            get
            {
                return _ProductName;
            }
            set
            {
                if (_ProductName != value)
                {
                    ReportPropertyChanging("ProductName");
                    // As with the other nullable strings, null passes through SetValidValue and
                    // empties the field.
                    _ProductName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductName");
                }
            }
        }
        private global::System.String _ProductName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ProductCode
        {
            get
            {
                return _ProductCode;
            }
            set
            {
                if (_ProductCode != value)
                {
                    ReportPropertyChanging("ProductCode");
                    // An empty string and null are different values here, so switching between
                    // them counts as a change and is reported.
                    _ProductCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductCode");
                }
            }
        }
        private global::System.String _ProductCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.DateTime> CycleBeginDate
        {
            get
            {
                return _CycleBeginDate;
            }
            set
            {
                // Nullable inequality treats null and a value as different and compares two values
                // by equality. Going from null to a date reports a change, while reassigning the
                // same date does not.
                if (_CycleBeginDate != value)
                {
                    ReportPropertyChanging("CycleBeginDate");
                    // This single-argument SetValidValue overload is used for value types and
                    // takes no nullability flag, so assigning null simply empties the field.
                    _CycleBeginDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CycleBeginDate");
                }
            }
        }
        /// <summary>
        /// Null on any instance made with new; the factory always gives it a date.
        /// </summary>
        private Nullable<global::System.DateTime> _CycleBeginDate;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.DateTime> CycleEndDate
        {
            get
            {
                return _CycleEndDate;
            }
            set
            {
                // No check ties CycleEndDate to CycleBeginDate, so an end date earlier than the
                // begin date is stored as given.
                if (_CycleEndDate != value)
                {
                    ReportPropertyChanging("CycleEndDate");
                    _CycleEndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CycleEndDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _CycleEndDate;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int32> OrderLineNumber
        {
            get
            {
                return _OrderLineNumber;
            }
            set
            {
                // Any Int32 is accepted, including zero and negative numbers; only equality with
                // the current value stops the update.
                if (_OrderLineNumber != value)
                {
                    ReportPropertyChanging("OrderLineNumber");
                    _OrderLineNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderLineNumber");
                }
            }
        }
        private Nullable<global::System.Int32> _OrderLineNumber;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> AutoRenew
        {
            get
            {
                return _AutoRenew;
            }
            set
            {
                // Three states are possible: true, false and null. Changing false to null counts
                // as a change and is reported like any other.
                if (_AutoRenew != value)
                {
                    ReportPropertyChanging("AutoRenew");
                    _AutoRenew = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AutoRenew");
                }
            }
        }
        private Nullable<global::System.Boolean> _AutoRenew;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ShipMasterCustomerId
        {
            get
            {
                return _ShipMasterCustomerId;
            }
            set
            {
                // ShipMasterCustomerId is a string while ShipSubCustomerId is an Int32, so the two
                // parts are compared and validated by different rules: string equality here,
                // Nullable equality there.
                if (_ShipMasterCustomerId != value)
                {
                    ReportPropertyChanging("ShipMasterCustomerId");
                    _ShipMasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipMasterCustomerId");
                }
            }
        }
        private global::System.String _ShipMasterCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int32> ShipSubCustomerId
        {
            get
            {
                return _ShipSubCustomerId;
            }
            set
            {
                // A value of 0 and null are distinct, so setting 0 on a freshly constructed
                // instance reports a change.
                if (_ShipSubCustomerId != value)
                {
                    ReportPropertyChanging("ShipSubCustomerId");
                    _ShipSubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShipSubCustomerId");
                }
            }
        }
        private Nullable<global::System.Int32> _ShipSubCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int64> ShipAddressId
        {
            get
            {
                return _ShipAddressId;
            }
            set
            {
                // Int64 values are compared exactly, so any differing address id, however close,
                // triggers both reports.
                if (_ShipAddressId != value)
                {
                    ReportPropertyChanging("ShipAddressId");
                    _ShipAddressId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShipAddressId");
                }
            }
        }
        private Nullable<global::System.Int64> _ShipAddressId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ShipCustomerLabelName
        {
            get
            {
                return _ShipCustomerLabelName;
            }
            set
            {
                // Comparison is case-sensitive, so changing only the letter case of the label
                // counts as a change.
                if (_ShipCustomerLabelName != value)
                {
                    ReportPropertyChanging("ShipCustomerLabelName");
                    _ShipCustomerLabelName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipCustomerLabelName");
                }
            }
        }
        private global::System.String _ShipCustomerLabelName;

        #endregion
        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("MembershipRates"), XmlArrayItem(ElementName="RenewalMembershipRate", Type=typeof(RenewalMembershipRate)), SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "RenewalNationalMembershipMembershipRatesToRenewalMembershipRate", "RenewalMembershipRate")]
        public EntityCollection<RenewalMembershipRate> MembershipRates
        {
            get
            {
                // Each read asks the RelationshipManager for the collection bound to this
                // association and role, so the result always reflects the manager's current state.
                // The name is the model namespace, a dot, then the relationship name in the
                // attribute above; if they differ, the lookup cannot resolve the association.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<RenewalMembershipRate>("Milerel.DataServices.EF.Model.Base.DataModel.RenewalNationalMembershipMembershipRatesToRenewalMembershipRate", "RenewalMembershipRate");
            }
            set
            {
                // A null assignment is ignored, so setting null never detaches the collection. A
                // non-null value goes to InitializeRelatedCollection, which binds a collection
                // filled outside the context, for example by DataContract deserialization through
                // the DataMember attribute, to this entity.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<RenewalMembershipRate>("Milerel.DataServices.EF.Model.Base.DataModel.RenewalNationalMembershipMembershipRatesToRenewalMembershipRate", "RenewalMembershipRate", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("AdditionalBenefits"), XmlArrayItem(ElementName="RenewalAdditionalBenefit", Type=typeof(RenewalAdditionalBenefit)), SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "RenewalNationalMembershipAdditionalBenefitsToRenewalAdditionalBenefit", "RenewalAdditionalBenefit")]
        public EntityCollection<RenewalAdditionalBenefit> AdditionalBenefits
        {
            get
            {
                // This follows the same pattern as MembershipRates with its own association.
                // XmlArray and XmlArrayItem fix the element names XML serialization writes for the
                // list and for each item.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<RenewalAdditionalBenefit>("Milerel.DataServices.EF.Model.Base.DataModel.RenewalNationalMembershipAdditionalBenefitsToRenewalAdditionalBenefit", "RenewalAdditionalBenefit");
            }
            set
            {
                // As with MembershipRates, null is skipped and only a non-null collection is
                // bound.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<RenewalAdditionalBenefit>("Milerel.DataServices.EF.Model.Base.DataModel.RenewalNationalMembershipAdditionalBenefitsToRenewalAdditionalBenefit", "RenewalAdditionalBenefit", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("Components"), XmlArrayItem(ElementName="RenewalComponent", Type=typeof(RenewalComponent)), SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "RenewalNationalMembershipComponentsToRenewalComponent", "RenewalComponent")]
        public EntityCollection<RenewalComponent> Components
        {
            get
            {
                // Components uses the same lookup, with the association name again built from the
                // namespace and relationship in the attribute.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<RenewalComponent>("Milerel.DataServices.EF.Model.Base.DataModel.RenewalNationalMembershipComponentsToRenewalComponent", "RenewalComponent");
            }
            set
            {
                // Null is skipped here as in the other collection setters.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<RenewalComponent>("Milerel.DataServices.EF.Model.Base.DataModel.RenewalNationalMembershipComponentsToRenewalComponent", "RenewalComponent", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore(), SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "RenewalOutputNationalMembershipsToRenewalNationalMembership", "RenewalOutput")]
        public RenewalOutput NationalMemberships
        {
            get
            {
                // Returns the reference's Value, which is null when no owning RenewalOutput is
                // loaded or attached. XmlIgnore stops XML serialization from following this
                // pointer back to a parent that also holds this entity, while IsReference on the
                // DataContract lets that cycle serialize by reference.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<RenewalOutput>("Milerel.DataServices.EF.Model.Base.DataModel.RenewalOutputNationalMembershipsToRenewalNationalMembership", "RenewalOutput").Value;
            }
            // Unlike the collection setters, null is not filtered: assigning null sets the
            // reference's Value to null and so clears the link to the owning output.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<RenewalOutput>("Milerel.DataServices.EF.Model.Base.DataModel.RenewalOutputNationalMembershipsToRenewalNationalMembership", "RenewalOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<RenewalOutput> NationalMembershipsReference
        {
            get
            {
                // Exposes the EntityReference itself rather than its Value, so callers can work on
                // the reference, for instance to load it. Browsable(false) hides it from designer
                // property grids.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<RenewalOutput>("Milerel.DataServices.EF.Model.Base.DataModel.RenewalOutputNationalMembershipsToRenewalNationalMembership", "RenewalOutput");
            }
            set
            {
                // Null is ignored; a non-null reference is bound through
                // InitializeRelatedReference, the single-valued counterpart of
                // InitializeRelatedCollection.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<RenewalOutput>("Milerel.DataServices.EF.Model.Base.DataModel.RenewalOutputNationalMembershipsToRenewalNationalMembership", "RenewalOutput", value);
                }
            }
        }

        #endregion
    }
    
    #endregion
}
