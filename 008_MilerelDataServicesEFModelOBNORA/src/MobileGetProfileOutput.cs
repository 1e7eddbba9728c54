/*
 * Defines the Entity Framework output entity returned by the mobile profile operation. Its scalar
 * properties hold the entity key, several list and default-country strings, and an operationResult
 * flag, each kept through the same change-reporting setter pattern. Three navigation properties,
 * Entry, NamePrefixCodeList and NameSuffixCodeList, expose related collections through the
 * relationship manager instead of through fields of their own. Their XML attributes shape how
 * those collections are written as named arrays. SoapIgnore leaves them out of SOAP-encoded
 * output, while DataMember keeps them in data contract serialization.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.Data.Objects;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    using Milerel.DataServices.Common.Interfaces;

    /// <summary>
    /// Source - This service gets the dropdown values and profile information of the user who is logged into Mobile application. This service will be used by the profile screen to populate dynamic dropdown and to get detail information of the user
    /// </summary>
    [Serializable()]
    [DataContract(IsReference = true)]
    [EdmEntityType(NamespaceName = "Milerel.DataServices.EF.Model.OBNORA.DataModel", Name = "MobileGetProfileOutput")]
    public class MobileGetProfileOutput : BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new MobileGetProfileOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="AddressTypeList">Initial value of the AddressTypeList property.</param>
        /// <param name="CommunicationLocationList">Initial value of the CommunicationLocationList property.</param>
        /// <param name="EmailLocationList">Initial value of the EmailLocationList property.</param>
        /// <param name="URLLocationList">Initial value of the URLLocationList property.</param>
        /// <param name="NamePrefixList">Initial value of the NamePrefixList property.</param>
        /// <param name="NameSuffixList">Initial value of the NameSuffixList property.</param>
        /// <param name="DefaultCountry">Initial value of the DefaultCountry property.</param>
        /// <param name="DefaultCountryForPhone">Initial value of the DefaultCountryForPhone property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static MobileGetProfileOutput CreateMobileGetProfileOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String AddressTypeList, global::System.String CommunicationLocationList, global::System.String EmailLocationList, global::System.String URLLocationList, global::System.String NamePrefixList, global::System.String NameSuffixList, global::System.String DefaultCountry, global::System.String DefaultCountryForPhone, global::System.Boolean operationResult)
        {
            // The factory sets scalar values only; the three related collections are not filled
            // here and are reached later through the relationship manager.
            MobileGetProfileOutput mobileGetProfileOutput = new MobileGetProfileOutput();
            mobileGetProfileOutput.InternalKey = InternalKey;
            mobileGetProfileOutput.NavigationKey = NavigationKey;
            mobileGetProfileOutput.AddressTypeList = AddressTypeList;
            mobileGetProfileOutput.CommunicationLocationList = CommunicationLocationList;
            mobileGetProfileOutput.EmailLocationList = EmailLocationList;
            mobileGetProfileOutput.URLLocationList = URLLocationList;
            mobileGetProfileOutput.NamePrefixList = NamePrefixList;
            mobileGetProfileOutput.NameSuffixList = NameSuffixList;
            mobileGetProfileOutput.DefaultCountry = DefaultCountry;
            mobileGetProfileOutput.DefaultCountryForPhone = DefaultCountryForPhone;
            // The Boolean argument becomes a nullable with a value, so operationResult is never
            // null on an instance from this factory, though a deserialized instance may leave it
            // null.
            mobileGetProfileOutput.operationResult = operationResult;
            return mobileGetProfileOutput;
        }
        #endregion
        #region Primitive Properties
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = true, IsNullable = false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                return this._InternalKey;
            }
            set
            {
                if (this._InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue reject null with a ConstraintException,
                    // except on a fresh instance where null equals the initial field and the
                    // setter exits early.
                    this._InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public global::System.String NavigationKey
        {
            get
            {
                return this._NavigationKey;
            }
            set
            {
                if (this._NavigationKey != value)
                {
                    this.ReportPropertyChanging("NavigationKey");
                    this._NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public global::System.String AddressTypeList
        {
            get
            {
                return this._AddressTypeList;
            }
            set
            {
                if (this._AddressTypeList != value)
                {
                    this.ReportPropertyChanging("AddressTypeList");
                    // The list values are single strings; this class does not split or parse them,
                    // and it stores them exactly as given.
                    this._AddressTypeList = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("AddressTypeList");
                }
            }
        }
        private global::System.String _AddressTypeList;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public global::System.String CommunicationLocationList
        {
            get
            {
                return this._CommunicationLocationList;
            }
            set
            {
                // An equal string makes no change and sends no notifications; any different value,
                // including null or an empty string, is reported.
                if (this._CommunicationLocationList != value)
                {
                    this.ReportPropertyChanging("CommunicationLocationList");
                    this._CommunicationLocationList = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("CommunicationLocationList");
                }
            }
        }
        private global::System.String _CommunicationLocationList;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public global::System.String EmailLocationList
        {
            get
            {
                return this._EmailLocationList;
            }
            set
            {
                if (this._EmailLocationList != value)
                {
                    this.ReportPropertyChanging("EmailLocationList");
                    this._EmailLocationList = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("EmailLocationList");
                }
            }
        }
        private global::System.String _EmailLocationList;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public global::System.String URLLocationList
        {
            get
            {
                return this._URLLocationList;
            }
            set
            {
                if (this._URLLocationList != value)
                {
                    this.ReportPropertyChanging("URLLocationList");
                    this._URLLocationList = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("URLLocationList");
                }
            }
        }
        private global::System.String _URLLocationList;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public global::System.String NamePrefixList
        {
            get
            {
                return this._NamePrefixList;
            }
            set
            {
                if (this._NamePrefixList != value)
                {
                    this.ReportPropertyChanging("NamePrefixList");
                    this._NamePrefixList = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NamePrefixList");
                }
            }
        }
        private global::System.String _NamePrefixList;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public global::System.String NameSuffixList
        {
            get
            {
                return this._NameSuffixList;
            }
            set
            {
                if (this._NameSuffixList != value)
                {
                    this.ReportPropertyChanging("NameSuffixList");
                    this._NameSuffixList = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NameSuffixList");
                }
            }
        }
        private global::System.String _NameSuffixList;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public global::System.String DefaultCountry
        {
            get
            {
                return this._DefaultCountry;
            }
            set
            {
                if (this._DefaultCountry != value)
                {
                    this.ReportPropertyChanging("DefaultCountry");
                    this._DefaultCountry = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("DefaultCountry");
                }
            }
        }
        private global::System.String _DefaultCountry;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public global::System.String DefaultCountryForPhone
        {
            get
            {
                return this._DefaultCountryForPhone;
            }
            set
            {
                if (this._DefaultCountryForPhone != value)
                {
                    this.ReportPropertyChanging("DefaultCountryForPhone");
                    // Stored separately from DefaultCountry, so the two can hold different values
                    // and each reports its own change.
                    this._DefaultCountryForPhone = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("DefaultCountryForPhone");
                }
            }
        }
        private global::System.String _DefaultCountryForPhone;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // Lifted nullable comparison: null to true is a change and true to true is not, so
                // a repeated result causes no notifications.
                if (_operationResult != value)
                {
                    this.ReportPropertyChanging("operationResult");
                    // The nullable overload does no validation and returns its argument as it is.
                    this._operationResult = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("operationResult");
                }
            }
        }
        private Nullable<global::System.Boolean> _operationResult;

        #endregion

        #region Navigation Properties
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("Entry")]
        [XmlArrayItem(ElementName = "MobileFullProfile", Type = typeof(MobileFullProfile))]
        [SoapIgnore]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetProfileOutputEntryToMobileFullProfile", "MobileFullProfile")]
        public EntityCollection<MobileFullProfile> Entry
        {
            get
            {
                // The relationship name and role name must match the
                // EdmRelationshipNavigationProperty attribute above exactly, because the manager
                // looks up the collection by these strings; a mismatch after a rename fails at run
                // time, not at compile time.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileFullProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetProfileOutputEntryToMobileFullProfile", "MobileFullProfile");
            }
            set
            {
                // A null assignment is ignored, so the current collection stays in place; only a
                // non-null collection is handed to InitializeRelatedCollection and bound to this
                // entity.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileFullProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetProfileOutputEntryToMobileFullProfile", "MobileFullProfile", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("NamePrefixCodeList")]
        [XmlArrayItem(ElementName = "CodeAndDescription", Type = typeof(CodeAndDescription))]
        [SoapIgnore]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetProfileOutputNamePrefixCodeListToCodeAndDescription", "CodeAndDescription")]
        public EntityCollection<CodeAndDescription> NamePrefixCodeList
        {
            get
            {
                // Same lookup pattern as Entry, but with the relationship that links this entity
                // to the prefix CodeAndDescription items.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CodeAndDescription>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetProfileOutputNamePrefixCodeListToCodeAndDescription", "CodeAndDescription");
            }
            set
            {
                // As with Entry, a null value is ignored and the existing prefix collection stays
                // in place.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CodeAndDescription>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetProfileOutputNamePrefixCodeListToCodeAndDescription", "CodeAndDescription", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("NameSuffixCodeList")]
        [XmlArrayItem(ElementName = "CodeAndDescription", Type = typeof(CodeAndDescription))]
        [SoapIgnore]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetProfileOutputNameSuffixCodeListToCodeAndDescription", "CodeAndDescription")]
        public EntityCollection<CodeAndDescription> NameSuffixCodeList
        {
            get
            {
                // This uses a different relationship from NamePrefixCodeList, even though both
                // target CodeAndDescription, so the two collections stay separate.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CodeAndDescription>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetProfileOutputNameSuffixCodeListToCodeAndDescription", "CodeAndDescription");
            }
            set
            {
                // As with the other collections, a null assignment is ignored and leaves the
                // current suffix collection bound.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CodeAndDescription>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetProfileOutputNameSuffixCodeListToCodeAndDescription", "CodeAndDescription", value);
                }
            }
        }

        #endregion
    }
}
