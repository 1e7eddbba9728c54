/*
 * Request entity for a currency-code lookup that carries only the two keys: a non-null InternalKey
 * and an optional NavigationKey. The factory assigns both through their setters. Each setter
 * compares, calls its partial Changing hook, reports the change around the validated store, then
 * calls the Changed hook.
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
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetCurrencyCodesInput")]
    public partial class GetCurrencyCodesInput : BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new GetCurrencyCodesInput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        public static GetCurrencyCodesInput CreateGetCurrencyCodesInput(global::System.String internalKey, global::System.String navigationKey)
        {
            // Both keys are null on a new instance until the next two assignments.
            GetCurrencyCodesInput getCurrencyCodesInput = new GetCurrencyCodesInput();
            // The key is set first. A null internalKey throws in its setter, so the factory never
            // returns an instance without a key.
            getCurrencyCodesInput.InternalKey = internalKey;
            getCurrencyCodesInput.NavigationKey = navigationKey;
            return getCurrencyCodesInput;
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
                // Assigning the same value again returns without any hooks or notifications.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // The false argument rejects null for the entity key.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        /// <summary>
        /// Partial hooks; calls to ones that no part of the class implements do nothing.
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
                    // The true argument accepts null, so NavigationKey may stay unset.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();

        #endregion

    }
}
