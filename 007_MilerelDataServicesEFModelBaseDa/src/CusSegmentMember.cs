// Entity class that this model names; it was declared only in the OBNORA model, from which it is taken.
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="CusSegmentMember")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class CusSegmentMember : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new CusSegmentMember object.
        /// </summary>
        /// <param name="EntityGUID">Initial value of the EntityGUID property.</param>
        /// <param name="CustomerSegmentId">Initial value of the CustomerSegmentId property.</param>
        /// <param name="AddedBy">Initial value of the AddedBy property.</param>
        /// <param name="ChangedBy">Initial value of the ChangedBy property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="OrganizationId">Initial value of the OrganizationId property.</param>
        /// <param name="OrganizationUnitId">Initial value of the OrganizationUnitId property.</param>
        /// <param name="SegmentLinkId1">Initial value of the SegmentLinkId1 property.</param>
        /// <param name="SegmentLinkId2">Initial value of the SegmentLinkId2 property.</param>
        /// <param name="SegmentQualifier1">Initial value of the SegmentQualifier1 property.</param>
        /// <param name="SegmentQualifier2">Initial value of the SegmentQualifier2 property.</param>
        /// <param name="SegmentRuleCodeString">Initial value of the SegmentRuleCodeString property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        public static CusSegmentMember CreateCusSegmentMember(global::System.String EntityGUID, global::System.Int64 CustomerSegmentId, global::System.String AddedBy, global::System.String ChangedBy, global::System.String MasterCustomerId, global::System.String OrganizationId, global::System.String OrganizationUnitId, global::System.String SegmentLinkId1, global::System.String SegmentLinkId2, global::System.String SegmentQualifier1, global::System.String SegmentQualifier2, global::System.String SegmentRuleCodeString, global::System.Int32 SubCustomerId)
        {
            // Builds the instance with the parameterless constructor and then assigns every value
            // through the public setters, not the backing fields. Each assignment therefore passes
            // through the same inequality check, partial hooks and change reports as any later
            // edit.
            CusSegmentMember cusSegmentMember = new CusSegmentMember();
            // The new object starts with every string field null, so passing null here leaves the
            // setter's inequality check false and no hooks or reports run. A non-null string such
            // as "A" differs from null and goes through the full setter.
            cusSegmentMember.EntityGUID = EntityGUID;
            // The fresh field holds 0, so a key of 0 is skipped by the setter's check. A key of 42
            // runs OnCustomerSegmentIdChanging(42), both change reports and
            // OnCustomerSegmentIdChanged.
            cusSegmentMember.CustomerSegmentId = CustomerSegmentId;
            cusSegmentMember.AddedBy = AddedBy;
            cusSegmentMember.ChangedBy = ChangedBy;
            cusSegmentMember.MasterCustomerId = MasterCustomerId;
            cusSegmentMember.OrganizationId = OrganizationId;
            cusSegmentMember.OrganizationUnitId = OrganizationUnitId;
            cusSegmentMember.SegmentLinkId1 = SegmentLinkId1;
            cusSegmentMember.SegmentLinkId2 = SegmentLinkId2;
            cusSegmentMember.SegmentQualifier1 = SegmentQualifier1;
            cusSegmentMember.SegmentQualifier2 = SegmentQualifier2;
            cusSegmentMember.SegmentRuleCodeString = SegmentRuleCodeString;
            // The Int32 argument converts implicitly to the nullable property type, so an object
            // made by this factory always has a SubCustomerId with a value. A null SubCustomerId
            // can only come from setting the property afterwards.
            cusSegmentMember.SubCustomerId = SubCustomerId;
            // Nothing in this method adds the object to a context or checks the values beyond what
            // each setter does.
            return cusSegmentMember;
        }
        #endregion
        #region Primitive Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String EntityGUID
        {
            // Getters return the backing field as stored, with no hooks or change reports, so
            // reading a property never triggers notification.
            get
            {
                return _EntityGUID;
            }
            set
            {
                // String comparison here is by value, so assigning an equal string held in a
                // different instance counts as no change and skips both hooks and both reports.
                if (_EntityGUID != value)
                {
                    // Runs first, while _EntityGUID still holds the old value. A partial
                    // implementation can compare the old value against the incoming one, or throw
                    // to stop the change before any report goes out.
                    OnEntityGUIDChanging(value);
                    // The two reports bracket the field write: the changing one names the property
                    // while the old value is still in place, and the changed one follows the
                    // store. Reordering them would announce a change that has already happened, or
                    // one that has not happened yet.
                    ReportPropertyChanging("EntityGUID");
                    // The second argument true lets null through for this column, matching
                    // IsNullable=true on the attribute. With false, SetValidValue would throw on
                    // null instead of storing it.
                    _EntityGUID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EntityGUID");
                    // Runs last, after the new value is stored and reported, so a partial
                    // implementation sees the updated property.
                    OnEntityGUIDChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for EntityGUID. Writing to it directly bypasses the hooks and change
        /// reports, so other members should go through the property.
        /// </summary>
        private global::System.String _EntityGUID;
        /// <summary>
        /// A partial method with no implementing part in this class has no effect, and calls to it
        /// are dropped. The setters cost nothing extra unless another part of this partial class
        /// supplies a body.
        /// </summary>
        partial void OnEntityGUIDChanging(global::System.String value);
        partial void OnEntityGUIDChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int64 CustomerSegmentId
        {
            get
            {
                return _CustomerSegmentId;
            }
            set
            {
                // Only this property is flagged EntityKeyProperty=true and IsNullable=false. Since
                // it is a value type, null cannot occur and the check is a plain numeric
                // comparison.
                if (_CustomerSegmentId != value)
                {
                    OnCustomerSegmentIdChanging(value);
                    ReportPropertyChanging("CustomerSegmentId");
                    // The single-argument overload used for Int64 has no nullable flag, since a
                    // long cannot hold null. The value passes through unchanged.
                    _CustomerSegmentId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CustomerSegmentId");
                    OnCustomerSegmentIdChanged();
                }
            }
        }
        /// <summary>
        /// Holds 0 until set, which is why creating an object with a key of 0 does not fire the key
        /// hooks.
        /// </summary>
        private global::System.Int64 _CustomerSegmentId;
        /// <summary>
        /// Receives the incoming key while _CustomerSegmentId still holds the old one.
        /// </summary>
        partial void OnCustomerSegmentIdChanging(global::System.Int64 value);
        partial void OnCustomerSegmentIdChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    OnAddedByChanging(value);
                    ReportPropertyChanging("AddedBy");
                    // Same nullable string handling as EntityGUID: null is accepted and stored as
                    // null.
                    _AddedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedBy");
                    OnAddedByChanged();
                }
            }
        }
        private global::System.String _AddedBy;
        partial void OnAddedByChanging(global::System.String value);
        partial void OnAddedByChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    // The changing hook fires only when the new ChangedBy differs from the stored
                    // one, so repeating the same name during an update produces no notification.
                    OnChangedByChanging(value);
                    ReportPropertyChanging("ChangedBy");
                    _ChangedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ChangedBy");
                    OnChangedByChanged();
                }
            }
        }
        private global::System.String _ChangedBy;
        partial void OnChangedByChanging(global::System.String value);
        partial void OnChangedByChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                if (_MasterCustomerId != value)
                {
                    OnMasterCustomerIdChanging(value);
                    ReportPropertyChanging("MasterCustomerId");
                    // Keeps the same sequence as every other setter here: changing hook, changing
                    // report, write, changed report, changed hook. A property added to this class
                    // should follow that order so hooks and reports stay paired.
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                    OnMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _MasterCustomerId;
        partial void OnMasterCustomerIdChanging(global::System.String value);
        partial void OnMasterCustomerIdChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String OrganizationId
        {
            get
            {
                return _OrganizationId;
            }
            set
            {
                if (_OrganizationId != value)
                {
                    OnOrganizationIdChanging(value);
                    ReportPropertyChanging("OrganizationId");
                    // OrganizationId is set and reported on its own, with no check against other
                    // fields in this setter.
                    _OrganizationId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrganizationId");
                    OnOrganizationIdChanged();
                }
            }
        }
        private global::System.String _OrganizationId;
        partial void OnOrganizationIdChanging(global::System.String value);
        partial void OnOrganizationIdChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String OrganizationUnitId
        {
            get
            {
                return _OrganizationUnitId;
            }
            set
            {
                if (_OrganizationUnitId != value)
                {
                    OnOrganizationUnitIdChanging(value);
                    ReportPropertyChanging("OrganizationUnitId");
                    // No code ties OrganizationUnitId to OrganizationId. Setting both fires two
                    // separate rounds of hooks and reports, one per property.
                    _OrganizationUnitId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrganizationUnitId");
                    OnOrganizationUnitIdChanged();
                }
            }
        }
        private global::System.String _OrganizationUnitId;
        partial void OnOrganizationUnitIdChanging(global::System.String value);
        partial void OnOrganizationUnitIdChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SegmentLinkId1
        {
            get
            {
                return _SegmentLinkId1;
            }
            set
            {
                if (_SegmentLinkId1 != value)
                {
                    OnSegmentLinkId1Changing(value);
                    ReportPropertyChanging("SegmentLinkId1");
                    // SegmentLinkId1 and SegmentLinkId2 are handled independently. Assigning one
                    // never touches or reports the other.
                    _SegmentLinkId1 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentLinkId1");
                    OnSegmentLinkId1Changed();
                }
            }
        }
        private global::System.String _SegmentLinkId1;
        partial void OnSegmentLinkId1Changing(global::System.String value);
        partial void OnSegmentLinkId1Changed();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SegmentLinkId2
        {
            get
            {
                return _SegmentLinkId2;
            }
            set
            {
                if (_SegmentLinkId2 != value)
                {
                    OnSegmentLinkId2Changing(value);
                    ReportPropertyChanging("SegmentLinkId2");
                    _SegmentLinkId2 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentLinkId2");
                    OnSegmentLinkId2Changed();
                }
            }
        }
        private global::System.String _SegmentLinkId2;
        partial void OnSegmentLinkId2Changing(global::System.String value);
        partial void OnSegmentLinkId2Changed();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SegmentQualifier1
        {
            get
            {
                return _SegmentQualifier1;
            }
            set
            {
                if (_SegmentQualifier1 != value)
                {
                    OnSegmentQualifier1Changing(value);
                    ReportPropertyChanging("SegmentQualifier1");
                    // As with the other strings, null is a valid stored value here because of the
                    // true flag.
                    _SegmentQualifier1 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentQualifier1");
                    OnSegmentQualifier1Changed();
                }
            }
        }
        private global::System.String _SegmentQualifier1;
        partial void OnSegmentQualifier1Changing(global::System.String value);
        partial void OnSegmentQualifier1Changed();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SegmentQualifier2
        {
            get
            {
                return _SegmentQualifier2;
            }
            set
            {
                if (_SegmentQualifier2 != value)
                {
                    OnSegmentQualifier2Changing(value);
                    ReportPropertyChanging("SegmentQualifier2");
                    // SegmentQualifier2 follows the same path as SegmentQualifier1, with its own
                    // hooks and its own property name in the reports.
                    _SegmentQualifier2 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentQualifier2");
                    OnSegmentQualifier2Changed();
                }
            }
        }
        private global::System.String _SegmentQualifier2;
        partial void OnSegmentQualifier2Changing(global::System.String value);
        partial void OnSegmentQualifier2Changed();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SegmentRuleCodeString
        {
            get
            {
                return _SegmentRuleCodeString;
            }
            set
            {
                if (_SegmentRuleCodeString != value)
                {
                    OnSegmentRuleCodeStringChanging(value);
                    ReportPropertyChanging("SegmentRuleCodeString");
                    // SegmentRuleCodeString is stored as given. No parsing or validation of its
                    // contents happens in this setter beyond the nullable check.
                    _SegmentRuleCodeString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentRuleCodeString");
                    OnSegmentRuleCodeStringChanged();
                }
            }
        }
        private global::System.String _SegmentRuleCodeString;
        partial void OnSegmentRuleCodeStringChanging(global::System.String value);
        partial void OnSegmentRuleCodeStringChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // For the nullable int, the lifted != treats two nulls as equal and null versus 5
                // as different. Clearing an already-null value fires nothing, while setting 5 and
                // then null fires two full rounds.
                if (_SubCustomerId != value)
                {
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    // The nullable overload of SetValidValue takes no flag and accepts null,
                    // matching IsNullable=true on the attribute.
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        /// <summary>
        /// Starts as null, so unlike CustomerSegmentId this field can represent an unset value.
        /// Objects built by the factory never leave it null, though.
        /// </summary>
        private Nullable<global::System.Int32> _SubCustomerId;
        /// <summary>
        /// The hook receives the nullable value, so an implementation must handle null as well as a
        /// number.
        /// </summary>
        partial void OnSubCustomerIdChanging(Nullable<global::System.Int32> value);
        partial void OnSubCustomerIdChanged();

        #endregion

    
    }
}
