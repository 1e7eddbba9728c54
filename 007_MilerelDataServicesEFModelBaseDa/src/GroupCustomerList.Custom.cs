/*
 * Defines an Entity Framework entity that holds a ShipMasterCustomerId string and a nullable Int32
 * ShipSubCustomerId. It also carries a non-null string key and an optional NavigationKey, and
 * links each instance to one GetGroupPurchaseSummaryInput through CustomerList. A static factory
 * sets all four scalars in one call. Every scalar setter returns early on an unchanged value, and
 * otherwise runs the Changing hook, the changing notification, validation and storage, the changed
 * notification and the Changed hook, in that order. CustomerList and CustomerListReference both
 * read one relationship from the RelationshipManager, so the parent is kept there and not in a
 * field.
 */
using Milerel.DataServices.Common.Interfaces;
using System;
using System.ComponentModel;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Diagnostics.CodeAnalysis;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GroupCustomerList")]
    [SerializableAttribute()]
    [DataContractAttribute(IsReference=true)]
    public partial class GroupCustomerList : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GroupCustomerList object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ShipMasterCustomerId">Initial value of the ShipMasterCustomerId property.</param>
        /// <param name="ShipSubCustomerId">Initial value of the ShipSubCustomerId property.</param>
        public static GroupCustomerList CreateGroupCustomerList(global::System.String InternalKey, global::System.String NavigationKey, global::System.String ShipMasterCustomerId, global::System.Int32 ShipSubCustomerId)
        {
            // Fields start at their defaults, so each assignment raises notifications only when
            // its value differs from null.
            GroupCustomerList groupCustomerList = new GroupCustomerList();
            groupCustomerList.InternalKey = InternalKey;
            groupCustomerList.NavigationKey = NavigationKey;
            groupCustomerList.ShipMasterCustomerId = ShipMasterCustomerId;
            // The Int32 argument becomes a non-null Nullable<int>, so the factory always stores a
            // sub id. A 0 is stored as 0, not as absent, and only the property setter can make
            // ShipSubCustomerId null.
            groupCustomerList.ShipSubCustomerId = ShipSubCustomerId;
            return groupCustomerList;
        }
        #endregion
        #region SimpleProperties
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
                // Unchanged keys skip everything. A null key on a new object equals the null
                // field, so the null check below is never reached in that case.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue throw on null. Once the key holds a value,
                    // it cannot be cleared through this setter.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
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
                    // Passing true allows null. ShipMasterCustomerId uses the same pattern, so
                    // both optional strings can be cleared.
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
        public global::System.String ShipMasterCustomerId
        {
            get
            {
                return _ShipMasterCustomerId;
            }
            set
            {
                if (_ShipMasterCustomerId != value)
                {
                    OnShipMasterCustomerIdChanging(value);
                    ReportPropertyChanging("ShipMasterCustomerId");
                    _ShipMasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipMasterCustomerId");
                    OnShipMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _ShipMasterCustomerId;
        partial void OnShipMasterCustomerIdChanging(global::System.String value);
        partial void OnShipMasterCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> ShipSubCustomerId
        {
            get
            {
                return _ShipSubCustomerId;
            }
            set
            {
                // The lifted != treats null against null as equal. For example, stored 5 with
                // value 5 returns early, while stored null with value 0 proceeds and raises
                // notifications.
                if (_ShipSubCustomerId != value)
                {
                    OnShipSubCustomerIdChanging(value);
                    ReportPropertyChanging("ShipSubCustomerId");
                    // The Nullable overload has no null check, consistent with IsNullable=true on
                    // the attribute.
                    _ShipSubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShipSubCustomerId");
                    OnShipSubCustomerIdChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _ShipSubCustomerId;
        partial void OnShipSubCustomerIdChanging(Nullable<global::System.Int32> value);
        partial void OnShipSubCustomerIdChanged();
        #endregion
    
        #region NavigationProperties
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetGroupPurchaseSummaryInputCustomerListToGroupCustomerList", "GetGroupPurchaseSummaryInput")]
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        public GetGroupPurchaseSummaryInput CustomerList
        {
            // Returns the Value of the reference end of the relationship named in the attribute
            // above. It is null when no parent is linked, and the relationship and role strings
            // must match that attribute exactly.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetGroupPurchaseSummaryInput>("Milerel.DataServices.EF.Model.Base.DataModel.GetGroupPurchaseSummaryInputCustomerListToGroupCustomerList", "GetGroupPurchaseSummaryInput").Value;
            }
            // Setting a parent, or null, updates the relationship, and the relationship manager
            // keeps the opposite end consistent. XmlIgnore keeps XML serialization from following
            // this link back to the parent.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetGroupPurchaseSummaryInput>("Milerel.DataServices.EF.Model.Base.DataModel.GetGroupPurchaseSummaryInputCustomerListToGroupCustomerList", "GetGroupPurchaseSummaryInput").Value = value;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<GetGroupPurchaseSummaryInput> CustomerListReference
        {
            get
            {
                // Returns the EntityReference itself, which gives callers Load, IsLoaded and the
                // parent's EntityKey instead of only the parent object.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetGroupPurchaseSummaryInput>("Milerel.DataServices.EF.Model.Base.DataModel.GetGroupPurchaseSummaryInputCustomerListToGroupCustomerList", "GetGroupPurchaseSummaryInput");
            }
            set
            {
                // A null assignment is ignored and the existing reference stays. A non-null
                // reference is attached through InitializeRelatedReference, which is what
                // DataContract deserialization of this DataMember calls.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetGroupPurchaseSummaryInput>("Milerel.DataServices.EF.Model.Base.DataModel.GetGroupPurchaseSummaryInputCustomerListToGroupCustomerList", "GetGroupPurchaseSummaryInput", value);
                }
            }
        }
        #endregion
    }
}
