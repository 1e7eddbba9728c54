/*
 * Defines an Entity Framework entity for one communication entry that carries phone details and a
 * set of nullable flags. It is keyed by the string InternalKey and linked to a SaveCustomerInput
 * through one model relationship. Scalar setters report changes to the change tracker around a
 * validated store and skip equal values, and partial hooks bracket each change. The navigation
 * properties hold no fields of their own. They read and write the relationship through the
 * entity's RelationshipManager, using the relationship and end names declared in the model. The
 * static factory creates a detached instance and sets only scalar values, leaving the relationship
 * empty.
 */
using System;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities

    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="CusCommunicationInput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public partial class CusCommunicationInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new CusCommunicationInput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="commTypeCode">Initial value of the CommTypeCode property.</param>
        /// <param name="commLocationCode">Initial value of the CommLocationCode property.</param>
        /// <param name="activeFlag">Initial value of the ActiveFlag property.</param>
        /// <param name="comments">Initial value of the Comments property.</param>
        /// <param name="countryCode">Initial value of the CountryCode property.</param>
        /// <param name="doNotCallDate">Initial value of the DoNotCallDate property.</param>
        /// <param name="doNotCallFlag">Initial value of the DoNotCallFlag property.</param>
        /// <param name="phoneAreaCode">Initial value of the PhoneAreaCode property.</param>
        /// <param name="phoneCountryCode">Initial value of the PhoneCountryCode property.</param>
        /// <param name="phoneExtension">Initial value of the PhoneExtension property.</param>
        /// <param name="phoneNumber">Initial value of the PhoneNumber property.</param>
        /// <param name="primaryFlag">Initial value of the PrimaryFlag property.</param>
        /// <param name="publishFlag">Initial value of the PublishFlag property.</param>
        /// <param name="useForDigitalSubscriptionFlag">Initial value of the UseForDigitalSubscriptionFlag property.</param>
        /// <param name="formattedPhoneAddress">Initial value of the FormattedPhoneAddress property.</param>
        public static CusCommunicationInput CreateCusCommunicationInput(global::System.String internalKey, global::System.String navigationKey, global::System.String commTypeCode, global::System.String commLocationCode, global::System.Boolean activeFlag, global::System.String comments, global::System.String countryCode, global::System.DateTime doNotCallDate, global::System.Boolean doNotCallFlag, global::System.String phoneAreaCode, global::System.String phoneCountryCode, global::System.String phoneExtension, global::System.String phoneNumber, global::System.Boolean primaryFlag, global::System.Boolean publishFlag, global::System.Boolean useForDigitalSubscriptionFlag, global::System.String formattedPhoneAddress)
        {
            // Each scalar is assigned through its setter, so change notifications fire during
            // construction. The fields start null, which matters for the key: passing null for
            // internalKey compares null != null, which is false. The non-null check in the key
            // setter is therefore never reached, and the factory returns with InternalKey still
            // null instead of throwing.
            CusCommunicationInput cusCommunicationInput = new CusCommunicationInput();
            // A non-null key goes through SetValidValue with null disallowed. A null key reaches
            // that check only when replacing an existing non-null key.
            cusCommunicationInput.InternalKey = internalKey;
            cusCommunicationInput.NavigationKey = navigationKey;
            cusCommunicationInput.CommTypeCode = commTypeCode;
            cusCommunicationInput.CommLocationCode = commLocationCode;
            // Each bool argument becomes a non-null bool? when assigned, so every flag set by this
            // factory is true or false, never null.
            cusCommunicationInput.ActiveFlag = activeFlag;
            cusCommunicationInput.Comments = comments;
            cusCommunicationInput.CountryCode = countryCode;
            // The DateTime argument is always wrapped as non-null, so DoNotCallDate is set even
            // when the caller passes default(DateTime).
            cusCommunicationInput.DoNotCallDate = doNotCallDate;
            cusCommunicationInput.DoNotCallFlag = doNotCallFlag;
            cusCommunicationInput.PhoneAreaCode = phoneAreaCode;
            cusCommunicationInput.PhoneCountryCode = phoneCountryCode;
            cusCommunicationInput.PhoneExtension = phoneExtension;
            cusCommunicationInput.PhoneNumber = phoneNumber;
            cusCommunicationInput.PrimaryFlag = primaryFlag;
            cusCommunicationInput.PublishFlag = publishFlag;
            cusCommunicationInput.UseForDigitalSubscriptionFlag = useForDigitalSubscriptionFlag;
            // FormattedPhoneAddress is taken exactly as given. Nothing in this factory or the
            // setters builds it from the phone parts above.
            cusCommunicationInput.FormattedPhoneAddress = formattedPhoneAddress;
            // No related SaveCustomerInput is set, so Communication reads null on the returned
            // object.
            return cusCommunicationInput;
        }

        #endregion

        #region Primitive Properties
    
        /// <summary>
        /// InternalKey is the only member marked EntityKeyProperty=true. IsNullable=false matches
        /// the false passed to SetValidValue below.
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
                // String comparison is by content. Reassigning an equal key produces no reports,
                // which matters because Entity Framework's change tracking rejects key changes on
                // entities it already tracks.
                if (_InternalKey != value)
                {
                    // The hook sees the proposed key before anything is reported or stored.
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue throw on null. The throw happens after the
                    // hook and the "changing" report, but before the store, so the field keeps its
                    // old key and the "changed" report and hook do not run.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    // The report runs only after a non-null key has been stored.
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// The field is written only through the setter above.
        /// </summary>
        private global::System.String _InternalKey;
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
        /// <summary>
        /// NavigationKey is a plain nullable string scalar. It is not a relationship member, and
        /// the navigation properties below do not read it.
        /// </summary>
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
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Null is accepted for this property, because true is passed as the isNullable
                    // argument.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CommTypeCode
        {
            get
            {
                return _CommTypeCode;
            }
            set
            {
                // Example: with "A" stored, assigning a new string built as "A" is skipped, while
                // assigning "a" is a change, because the comparison is ordinal and case-sensitive.
                if (_CommTypeCode != value)
                {
                    OnCommTypeCodeChanging(value);
                    ReportPropertyChanging("CommTypeCode");
                    _CommTypeCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CommTypeCode");
                    OnCommTypeCodeChanged();
                }
            }
        }
        private global::System.String _CommTypeCode;
        partial void OnCommTypeCodeChanging(global::System.String value);
        partial void OnCommTypeCodeChanged();
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CommLocationCode
        {
            get
            {
                return _CommLocationCode;
            }
            set
            {
                // This uses the same content comparison as the other string setters.
                if (_CommLocationCode != value)
                {
                    OnCommLocationCodeChanging(value);
                    ReportPropertyChanging("CommLocationCode");
                    _CommLocationCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CommLocationCode");
                    OnCommLocationCodeChanged();
                }
            }
        }
        private global::System.String _CommLocationCode;
        partial void OnCommLocationCodeChanging(global::System.String value);
        partial void OnCommLocationCodeChanged();
    
        /// <summary>
        /// ActiveFlag is bool?, so it has three states: null, true and false. Only the factory
        /// guarantees a non-null value.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> ActiveFlag
        {
            get
            {
                return _ActiveFlag;
            }
            set
            {
                // Example: going from null to false counts as a change, because null != false is
                // true. Going from false to false is skipped.
                if (_ActiveFlag != value)
                {
                    OnActiveFlagChanging(value);
                    ReportPropertyChanging("ActiveFlag");
                    // The value is stored as given, null included.
                    _ActiveFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ActiveFlag");
                    OnActiveFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _ActiveFlag;
        partial void OnActiveFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnActiveFlagChanged();
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Comments
        {
            get
            {
                return _Comments;
            }
            set
            {
                if (_Comments != value)
                {
                    OnCommentsChanging(value);
                    ReportPropertyChanging("Comments");
                    // Comments is stored unchanged, with no length or content check in this
                    // setter.
                    _Comments = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Comments");
                    OnCommentsChanged();
                }
            }
        }
        private global::System.String _Comments;
        partial void OnCommentsChanging(global::System.String value);
        partial void OnCommentsChanged();
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CountryCode
        {
            get
            {
                return _CountryCode;
            }
            set
            {
                if (_CountryCode != value)
                {
                    OnCountryCodeChanging(value);
                    ReportPropertyChanging("CountryCode");
                    // CountryCode is separate from PhoneCountryCode below. Each setter writes only
                    // its own field.
                    _CountryCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CountryCode");
                    OnCountryCodeChanged();
                }
            }
        }
        private global::System.String _CountryCode;
        partial void OnCountryCodeChanging(global::System.String value);
        partial void OnCountryCodeChanged();
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.DateTime> DoNotCallDate
        {
            get
            {
                return _DoNotCallDate;
            }
            set
            {
                // The lifted comparison treats two nulls as equal, and a null and a date as
                // unequal.
                if (_DoNotCallDate != value)
                {
                    OnDoNotCallDateChanging(value);
                    ReportPropertyChanging("DoNotCallDate");
                    // The date is stored as given. Nothing here compares it with the current time
                    // or with DoNotCallFlag.
                    _DoNotCallDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DoNotCallDate");
                    OnDoNotCallDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _DoNotCallDate;
        partial void OnDoNotCallDateChanging(Nullable<global::System.DateTime> value);
        partial void OnDoNotCallDateChanged();
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> DoNotCallFlag
        {
            get
            {
                return _DoNotCallFlag;
            }
            set
            {
                // Setting this flag touches only its own field. DoNotCallDate is neither read nor
                // changed by this setter.
                if (_DoNotCallFlag != value)
                {
                    OnDoNotCallFlagChanging(value);
                    ReportPropertyChanging("DoNotCallFlag");
                    // The Nullable overload of SetValidValue returns the value unchanged.
                    _DoNotCallFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DoNotCallFlag");
                    OnDoNotCallFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _DoNotCallFlag;
        partial void OnDoNotCallFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnDoNotCallFlagChanged();
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String PhoneAreaCode
        {
            get
            {
                return _PhoneAreaCode;
            }
            set
            {
                if (_PhoneAreaCode != value)
                {
                    OnPhoneAreaCodeChanging(value);
                    ReportPropertyChanging("PhoneAreaCode");
                    // The phone number is held in separate parts (area code, country code,
                    // extension and number), each stored independently as a string.
                    _PhoneAreaCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PhoneAreaCode");
                    OnPhoneAreaCodeChanged();
                }
            }
        }
        private global::System.String _PhoneAreaCode;
        partial void OnPhoneAreaCodeChanging(global::System.String value);
        partial void OnPhoneAreaCodeChanged();
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String PhoneCountryCode
        {
            get
            {
                return _PhoneCountryCode;
            }
            set
            {
                if (_PhoneCountryCode != value)
                {
                    OnPhoneCountryCodeChanging(value);
                    ReportPropertyChanging("PhoneCountryCode");
                    // Null, empty and other values are all accepted and stored as given.
                    _PhoneCountryCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PhoneCountryCode");
                    OnPhoneCountryCodeChanged();
                }
            }
        }
        private global::System.String _PhoneCountryCode;
        partial void OnPhoneCountryCodeChanging(global::System.String value);
        partial void OnPhoneCountryCodeChanged();
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String PhoneExtension
        {
            get
            {
                return _PhoneExtension;
            }
            set
            {
                if (_PhoneExtension != value)
                {
                    OnPhoneExtensionChanging(value);
                    ReportPropertyChanging("PhoneExtension");
                    // PhoneExtension follows the same null-permitting string path as the other
                    // phone parts.
                    _PhoneExtension = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PhoneExtension");
                    OnPhoneExtensionChanged();
                }
            }
        }
        private global::System.String _PhoneExtension;
        partial void OnPhoneExtensionChanging(global::System.String value);
        partial void OnPhoneExtensionChanged();
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String PhoneNumber
        {
            get
            {
                return _PhoneNumber;
            }
            set
            {
                if (_PhoneNumber != value)
                {
                    OnPhoneNumberChanging(value);
                    ReportPropertyChanging("PhoneNumber");
                    // PhoneNumber holds only the number part. Changing it does not update
                    // FormattedPhoneAddress.
                    _PhoneNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PhoneNumber");
                    OnPhoneNumberChanged();
                }
            }
        }
        private global::System.String _PhoneNumber;
        partial void OnPhoneNumberChanging(global::System.String value);
        partial void OnPhoneNumberChanged();
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> PrimaryFlag
        {
            get
            {
                return _PrimaryFlag;
            }
            set
            {
                // PrimaryFlag is a stored flag only. This class does not ensure that just one
                // entry has it set.
                if (_PrimaryFlag != value)
                {
                    OnPrimaryFlagChanging(value);
                    ReportPropertyChanging("PrimaryFlag");
                    _PrimaryFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PrimaryFlag");
                    OnPrimaryFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _PrimaryFlag;
        partial void OnPrimaryFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnPrimaryFlagChanged();
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> PublishFlag
        {
            get
            {
                return _PublishFlag;
            }
            set
            {
                if (_PublishFlag != value)
                {
                    OnPublishFlagChanging(value);
                    ReportPropertyChanging("PublishFlag");
                    // PublishFlag is stored as given, and its change is reported under its own
                    // name.
                    _PublishFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PublishFlag");
                    OnPublishFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _PublishFlag;
        partial void OnPublishFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnPublishFlagChanged();
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> UseForDigitalSubscriptionFlag
        {
            get
            {
                return _UseForDigitalSubscriptionFlag;
            }
            set
            {
                if (_UseForDigitalSubscriptionFlag != value)
                {
                    OnUseForDigitalSubscriptionFlagChanging(value);
                    ReportPropertyChanging("UseForDigitalSubscriptionFlag");
                    // UseForDigitalSubscriptionFlag follows the same three-state bool? pattern as
                    // the other flags.
                    _UseForDigitalSubscriptionFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UseForDigitalSubscriptionFlag");
                    OnUseForDigitalSubscriptionFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _UseForDigitalSubscriptionFlag;
        partial void OnUseForDigitalSubscriptionFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnUseForDigitalSubscriptionFlagChanged();
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String FormattedPhoneAddress
        {
            get
            {
                return _FormattedPhoneAddress;
            }
            set
            {
                if (_FormattedPhoneAddress != value)
                {
                    OnFormattedPhoneAddressChanging(value);
                    ReportPropertyChanging("FormattedPhoneAddress");
                    // This string is stored as given. Keeping it consistent with the phone parts
                    // is up to whoever sets them.
                    _FormattedPhoneAddress = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FormattedPhoneAddress");
                    OnFormattedPhoneAddressChanged();
                }
            }
        }
        /// <summary>
        /// This is the last scalar field, and like the others it starts null.
        /// </summary>
        private global::System.String _FormattedPhoneAddress;
        partial void OnFormattedPhoneAddressChanging(global::System.String value);
        partial void OnFormattedPhoneAddressChanged();

        #endregion
    
        #region Navigation Properties
    
        /// <summary>
        /// XmlIgnore and SoapIgnore keep the related object out of XML and SOAP serialization,
        /// while DataMember keeps it in data-contract serialization. There, IsReference=true on
        /// both ends lets the serializer handle the cycle back to the parent. The attribute ties
        /// this property to the named relationship and its SaveCustomerInput end.
        /// </summary>
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "SaveCustomerInputCommunicationToCusCommunicationInput", "SaveCustomerInput")]
        public SaveCustomerInput Communication
        {
            // The getter reads the same reference that CommunicationReference returns, so
            // Communication is shorthand for CommunicationReference.Value.
            get
            {
                // Value is null until the related SaveCustomerInput is attached or loaded, for
                // example through CommunicationReference.Load(). The relationship and end-name
                // strings must match the model, or the lookup fails.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.
                       GetRelatedReference<SaveCustomerInput>("Milerel.DataServices.EF.Model.Base.DataModel.SaveCustomerInputCommunicationToCusCommunicationInput", "SaveCustomerInput").Value;
            }
            // Assigning an entity makes it the single related end of this relationship, and
            // assigning null removes the link.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.
                    GetRelatedReference<SaveCustomerInput>("Milerel.DataServices.EF.Model.Base.DataModel.SaveCustomerInputCommunicationToCusCommunicationInput", "SaveCustomerInput").Value = value;
            }
        }

        /// <summary>
        /// Browsable(false) hides the raw reference from designer property grids, and DataMember
        /// lets it travel in data-contract serialization.
        /// </summary>
        [global::System.ComponentModel.BrowsableAttribute(false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<SaveCustomerInput> CommunicationReference
        {
            get
            {
                // This returns the EntityReference itself, not the related entity. It gives access
                // to Load, EntityKey and Value.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.
                       GetRelatedReference<SaveCustomerInput>("Milerel.DataServices.EF.Model.Base.DataModel.SaveCustomerInputCommunicationToCusCommunicationInput", "SaveCustomerInput");
            }
            set
            {
                // A null assignment is ignored, so the existing reference stays in place. A
                // non-null reference, such as one produced during deserialization, is attached to
                // this entity's RelationshipManager under the same relationship and end names.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<SaveCustomerInput>("Milerel.DataServices.EF.Model.Base.DataModel.SaveCustomerInputCommunicationToCusCommunicationInput", "SaveCustomerInput", value);
                }
            }
        }

        #endregion

    }

    #endregion

}
