/*
 * Defines an Entity Framework entity holding the result of a staff-list request: a required string
 * key, an optional second key, an optional success flag and a related collection of MobileStaff
 * items. The static factory fills each value through the property setters, so the
 * compare-then-notify logic and nullability checks run for the starting values too. StaffList goes
 * through the relationship manager, and is written to XML as a StaffList element of MobileStaff
 * items.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Contexts
    
    using System;
    using System.Data.EntityClient;
    using System.Data.Objects;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    using Milerel.DataServices.Common.Interfaces;

    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileGetStaffListOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class MobileGetStaffListOutput : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new MobileGetStaffListOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static MobileGetStaffListOutput CreateMobileGetStaffListOutput(String InternalKey, String NavigationKey, Boolean operationResult)
        {
            // On the new object every backing field starts null, so a null string argument equals
            // the current value and is stored without running validation.
            MobileGetStaffListOutput output = new MobileGetStaffListOutput();
            output.InternalKey = InternalKey;
            output.NavigationKey = NavigationKey;
            // The Boolean argument converts implicitly to Nullable<Boolean>, so an object from
            // this factory never starts with a null operationResult; passing false stores false.
            output.operationResult = operationResult;
            return output;
        }

        #endregion
        #region Primitive Properties
        #region InternalKey Field
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        private String _InternalKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // String inequality compares contents, so assigning an equal string, including
                // null onto null, skips the body and raises no change events.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // The false flag makes SetValidValue throw on null, so a key that already
                    // holds text cannot be cleared to null.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }

        #endregion
        #region NavigationKey Field
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        private String _NavigationKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public String NavigationKey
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
                    // The true flag lets null through, so NavigationKey can be cleared.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }

        #endregion
        #region operationResult Field
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        private Nullable<Boolean> _operationResult;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // Nullable comparison treats null and false as different, so moving from null to
                // false counts as a change.
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }

        #endregion

        #endregion
        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("StaffList"), XmlArrayItem(ElementName="MobileStaff", Type=typeof(MobileStaff))]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetStaffListOutputStaffListToMobileStaff", "MobileStaff")]
        public EntityCollection<MobileStaff> StaffList
        {
            get
            {
                // The collection is found by the fully qualified association name plus the target
                // role name, and the setter uses the same pair.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileStaff>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetStaffListOutputStaffListToMobileStaff", "MobileStaff");
            }
            set
            {
                // A null assignment is ignored and the current collection stays in place; a
                // non-null one is bound to this end of the association.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileStaff>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetStaffListOutputStaffListToMobileStaff", "MobileStaff", value);
                }
            }
        }

        #endregion
    }

    #endregion


    #endregion
}
