/*
 * Stores six scalar values as an Entity Framework entity that can be serialized as a data
 * contract, keyed on the string InternalKey. The static factory builds an instance by assigning
 * each argument through the public setters, so construction passes through the same hooks, change
 * reports and null checks as any later assignment. Every setter follows one sequence: it returns
 * early when the value is unchanged, then calls the partial Changing hook, reports the pending
 * change to the base class, validates and stores the value, reports completion and finally calls
 * the partial Changed hook. No relationships to other entities are declared.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    using Milerel.DataServices.Common.Interfaces;
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    
    [Serializable()]
    [DataContract(IsReference=true)]
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileDeleteCommunicationInput")]
    public partial class MobileDeleteCommunicationInput : BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new MobileDeleteCommunicationInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerID">Initial value of the MasterCustomerID property.</param>
        /// <param name="SubCustomerID">Initial value of the SubCustomerID property.</param>
        /// <param name="CommunicationId">Initial value of the CommunicationId property.</param>
        /// <param name="AddedOrModifiedBy">Initial value of the AddedOrModifiedBy property.</param>
        public static MobileDeleteCommunicationInput CreateMobileDeleteCommunicationInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerID, global::System.Int32 SubCustomerID, global::System.String CommunicationId, global::System.String AddedOrModifiedBy)
        {
            // The setters, not the fields, are assigned so that each value is validated and its
            // change reported. A null InternalKey passed here leaves the key null without an
            // error, because the new object's field is already null and the setter's inequality
            // check skips validation.
            MobileDeleteCommunicationInput mobileDeleteCommunicationInput = new MobileDeleteCommunicationInput();
            mobileDeleteCommunicationInput.InternalKey = InternalKey;
            mobileDeleteCommunicationInput.NavigationKey = NavigationKey;
            mobileDeleteCommunicationInput.MasterCustomerID = MasterCustomerID;
            // The parameter is a plain Int32 but the property is nullable, so an instance built
            // here always starts with a SubCustomerID value; null can only be set afterwards
            // through the property.
            mobileDeleteCommunicationInput.SubCustomerID = SubCustomerID;
            mobileDeleteCommunicationInput.CommunicationId = CommunicationId;
            mobileDeleteCommunicationInput.AddedOrModifiedBy = AddedOrModifiedBy;
            return mobileDeleteCommunicationInput;
        }
        #endregion
        #region Primitive Properties
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // String inequality compares contents ordinally, so assigning an equal string, for
                // example "A1" over "A1", raises no hooks or change notifications and leaves the
                // object unmarked.
                if (_InternalKey != value)
                {
                    // The Changing hook runs before the base class is told and before the field
                    // changes, so a partial implementation still sees the old value in the field
                    // and the proposed one in the argument.
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // Passing false to SetValidValue marks the value as non-nullable, so assigning
                    // null to an already set key throws a ConstraintException, and the
                    // notifications and Changed hook that follow never run.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for the entity key; it is null until the setter or factory assigns a
        /// value.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// If no other part of this partial class supplies a body, these hook calls do nothing; a
        /// body added elsewhere runs on every real change.
        /// </summary>
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    // Unlike the key, this and the other string columns pass true to
                    // SetValidValue, so null is accepted and stored.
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
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String MasterCustomerID
        {
            get
            {
                return _MasterCustomerID;
            }
            set
            {
                if (_MasterCustomerID != value)
                {
                    OnMasterCustomerIDChanging(value);
                    ReportPropertyChanging("MasterCustomerID");
                    _MasterCustomerID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerID");
                    OnMasterCustomerIDChanged();
                }
            }
        }
        private global::System.String _MasterCustomerID;
        partial void OnMasterCustomerIDChanging(global::System.String value);
        partial void OnMasterCustomerIDChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Int32> SubCustomerID
        {
            get
            {
                return _SubCustomerID;
            }
            set
            {
                // The lifted comparison treats null and a number as different and two nulls as
                // equal, so changing 5 to null raises notifications but setting null over null
                // does not.
                if (_SubCustomerID != value)
                {
                    OnSubCustomerIDChanging(value);
                    ReportPropertyChanging("SubCustomerID");
                    // The nullable overload of SetValidValue accepts both null and any Int32 value
                    // and stores it as given.
                    _SubCustomerID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerID");
                    OnSubCustomerIDChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _SubCustomerID;
        partial void OnSubCustomerIDChanging(Nullable<global::System.Int32> value);
        partial void OnSubCustomerIDChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String CommunicationId
        {
            get
            {
                return _CommunicationId;
            }
            set
            {
                if (_CommunicationId != value)
                {
                    OnCommunicationIdChanging(value);
                    ReportPropertyChanging("CommunicationId");
                    // Null is accepted here as well; an empty string is also stored unchanged,
                    // because SetValidValue only checks for null.
                    _CommunicationId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CommunicationId");
                    OnCommunicationIdChanged();
                }
            }
        }
        private global::System.String _CommunicationId;
        partial void OnCommunicationIdChanging(global::System.String value);
        partial void OnCommunicationIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    // The completion report comes after the field is written, so any handler
                    // reacting to it reads the new value.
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
