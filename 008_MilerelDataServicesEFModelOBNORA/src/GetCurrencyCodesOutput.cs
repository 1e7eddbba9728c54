/*
 * Result entity for a currency-code listing. It holds a non-null string key, an optional
 * navigation key, a nullable success flag, and a CurrencyCodes collection of GetCurrencyCodeOutput
 * entries. This collection is the parent end of the same relationship that each
 * GetCurrencyCodeOutput exposes through CurrencyCodes and CurrencyCodesReference. Adding an entry
 * here and setting the entry's reference therefore describe a single link. In XML the collection
 * is written as a CurrencyCodes array of GetCurrencyCodeOutput elements, while each entry leaves
 * out its back link.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetCurrencyCodesOutput")]
    public partial class GetCurrencyCodesOutput : BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new GetCurrencyCodesOutput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetCurrencyCodesOutput CreateGetCurrencyCodesOutput(global::System.String internalKey, global::System.String navigationKey, global::System.Boolean operationResult)
        {
            // Fields start null, and the collection is empty when first read.
            GetCurrencyCodesOutput getCurrencyCodesOutput = new GetCurrencyCodesOutput();
            getCurrencyCodesOutput.InternalKey = internalKey;
            getCurrencyCodesOutput.NavigationKey = navigationKey;
            // The Boolean argument fills a Nullable<Boolean>, so a factory-made instance always
            // has true or false here, never null.
            getCurrencyCodesOutput.operationResult = operationResult;
            return getCurrencyCodesOutput;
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
                // Equality guard: reassigning the current key does nothing.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // Null is rejected for the key; the setter throws before storing.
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
        public global::System.Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // Lifted comparison: a move from null to false or from true to false is reported,
                // but null to null is not.
                if (_operationResult != value)
                {
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    // Stored as given; this value-type overload takes no nullability flag.
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        /// <summary>
        /// Null on an instance made with new until a result is assigned.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

        #endregion

        #region Navigation Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]        
        [SoapIgnore()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetCurrencyCodesOutputCurrencyCodesToGetCurrencyCodeOutput", "GetCurrencyCodeOutput")]
        [XmlArray("CurrencyCodes")]
        [XmlArrayItem(ElementName = "GetCurrencyCodeOutput", Type = typeof(GetCurrencyCodeOutput))]
        public EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetCurrencyCodeOutput> CurrencyCodes
        {
            get
            {
                // Looked up by relationship and role name on every access. The returned
                // EntityCollection is the live set, so Add and Remove on it change the
                // relationship directly.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetCurrencyCodeOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetCurrencyCodesOutputCurrencyCodesToGetCurrencyCodeOutput", "GetCurrencyCodeOutput");
            }
            set
            {
                // Null assignments leave the current collection in place. Otherwise the given
                // collection is installed in the relationship manager, as a deserializer does when
                // it reads the array.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetCurrencyCodeOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetCurrencyCodesOutputCurrencyCodesToGetCurrencyCodeOutput", "GetCurrencyCodeOutput", value);
                }
            }
        }

        #endregion

    }
}
