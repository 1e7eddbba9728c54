/*
 * Represents one staff row as an Entity Framework entity object, holding a key, a navigation key,
 * an identifier and a name, plus one single-valued link to a MobileGetStaffListOutput. Each setter
 * reports its change to the tracker around the field write and calls optional hooks before and
 * after, while the link reads and writes through the relationship manager. CreateMobileStaff fills
 * a new, detached instance through those setters.
 */
using System;
using System.ComponentModel;
using System.Data.EntityClient;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileStaff")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class MobileStaff : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new MobileStaff object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="StaffId">Initial value of the StaffId property.</param>
        /// <param name="StaffName">Initial value of the StaffName property.</param>
        public static MobileStaff CreateMobileStaff(string InternalKey, string NavigationKey, string StaffId, string StaffName)
        {
            // The fields start null, and each setter skips a value equal to its field, so null
            // arguments leave those properties unset without firing hooks.
            MobileStaff mobileStaff = new MobileStaff();
            mobileStaff.InternalKey = InternalKey;
            mobileStaff.NavigationKey = NavigationKey;
            mobileStaff.StaffId = StaffId;
            mobileStaff.StaffName = StaffName;
            // Nothing here attaches the object to an ObjectContext; a caller must add it before it
            // can be saved.
            return mobileStaff;
        }

        #endregion
        #region Primitive Properties
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public string InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // String equality by text: assigning an equal key reports no change.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // false forbids null, so replacing a non-null key with null throws a
                    // ConstraintException and keeps the old key.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private string _InternalKey;
        partial void OnInternalKeyChanging(string value);
        partial void OnInternalKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string NavigationKey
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
                    // Nullable: null is accepted and stored.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private string _NavigationKey;
        partial void OnNavigationKeyChanging(string value);
        partial void OnNavigationKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string StaffId
        {
            get
            {
                return _StaffId;
            }
            set
            {
                if (_StaffId != value)
                {
                    OnStaffIdChanging(value);
                    ReportPropertyChanging("StaffId");
                    // StaffId is an ordinary nullable string, separate from the InternalKey entity
                    // key; nothing here ties the two together.
                    _StaffId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("StaffId");
                    OnStaffIdChanged();
                }
            }
        }
        private string _StaffId;
        partial void OnStaffIdChanging(string value);
        partial void OnStaffIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string StaffName
        {
            get
            {
                return _StaffName;
            }
            set
            {
                if (_StaffName != value)
                {
                    OnStaffNameChanging(value);
                    ReportPropertyChanging("StaffName");
                    // Stored after the pending change has been reported, so the tracker still sees
                    // the old name as the original value.
                    _StaffName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("StaffName");
                    OnStaffNameChanged();
                }
            }
        }
        private string _StaffName;
        partial void OnStaffNameChanging(string value);
        partial void OnStaffNameChanged();

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetStaffListOutputStaffListToMobileStaff", "MobileGetStaffListOutput")]
        [DataMemberAttribute()]
        public MobileGetStaffListOutput StaffList
        {
            get
            {
                // Yields the single MobileGetStaffListOutput on the other end of this
                // relationship, or null when none is held.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetStaffListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetStaffListOutputStaffListToMobileStaff", "MobileGetStaffListOutput").Value;
            }
            // Assigning null removes the link; assigning another output object replaces the
            // current one.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetStaffListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetStaffListOutputStaffListToMobileStaff", "MobileGetStaffListOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<MobileGetStaffListOutput> StaffListReference
        {
            get
            {
                // Returns the reference object itself, for example to call Load or read its
                // EntityKey.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetStaffListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetStaffListOutputStaffListToMobileStaff", "MobileGetStaffListOutput");
            }
            set
            {
                // A null assignment is ignored. A non-null reference built elsewhere, such as by a
                // deserializer, is wired to this entity.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileGetStaffListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetStaffListOutputStaffListToMobileStaff", "MobileGetStaffListOutput", value);
                }
            }
        }

        #endregion
    }
}
