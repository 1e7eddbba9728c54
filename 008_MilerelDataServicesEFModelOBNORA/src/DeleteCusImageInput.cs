/*
 * Holds five scalar values keyed by the string InternalKey: the optional NavigationKey and
 * AddedOrModifiedBy, the string MasterCustomerId and the Int32 SubCustomerId.
 * CreateDeleteCusImageInput sets all five through their setters. Each setter follows the same
 * compare, Changing hook, change report, SetValidValue, change report and Changed hook sequence,
 * and there are no navigation members.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;
 
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="DeleteCusImageInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class DeleteCusImageInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new DeleteCusImageInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="AddedOrModifiedBy">Initial value of the AddedOrModifiedBy property.</param>
        public static DeleteCusImageInput CreateDeleteCusImageInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String AddedOrModifiedBy)
        {
            // New fields start at null for the strings and 0 for SubCustomerId. Passing null for a
            // string or 0 for SubCustomerId therefore leaves that setter's comparison false, so
            // the property keeps its default and raises no notifications. A null InternalKey does
            // not throw here for the same reason.
            DeleteCusImageInput deleteCusImageInput = new DeleteCusImageInput();
            deleteCusImageInput.InternalKey = InternalKey;
            deleteCusImageInput.NavigationKey = NavigationKey;
            deleteCusImageInput.MasterCustomerId = MasterCustomerId;
            deleteCusImageInput.SubCustomerId = SubCustomerId;
            deleteCusImageInput.AddedOrModifiedBy = AddedOrModifiedBy;
            return deleteCusImageInput;
        }
        #endregion
            #region Primitive Properties
        
        /// <summary>
        /// InternalKey is the entity key, and the only property here whose setter passes false to
        /// SetValidValue. It rejects null, but only when replacing a non-null key.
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
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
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
        /// The attribute marks MasterCustomerId as not nullable, but its setter passes true. A null
        /// assigned after a non-null value is stored and reported.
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
        /// Int32 compared by value: setting the same number twice is skipped, and with no range
        /// check, negative numbers are stored as given.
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
                if (_SubCustomerId != value)
                {
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        private global::System.Int32 _SubCustomerId;
        partial void OnSubCustomerIdChanging(global::System.Int32 value);
        partial void OnSubCustomerIdChanged();
    
        /// <summary>
        /// Optional in both the attribute and the setter. The entity records whatever string is
        /// assigned and never fills this field itself.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String AddedOrModifiedBy
        {
            get
            {
                return _AddedOrModifiedBy;
            }
            set
            {
                if (_AddedOrModifiedBy != value)
                {
                    OnAddedOrModifiedByChanging(value);
                    ReportPropertyChanging("AddedOrModifiedBy");
                    _AddedOrModifiedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedOrModifiedBy");
                    OnAddedOrModifiedByChanged();
                }
            }
        }
        /// <summary>
        /// Only the setter writes this field after construction, so the hooks below see every
        /// change made through the property.
        /// </summary>
        private global::System.String _AddedOrModifiedBy;
        /// <summary>
        /// Partial void hooks with no body are dropped along with their calls, so they run only
        /// once someone implements them.
        /// </summary>
        partial void OnAddedOrModifiedByChanging(global::System.String value);
        partial void OnAddedOrModifiedByChanged();

        #endregion

    }
}
