/*
 * Represents one currency entry, a code and a description, as an Entity Framework entity keyed by
 * a non-null string. It links back to the GetCurrencyCodesOutput that lists it. Scalar setters
 * share one sequence: compare, partial Changing hook, inherited change report, validated store,
 * change report, partial Changed hook. The parent link is exposed twice, and both members fetch
 * from the relationship manager on each access using the same relationship and role names.
 * CurrencyCodes gives the related entity itself, and CurrencyCodesReference gives the
 * EntityReference that holds it. The link is left out of XML output because the parent writes
 * these entries as its own array items.
 */
using System;
using System.ComponentModel;
using System.ComponentModel.DataAnnotations;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetCurrencyCodeOutput")]
    public partial class GetCurrencyCodeOutput : BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new GetCurrencyCodeOutput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="currencyCode">Initial value of the CurrencyCode property.</param>
        /// <param name="description">Initial value of the Description property.</param>
        public static GetCurrencyCodeOutput CreateGetCurrencyCodeOutput(global::System.String internalKey, global::System.String navigationKey, global::System.String currencyCode, global::System.String description)
        {
            // All fields start null. The factory sets only the four scalars and leaves the parent
            // link empty until the entry is added to a GetCurrencyCodesOutput or the reference is
            // set.
            GetCurrencyCodeOutput getCurrencyCodeOutput = new GetCurrencyCodeOutput();
            // A null internalKey throws here, because the key setter rejects null.
            getCurrencyCodeOutput.InternalKey = internalKey;
            getCurrencyCodeOutput.NavigationKey = navigationKey;
            // Currency code and description accept null, so the factory can build an entry that
            // has only its keys.
            getCurrencyCodeOutput.CurrencyCode = currencyCode;
            getCurrencyCodeOutput.Description = description;
            return getCurrencyCodeOutput;
        }
        #endregion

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
                // If the value is unchanged the setter returns early, so no hook runs and no
                // change is reported.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // Key property: the false argument makes null invalid, so the store throws and
                    // the old key stays.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        /// <summary>
        /// Partial hook declarations. A hook that no part of the class implements turns its call
        /// into a no-op.
        /// </summary>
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
                    // The true argument permits null here. The remaining string properties follow
                    // the same nullable rule.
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
                    OnCurrencyCodeChanging(value);
                    ReportPropertyChanging("CurrencyCode");
                    // No format or length is checked on the currency code; any string or null is
                    // stored.
                    _CurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCode");
                    OnCurrencyCodeChanged();
                }
            }
        }
        private global::System.String _CurrencyCode;
        partial void OnCurrencyCodeChanging(global::System.String value);
        partial void OnCurrencyCodeChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Description
        {
            get
            {
                return _Description;
            }
            set
            {
                if (_Description != value)
                {
                    // The Changing hook sees the new description before the field changes, and the
                    // Changed hook sees it afterwards.
                    OnDescriptionChanging(value);
                    ReportPropertyChanging("Description");
                    _Description = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                    OnDescriptionChanged();
                }
            }
        }
        private global::System.String _Description;
        partial void OnDescriptionChanging(global::System.String value);
        partial void OnDescriptionChanged();

        #endregion

        #region Navigation Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetCurrencyCodesOutputCurrencyCodesToGetCurrencyCodeOutput", "GetCurrencyCodesOutput")]
        [XmlIgnore()]
        [SoapIgnore()]
        public global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetCurrencyCodesOutput CurrencyCodes
        {
            get
            {
                // Each get fetches the EntityReference anew and returns its Value. That is the
                // related GetCurrencyCodesOutput, or null when no parent is related.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetCurrencyCodesOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetCurrencyCodesOutputCurrencyCodesToGetCurrencyCodeOutput", "GetCurrencyCodesOutput").Value;
            }
            // Assigning Value sets the other end of the relationship, so the parent's
            // CurrencyCodes collection includes this entry. Assigning null removes the link.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetCurrencyCodesOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetCurrencyCodesOutputCurrencyCodesToGetCurrencyCodeOutput", "GetCurrencyCodesOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetCurrencyCodesOutput> CurrencyCodesReference
        {
            get
            {
                // Returns the EntityReference object itself rather than the entity, which gives
                // access to loading and to the parent's key. It uses the same relationship and
                // role as CurrencyCodes, so both members see one link.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetCurrencyCodesOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetCurrencyCodesOutputCurrencyCodesToGetCurrencyCodeOutput", "GetCurrencyCodesOutput");
            }
            set
            {
                // Null is ignored. A non-null reference is installed through
                // InitializeRelatedReference, which lets a deserializer restore the reference it
                // read from the data contract.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetCurrencyCodesOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetCurrencyCodesOutputCurrencyCodesToGetCurrencyCodeOutput", "GetCurrencyCodesOutput", value);
                }
            }
        }

        #endregion

    }
}
