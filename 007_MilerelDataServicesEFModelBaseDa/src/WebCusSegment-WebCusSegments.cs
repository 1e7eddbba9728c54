/*
 * Defines two Entity Framework entity types for the conceptual model, joined by one association.
 * The first is a segment record with customer, organization, owner, qualifier, permission-flag and
 * description values. The second is a container record that holds a key pair, a nullable result
 * flag and a collection of segment records. Each scalar setter does nothing when the value is
 * unchanged; otherwise it runs a changing hook, a change report, validation through
 * StructuralObject.SetValidValue, a changed report and a changed hook. The container's collection
 * and each segment's single reference are two ends of that one association, kept by the
 * RelationshipManager. Static factory methods build instances through those same setters.
 */
using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="WebCusSegment")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class WebCusSegment : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new WebCusSegment object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="OrganizationId">Initial value of the OrganizationId property.</param>
        /// <param name="OrganizationUnitId">Initial value of the OrganizationUnitId property.</param>
        /// <param name="SegmentOwnerMasterCustomerId">Initial value of the SegmentOwnerMasterCustomerId property.</param>
        /// <param name="SegmentOwnerSubCustomerId">Initial value of the SegmentOwnerSubCustomerId property.</param>
        /// <param name="SegmentQualifier1">Initial value of the SegmentQualifier1 property.</param>
        /// <param name="SegmentQualifier2">Initial value of the SegmentQualifier2 property.</param>
        /// <param name="SegmentRuleCodeString">Initial value of the SegmentRuleCodeString property.</param>
        /// <param name="CanAddMemberFlag">Initial value of the CanAddMemberFlag property.</param>
        /// <param name="CanAssignGroupManagerFlag">Initial value of the CanAssignGroupManagerFlag property.</param>
        /// <param name="CanEditSegmentOwnerFlag">Initial value of the CanEditSegmentOwnerFlag property.</param>
        /// <param name="CanPlaceOrderFlag">Initial value of the CanPlaceOrderFlag property.</param>
        /// <param name="CanRemoveMemberFlag">Initial value of the CanRemoveMemberFlag property.</param>
        /// <param name="ReadOnlyFlag">Initial value of the ReadOnlyFlag property.</param>
        /// <param name="SegmentActualDescription">Initial value of the SegmentActualDescription property.</param>
        /// <param name="SegmentDescription">Initial value of the SegmentDescription property.</param>
        /// <param name="Subsystem">Initial value of the Subsystem property.</param>
        /// <param name="CusSegmentControlID">Initial value of the CusSegmentControlID property.</param>
        public static WebCusSegment CreateWebCusSegment(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String OrganizationId, global::System.String OrganizationUnitId, global::System.String SegmentOwnerMasterCustomerId, global::System.String SegmentOwnerSubCustomerId, global::System.String SegmentQualifier1, global::System.String SegmentQualifier2, global::System.String SegmentRuleCodeString, global::System.Boolean CanAddMemberFlag, global::System.Boolean CanAssignGroupManagerFlag, global::System.String CanEditSegmentOwnerFlag, global::System.Boolean CanPlaceOrderFlag, global::System.Boolean CanRemoveMemberFlag, global::System.Boolean ReadOnlyFlag, global::System.String SegmentActualDescription, global::System.String SegmentDescription, global::System.String Subsystem, global::System.Int64 CusSegmentControlID)
        {
            // Builds the entity through its public setters rather than its fields, so each
            // argument passes the same equality check, change reports and validation as any later
            // assignment. The object is not attached to any context while these run, so nothing is
            // tracked against a store yet.
            WebCusSegment webCusSegment = new WebCusSegment();
            // The new object's fields start at their defaults, so an argument equal to the default
            // skips the setter body entirely. For example, a null InternalKey leaves the field
            // null and never reaches the SetValidValue call that would throw for a null key.
            webCusSegment.InternalKey = InternalKey;
            webCusSegment.NavigationKey = NavigationKey;
            webCusSegment.MasterCustomerId = MasterCustomerId;
            // SubCustomerId starts at 0, so passing 0 runs no hooks and raises no change report.
            // Passing 5 runs the full setter sequence and stores 5.
            webCusSegment.SubCustomerId = SubCustomerId;
            webCusSegment.OrganizationId = OrganizationId;
            webCusSegment.OrganizationUnitId = OrganizationUnitId;
            // The two owner identifiers are strings, unlike SubCustomerId, so any text is copied
            // as given with no numeric conversion.
            webCusSegment.SegmentOwnerMasterCustomerId = SegmentOwnerMasterCustomerId;
            webCusSegment.SegmentOwnerSubCustomerId = SegmentOwnerSubCustomerId;
            // Each qualifier goes through its own setter, so an empty string, which differs from
            // the initial null, is stored and reported, while null is skipped.
            webCusSegment.SegmentQualifier1 = SegmentQualifier1;
            webCusSegment.SegmentQualifier2 = SegmentQualifier2;
            webCusSegment.SegmentRuleCodeString = SegmentRuleCodeString;
            // The Boolean argument converts implicitly to the Nullable<Boolean> property, so the
            // factory can only store true or false. Even false differs from the initial null and
            // is reported. A null flag can come only from a later assignment or from loaded data.
            webCusSegment.CanAddMemberFlag = CanAddMemberFlag;
            webCusSegment.CanAssignGroupManagerFlag = CanAssignGroupManagerFlag;
            // Unlike the neighbouring flags, CanEditSegmentOwnerFlag is a string, so its text is
            // passed through unchanged and no Boolean conversion happens.
            webCusSegment.CanEditSegmentOwnerFlag = CanEditSegmentOwnerFlag;
            webCusSegment.CanPlaceOrderFlag = CanPlaceOrderFlag;
            webCusSegment.CanRemoveMemberFlag = CanRemoveMemberFlag;
            // ReadOnlyFlag is assigned like the other flags and in this order, after the
            // permission flags. Nothing in this method reads it to stop the assignments that
            // follow.
            webCusSegment.ReadOnlyFlag = ReadOnlyFlag;
            webCusSegment.SegmentActualDescription = SegmentActualDescription;
            // Both descriptions are set independently; the factory does not derive one from the
            // other.
            webCusSegment.SegmentDescription = SegmentDescription;
            webCusSegment.Subsystem = Subsystem;
            // The Int64 argument widens to Nullable<Int64>, so even 0 differs from the initial
            // null and is stored and reported.
            webCusSegment.CusSegmentControlID = CusSegmentControlID;
            return webCusSegment;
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
                // Returns the backing field as stored. On an object made with the parameterless
                // constructor this is null until a non-null value is assigned.
                return _InternalKey;
            }
            set
            {
                // The inequality test is an ordinal string comparison. Assigning the same text
                // again calls neither hook and reports nothing, while "A1" to "a1" counts as a
                // change.
                if (_InternalKey != value)
                {
                    // The changing hook receives the incoming value while the field still holds
                    // the old one, so an implementation can compare the two. Where no part of the
                    // partial class implements the hook, the call does nothing.
                    OninternalKeyChanging(value);
                    // The name passed must match the model's property name exactly, because the
                    // change tracker looks the member up by it. Reporting before the field changes
                    // lets tracking capture the original value. EF does not let a key member of a
                    // tracked entity change, so for an attached object this step refuses a new
                    // key.
                    ReportPropertyChanging("InternalKey");
                    // Passing false for isNullable makes SetValidValue throw a ConstraintException
                    // on null. A different key text is accepted, but the key can never be cleared
                    // through this setter.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // The changed report comes only after the field holds the validated value, so
                    // anything responding to the resulting notification reads the new key.
                    ReportPropertyChanged("InternalKey");
                    // The changed hook runs last, after tracking has recorded the new value, so
                    // work done there sees the entity already updated.
                    OninternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// This is the backing field for the entity key, the only member marked
        /// EntityKeyProperty=true in this type. A context treats two segment objects with the same
        /// text as the same entity.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// Both hooks are declaration-only partial methods spelled with a lowercase i. Any
        /// implementing part must use that exact spelling and the String parameter.
        /// </summary>
        partial void OninternalKeyChanging(global::System.String value);
        partial void OninternalKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String NavigationKey
        {
            get
            {
                // Returns null when no navigation key was ever assigned; the model allows null
                // here.
                return _NavigationKey;
            }
            set
            {
                // A null value compared with a null field is equal, so clearing an already empty
                // NavigationKey is a no-op with no reports.
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Passing true lets null through SetValidValue, which agrees with
                    // IsNullable=true on this property.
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                // The same ordinal comparison applies, so "C100" and "c100" are different master
                // customer ids and the change is reported.
                if (_MasterCustomerId != value)
                {
                    OnMasterCustomerIdChanging(value);
                    ReportPropertyChanging("MasterCustomerId");
                    // SetValidValue receives true here, so this setter accepts null even though
                    // the attribute declares IsNullable=false. The same holds for every other
                    // non-key string setter in this class that passes true.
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int32 SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // Compares Int32 values directly: setting 7 when the field holds 7 skips the hooks
                // and reports.
                if (_SubCustomerId != value)
                {
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    // The value-type overload of SetValidValue returns its argument unchanged, so
                    // any Int32, negatives included, is stored without a range check.
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        /// <summary>
        /// Defaults to 0 on a new object, which is why the factory's assignment of 0 produces no
        /// change report.
        /// </summary>
        private global::System.Int32 _SubCustomerId;
        partial void OnSubCustomerIdChanging(global::System.Int32 value);
        partial void OnSubCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String OrganizationId
        {
            get
            {
                return _OrganizationId;
            }
            set
            {
                // An empty string differs from the initial null, so assigning "" to a new object
                // is stored and reported under OrganizationId.
                if (_OrganizationId != value)
                {
                    OnOrganizationIdChanging(value);
                    ReportPropertyChanging("OrganizationId");
                    // Null passes here because true is given to SetValidValue, whatever the
                    // attribute says.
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String OrganizationUnitId
        {
            get
            {
                return _OrganizationUnitId;
            }
            set
            {
                // Compared separately from OrganizationId, so changing only the unit raises
                // reports for OrganizationUnitId alone.
                if (_OrganizationUnitId != value)
                {
                    OnOrganizationUnitIdChanging(value);
                    ReportPropertyChanging("OrganizationUnitId");
                    // Stored text is exactly what was assigned; no trimming or case folding
                    // happens.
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String SegmentOwnerMasterCustomerId
        {
            get
            {
                return _SegmentOwnerMasterCustomerId;
            }
            set
            {
                // The owner's master id is compared as text, so it is matched and tracked
                // independently of MasterCustomerId even when both hold the same value.
                if (_SegmentOwnerMasterCustomerId != value)
                {
                    OnSegmentOwnerMasterCustomerIdChanging(value);
                    ReportPropertyChanging("SegmentOwnerMasterCustomerId");
                    // Null is allowed through validation here, as with the other owner identifier.
                    _SegmentOwnerMasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentOwnerMasterCustomerId");
                    OnSegmentOwnerMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _SegmentOwnerMasterCustomerId;
        partial void OnSegmentOwnerMasterCustomerIdChanging(global::System.String value);
        partial void OnSegmentOwnerMasterCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String SegmentOwnerSubCustomerId
        {
            get
            {
                return _SegmentOwnerSubCustomerId;
            }
            set
            {
                // This owner sub-id is a string, not an Int32 like SubCustomerId, so "7" over "07"
                // counts as a change and is reported; no numeric parsing takes place.
                if (_SegmentOwnerSubCustomerId != value)
                {
                    OnSegmentOwnerSubCustomerIdChanging(value);
                    ReportPropertyChanging("SegmentOwnerSubCustomerId");
                    // Stores the text exactly as assigned after validation lets it through.
                    _SegmentOwnerSubCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentOwnerSubCustomerId");
                    OnSegmentOwnerSubCustomerIdChanged();
                }
            }
        }
        private global::System.String _SegmentOwnerSubCustomerId;
        partial void OnSegmentOwnerSubCustomerIdChanging(global::System.String value);
        partial void OnSegmentOwnerSubCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String SegmentQualifier1
        {
            get
            {
                return _SegmentQualifier1;
            }
            set
            {
                // Each qualifier is its own property, so setting SegmentQualifier1 never changes
                // or reports SegmentQualifier2.
                if (_SegmentQualifier1 != value)
                {
                    OnSegmentQualifier1Changing(value);
                    ReportPropertyChanging("SegmentQualifier1");
                    // Validation accepts null because true is passed, so this field can end up
                    // null after a later assignment.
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String SegmentQualifier2
        {
            get
            {
                return _SegmentQualifier2;
            }
            set
            {
                // Same ordinal check as the first qualifier: only a different string, or a move
                // between null and text, runs the sequence.
                if (_SegmentQualifier2 != value)
                {
                    OnSegmentQualifier2Changing(value);
                    ReportPropertyChanging("SegmentQualifier2");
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String SegmentRuleCodeString
        {
            get
            {
                return _SegmentRuleCodeString;
            }
            set
            {
                // The rule code string is stored as given with no parsing, so " A" and "A" are
                // different values and the change is reported.
                if (_SegmentRuleCodeString != value)
                {
                    OnSegmentRuleCodeStringChanging(value);
                    ReportPropertyChanging("SegmentRuleCodeString");
                    // SetValidValue with true checks nothing but nullability, so any length or
                    // content is accepted.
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
        public global::System.Nullable<global::System.Boolean> CanAddMemberFlag
        {
            get
            {
                return _CanAddMemberFlag;
            }
            set
            {
                // The lifted != on Nullable<Boolean> treats null and null as equal and null
                // against false as different. Going from null to false runs the full sequence;
                // false to false does nothing.
                if (_CanAddMemberFlag != value)
                {
                    OnCanAddMemberFlagChanging(value);
                    ReportPropertyChanging("CanAddMemberFlag");
                    // The nullable overload returns the value as given, so null, true and false
                    // are all stored.
                    _CanAddMemberFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CanAddMemberFlag");
                    OnCanAddMemberFlagChanged();
                }
            }
        }
        /// <summary>
        /// This field has three possible states. Code that reads the flag must decide how to treat
        /// null, because the factory never produces it.
        /// </summary>
        private Nullable<global::System.Boolean> _CanAddMemberFlag;
        partial void OnCanAddMemberFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnCanAddMemberFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> CanAssignGroupManagerFlag
        {
            get
            {
                return _CanAssignGroupManagerFlag;
            }
            set
            {
                // Moving from true to null counts as a change and is reported, with null passed to
                // the changing hook.
                if (_CanAssignGroupManagerFlag != value)
                {
                    OnCanAssignGroupManagerFlagChanging(value);
                    ReportPropertyChanging("CanAssignGroupManagerFlag");
                    // Stores the nullable value unchanged, null included.
                    _CanAssignGroupManagerFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CanAssignGroupManagerFlag");
                    OnCanAssignGroupManagerFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _CanAssignGroupManagerFlag;
        partial void OnCanAssignGroupManagerFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnCanAssignGroupManagerFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CanEditSegmentOwnerFlag
        {
            get
            {
                return _CanEditSegmentOwnerFlag;
            }
            set
            {
                // The comparison is on strings, not Booleans, so "true", "True" and "1" are three
                // distinct values to this setter.
                if (_CanEditSegmentOwnerFlag != value)
                {
                    OnCanEditSegmentOwnerFlagChanging(value);
                    ReportPropertyChanging("CanEditSegmentOwnerFlag");
                    // Null is accepted, matching IsNullable=true for this text flag.
                    _CanEditSegmentOwnerFlag = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CanEditSegmentOwnerFlag");
                    OnCanEditSegmentOwnerFlagChanged();
                }
            }
        }
        private global::System.String _CanEditSegmentOwnerFlag;
        partial void OnCanEditSegmentOwnerFlagChanging(global::System.String value);
        partial void OnCanEditSegmentOwnerFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> CanPlaceOrderFlag
        {
            get
            {
                return _CanPlaceOrderFlag;
            }
            set
            {
                // This flag has no link to the other permission flags, so setting it neither
                // changes nor reports any of them.
                if (_CanPlaceOrderFlag != value)
                {
                    OnCanPlaceOrderFlagChanging(value);
                    ReportPropertyChanging("CanPlaceOrderFlag");
                    // Any of the three nullable states is stored as given.
                    _CanPlaceOrderFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CanPlaceOrderFlag");
                    OnCanPlaceOrderFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _CanPlaceOrderFlag;
        partial void OnCanPlaceOrderFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnCanPlaceOrderFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> CanRemoveMemberFlag
        {
            get
            {
                return _CanRemoveMemberFlag;
            }
            set
            {
                // Same lifted comparison: null to true is a change, true to true is not.
                if (_CanRemoveMemberFlag != value)
                {
                    OnCanRemoveMemberFlagChanging(value);
                    ReportPropertyChanging("CanRemoveMemberFlag");
                    // Stores the value unchanged after the report.
                    _CanRemoveMemberFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CanRemoveMemberFlag");
                    OnCanRemoveMemberFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _CanRemoveMemberFlag;
        partial void OnCanRemoveMemberFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnCanRemoveMemberFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> ReadOnlyFlag
        {
            get
            {
                return _ReadOnlyFlag;
            }
            set
            {
                // This flag is stored like the others. Nothing in this class checks it before
                // other setters run, so it does not block assignments to this object by itself.
                if (_ReadOnlyFlag != value)
                {
                    OnReadOnlyFlagChanging(value);
                    ReportPropertyChanging("ReadOnlyFlag");
                    // Null, true and false all pass this overload of SetValidValue unchanged.
                    _ReadOnlyFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ReadOnlyFlag");
                    OnReadOnlyFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _ReadOnlyFlag;
        partial void OnReadOnlyFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnReadOnlyFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SegmentActualDescription
        {
            get
            {
                return _SegmentActualDescription;
            }
            set
            {
                // This description and SegmentDescription are separate fields; setting one never
                // touches or reports the other.
                if (_SegmentActualDescription != value)
                {
                    OnSegmentActualDescriptionChanging(value);
                    ReportPropertyChanging("SegmentActualDescription");
                    // Null is accepted here, in line with IsNullable=true.
                    _SegmentActualDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentActualDescription");
                    OnSegmentActualDescriptionChanged();
                }
            }
        }
        private global::System.String _SegmentActualDescription;
        partial void OnSegmentActualDescriptionChanging(global::System.String value);
        partial void OnSegmentActualDescriptionChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SegmentDescription
        {
            get
            {
                return _SegmentDescription;
            }
            set
            {
                // Ordinal comparison: a change in letter case alone is a change and is reported.
                if (_SegmentDescription != value)
                {
                    OnSegmentDescriptionChanging(value);
                    ReportPropertyChanging("SegmentDescription");
                    // Stores the text as assigned, null allowed.
                    _SegmentDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentDescription");
                    OnSegmentDescriptionChanged();
                }
            }
        }
        private global::System.String _SegmentDescription;
        partial void OnSegmentDescriptionChanging(global::System.String value);
        partial void OnSegmentDescriptionChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Subsystem
        {
            get
            {
                return _Subsystem;
            }
            set
            {
                // Subsystem allows null both in the model attribute and in the true passed to
                // SetValidValue.
                if (_Subsystem != value)
                {
                    OnSubsystemChanging(value);
                    ReportPropertyChanging("Subsystem");
                    // Any text is stored without checks beyond nullability.
                    _Subsystem = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Subsystem");
                    OnSubsystemChanged();
                }
            }
        }
        private global::System.String _Subsystem;
        partial void OnSubsystemChanging(global::System.String value);
        partial void OnSubsystemChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> CusSegmentControlID
        {
            get
            {
                return _CusSegmentControlID;
            }
            set
            {
                // Nullable<Int64> comparison: 0 to null and null to 0 are both changes, 42 to 42
                // is not.
                if (_CusSegmentControlID != value)
                {
                    OnCusSegmentControlIDChanging(value);
                    ReportPropertyChanging("CusSegmentControlID");
                    // No range check happens here; any Int64 or null is stored.
                    _CusSegmentControlID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CusSegmentControlID");
                    OnCusSegmentControlIDChanged();
                }
            }
        }
        /// <summary>
        /// Starts null on a new object, so the factory's assignment of any number, 0 included,
        /// counts as a change.
        /// </summary>
        private Nullable<global::System.Int64> _CusSegmentControlID;
        partial void OnCusSegmentControlIDChanging(Nullable<global::System.Int64> value);
        partial void OnCusSegmentControlIDChanged();

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "WebCusSegmentsSegmentsToWebCusSegment", "WebCusSegments")]
        public WebCusSegments Segments
        {
            get
            {
                // Finds the single-valued end of the association by its full relationship name and
                // the target role "WebCusSegments". Value is the related container, or null when
                // none is set. These strings must match the attribute above and the collection
                // side in WebCusSegments, or the lookup fails.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<WebCusSegments>("Milerel.DataServices.EF.Model.Base.DataModel.WebCusSegmentsSegmentsToWebCusSegment", "WebCusSegments").Value;
            }
            // Assigning a container through Value also updates that container's Segments
            // collection, because both ends share one association in the RelationshipManager.
            // Assigning null removes the link.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<WebCusSegments>("Milerel.DataServices.EF.Model.Base.DataModel.WebCusSegmentsSegmentsToWebCusSegment", "WebCusSegments").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<WebCusSegments> SegmentsReference
        {
            get
            {
                // Returns the EntityReference itself, which exposes Load, IsLoaded and EntityKey
                // for the same link that Segments reads through Value.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<WebCusSegments>("Milerel.DataServices.EF.Model.Base.DataModel.WebCusSegmentsSegmentsToWebCusSegment", "WebCusSegments");
            }
            set
            {
                // A null assignment is ignored, so the existing reference object stays in place. A
                // non-null one goes to InitializeRelatedReference so a deserializer can hand over
                // the reference it built.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<WebCusSegments>("Milerel.DataServices.EF.Model.Base.DataModel.WebCusSegmentsSegmentsToWebCusSegment", "WebCusSegments", value);
                }
            }
        }

        #endregion

    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="WebCusSegments")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class WebCusSegments : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new WebCusSegments object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static WebCusSegments CreateWebCusSegments(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean operationResult)
        {
            // Creates the container through its setters, so the same change checks apply. The
            // Segments collection is not filled here; it is reached through the
            // RelationshipManager when first read.
            WebCusSegments webCusSegments = new WebCusSegments();
            webCusSegments.InternalKey = InternalKey;
            webCusSegments.NavigationKey = NavigationKey;
            // The Boolean argument converts to the Nullable<Boolean> property, so false still
            // differs from the initial null and is stored and reported.
            webCusSegments.operationResult = operationResult;
            return webCusSegments;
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
                // Returns the container's key, which is null until assigned.
                return _InternalKey;
            }
            set
            {
                // The container key works like the segment key: identical text means no change,
                // while different text runs the hooks and reports.
                if (_InternalKey != value)
                {
                    OninternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue throw a ConstraintException on null, so
                    // once set, this key cannot be cleared through this property.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OninternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void OninternalKeyChanging(global::System.String value);
        partial void OninternalKeyChanged();
    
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
                // Two nulls compare equal, so assigning null to an unset key is silent.
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Null passes validation here because true is given, matching IsNullable=true.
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
        public global::System.Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // Lifted equality applies: null to true is reported, true to true is not.
                if (_operationResult != value)
                {
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    // Stores null, true or false unchanged.
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        /// <summary>
        /// This field has three states and is null on a new object unless the factory or a setter
        /// changes it.
        /// </summary>
        private Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

        #endregion
    
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArrayAttribute("Segments")]
        [XmlArrayItemAttribute("WebCusSegment", Type=typeof(WebCusSegment))]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "WebCusSegmentsSegmentsToWebCusSegment", "WebCusSegment")]
        public EntityCollection<WebCusSegment> Segments
        {
            get
            {
                // Returns the live collection for the collection end of the association. Adding a
                // segment sets that segment's Segments reference to this container, and removing
                // it clears that link. XML output nests segments under this container, while the
                // XmlIgnore on each segment's reference keeps the container out of each segment
                // and so avoids a cycle. DataContract IsReference=true lets the data-contract
                // serializer keep the two-way link.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<WebCusSegment>("Milerel.DataServices.EF.Model.Base.DataModel.WebCusSegmentsSegmentsToWebCusSegment", "WebCusSegment");
            }
            set
            {
                // A null assignment leaves the current collection in place. A non-null collection
                // goes to InitializeRelatedCollection so a deserializer can attach the collection
                // it built.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<WebCusSegment>("Milerel.DataServices.EF.Model.Base.DataModel.WebCusSegmentsSegmentsToWebCusSegment", "WebCusSegment", value);
                }
            }
        }

        #endregion

    }

    #endregion
    
}
