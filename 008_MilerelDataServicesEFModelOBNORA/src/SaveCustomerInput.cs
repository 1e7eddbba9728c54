/*
 * Holds the input for a customer save as an Entity Framework entity: scalar customer fields plus
 * three related collections of address, communication and consent records. Every scalar property
 * follows one setter pattern. It does nothing when the value is unchanged. Otherwise it calls a
 * partial "Changing" hook, reports the change to the base type's change tracking, stores the value
 * through StructuralObject.SetValidValue, reports completion, then calls a partial "Changed" hook.
 * The static factory builds an instance by running each setter in turn, so it raises the same
 * notifications and checks. The collections have no fields; each get fetches them from the
 * relationship manager that the base type must expose through IEntityWithRelationships.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="SaveCustomerInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class SaveCustomerInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new SaveCustomerInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="FirstName">Initial value of the FirstName property.</param>
        /// <param name="LastName">Initial value of the LastName property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="CustomerClassCode">Initial value of the CustomerClassCode property.</param>
        /// <param name="WebUserId">Initial value of the WebUserId property.</param>
        /// <param name="WebPassword">Initial value of the WebPassword property.</param>
        /// <param name="SSOToken">Initial value of the SSOToken property.</param>
        /// <param name="RelationshipCode">Initial value of the RelationshipCode property.</param>
        /// <param name="CanSendResetPasswordInfo">Initial value of the CanSendResetPasswordInfo property.</param>
        /// <param name="AddedOrModifiedBy">Initial value of the AddedOrModifiedBy property.</param>
        /// <param name="RelationshipStartDate">Initial value of the RelationshipStartDate property.</param>
        /// <param name="SaveAddressCommunicationOnly">Initial value of the SaveAddressCommunicationOnly property.</param>
        /// <param name="SaveDuplicateCustomer">Initial value of the SaveDuplicateCustomer property.</param>
        public static SaveCustomerInput CreateSaveCustomerInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String FirstName, global::System.String LastName, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String CustomerClassCode, global::System.String WebUserId, global::System.String WebPassword, global::System.String SSOToken, global::System.String RelationshipCode, global::System.Boolean CanSendResetPasswordInfo, global::System.String AddedOrModifiedBy, global::System.DateTime RelationshipStartDate, global::System.Boolean SaveAddressCommunicationOnly, global::System.Boolean SaveDuplicateCustomer)
        {
            // Each assignment below goes through the property setter, not the field, so a null
            // InternalKey makes SetValidValue throw and no object is returned. The Int32, Boolean
            // and DateTime parameters convert implicitly to the nullable properties, so the
            // factory cannot leave any of them null. For example, passing SubCustomerId 0 stores
            // 0, not null. The three collections are not parameters and are not touched here.
            SaveCustomerInput saveCustomerInput = new SaveCustomerInput();
            saveCustomerInput.InternalKey = InternalKey;
            saveCustomerInput.NavigationKey = NavigationKey;
            saveCustomerInput.FirstName = FirstName;
            saveCustomerInput.LastName = LastName;
            saveCustomerInput.MasterCustomerId = MasterCustomerId;
            saveCustomerInput.SubCustomerId = SubCustomerId;
            saveCustomerInput.CustomerClassCode = CustomerClassCode;
            saveCustomerInput.WebUserId = WebUserId;
            saveCustomerInput.WebPassword = WebPassword;
            saveCustomerInput.SSOToken = SSOToken;
            saveCustomerInput.RelationshipCode = RelationshipCode;
            saveCustomerInput.CanSendResetPasswordInfo = CanSendResetPasswordInfo;
            saveCustomerInput.AddedOrModifiedBy = AddedOrModifiedBy;
            saveCustomerInput.RelationshipStartDate = RelationshipStartDate;
            saveCustomerInput.SaveAddressCommunicationOnly = SaveAddressCommunicationOnly;
            saveCustomerInput.SaveDuplicateCustomer = SaveDuplicateCustomer;

            return saveCustomerInput;
        }
        #endregion
        
        /// <summary>
        /// Backing field for the entity key; the setter below never stores null into it because
        /// SetValidValue is called with isNullable false.
        /// </summary>
        private string _InternalKey;
        /// <summary>
        /// EntityKeyProperty=true marks InternalKey as the entity's key, and IsNullable=false
        /// matches the false passed to SetValidValue in the setter.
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
                // String != compares by value, so assigning an equal string over the current one,
                // such as "A1" over "A1", skips both hooks and both change reports. Only a
                // different value, or a switch between null and non-null, goes on.
                if (_InternalKey != value)
                {
                    // The Changing hook runs before ReportPropertyChanging, so an implementation
                    // in another part of this partial class sees the incoming value while the old
                    // one is still stored.
                    OninternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // For null, SetValidValue with false throws after ReportPropertyChanging has
                    // already run but before ReportPropertyChanged, so the field keeps its old
                    // value.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // ReportPropertyChanged pairs with the earlier ReportPropertyChanging; both
                    // must use the exact property name string so change tracking matches them to
                    // the same member.
                    ReportPropertyChanged("InternalKey");
                    OninternalKeyChanged();
                }
            }
        }
        #region Partial Method Handlers
    
        /// <summary>
        /// These are declarations only. C# removes calls to a partial method that has no
        /// implementing part, so they cost nothing unless another part of the class supplies a
        /// body. An implementation must match the lowercase "internal" in these names exactly.
        /// </summary>
        partial void OninternalKeyChanging(string value);
        partial void OninternalKeyChanged();
        
        #endregion

        private string _NavigationKey;
        /// <summary>
        /// Unlike InternalKey, NavigationKey is not part of the key and accepts null.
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
                    // Passing true lets null through; the equality check above has already
                    // filtered out an assignment equal to the current value.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        #region Partial Method Handlers
    
        partial void OnNavigationKeyChanging(string value);
        partial void OnNavigationKeyChanged();
        
        #endregion

        /// <summary>
        /// FirstName and the string properties after it follow the NavigationKey pattern, so a
        /// caller clears one by assigning null.
        /// </summary>
        private string _FirstName;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string FirstName
        {
            get
            {
                return _FirstName;
            }
            set
            {
                if (_FirstName != value)
                {
                    OnFirstNameChanging(value);
                    ReportPropertyChanging("FirstName");
                    // An empty string and null are different values for the setter's check, so
                    // replacing "" with null raises both reports.
                    _FirstName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FirstName");
                    OnFirstNameChanged();
                }
            }
        }
        #region Partial Method Handlers
    
        partial void OnFirstNameChanging(string value);
        partial void OnFirstNameChanged();
        
        #endregion

        private string _LastName;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string LastName
        {
            get
            {
                return _LastName;
            }
            set
            {
                if (_LastName != value)
                {
                    OnLastNameChanging(value);
                    ReportPropertyChanging("LastName");
                    _LastName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LastName");
                    OnLastNameChanged();
                }
            }
        }
        #region Partial Method Handlers
    
        partial void OnLastNameChanging(string value);
        partial void OnLastNameChanged();
        
        #endregion

        /// <summary>
        /// MasterCustomerId is a plain nullable string here, not a key, so changing it after the
        /// object is built goes through the ordinary change reports only.
        /// </summary>
        private string _MasterCustomerId;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                if (_MasterCustomerId != value)
                {
                    OnMasterCustomerIdChanging(value);
                    ReportPropertyChanging("MasterCustomerId");
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                    OnMasterCustomerIdChanged();
                }
            }
        }
        #region Partial Method Handlers
    
        partial void OnMasterCustomerIdChanging(string value);
        partial void OnMasterCustomerIdChanged();
        
        #endregion

        /// <summary>
        /// Nullable int field: the factory always gives it a value, but the setter accepts null as
        /// well.
        /// </summary>
        private Nullable<global::System.Int32> _SubCustomerId;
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
                // Lifted != on Nullable<int> treats null and 0 as different. Assigning 0 to a null
                // SubCustomerId fires both reports, while assigning 5 over 5 does nothing.
                if (_SubCustomerId != value)
                {
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    // The single-argument SetValidValue overload for value types has no
                    // nullability flag, so null passes through here.
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        #region Partial Method Handlers
    
        partial void OnSubCustomerIdChanging(Nullable<global::System.Int32> value);
        partial void OnSubCustomerIdChanged();
        
        #endregion

        private string _CustomerClassCode;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string CustomerClassCode
        {
            get
            {
                return _CustomerClassCode;
            }
            set
            {
                if (_CustomerClassCode != value)
                {
                    OnCustomerClassCodeChanging(value);
                    ReportPropertyChanging("CustomerClassCode");
                    // Same string pattern; null is accepted and stored.
                    _CustomerClassCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CustomerClassCode");
                    OnCustomerClassCodeChanged();
                }
            }
        }
        #region Partial Method Handlers
    
        partial void OnCustomerClassCodeChanging(string value);
        partial void OnCustomerClassCodeChanged();
        
        #endregion

        private string _WebUserId;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string WebUserId
        {
            get
            {
                return _WebUserId;
            }
            set
            {
                if (_WebUserId != value)
                {
                    OnWebUserIdChanging(value);
                    ReportPropertyChanging("WebUserId");
                    _WebUserId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("WebUserId");
                    OnWebUserIdChanged();
                }
            }
        }
        #region Partial Method Handlers
    
        partial void OnWebUserIdChanging(string value);
        partial void OnWebUserIdChanged();
        
        #endregion

        private string _WebPassword;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string WebPassword
        {
            get
            {
                return _WebPassword;
            }
            set
            {
                if (_WebPassword != value)
                {
                    OnWebPasswordChanging(value);
                    ReportPropertyChanging("WebPassword");
                    _WebPassword = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("WebPassword");
                    OnWebPasswordChanged();
                }
            }
        }
        #region Partial Method Handlers
    
        partial void OnWebPasswordChanging(string value);
        partial void OnWebPasswordChanged();
        
        #endregion

        private string _SSOToken;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string SSOToken
        {
            get
            {
                return _SSOToken;
            }
            set
            {
                if (_SSOToken != value)
                {
                    OnSSOTokenChanging(value);
                    ReportPropertyChanging("SSOToken");
                    _SSOToken = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SSOToken");
                    OnSSOTokenChanged();
                }
            }
        }
        #region Partial Method Handlers
    
        partial void OnSSOTokenChanging(string value);
        partial void OnSSOTokenChanged();
        
        #endregion

        private string _RelationshipCode;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string RelationshipCode
        {
            get
            {
                return _RelationshipCode;
            }
            set
            {
                if (_RelationshipCode != value)
                {
                    OnRelationshipCodeChanging(value);
                    ReportPropertyChanging("RelationshipCode");
                    _RelationshipCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RelationshipCode");
                    OnRelationshipCodeChanged();
                }
            }
        }
        #region Partial Method Handlers
    
        partial void OnRelationshipCodeChanging(string value);
        partial void OnRelationshipCodeChanged();
        
        #endregion

        /// <summary>
        /// Three-state flag: null, false and true are distinct values for the equality check in the
        /// setter.
        /// </summary>
        private Nullable<global::System.Boolean> _CanSendResetPasswordInfo;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> CanSendResetPasswordInfo
        {
            get
            {
                return _CanSendResetPasswordInfo;
            }
            set
            {
                // Going from null to false counts as a change here, so it raises both reports even
                // though neither value is true.
                if (_CanSendResetPasswordInfo != value)
                {
                    OnCanSendResetPasswordInfoChanging(value);
                    ReportPropertyChanging("CanSendResetPasswordInfo");
                    _CanSendResetPasswordInfo = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CanSendResetPasswordInfo");
                    OnCanSendResetPasswordInfoChanged();
                }
            }
        }
        #region Partial Method Handlers
    
        partial void OnCanSendResetPasswordInfoChanging(Nullable<global::System.Boolean> value);
        partial void OnCanSendResetPasswordInfoChanged();
        
        #endregion

        private string _AddedOrModifiedBy;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string AddedOrModifiedBy
        {
            get
            {
                return _AddedOrModifiedBy;
            }
            set
            {
                if (_AddedOrModifiedBy != value)
                {
                    OnAddedOrModifiedByChanging(value);
                    ReportPropertyChanging("AddedOrModifiedBy");
                    _AddedOrModifiedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedOrModifiedBy");
                    OnAddedOrModifiedByChanged();
                }
            }
        }
        #region Partial Method Handlers
    
        partial void OnAddedOrModifiedByChanging(string value);
        partial void OnAddedOrModifiedByChanged();
        
        #endregion

        /// <summary>
        /// Nullable date; the factory always supplies a concrete DateTime, and assigning null later
        /// clears it.
        /// </summary>
        private Nullable<global::System.DateTime> _RelationshipStartDate;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> RelationshipStartDate
        {
            get
            {
                return _RelationshipStartDate;
            }
            set
            {
                // DateTime equality compares ticks and ignores Kind, so assigning the same instant
                // with a different Kind is treated as unchanged and the field keeps its old Kind.
                if (_RelationshipStartDate != value)
                {
                    OnRelationshipStartDateChanging(value);
                    ReportPropertyChanging("RelationshipStartDate");
                    _RelationshipStartDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RelationshipStartDate");
                    OnRelationshipStartDateChanged();
                }
            }
        }
        #region Partial Method Handlers
    
        partial void OnRelationshipStartDateChanging(Nullable<global::System.DateTime> value);
        partial void OnRelationshipStartDateChanged();
        
        #endregion

        /// <summary>
        /// Same three-state Boolean pattern as CanSendResetPasswordInfo: a null set by assignment
        /// differs from false.
        /// </summary>
        private Nullable<global::System.Boolean> _SaveAddressCommunicationOnly;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> SaveAddressCommunicationOnly
        {
            get
            {
                return _SaveAddressCommunicationOnly;
            }
            set
            {
                if (_SaveAddressCommunicationOnly != value)
                {
                    OnSaveAddressCommunicationOnlyChanging(value);
                    ReportPropertyChanging("SaveAddressCommunicationOnly");
                    _SaveAddressCommunicationOnly = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SaveAddressCommunicationOnly");
                    OnSaveAddressCommunicationOnlyChanged();
                }
            }
        }
        #region Partial Method Handlers
    
        partial void OnSaveAddressCommunicationOnlyChanging(Nullable<global::System.Boolean> value);
        partial void OnSaveAddressCommunicationOnlyChanged();
        
        #endregion

        /// <summary>
        /// Same three-state Boolean pattern; the factory always starts it at true or false, never
        /// null.
        /// </summary>
        private Nullable<global::System.Boolean> _SaveDuplicateCustomer;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> SaveDuplicateCustomer
        {
            get
            {
                return _SaveDuplicateCustomer;
            }
            set
            {
                if (_SaveDuplicateCustomer != value)
                {
                    OnSaveDuplicateCustomerChanging(value);
                    ReportPropertyChanging("SaveDuplicateCustomer");
                    _SaveDuplicateCustomer = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SaveDuplicateCustomer");
                    OnSaveDuplicateCustomerChanged();
                }
            }
        }
        #region Partial Method Handlers
    
        partial void OnSaveDuplicateCustomerChanging(Nullable<global::System.Boolean> value);
        partial void OnSaveDuplicateCustomerChanged();
        
        #endregion

        /// <summary>
        /// XmlArray and XmlArrayItem name the XML wrapper "Addresses" with one "SaveAddressInput"
        /// element per item. DataMember includes the collection in data-contract serialization, and
        /// SoapIgnore leaves it out of SOAP-encoded XML. The relationship attribute ties it to the
        /// named association and end in the EDM.
        /// </summary>
        [XmlArrayAttribute("Addresses")]
        [XmlArrayItemAttribute(ElementName="SaveAddressInput", Type=typeof(SaveAddressInput))]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "SaveCustomerInputAddressesToSaveAddressInput", "SaveAddressInput")]
        [SoapIgnoreAttribute()]
        public EntityCollection<SaveAddressInput> Addresses
        {
            get
            {
                // Each get asks the relationship manager for the collection at the association's
                // "SaveAddressInput" end. The namespace-qualified relationship name and role name
                // here must agree with the attribute above, or the lookup does not find the
                // association.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<SaveAddressInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.SaveCustomerInputAddressesToSaveAddressInput", "SaveAddressInput");
            }
            set
            {
                // A null assignment is ignored and the existing collection stays. A non-null one
                // is handed to InitializeRelatedCollection, which attaches it as this end of the
                // relationship.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<SaveAddressInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.SaveCustomerInputAddressesToSaveAddressInput", "SaveAddressInput", value);
                }
            }
        }

        /// <summary>
        /// Serialized in XML as a "Communication" wrapper holding "CusCommunicationInput" elements;
        /// otherwise the attributes work as on Addresses.
        /// </summary>
        [XmlArrayAttribute("Communication")]
        [XmlArrayItemAttribute(ElementName="CusCommunicationInput", Type=typeof(CusCommunicationInput))]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "SaveCustomerInputCommunicationToCusCommunicationInput", "CusCommunicationInput")]
        [SoapIgnoreAttribute()]
        public EntityCollection<CusCommunicationInput> Communication
        {
            get
            {
                // The relationship and role strings must match the attribute above, as for
                // Addresses.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CusCommunicationInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.SaveCustomerInputCommunicationToCusCommunicationInput", "CusCommunicationInput");
            }
            set
            {
                // As with Addresses, assigning null leaves the current collection in place.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CusCommunicationInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.SaveCustomerInputCommunicationToCusCommunicationInput", "CusCommunicationInput", value);
                }
            }
        }

        /// <summary>
        /// Serialized in XML as a "GDPRConsentOptInOptOuts" wrapper holding "GDPRConsentData"
        /// elements.
        /// </summary>
        [XmlArrayAttribute("GDPRConsentOptInOptOuts")]
        [XmlArrayItemAttribute(ElementName="GDPRConsentData", Type=typeof(GDPRConsentData))]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "SaveCustomerInputGDPRConsentOptInOptOutsToGDPRConsentData", "GDPRConsentData")]
        [SoapIgnoreAttribute()]
        public EntityCollection<GDPRConsentData> GDPRConsentOptInOptOuts
        {
            get
            {
                // The lookup uses the third association's qualified name and role; a mismatch with
                // the attribute breaks only this collection.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<GDPRConsentData>("Milerel.DataServices.EF.Model.OBNORA.DataModel.SaveCustomerInputGDPRConsentOptInOptOutsToGDPRConsentData", "GDPRConsentData");
            }
            set
            {
                // Null is ignored here as well, so the consent collection cannot be cleared by
                // assigning null.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<GDPRConsentData>("Milerel.DataServices.EF.Model.OBNORA.DataModel.SaveCustomerInputGDPRConsentOptInOptOutsToGDPRConsentData", "GDPRConsentData", value);
                }
            }
        }

    }
}
