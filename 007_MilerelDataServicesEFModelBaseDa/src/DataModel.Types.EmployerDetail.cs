/*
 * Represents one employer entry as an Entity Framework entity keyed by InternalKey. It holds a
 * master customer id string, a nullable sub-customer number, an optional employer name, and begin
 * and end dates. Scalar setters report to the change tracker only when the value differs, and the
 * factory routes every argument through them. Each EmployerDetail can point at one owning
 * ShoppingCartOrderSummaryOutput, exposed both as that owner object and as its EntityReference.
 * IsReference=true on the data contract makes DataContractSerializer keep object identity, so a
 * detail and its owner can refer to each other in serialized output.
 */
using System;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="EmployerDetail")]
    [global::System.Serializable()]
    public class EmployerDetail : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new EmployerDetail object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="masterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="subCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="employerName">Initial value of the EmployerName property.</param>
        /// <param name="beginDate">Initial value of the BeginDate property.</param>
        /// <param name="endDate">Initial value of the EndDate property.</param>

        public static EmployerDetail CreateEmployerDetail(global::System.String internalKey, global::System.String navigationKey, global::System.String masterCustomerId, global::System.Int32 subCustomerId, global::System.String employerName, global::System.DateTime beginDate, global::System.DateTime endDate)
        {
            // The factory's parameters are plain Int32 and DateTime, so every object it returns
            // has SubCustomerId, BeginDate and EndDate filled; to leave one empty, use new and set
            // the properties directly.
            EmployerDetail employerDetail = new EmployerDetail();
            employerDetail.InternalKey = internalKey;
            employerDetail.NavigationKey = navigationKey;
            employerDetail.MasterCustomerId = masterCustomerId;
            employerDetail.SubCustomerId = subCustomerId;
            employerDetail.EmployerName = employerName;
            // Neither date setter looks at the other, so an EndDate earlier than BeginDate is
            // stored as given.
            employerDetail.BeginDate = beginDate;
            employerDetail.EndDate = endDate;
            return employerDetail;
        }
        #endregion
        #region Primitive Properties

        /// <summary>
        /// EF tracks the object by this key, so it must be unique among EmployerDetail entities in
        /// one context and set before the object is attached.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // Null against null counts as equal, so the factory's null key on a fresh object
                // never reaches SetValidValue; only replacing a non-null key with null throws.
                if (_InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                // MasterCustomerId is an ordinary nullable string, not part of the key, so several
                // details may share it; only InternalKey identifies the entity.
                if (_MasterCustomerId != value)
                {
                    this.ReportPropertyChanging("MasterCustomerId");
                    _MasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        private global::System.String _MasterCustomerId;
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int32> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // Nullable<Int32> comparison: changing 0 to null is a difference and fires both
                // notifications, while null to null fires none.
                if (_SubCustomerId != value)
                {
                    this.ReportPropertyChanging("SubCustomerId");
                    // SetValidValue for a nullable value type returns its argument, so no range is
                    // enforced on the number.
                    _SubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        private Nullable<global::System.Int32> _SubCustomerId;
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String EmployerName
        {
            get
            {
                return _EmployerName;
            }
            set
            {
                if (_EmployerName != value)
                {
                    this.ReportPropertyChanging("EmployerName");
                    _EmployerName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("EmployerName");
                }
            }
        }
        private global::System.String _EmployerName;
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.DateTime> BeginDate
        {
            get
            {
                return _BeginDate;
            }
            set
            {
                // DateTime equality looks only at ticks, so assigning the same moment with a
                // different DateTimeKind counts as unchanged and the old Kind stays stored.
                if (_BeginDate != value)
                {
                    this.ReportPropertyChanging("BeginDate");
                    _BeginDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("BeginDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _BeginDate;
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.DateTime> EndDate
        {
            get
            {
                return _EndDate;
            }
            set
            {
                if (_EndDate != value)
                {
                    this.ReportPropertyChanging("EndDate");
                    _EndDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("EndDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _EndDate;

        #endregion
        #region Navigation Properties
    

        /// <summary>
        /// XmlIgnore and SoapIgnore keep XML and SOAP serialization from following this link back
        /// to the owning summary, while DataMember still includes it for DataContractSerializer.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.SoapIgnore()]
        [global::System.Xml.Serialization.XmlIgnore()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ShoppingCartOrderSummaryOutputEmployerListToEmployerDetail", "ShoppingCartOrderSummaryOutput")]
        public global::Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderSummaryOutput EmployerList
        {
            get
            {
                // Reads the related end's Value, which is null when no owner is related or the
                // reference has not been loaded.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderSummaryOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderSummaryOutputEmployerListToEmployerDetail", "ShoppingCartOrderSummaryOutput").Value;
            }
            // Assigning a summary relates this detail to it, replacing any previous owner, and
            // assigning null removes the relationship.
            set
            {
               ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderSummaryOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderSummaryOutputEmployerListToEmployerDetail", "ShoppingCartOrderSummaryOutput").Value = value;
            }
        }
                /// <summary>
                /// Exposes the EntityReference itself, for loading or inspecting the link without
                /// reading the owner; Browsable(false) hides it from property grids.
                /// </summary>
                [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.BrowsableAttribute(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<global::Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderSummaryOutput> EmployerListReference
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderSummaryOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderSummaryOutputEmployerListToEmployerDetail", "ShoppingCartOrderSummaryOutput");
            }
            set
            {
                // A null argument is ignored, so this setter cannot clear the link; a non-null
                // reference goes to InitializeRelatedReference, which attaches it whole.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderSummaryOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderSummaryOutputEmployerListToEmployerDetail", "ShoppingCartOrderSummaryOutput", value);
                }
            }
        }

        #endregion
    }

    #endregion
    
}
