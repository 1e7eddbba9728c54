/*
 * Holds the result of a committee-defaults lookup as an Entity Framework entity. It has a non-null
 * string key, nullable customer and label fields, a nullable success flag, and a collection of
 * CommitteeStructure entities reached through the relationship manager. The static factory builds
 * an instance by passing each value through the property setters, so creation triggers the same
 * validation and change notifications as later edits. Every scalar setter follows one sequence:
 * skip if unchanged, call the partial Changing hook, report changing, store the validated value,
 * report changed, call the Changed hook. The collection is not kept in a field; each access asks
 * the inherited relationship manager for it by relationship and role name.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetCommitteeDefaultsOutput")]
    public partial class GetCommitteeDefaultsOutput : BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new GetCommitteeDefaultsOutput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="representingMasterCustomerId">Initial value of the RepresentingMasterCustomerId property.</param>
        /// <param name="representingSubCustomerId">Initial value of the RepresentingSubCustomerId property.</param>
        /// <param name="representsLabelName">Initial value of the RepresentsLabelName property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetCommitteeDefaultsOutput CreateGetCommitteeDefaultsOutput(global::System.String internalKey, global::System.String navigationKey, global::System.String representingMasterCustomerId, global::System.Int32 representingSubCustomerId, global::System.String representsLabelName, global::System.Boolean operationResult)
        {
            // The parameterless constructor leaves every field at its default: strings null and
            // nullables null. The setters below then fill them one by one.
            GetCommitteeDefaultsOutput getCommitteeDefaultsOutput = new GetCommitteeDefaultsOutput();
            // InternalKey is assigned first, and its setter rejects null. A null internalKey
            // therefore throws here, before any other property has been set.
            getCommitteeDefaultsOutput.InternalKey = internalKey;
            getCommitteeDefaultsOutput.NavigationKey = navigationKey;
            getCommitteeDefaultsOutput.RepresentingMasterCustomerId = representingMasterCustomerId;
            // The Int32 argument converts implicitly to the Nullable<Int32> property. An instance
            // made by this factory always starts with a number here, and only a later assignment
            // can set it to null.
            getCommitteeDefaultsOutput.RepresentingSubCustomerId = representingSubCustomerId;
            getCommitteeDefaultsOutput.RepresentsLabelName = representsLabelName;
            // The Boolean argument also becomes a non-null Nullable<Boolean>. For example, passing
            // false stores false, and the setter reports it as a change because the field started
            // as null.
            getCommitteeDefaultsOutput.operationResult = operationResult;
            return getCommitteeDefaultsOutput;
        }
        #endregion

        #region Primitive Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // Equality guard: assigning the value already held returns without any hook or
                // notification. Strings are compared by content, not by reference, so an equal
                // copy counts as unchanged.
                if (_InternalKey != value)
                {
                    // The Changing hook runs before anything is reported or stored. It sees the
                    // incoming value while the field still holds the old one.
                    OnInternalKeyChanging(value);
                    // Changing is reported before the field is written and Changed after. The
                    // inherited change tracking relies on this bracket to capture the original
                    // value, so the order of these calls must not change.
                    ReportPropertyChanging("InternalKey");
                    // The false argument forbids null for this entity-key property. A null value
                    // throws at this point, so the field keeps its old key.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    // The Changed hook runs last, after the new value has been stored and
                    // reported.
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for the entity key. It is null on an instance made with new until the
        /// factory or the setter assigns it.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// Partial hooks: a call to one that no part of this partial class implements does nothing,
        /// and its argument is not evaluated. Another part of the class can implement them to react
        /// to key changes.
        /// </summary>
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // The true argument allows null, so NavigationKey, unlike InternalKey, can be
                    // cleared by assigning null.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String RepresentingMasterCustomerId
        {
            get
            {
                return _RepresentingMasterCustomerId;
            }
            set
            {
                if (_RepresentingMasterCustomerId != value)
                {
                    OnRepresentingMasterCustomerIdChanging(value);
                    ReportPropertyChanging("RepresentingMasterCustomerId");
                    // Also nullable: a null customer id is stored as given rather than rejected.
                    _RepresentingMasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RepresentingMasterCustomerId");
                    OnRepresentingMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _RepresentingMasterCustomerId;
        partial void OnRepresentingMasterCustomerIdChanging(global::System.String value);
        partial void OnRepresentingMasterCustomerIdChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> RepresentingSubCustomerId
        {
            get
            {
                return _RepresentingSubCustomerId;
            }
            set
            {
                // This is a lifted comparison on Nullable<Int32>. Null and 0 count as different,
                // so setting 0 on a fresh instance reports a change, while setting null again does
                // not.
                if (_RepresentingSubCustomerId != value)
                {
                    OnRepresentingSubCustomerIdChanging(value);
                    ReportPropertyChanging("RepresentingSubCustomerId");
                    // The value-type overload of SetValidValue takes no nullability flag, so the
                    // value, null included, is stored as given.
                    _RepresentingSubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RepresentingSubCustomerId");
                    OnRepresentingSubCustomerIdChanged();
                }
            }
        }
        /// <summary>
        /// Null on an instance made with new. The factory always fills it from its Int32 parameter.
        /// </summary>
        private global::System.Nullable<global::System.Int32> _RepresentingSubCustomerId;
        partial void OnRepresentingSubCustomerIdChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnRepresentingSubCustomerIdChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String RepresentsLabelName
        {
            get
            {
                return _RepresentsLabelName;
            }
            set
            {
                if (_RepresentsLabelName != value)
                {
                    OnRepresentsLabelNameChanging(value);
                    ReportPropertyChanging("RepresentsLabelName");
                    // The label name accepts null, and the setter checks neither length nor
                    // content.
                    _RepresentsLabelName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RepresentsLabelName");
                    OnRepresentsLabelNameChanged();
                }
            }
        }
        private global::System.String _RepresentsLabelName;
        partial void OnRepresentsLabelNameChanging(global::System.String value);
        partial void OnRepresentsLabelNameChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // Same lifted check for Nullable<Boolean>: null, true and false are three distinct
                // states. Moving between any two of them reports a change.
                if (_operationResult != value)
                {
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        /// <summary>
        /// Null means no result has been assigned, which is distinct from an explicit false.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

        #endregion

        #region Navigation Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("StructureList")]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetCommitteeDefaultsOutputStructureListToCommitteeStructure", "CommitteeStructure")]
        [XmlArrayItem(ElementName ="CommitteeStructure", Type = typeof(CommitteeStructure))]
        [SoapIgnore()]
        public EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.CommitteeStructure> StructureList
        {
            get
            {
                // No field caches the collection; each get asks the relationship manager for it.
                // The name must equal the relationship attribute's namespace and name joined with
                // a dot, and the role must match. In XML the collection is written as a
                // StructureList element with one CommitteeStructure element per item.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.CommitteeStructure>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetCommitteeDefaultsOutputStructureListToCommitteeStructure", "CommitteeStructure");
            }
            set
            {
                // Assigning null is ignored and leaves the current collection in place. A non-null
                // collection is handed to the relationship manager, which lets a deserializer
                // supply the list it read.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.CommitteeStructure>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetCommitteeDefaultsOutputStructureListToCommitteeStructure", "CommitteeStructure", value);
                }
            }
        }

        #endregion

    }
}
