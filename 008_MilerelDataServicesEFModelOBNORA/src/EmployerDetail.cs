/*
 * Records one employer entry as an entity. It holds a key, a navigation key, a master customer id,
 * a nullable sub-customer id, an employer name and nullable begin and end dates, and links to the
 * ShoppingCartOrderSummaryOutput it belongs to. Scalar setters skip equal values and otherwise
 * store the validated value between the inherited changing and changed notifications. The link is
 * kept by the relationship manager under
 * ShoppingCartOrderSummaryOutputEmployerListToEmployerDetail. EmployerList reads and writes the
 * related summary itself, and EmployerListReference exposes the EntityReference that holds it.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.ComponentModel;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="EmployerDetail")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class EmployerDetail : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new EmployerDetail object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="EmployerName">Initial value of the EmployerName property.</param>
        /// <param name="BeginDate">Initial value of the BeginDate property.</param>
        /// <param name="EndDate">Initial value of the EndDate property.</param>
        public static EmployerDetail CreateEmployerDetail(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String EmployerName, global::System.DateTime BeginDate, global::System.DateTime EndDate)
        {
            // SubCustomerId, BeginDate and EndDate are non-nullable parameters that widen to their
            // nullable properties. An entry built here therefore has all three set, and passing 0
            // for SubCustomerId stores 0, not null.
            EmployerDetail employerDetail = new EmployerDetail();
            employerDetail.InternalKey = InternalKey;
            employerDetail.NavigationKey = NavigationKey;
            employerDetail.MasterCustomerId = MasterCustomerId;
            employerDetail.SubCustomerId = SubCustomerId;
            employerDetail.EmployerName = EmployerName;
            employerDetail.BeginDate = BeginDate;
            employerDetail.EndDate = EndDate;
            return employerDetail;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
                    // A null key makes StructuralObject.SetValidValue throw, so the entity keeps
                    // its earlier key.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    // NavigationKey accepts null.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("MasterCustomerId");
                    // MasterCustomerId is a string and SubCustomerId an int?; they are independent
                    // properties, and no consistency between them is checked here.
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        private global::System.String _MasterCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // The comparison is lifted: null against 0 is a change, so clearing or first
                // setting the sub-customer id always notifies.
                if (_SubCustomerId != value)
                {
                    ReportPropertyChanging("SubCustomerId");
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _SubCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("EmployerName");
                    // EmployerName accepts any string or null, with no trimming or length check.
                    _EmployerName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EmployerName");
                }
            }
        }
        private global::System.String _EmployerName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.DateTime> BeginDate
        {
            get
            {
                return _BeginDate;
            }
            set
            {
                // DateTime equality compares ticks and ignores Kind. Assigning the same instant
                // with a different Kind therefore counts as no change, and the stored Kind is
                // kept.
                if (_BeginDate != value)
                {
                    ReportPropertyChanging("BeginDate");
                    // BeginDate is stored without reference to EndDate; nothing in this class
                    // compares the two dates.
                    _BeginDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BeginDate");
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _BeginDate;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.DateTime> EndDate
        {
            get
            {
                return _EndDate;
            }
            set
            {
                if (_EndDate != value)
                {
                    ReportPropertyChanging("EndDate");
                    // EndDate is set independently, so an end earlier than the begin date, or an
                    // end with no begin, is stored as given.
                    _EndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EndDate");
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _EndDate;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore()]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ShoppingCartOrderSummaryOutputEmployerListToEmployerDetail", "ShoppingCartOrderSummaryOutput")]
        public ShoppingCartOrderSummaryOutput EmployerList
        {
            get
            {
                // Returns the owning ShoppingCartOrderSummaryOutput, or null when none is linked.
                // XML and SOAP serialization skip this back link, while DataContract serialization
                // keeps it, relying on IsReference=true to write the shared summary once.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderSummaryOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderSummaryOutputEmployerListToEmployerDetail", "ShoppingCartOrderSummaryOutput").Value;
            }
            // Assigning sets the related end's Value, which links this entry to the given summary.
            // Assigning null removes the link.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderSummaryOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderSummaryOutputEmployerListToEmployerDetail", "ShoppingCartOrderSummaryOutput").Value = value;
            }
        }
        /// <summary>
        /// There are no comments for Property EmployerList in the schema.
        /// </summary>
        [DataMemberAttribute()]
        [BrowsableAttribute(false)]
        public EntityReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderSummaryOutput> EmployerListReference
        {
            get
            {
                // Returns the EntityReference for the "ShoppingCartOrderSummaryOutput" role;
                // EmployerList reads and writes through this same related end.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderSummaryOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderSummaryOutputEmployerListToEmployerDetail", "ShoppingCartOrderSummaryOutput");
            }
            set
            {
                // Null is ignored, so this setter never removes the link; a non-null
                // EntityReference is installed for that role through InitializeRelatedReference.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderSummaryOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderSummaryOutputEmployerListToEmployerDetail", "ShoppingCartOrderSummaryOutput", value);
                }
            }
        }

        #endregion

    }
    
    #endregion
}
