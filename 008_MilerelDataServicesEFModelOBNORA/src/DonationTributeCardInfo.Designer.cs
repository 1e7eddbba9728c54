using System.Data.Objects.DataClasses;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="DonationTributeCardInfo")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public partial class DonationTributeCardInfo : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new DonationTributeCardInfo object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="OrderNumber">Initial value of the OrderNumber property.</param>
        /// <param name="OrderLineNumber">Initial value of the OrderLineNumber property.</param>
        /// <param name="TributeAcknowledgementToEmailAddress">Initial value of the TributeAcknowledgementToEmailAddress property.</param>
        /// <param name="TributeAcknowledgementToPrefixString">Initial value of the TributeAcknowledgementToPrefixString property.</param>
        /// <param name="TributeAcknowledgementToFirstName">Initial value of the TributeAcknowledgementToFirstName property.</param>
        /// <param name="TributeAcknowledgementToLastName">Initial value of the TributeAcknowledgementToLastName property.</param>
        /// <param name="TributeAcknowledgementToAddress1">Initial value of the TributeAcknowledgementToAddress1 property.</param>
        /// <param name="TributeAcknowledgementToAddress2">Initial value of the TributeAcknowledgementToAddress2 property.</param>
        /// <param name="TributeAcknowledgementToCity">Initial value of the TributeAcknowledgementToCity property.</param>
        /// <param name="TributeAcknowledgementToState">Initial value of the TributeAcknowledgementToState property.</param>
        /// <param name="TributeAcknowledgementToPostalCode">Initial value of the TributeAcknowledgementToPostalCode property.</param>
        /// <param name="TributeAcknowledgementToCountryCodeString">Initial value of the TributeAcknowledgementToCountryCodeString property.</param>
        /// <param name="TributeMessage">Initial value of the TributeMessage property.</param>
        /// <param name="TributeAcknowledgementToCompanyName">Initial value of the TributeAcknowledgementToCompanyName property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>

        public static DonationTributeCardInfo CreateDonationTributeCardInfo(global::System.String InternalKey, global::System.String NavigationKey, global::System.String OrderNumber, global::System.Int32 OrderLineNumber, global::System.String TributeAcknowledgementToEmailAddress, global::System.String TributeAcknowledgementToPrefixString, global::System.String TributeAcknowledgementToFirstName, global::System.String TributeAcknowledgementToLastName, global::System.String TributeAcknowledgementToAddress1, global::System.String TributeAcknowledgementToAddress2, global::System.String TributeAcknowledgementToCity, global::System.String TributeAcknowledgementToState, global::System.String TributeAcknowledgementToPostalCode, global::System.String TributeAcknowledgementToCountryCodeString, global::System.String TributeMessage, global::System.String TributeAcknowledgementToCompanyName, global::System.Boolean operationResult)
        {
            DonationTributeCardInfo donationTributeCardInfo = new DonationTributeCardInfo();
            donationTributeCardInfo.InternalKey = InternalKey;
            donationTributeCardInfo.NavigationKey = NavigationKey;
            donationTributeCardInfo.OrderNumber = OrderNumber;
            donationTributeCardInfo.OrderLineNumber = OrderLineNumber;
            donationTributeCardInfo.TributeAcknowledgementToEmailAddress = TributeAcknowledgementToEmailAddress;
            donationTributeCardInfo.TributeAcknowledgementToPrefixString = TributeAcknowledgementToPrefixString;
            donationTributeCardInfo.TributeAcknowledgementToFirstName = TributeAcknowledgementToFirstName;
            donationTributeCardInfo.TributeAcknowledgementToLastName = TributeAcknowledgementToLastName;
            donationTributeCardInfo.TributeAcknowledgementToAddress1 = TributeAcknowledgementToAddress1;
            donationTributeCardInfo.TributeAcknowledgementToAddress2 = TributeAcknowledgementToAddress2;
            donationTributeCardInfo.TributeAcknowledgementToCity = TributeAcknowledgementToCity;
            donationTributeCardInfo.TributeAcknowledgementToState = TributeAcknowledgementToState;
            donationTributeCardInfo.TributeAcknowledgementToPostalCode = TributeAcknowledgementToPostalCode;
            donationTributeCardInfo.TributeAcknowledgementToCountryCodeString = TributeAcknowledgementToCountryCodeString;
            donationTributeCardInfo.TributeMessage = TributeMessage;
            donationTributeCardInfo.TributeAcknowledgementToCompanyName = TributeAcknowledgementToCompanyName;
            donationTributeCardInfo.operationResult = operationResult;

            return donationTributeCardInfo;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>

        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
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

        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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

        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String OrderNumber
        {
            get
            {
                return _OrderNumber;
            }
            set
            {
                if (_OrderNumber != value)
                {
                    OnOrderNumberChanging(value);
                    ReportPropertyChanging("OrderNumber");
                    _OrderNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderNumber");
                    OnOrderNumberChanged();
                }
            }
        }
        private global::System.String _OrderNumber;
        partial void OnOrderNumberChanging(global::System.String value);
        partial void OnOrderNumberChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>

        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]

        public global::System.Nullable<global::System.Int32> OrderLineNumber
        {
            get
            {
                return _OrderLineNumber;
            }
            set
            {
                if (_OrderLineNumber != value)
                {
                    OnOrderLineNumberChanging(value);
                    ReportPropertyChanging("OrderLineNumber");
                    _OrderLineNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderLineNumber");
                    OnOrderLineNumberChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _OrderLineNumber;
        partial void OnOrderLineNumberChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnOrderLineNumberChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>

        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String TributeAcknowledgementToEmailAddress
        {
            get
            {
                return _TributeAcknowledgementToEmailAddress;
            }
            set
            {
                if (_TributeAcknowledgementToEmailAddress != value)
                {
                    OnTributeAcknowledgementToEmailAddressChanging(value);
                    ReportPropertyChanging("TributeAcknowledgementToEmailAddress");
                    _TributeAcknowledgementToEmailAddress = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TributeAcknowledgementToEmailAddress");
                    OnTributeAcknowledgementToEmailAddressChanged();
                }
            }
        }
        private global::System.String _TributeAcknowledgementToEmailAddress;
        partial void OnTributeAcknowledgementToEmailAddressChanging(global::System.String value);
        partial void OnTributeAcknowledgementToEmailAddressChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>

        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String TributeAcknowledgementToPrefixString
        {
            get
            {
                return _TributeAcknowledgementToPrefixString;
            }
            set
            {
                if (_TributeAcknowledgementToPrefixString != value)
                {
                    OnTributeAcknowledgementToPrefixStringChanging(value);
                    ReportPropertyChanging("TributeAcknowledgementToPrefixString");
                    _TributeAcknowledgementToPrefixString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TributeAcknowledgementToPrefixString");
                    OnTributeAcknowledgementToPrefixStringChanged();
                }
            }
        }
        private global::System.String _TributeAcknowledgementToPrefixString;
        partial void OnTributeAcknowledgementToPrefixStringChanging(global::System.String value);
        partial void OnTributeAcknowledgementToPrefixStringChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>

        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String TributeAcknowledgementToFirstName
        {
            get
            {
                return _TributeAcknowledgementToFirstName;
            }
            set
            {
                if (_TributeAcknowledgementToFirstName != value)
                {
                    OnTributeAcknowledgementToFirstNameChanging(value);
                    ReportPropertyChanging("TributeAcknowledgementToFirstName");
                    _TributeAcknowledgementToFirstName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TributeAcknowledgementToFirstName");
                    OnTributeAcknowledgementToFirstNameChanged();
                }
            }
        }
        private global::System.String _TributeAcknowledgementToFirstName;
        partial void OnTributeAcknowledgementToFirstNameChanging(global::System.String value);
        partial void OnTributeAcknowledgementToFirstNameChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>

        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String TributeAcknowledgementToLastName
        {
            get
            {
                return _TributeAcknowledgementToLastName;
            }
            set
            {
                if (_TributeAcknowledgementToLastName != value)
                {
                    OnTributeAcknowledgementToLastNameChanging(value);
                    ReportPropertyChanging("TributeAcknowledgementToLastName");
                    _TributeAcknowledgementToLastName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TributeAcknowledgementToLastName");
                    OnTributeAcknowledgementToLastNameChanged();
                }
            }
        }
        private global::System.String _TributeAcknowledgementToLastName;
        partial void OnTributeAcknowledgementToLastNameChanging(global::System.String value);
        partial void OnTributeAcknowledgementToLastNameChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>

        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String TributeAcknowledgementToAddress1
        {
            get
            {
                return _TributeAcknowledgementToAddress1;
            }
            set
            {
                if (_TributeAcknowledgementToAddress1 != value)
                {
                    OnTributeAcknowledgementToAddress1Changing(value);
                    ReportPropertyChanging("TributeAcknowledgementToAddress1");
                    _TributeAcknowledgementToAddress1 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TributeAcknowledgementToAddress1");
                    OnTributeAcknowledgementToAddress1Changed();
                }
            }
        }
        private global::System.String _TributeAcknowledgementToAddress1;
        partial void OnTributeAcknowledgementToAddress1Changing(global::System.String value);
        partial void OnTributeAcknowledgementToAddress1Changed();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>

        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String TributeAcknowledgementToAddress2
        {
            get
            {
                return _TributeAcknowledgementToAddress2;
            }
            set
            {
                if (_TributeAcknowledgementToAddress2 != value)
                {
                    OnTributeAcknowledgementToAddress2Changing(value);
                    ReportPropertyChanging("TributeAcknowledgementToAddress2");
                    _TributeAcknowledgementToAddress2 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TributeAcknowledgementToAddress2");
                    OnTributeAcknowledgementToAddress2Changed();
                }
            }
        }
        private global::System.String _TributeAcknowledgementToAddress2;
        partial void OnTributeAcknowledgementToAddress2Changing(global::System.String value);
        partial void OnTributeAcknowledgementToAddress2Changed();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>

        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String TributeAcknowledgementToCity
        {
            get
            {
                return _TributeAcknowledgementToCity;
            }
            set
            {
                if (_TributeAcknowledgementToCity != value)
                {
                    OnTributeAcknowledgementToCityChanging(value);
                    ReportPropertyChanging("TributeAcknowledgementToCity");
                    _TributeAcknowledgementToCity = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TributeAcknowledgementToCity");
                    OnTributeAcknowledgementToCityChanged();
                }
            }
        }
        private global::System.String _TributeAcknowledgementToCity;
        partial void OnTributeAcknowledgementToCityChanging(global::System.String value);
        partial void OnTributeAcknowledgementToCityChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>

        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String TributeAcknowledgementToState
        {
            get
            {
                return _TributeAcknowledgementToState;
            }
            set
            {
                if (_TributeAcknowledgementToState != value)
                {
                    OnTributeAcknowledgementToStateChanging(value);
                    ReportPropertyChanging("TributeAcknowledgementToState");
                    _TributeAcknowledgementToState = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TributeAcknowledgementToState");
                    OnTributeAcknowledgementToStateChanged();
                }
            }
        }
        private global::System.String _TributeAcknowledgementToState;
        partial void OnTributeAcknowledgementToStateChanging(global::System.String value);
        partial void OnTributeAcknowledgementToStateChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>

        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String TributeAcknowledgementToPostalCode
        {
            get
            {
                return _TributeAcknowledgementToPostalCode;
            }
            set
            {
                if (_TributeAcknowledgementToPostalCode != value)
                {
                    OnTributeAcknowledgementToPostalCodeChanging(value);
                    ReportPropertyChanging("TributeAcknowledgementToPostalCode");
                    _TributeAcknowledgementToPostalCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TributeAcknowledgementToPostalCode");
                    OnTributeAcknowledgementToPostalCodeChanged();
                }
            }
        }
        private global::System.String _TributeAcknowledgementToPostalCode;
        partial void OnTributeAcknowledgementToPostalCodeChanging(global::System.String value);
        partial void OnTributeAcknowledgementToPostalCodeChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>

        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String TributeAcknowledgementToCountryCodeString
        {
            get
            {
                return _TributeAcknowledgementToCountryCodeString;
            }
            set
            {
                if (_TributeAcknowledgementToCountryCodeString != value)
                {
                    OnTributeAcknowledgementToCountryCodeStringChanging(value);
                    ReportPropertyChanging("TributeAcknowledgementToCountryCodeString");
                    _TributeAcknowledgementToCountryCodeString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TributeAcknowledgementToCountryCodeString");
                    OnTributeAcknowledgementToCountryCodeStringChanged();
                }
            }
        }
        private global::System.String _TributeAcknowledgementToCountryCodeString;
        partial void OnTributeAcknowledgementToCountryCodeStringChanging(global::System.String value);
        partial void OnTributeAcknowledgementToCountryCodeStringChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>

        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String TributeMessage
        {
            get
            {
                return _TributeMessage;
            }
            set
            {
                if (_TributeMessage != value)
                {
                    OnTributeMessageChanging(value);
                    ReportPropertyChanging("TributeMessage");
                    _TributeMessage = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TributeMessage");
                    OnTributeMessageChanged();
                }
            }
        }
        private global::System.String _TributeMessage;
        partial void OnTributeMessageChanging(global::System.String value);
        partial void OnTributeMessageChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>

        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String TributeAcknowledgementToCompanyName
        {
            get
            {
                return _TributeAcknowledgementToCompanyName;
            }
            set
            {
                if (_TributeAcknowledgementToCompanyName != value)
                {
                    OnTributeAcknowledgementToCompanyNameChanging(value);
                    ReportPropertyChanging("TributeAcknowledgementToCompanyName");
                    _TributeAcknowledgementToCompanyName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TributeAcknowledgementToCompanyName");
                    OnTributeAcknowledgementToCompanyNameChanged();
                }
            }
        }
        private global::System.String _TributeAcknowledgementToCompanyName;
        partial void OnTributeAcknowledgementToCompanyNameChanging(global::System.String value);
        partial void OnTributeAcknowledgementToCompanyNameChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>

        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]

        public global::System.Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                if (_operationResult != value)
                {
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();
    
        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "TributeCardInputTributeDetailToDonationTributeCardInfo", "TributeCardInput")]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public TributeCardInput TributeDetail
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<TributeCardInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.TributeCardInputTributeDetailToDonationTributeCardInfo", "TributeCardInput").Value;
            }
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<TributeCardInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.TributeCardInputTributeDetailToDonationTributeCardInfo", "TributeCardInput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.ComponentModel.BrowsableAttribute(false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<TributeCardInput> TributeDetailReference
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<TributeCardInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.TributeCardInputTributeDetailToDonationTributeCardInfo", "TributeCardInput");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<TributeCardInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.TributeCardInputTributeDetailToDonationTributeCardInfo", "TributeCardInput", value);
                }
            }
        }

        #endregion

    }
    
    #endregion
    
}
