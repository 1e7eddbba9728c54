/*
 * Holds a keyed entity with four nullable strings and one nullable integer, with no links to other
 * entities. The static factory creates an empty object and assigns each argument through the
 * public setters. Construction therefore follows the same compare, notify, validate and store path
 * as any later edit. Only InternalKey is declared non-nullable in the model and validated with
 * isNullable false; every other string setter passes true, so those values may be null.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// [Serializable] allows runtime serialization of the fields, and IsReference=true keeps one
    /// copy per instance under DataContract serialization.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileGetCustomerPreferencesInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class MobileGetCustomerPreferencesInput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileGetCustomerPreferencesInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="OrgId">Initial value of the OrgId property.</param>
        /// <param name="OrgUnitId">Initial value of the OrgUnitId property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        public static MobileGetCustomerPreferencesInput CreateMobileGetCustomerPreferencesInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String OrgId, global::System.String OrgUnitId, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId)
        {
            // SubCustomerId is taken as a plain int, so a factory-built object never starts with a
            // null SubCustomerId. The string arguments may all be null, even InternalKey, because
            // the fresh key field is already null and its setter sees no change.
            MobileGetCustomerPreferencesInput mobileGetCustomerPreferencesInput = new MobileGetCustomerPreferencesInput();
            mobileGetCustomerPreferencesInput.InternalKey = InternalKey;
            mobileGetCustomerPreferencesInput.NavigationKey = NavigationKey;
            mobileGetCustomerPreferencesInput.OrgId = OrgId;
            mobileGetCustomerPreferencesInput.OrgUnitId = OrgUnitId;
            mobileGetCustomerPreferencesInput.MasterCustomerId = MasterCustomerId;
            mobileGetCustomerPreferencesInput.SubCustomerId = SubCustomerId;
            return mobileGetCustomerPreferencesInput;
        }
        #endregion
        #region Primitive Properties
    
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
                    // Notifications fire only when the value differs, and they bracket the write
                    // so the tracker can record the old key before it is replaced.
                    ReportPropertyChanging("InternalKey");
                    // With false, SetValidValue throws on null. That happens only when a non-null
                    // key is replaced with null, after the Changing notification was already
                    // raised.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// SubCustomerId's backing field is nullable, so a default-constructed object holds null
        /// there until a value is assigned.
        /// </summary>
        private global::System.String _InternalKey;
        private global::System.String _NavigationKey;
        private global::System.String _OrgId;
        private global::System.String _OrgUnitId;
        private global::System.String _MasterCustomerId;
        private Nullable<global::System.Int32> _SubCustomerId;
    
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
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
    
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
                    ReportPropertyChanging("OrgId");
                    // Passing true lets OrgId be cleared to null without an exception, unlike
                    // InternalKey.
                    _OrgId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrgId");
                }
            }
        }
    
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
                    ReportPropertyChanging("OrgUnitId");
                    _OrgUnitId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrgUnitId");
                }
            }
        }
    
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
                // Assigning an identical string, such as the same id twice, leaves both the field
                // and the tracker untouched, since != compares string contents.
                if (_MasterCustomerId != value)
                {
                    ReportPropertyChanging("MasterCustomerId");
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
    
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
                // Going from null to 0 counts as a change and raises both notifications, while 0
                // to 0 does not.
                if (_SubCustomerId != value)
                {
                    ReportPropertyChanging("SubCustomerId");
                    // The nullable overload of SetValidValue applies no check, so any int or null
                    // is stored as given.
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                }
            }
        }
    
        #endregion
    }
}
