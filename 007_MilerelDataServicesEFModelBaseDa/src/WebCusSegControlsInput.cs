/*
 * Holds one row of the WebCusSegControlsInput entity type for Entity Framework: a string key plus
 * six nullable columns, serialized through data contracts. The factory fills every property
 * through its setter, so building an object takes the same path as a later edit. Each setter does
 * nothing when the new value equals the current one. Otherwise it calls an optional partial
 * Changing hook, reports the change before and after storing the value, and then calls a partial
 * Changed hook. The change reports around the assignment let the change tracker see both the old
 * and the new value, so that order must stay.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="WebCusSegControlsInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class WebCusSegControlsInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new WebCusSegControlsInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="OrgId">Initial value of the OrgId property.</param>
        /// <param name="OrgUnitId">Initial value of the OrgUnitId property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="SegmentRuleCodes">Initial value of the SegmentRuleCodes property.</param>
        public static WebCusSegControlsInput CreateWebCusSegControlsInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String OrgId, global::System.String OrgUnitId, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String SegmentRuleCodes)
        {
            // Values go through the property setters rather than the backing fields, so each one
            // raises change reports and hooks, and InternalKey is checked for null here.
            WebCusSegControlsInput webCusSegControlsInput = new WebCusSegControlsInput();
            webCusSegControlsInput.InternalKey = InternalKey;
            webCusSegControlsInput.NavigationKey = NavigationKey;
            webCusSegControlsInput.OrgId = OrgId;
            webCusSegControlsInput.OrgUnitId = OrgUnitId;
            webCusSegControlsInput.MasterCustomerId = MasterCustomerId;
            // The parameter is a plain int that converts to the nullable property, so this factory
            // cannot create an entity with a null SubCustomerId; to get null, set the property
            // afterward.
            webCusSegControlsInput.SubCustomerId = SubCustomerId;
            webCusSegControlsInput.SegmentRuleCodes = SegmentRuleCodes;
            return webCusSegControlsInput;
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
                // Strings compare by value, so assigning an equal string, or null over null, skips
                // every step below and the entity is not reported as changed.
                if (_InternalKey != value)
                {
                    // The Changing hook runs before anything is reported, so a partial body that
                    // throws stops the update with the old value and the tracker state untouched.
                    OninternalKeyChanging(value);
                    // This is reported before the field changes so the tracker can record the
                    // value that is about to be replaced.
                    ReportPropertyChanging("InternalKey");
                    // Passing false marks the key as non-nullable, so SetValidValue rejects null
                    // with an exception, and it does so after ReportPropertyChanging has already
                    // run.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    // Runs only after the new value is stored and reported, so a body here sees
                    // the updated property.
                    OninternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for the entity key; it stays null on a new instance until something
        /// assigns it, as the factory does.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// The hook names use a lowercase "internal", unlike the property, so any partial body
        /// written elsewhere must match this spelling.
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
                return _NavigationKey;
            }
            set
            {
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // True allows null, so clearing this column to null is accepted, unlike
                    // InternalKey.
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
        public global::System.String OrgId
        {
            get
            {
                return _OrgId;
            }
            set
            {
                if (_OrgId != value)
                {
                    OnOrgIdChanging(value);
                    ReportPropertyChanging("OrgId");
                    _OrgId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrgId");
                    OnOrgIdChanged();
                }
            }
        }
        private global::System.String _OrgId;
        partial void OnOrgIdChanging(global::System.String value);
        partial void OnOrgIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String OrgUnitId
        {
            get
            {
                return _OrgUnitId;
            }
            set
            {
                if (_OrgUnitId != value)
                {
                    OnOrgUnitIdChanging(value);
                    ReportPropertyChanging("OrgUnitId");
                    _OrgUnitId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrgUnitId");
                    OnOrgUnitIdChanged();
                }
            }
        }
        private global::System.String _OrgUnitId;
        partial void OnOrgUnitIdChanging(global::System.String value);
        partial void OnOrgUnitIdChanged();
    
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
        public global::System.Nullable<global::System.Int32> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // The lifted comparison treats two nulls as equal and null against any number as
                // different, so a change from 5 to null, or from null to 5, passes this check.
                if (_SubCustomerId != value)
                {
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    // This overload for nullable value types takes no nullability flag, so null is
                    // stored as given.
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        /// <summary>
        /// Starts as null on a new instance and stays null unless assigned, while the factory
        /// always assigns a number.
        /// </summary>
        private Nullable<global::System.Int32> _SubCustomerId;
        partial void OnSubCustomerIdChanging(Nullable<global::System.Int32> value);
        partial void OnSubCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SegmentRuleCodes
        {
            get
            {
                return _SegmentRuleCodes;
            }
            set
            {
                if (_SegmentRuleCodes != value)
                {
                    OnSegmentRuleCodesChanging(value);
                    ReportPropertyChanging("SegmentRuleCodes");
                    // Null is accepted here too, and the string is stored as given without any
                    // check of its contents.
                    _SegmentRuleCodes = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentRuleCodes");
                    OnSegmentRuleCodesChanged();
                }
            }
        }
        private global::System.String _SegmentRuleCodes;
        partial void OnSegmentRuleCodesChanging(global::System.String value);
        /// <summary>
        /// Called last, after the tracker has been told the change is complete; like the other
        /// hooks, it does nothing unless another part of this partial class gives it a body.
        /// </summary>
        partial void OnSegmentRuleCodesChanged();

        #endregion

    }

    #endregion
    
}
