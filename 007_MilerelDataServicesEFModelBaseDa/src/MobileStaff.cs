/*
 * Defines the Entity Framework entity for a staff member: four string scalars and one reference to
 * a MobileGetStaffListOutput. The factory sets every scalar through its setter so that change
 * reporting and null checks apply from the start. InternalKey is the non-nullable entity key. The
 * navigation property reads and writes its related entity through the inherited
 * RelationshipManager under a fixed association name.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    using System;
    using System.ComponentModel;
    using System.Data.Objects.DataClasses;
    using System.Data.EntityClient;
    using System.Runtime.Serialization;
    using System.Windows;
    using System.Xml.Serialization;
    using Milerel.DataServices.Common.Interfaces;

    #region Entity Collections
        #endregion
    #region Entities

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [Serializable()]
        [DataContractAttribute(IsReference=true)]
        [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileStaff")]
        public class MobileStaff : BusinessEntity
        {
            /// <summary>
            /// Create a new MobileStaff object.
            /// </summary>
            /// <param name="InternalKey">Initial value of the InternalKey property.</param>
            /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
            /// <param name="StaffId">Initial value of the StaffId property.</param>
            /// <param name="StaffName">Initial value of the StaffName property.</param>
            public static MobileStaff CreateMobileStaff(global::System.String InternalKey, global::System.String NavigationKey, global::System.String StaffId, global::System.String StaffName)
            {
                // Unlike the other factories, there is no integer argument; all four values are
                // strings assigned through their setters, and a null InternalKey throws before
                // StaffId or StaffName are set.
                MobileStaff mobileStaff = new MobileStaff();
                mobileStaff.InternalKey = InternalKey;
                mobileStaff.NavigationKey = NavigationKey;
                mobileStaff.StaffId = StaffId;
                mobileStaff.StaffName = StaffName;
                return mobileStaff;
            }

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
                    // An equal string, compared by value, skips both notifications, so the entity
                    // is not marked modified.
                    if (_InternalKey != value)
                    {
                        this.ReportPropertyChanging("InternalKey");
                        // SetValidValue with isNullable false throws a ConstraintException on
                        // null, matching the key mapping.
                        _InternalKey = StructuralObject.SetValidValue(value, false);
                        this.ReportPropertyChanged("InternalKey");
                    }
                }
            }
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
                        this.ReportPropertyChanging("NavigationKey");
                        _NavigationKey = StructuralObject.SetValidValue(value, true);
                        this.ReportPropertyChanged("NavigationKey");
                    }
                }
            }
            private global::System.String _NavigationKey;
                    
        

            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            [DataMemberAttribute()]
            public global::System.String StaffId
            {
                get
                {
                    return _StaffId;
                }
                set
                {
                    if (_StaffId != value)
                    {
                        this.ReportPropertyChanging("StaffId");
                        // StaffId is an ordinary nullable string, not the entity key. Identity for
                        // tracking comes only from InternalKey, so two staff entities may share a
                        // StaffId.
                        _StaffId = StructuralObject.SetValidValue(value, true);
                        this.ReportPropertyChanged("StaffId");
                    }
                }
            }
            private global::System.String _StaffId;
                    
        

            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            [DataMemberAttribute()]
            public global::System.String StaffName
            {
                get
                {
                    return _StaffName;
                }
                set
                {
                    if (_StaffName != value)
                    {
                        this.ReportPropertyChanging("StaffName");
                        // Stored as given, with null allowed.
                        _StaffName = StructuralObject.SetValidValue(value, true);
                        this.ReportPropertyChanged("StaffName");
                    }
                }
            }
            private global::System.String _StaffName;
            #endregion

            #region Navigation Properties
        

            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [XmlIgnore()]
            [SoapIgnore()]
            [DataMemberAttribute()]
            [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetStaffListOutputStaffListToMobileStaff", "MobileGetStaffListOutput")]
            public MobileGetStaffListOutput StaffList
            {
                get
                {
                    // Returns the Value of the MobileGetStaffListOutput end of
                    // MobileGetStaffListOutputStaffListToMobileStaff, or null when nothing is
                    // related or loaded. The association name must match the attribute and model
                    // metadata exactly.
                    return ((IEntityWithRelationships)this).RelationshipManager.
                            GetRelatedReference<MobileGetStaffListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetStaffListOutputStaffListToMobileStaff", "MobileGetStaffListOutput").Value;
                }
                // Assigning an entity creates or replaces the relationship, and null removes it.
                set
                {
                    ((IEntityWithRelationships)this).RelationshipManager.
                            GetRelatedReference<MobileGetStaffListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetStaffListOutputStaffListToMobileStaff", "MobileGetStaffListOutput").Value = value;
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
                    return ((IEntityWithRelationships)this).RelationshipManager
                            .GetRelatedReference<MobileGetStaffListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetStaffListOutputStaffListToMobileStaff", "MobileGetStaffListOutput");
                }
                set
                {
                    // Null is ignored. A non-null EntityReference is installed through
                    // InitializeRelatedReference, as used when a serialized staff entity is
                    // rebuilt with its relationship.
                    if ((value != null))
                    {
                        ((IEntityWithRelationships)this).RelationshipManager
                            .InitializeRelatedReference<MobileGetStaffListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetStaffListOutputStaffListToMobileStaff", "MobileGetStaffListOutput", value);
                    }
                }
            }
            #endregion

    }

        #endregion

    
}
