using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CustomerNominationItem")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class CustomerNominationItem : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new CustomerNominationItem object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="NominationId">Initial value of the NominationId property.</param>
        /// <param name="NomineeLastFirstName">Initial value of the NomineeLastFirstName property.</param>
        /// <param name="NominationSubmissionDate">Initial value of the NominationSubmissionDate property.</param>
        /// <param name="NominationStatusCode">Initial value of the NominationStatusCode property.</param>
        /// <param name="NominationStatusDescription">Initial value of the NominationStatusDescription property.</param>
        /// <param name="AwardName">Initial value of the AwardName property.</param>
        /// <param name="AwardNominationEndDate">Initial value of the AwardNominationEndDate property.</param>
        /// <param name="AwardDecisionDate">Initial value of the AwardDecisionDate property.</param>
        /// <param name="AwardDescription">Initial value of the AwardDescription property.</param>
        /// <param name="AwardNominationFee">Initial value of the AwardNominationFee property.</param>
        /// <param name="AwardProductId">Initial value of the AwardProductId property.</param>
        /// <param name="CurrencyCode">Initial value of the CurrencyCode property.</param>
        /// <param name="AwardId">Initial value of the AwardId property.</param>
        /// <param name="AwardDate">Initial value of the AwardDate property.</param>
        public static CustomerNominationItem CreateCustomerNominationItem(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 NominationId, global::System.String NomineeLastFirstName, global::System.DateTime NominationSubmissionDate, global::System.String NominationStatusCode, global::System.String NominationStatusDescription, global::System.String AwardName, global::System.DateTime AwardNominationEndDate, global::System.DateTime AwardDecisionDate, global::System.String AwardDescription, global::System.Decimal AwardNominationFee, global::System.Int64 AwardProductId, global::System.String CurrencyCode, global::System.Int64 AwardId, global::System.DateTime AwardDate)
        {
            CustomerNominationItem customerNominationItem = new CustomerNominationItem();
            customerNominationItem.InternalKey = InternalKey;
            customerNominationItem.NavigationKey = NavigationKey;
            customerNominationItem.NominationId = NominationId;
            customerNominationItem.NomineeLastFirstName = NomineeLastFirstName;
            customerNominationItem.NominationSubmissionDate = NominationSubmissionDate;
            customerNominationItem.NominationStatusCode = NominationStatusCode;
            customerNominationItem.NominationStatusDescription = NominationStatusDescription;
            customerNominationItem.AwardName = AwardName;
            customerNominationItem.AwardNominationEndDate = AwardNominationEndDate;
            customerNominationItem.AwardDecisionDate = AwardDecisionDate;
            customerNominationItem.AwardDescription = AwardDescription;
            customerNominationItem.AwardNominationFee = AwardNominationFee;
            customerNominationItem.AwardProductId = AwardProductId;
            customerNominationItem.CurrencyCode = CurrencyCode;
            customerNominationItem.AwardId = AwardId;
            customerNominationItem.AwardDate = AwardDate;
            return customerNominationItem;
        }
        #endregion
        #region Primitive Properties

    	private global::System.String _InternalKey;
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
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
    
        private global::System.String _NavigationKey;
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
    
        private Nullable<global::System.Int64> _NominationId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> NominationId
        {
            get
            {
                return _NominationId;
            }
            set
            {
                if (_NominationId != value)
                {
                    ReportPropertyChanging("NominationId");
                    _NominationId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NominationId");
                }
            }
        }
    
        private global::System.String _NomineeLastFirstName;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String NomineeLastFirstName
        {
            get
            {
                return _NomineeLastFirstName;
            }
            set
            {
                if (_NomineeLastFirstName != value)
                {
                    ReportPropertyChanging("NomineeLastFirstName");
                    _NomineeLastFirstName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NomineeLastFirstName");
                }
            }
        }
    
        private Nullable<global::System.DateTime> _NominationSubmissionDate;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> NominationSubmissionDate
        {
            get
            {
                return _NominationSubmissionDate;
            }
            set
            {
                if (_NominationSubmissionDate != value)
                {
                    ReportPropertyChanging("NominationSubmissionDate");
                    _NominationSubmissionDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NominationSubmissionDate");
                }
            }
        }
    
        private global::System.String _NominationStatusCode;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String NominationStatusCode
        {
            get
            {
                return _NominationStatusCode;
            }
            set
            {
                if (_NominationStatusCode != value)
                {
                    ReportPropertyChanging("NominationStatusCode");
                    _NominationStatusCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NominationStatusCode");
                }
            }
        }
    
        private global::System.String _NominationStatusDescription;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String NominationStatusDescription
        {
            get
            {
                return _NominationStatusDescription;
            }
            set
            {
                if (_NominationStatusDescription != value)
                {
                    ReportPropertyChanging("NominationStatusDescription");
                    _NominationStatusDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NominationStatusDescription");
                }
            }
        }
    
        private global::System.String _AwardName;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String AwardName
        {
            get
            {
                return _AwardName;
            }
            set
            {
                if (_AwardName != value)
                {
                    ReportPropertyChanging("AwardName");
                    _AwardName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AwardName");
                }
            }
        }
    
        private Nullable<global::System.DateTime> _AwardNominationEndDate;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> AwardNominationEndDate
        {
            get
            {
                return _AwardNominationEndDate;
            }
            set
            {
                if (_AwardNominationEndDate != value)
                {
                    ReportPropertyChanging("AwardNominationEndDate");
                    _AwardNominationEndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AwardNominationEndDate");
                }
            }
        }
    
        private Nullable<global::System.DateTime> _AwardDecisionDate;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> AwardDecisionDate
        {
            get
            {
                return _AwardDecisionDate;
            }
            set
            {
                if (_AwardDecisionDate != value)
                {
                    ReportPropertyChanging("AwardDecisionDate");
                    _AwardDecisionDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AwardDecisionDate");
                }
            }
        }
    
        private global::System.String _AwardDescription;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String AwardDescription
        {
            get
            {
                return _AwardDescription;
            }
            set
            {
                if (_AwardDescription != value)
                {
                    ReportPropertyChanging("AwardDescription");
                    _AwardDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AwardDescription");
                }
            }
        }
    
        private Nullable<global::System.Decimal> _AwardNominationFee;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> AwardNominationFee
        {
            get
            {
                return _AwardNominationFee;
            }
            set
            {
                if (_AwardNominationFee != value)
                {
                    ReportPropertyChanging("AwardNominationFee");
                    _AwardNominationFee = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AwardNominationFee");
                }
            }
        }
    
        private Nullable<global::System.Int64> _AwardProductId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> AwardProductId
        {
            get
            {
                return _AwardProductId;
            }
            set
            {
                if (_AwardProductId != value)
                {
                    ReportPropertyChanging("AwardProductId");
                    _AwardProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AwardProductId");
                }
            }
        }
    
        private global::System.String _CurrencyCode;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CurrencyCode
        {
            get
            {
                return _CurrencyCode;
            }
            set
            {
                if (_CurrencyCode != value)
                {
                    ReportPropertyChanging("CurrencyCode");
                    _CurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCode");
                }
            }
        }
    
        private Nullable<global::System.Int64> _AwardId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> AwardId
        {
            get
            {
                return _AwardId;
            }
            set
            {
                if (_AwardId != value)
                {
                    ReportPropertyChanging("AwardId");
                    _AwardId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AwardId");
                }
            }
        }
    
        private Nullable<global::System.DateTime> _AwardDate;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> AwardDate
        {
            get
            {
                return _AwardDate;
            }
            set
            {
                if (_AwardDate != value)
                {
                    ReportPropertyChanging("AwardDate");
                    _AwardDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AwardDate");
                }
            }
        }

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetCustomerNominationsOutputNominationItemsToCustomerNominationItem", "GetCustomerNominationsOutput")]
        public GetCustomerNominationsOutput NominationItems
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetCustomerNominationsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetCustomerNominationsOutputNominationItemsToCustomerNominationItem", "GetCustomerNominationsOutput").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetCustomerNominationsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetCustomerNominationsOutputNominationItemsToCustomerNominationItem", "GetCustomerNominationsOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<GetCustomerNominationsOutput> NominationItemsReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetCustomerNominationsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetCustomerNominationsOutputNominationItemsToCustomerNominationItem", "GetCustomerNominationsOutput");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetCustomerNominationsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetCustomerNominationsOutputNominationItemsToCustomerNominationItem", "GetCustomerNominationsOutput", value);
                }
            }
        }

        #endregion

    }

    #endregion

    #region ComplexTypes
    #endregion
}
