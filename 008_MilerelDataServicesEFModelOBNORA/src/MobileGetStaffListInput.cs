/*
 * Defines an Entity Framework entity holding four strings, a non-nullable key and three that
 * accept null, with no related entities. The static factory passes each argument through its
 * setter. Each setter compares with the stored value, reports the change as starting, stores
 * through StructuralObject.SetValidValue and reports it as finished. Nothing checks OrgID against
 * OrgUnitID. The class attributes enable data contract and binary serialization.
 */
using System;
using System.Data.EntityClient;
using System.Data.Objects.DataClasses;
using System.Data.Objects;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContract (IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileGetStaffListInput")]
    public class MobileGetStaffListInput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileGetStaffListInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="OrgID">Initial value of the OrgID property.</param>
        /// <param name="OrgUnitID">Initial value of the OrgUnitID property.</param>
        public static MobileGetStaffListInput CreateMobileGetStaffListInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String OrgID, global::System.String OrgUnitID)
        {
            // All four parameters are strings, so unlike the other factories this one can leave
            // every property null. A null key passes only because the fresh field is already null
            // and the setter's compare fails.
            MobileGetStaffListInput mobileGetStaffListInput = new MobileGetStaffListInput();
            mobileGetStaffListInput.InternalKey = InternalKey;
            mobileGetStaffListInput.NavigationKey = NavigationKey;
            mobileGetStaffListInput.OrgID = OrgID;
            mobileGetStaffListInput.OrgUnitID = OrgUnitID;
            return mobileGetStaffListInput;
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
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // False makes SetValidValue throw ConstraintException when null replaces a
                    // non-null key, after ReportPropertyChanging has already run.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing field for the entity key; it starts null on a new object.
        /// </summary>
        private global::System.String _InternalKey;
    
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
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String OrgID
        {
            get
            {
                return _OrgID;
            }
            set
            {
                // String inequality compares contents, so assigning equal text raises no
                // notifications. Replacing an existing value with null is reported and accepted,
                // because the next call passes true.
                if (_OrgID != value)
                {
                    ReportPropertyChanging("OrgID");
                    _OrgID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrgID");
                }
            }
        }
        private global::System.String _OrgID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String OrgUnitID
        {
            get
            {
                return _OrgUnitID;
            }
            set
            {
                if (_OrgUnitID != value)
                {
                    ReportPropertyChanging("OrgUnitID");
                    // True allows null, so OrgUnitID can be set independently of OrgID, including
                    // left null while OrgID has a value.
                    _OrgUnitID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrgUnitID");
                }
            }
        }
        private global::System.String _OrgUnitID;
        #endregion
    }
    
    #endregion
    
}
