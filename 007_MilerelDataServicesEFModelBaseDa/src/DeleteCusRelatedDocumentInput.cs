/*
 * Holds the arguments of a delete request for a CusRelatedDocument record as an Entity Framework
 * entity keyed by InternalKey: a MasterCustomerId/SubCustomerId pair, the CusRelatedDocumentId and
 * an AddedOrModifiedBy value. The static factory assigns every property through its public setter.
 * Each setter follows the same sequence: compare with the stored value, run the Changing hook,
 * report the change, validate and store, report again, then run the Changed hook. The partial hook
 * methods are left for another part of this partial class to implement, and a hook with no body
 * anywhere does nothing.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="DeleteCusRelatedDocumentInput")]
    [DataContractAttribute(IsReference=true)]
    [Serializable()]
    public partial class DeleteCusRelatedDocumentInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new DeleteCusRelatedDocumentInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="CusRelatedDocumentId">Initial value of the CusRelatedDocumentId property.</param>
        /// <param name="AddedOrModifiedBy">Initial value of the AddedOrModifiedBy property.</param>
        public static DeleteCusRelatedDocumentInput CreateDeleteCusRelatedDocumentInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.Int64 CusRelatedDocumentId, global::System.String AddedOrModifiedBy)
        {
            // The new instance starts with null strings and zero numbers, so any setter below
            // whose argument equals that default does nothing; for example, SubCustomerId 0 or a
            // null NavigationKey raises no reports and runs no hooks.
            DeleteCusRelatedDocumentInput deleteCusRelatedDocumentInput = new DeleteCusRelatedDocumentInput();
            // Passing null InternalKey here leaves the key null without an exception, because the
            // setter's inequality guard sees null equal to the still-null field and never reaches
            // the non-nullable check.
            deleteCusRelatedDocumentInput.InternalKey = InternalKey;
            deleteCusRelatedDocumentInput.NavigationKey = NavigationKey;
            deleteCusRelatedDocumentInput.MasterCustomerId = MasterCustomerId;
            deleteCusRelatedDocumentInput.SubCustomerId = SubCustomerId;
            deleteCusRelatedDocumentInput.CusRelatedDocumentId = CusRelatedDocumentId;
            deleteCusRelatedDocumentInput.AddedOrModifiedBy = AddedOrModifiedBy;
            return deleteCusRelatedDocumentInput;
        }
        #endregion
        #region Primitive Properties
        /// <summary>
        /// InternalKey is this entity's key in the model and is declared non-nullable; the
        /// DataMember attribute includes it in data-contract serialization.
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
                // String inequality compares contents, so assigning an equal string is a complete
                // no-op: no hooks, no reports, no store.
                if (_InternalKey != value)
                {
                    // The Changing hook receives the incoming value before anything is reported or
                    // stored, so a throwing implementation leaves the old value in place.
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // With the nullable flag false, SetValidValue throws a ConstraintException for
                    // null, so replacing a non-null key with null fails and the field keeps its
                    // previous value.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // The Changed report and hook run only after the field holds the new value, so
                    // anything they trigger reads the updated property.
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Backing field; code that writes it directly skips the guard, the hooks and both reports.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// A partial method that no other part of the class implements is removed together with its
        /// calls, so these hooks cost nothing unless a body is supplied elsewhere.
        /// </summary>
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
                    // The true flag lets null through SetValidValue, matching the nullable model
                    // attribute.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();
    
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
                    // SetValidValue is called with true here, so a null MasterCustomerId is stored
                    // without an exception, unlike InternalKey.
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                    OnMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _MasterCustomerId;
        partial void OnMasterCustomerIdChanging(global::System.String value);
        partial void OnMasterCustomerIdChanged();
    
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
                    // The value-type overload has no null case; any Int32, including 0 and
                    // negatives, is stored as given.
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        private global::System.Int32 _SubCustomerId;
        partial void OnSubCustomerIdChanging(global::System.Int32 value);
        partial void OnSubCustomerIdChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int64 CusRelatedDocumentId
        {
            get
            {
                return _CusRelatedDocumentId;
            }
            set
            {
                if (_CusRelatedDocumentId != value)
                {
                    OnCusRelatedDocumentIdChanging(value);
                    ReportPropertyChanging("CusRelatedDocumentId");
                    // The document id is an Int64; as with SubCustomerId, the default 0 means the
                    // factory's call with 0 does nothing.
                    _CusRelatedDocumentId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CusRelatedDocumentId");
                    OnCusRelatedDocumentIdChanged();
                }
            }
        }
        private global::System.Int64 _CusRelatedDocumentId;
        partial void OnCusRelatedDocumentIdChanging(global::System.Int64 value);
        partial void OnCusRelatedDocumentIdChanged();
    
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
                    // AddedOrModifiedBy accepts null, the same as NavigationKey.
                    _AddedOrModifiedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedOrModifiedBy");
                    OnAddedOrModifiedByChanged();
                }
            }
        }
        private global::System.String _AddedOrModifiedBy;
        partial void OnAddedOrModifiedByChanging(global::System.String value);
        partial void OnAddedOrModifiedByChanged();

        #endregion

    }
}
