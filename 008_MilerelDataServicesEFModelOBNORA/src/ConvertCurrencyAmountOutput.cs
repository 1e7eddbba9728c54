// Entity class that this model names; it was declared only in the Base model, from which it is taken.
using System;
using System.Data.Objects.DataClasses;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ConvertCurrencyAmountOutput")]
    [global::System.Serializable()]
    public partial class ConvertCurrencyAmountOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new ConvertCurrencyAmountOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="AmountValue">Initial value of the AmountValue property.</param>
        /// <param name="BaseAmountValue">Initial value of the BaseAmountValue property.</param>
        /// <param name="CurrencyCode">Initial value of the CurrencyCode property.</param>
        /// <param name="BaseCurrencyCode">Initial value of the BaseCurrencyCode property.</param>
        /// <param name="AmountFormattedValue">Initial value of the AmountFormattedValue property.</param>
        /// <param name="CurrencySymbol">Initial value of the CurrencySymbol property.</param>
        /// <param name="CurrencyPrecision">Initial value of the CurrencyPrecision property.</param>
        public static ConvertCurrencyAmountOutput CreateConvertCurrencyAmountOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Decimal AmountValue, global::System.Decimal BaseAmountValue, global::System.String CurrencyCode, global::System.String BaseCurrencyCode, global::System.String AmountFormattedValue, global::System.String CurrencySymbol, global::System.Int32 CurrencyPrecision)
        {
            // The factory assigns through the public setters rather than the backing fields. Each
            // value therefore passes through the same change hooks, change reports and
            // SetValidValue checks that a later assignment would.
            ConvertCurrencyAmountOutput convertCurrencyAmountOutput = new ConvertCurrencyAmountOutput();
            // A null InternalKey does not throw here. A new object's _InternalKey is already null,
            // so the setter's inequality test is false and SetValidValue(value, false) never runs;
            // the key simply stays null.
            convertCurrencyAmountOutput.InternalKey = InternalKey;
            convertCurrencyAmountOutput.NavigationKey = NavigationKey;
            // The Decimal argument widens implicitly to Nullable<Decimal>. An object built by this
            // factory therefore always starts with an AmountValue, although the property accepts
            // null when assigned later.
            convertCurrencyAmountOutput.AmountValue = AmountValue;
            convertCurrencyAmountOutput.BaseAmountValue = BaseAmountValue;
            convertCurrencyAmountOutput.CurrencyCode = CurrencyCode;
            convertCurrencyAmountOutput.BaseCurrencyCode = BaseCurrencyCode;
            convertCurrencyAmountOutput.AmountFormattedValue = AmountFormattedValue;
            convertCurrencyAmountOutput.CurrencySymbol = CurrencySymbol;
            // The Int32 argument widens the same way to Nullable<Int32>, so CurrencyPrecision
            // always starts with a value here.
            convertCurrencyAmountOutput.CurrencyPrecision = CurrencyPrecision;
            // The factory takes no argument for the relationship, so the returned object has no
            // AmountList linked; callers set AmountList separately if needed.
            return convertCurrencyAmountOutput;
        }
        #endregion

        #region Primitive Properties

        /// <summary>
        /// There are no comments for Property InternalKey in the schema.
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
                // The string comparison is by value. Reassigning an equal key raises no change
                // reports and runs neither partial hook, so only a real change is ever tracked.
                if (_InternalKey != value)
                {
                    // The changing hook runs before the change is reported and before the field is
                    // written. An implementation in another part of this partial class sees the
                    // old value in _InternalKey and the proposed one in value.
                    OnInternalKeyChanging(value);
                    // This report must precede the write so the pending change is recorded against
                    // the old value. The string must match the property name exactly, because it
                    // identifies which member changed.
                    ReportPropertyChanging("InternalKey");
                    // The false argument marks the key as non-nullable, so SetValidValue rejects
                    // null with a ConstraintException. In that case the field is left unchanged.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // The changed report comes only after the field holds the new value, so
                    // anything reading the property in response sees the updated key.
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for the entity key; it holds null on a new object until a non-null value
        /// is assigned through the setter.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// If no other part of this partial class gives these hooks a body, calls to them have no
        /// effect (the C# partial-method rule).
        /// </summary>
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();

        /// <summary>
        /// There are no comments for Property NavigationKey in the schema.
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
                // Like the other string properties, this setter skips all notifications when the
                // new value equals the stored one, including null over null.
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // The true argument allows null, so NavigationKey can be cleared, unlike
                    // InternalKey, which is marked as the entity key.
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
        /// There are no comments for Property AmountValue in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Decimal> AmountValue
        {
            get
            {
                return _AmountValue;
            }
            set
            {
                // This uses lifted decimal equality: null against null is equal, and null against
                // any value is unequal. Decimal equality also ignores scale, so assigning 1.00m
                // over a stored 1.0m keeps 1.0m and raises no notification.
                if (_AmountValue != value)
                {
                    OnAmountValueChanging(value);
                    ReportPropertyChanging("AmountValue");
                    // The one-argument overload takes no nullability flag. A null amount is stored
                    // as null without a check.
                    _AmountValue = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AmountValue");
                    OnAmountValueChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _AmountValue;
        partial void OnAmountValueChanging(Nullable<global::System.Decimal> value);
        partial void OnAmountValueChanged();

        /// <summary>
        /// There are no comments for Property BaseAmountValue in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Decimal> BaseAmountValue
        {
            get
            {
                return _BaseAmountValue;
            }
            set
            {
                // BaseAmountValue follows the same lifted equality as AmountValue. Changing from
                // null to 0m counts as a change and is reported.
                if (_BaseAmountValue != value)
                {
                    OnBaseAmountValueChanging(value);
                    ReportPropertyChanging("BaseAmountValue");
                    _BaseAmountValue = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BaseAmountValue");
                    OnBaseAmountValueChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _BaseAmountValue;
        partial void OnBaseAmountValueChanging(Nullable<global::System.Decimal> value);
        partial void OnBaseAmountValueChanged();

        /// <summary>
        /// There are no comments for Property CurrencyCode in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String CurrencyCode
        {
            get
            {
                return _CurrencyCode;
            }
            set
            {
                // The string equality rule means changing only letter case, for example from "usd"
                // to "USD", is a real change and is reported.
                if (_CurrencyCode != value)
                {
                    OnCurrencyCodeChanging(value);
                    ReportPropertyChanging("CurrencyCode");
                    // A null CurrencyCode is allowed, and nothing here checks its length or
                    // format.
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
        /// There are no comments for Property BaseCurrencyCode in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String BaseCurrencyCode
        {
            get
            {
                return _BaseCurrencyCode;
            }
            set
            {
                // BaseCurrencyCode is stored independently of CurrencyCode; no code here requires
                // the two to differ or to match.
                if (_BaseCurrencyCode != value)
                {
                    OnBaseCurrencyCodeChanging(value);
                    ReportPropertyChanging("BaseCurrencyCode");
                    // The true argument allows null, as for the other optional string properties.
                    _BaseCurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BaseCurrencyCode");
                    OnBaseCurrencyCodeChanged();
                }
            }
        }
        private global::System.String _BaseCurrencyCode;
        partial void OnBaseCurrencyCodeChanging(global::System.String value);
        partial void OnBaseCurrencyCodeChanged();

        /// <summary>
        /// There are no comments for Property AmountFormattedValue in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String AmountFormattedValue
        {
            get
            {
                return _AmountFormattedValue;
            }
            set
            {
                if (_AmountFormattedValue != value)
                {
                    OnAmountFormattedValueChanging(value);
                    ReportPropertyChanging("AmountFormattedValue");
                    // The formatted text is stored exactly as given. Nothing here derives it from
                    // AmountValue, CurrencySymbol or CurrencyPrecision, so it can disagree with
                    // them.
                    _AmountFormattedValue = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AmountFormattedValue");
                    OnAmountFormattedValueChanged();
                }
            }
        }
        private global::System.String _AmountFormattedValue;
        partial void OnAmountFormattedValueChanging(global::System.String value);
        partial void OnAmountFormattedValueChanged();

        /// <summary>
        /// There are no comments for Property CurrencySymbol in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String CurrencySymbol
        {
            get
            {
                return _CurrencySymbol;
            }
            set
            {
                if (_CurrencySymbol != value)
                {
                    OnCurrencySymbolChanging(value);
                    ReportPropertyChanging("CurrencySymbol");
                    // The symbol is stored independently and is not checked against CurrencyCode.
                    _CurrencySymbol = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencySymbol");
                    OnCurrencySymbolChanged();
                }
            }
        }
        private global::System.String _CurrencySymbol;
        partial void OnCurrencySymbolChanging(global::System.String value);
        partial void OnCurrencySymbolChanged();

        /// <summary>
        /// There are no comments for Property CurrencyPrecision in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int32> CurrencyPrecision
        {
            get
            {
                return _CurrencyPrecision;
            }
            set
            {
                // Lifted int comparison applies here too: null to 0 is a change, while 2 to 2 is
                // not and raises nothing.
                if (_CurrencyPrecision != value)
                {
                    OnCurrencyPrecisionChanging(value);
                    ReportPropertyChanging("CurrencyPrecision");
                    // A null precision passes through unchecked, and no range is enforced here, so
                    // negative values are stored as given.
                    _CurrencyPrecision = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CurrencyPrecision");
                    OnCurrencyPrecisionChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for the precision; an object built by the factory always starts with a
        /// value here.
        /// </summary>
        private Nullable<global::System.Int32> _CurrencyPrecision;
        partial void OnCurrencyPrecisionChanging(Nullable<global::System.Int32> value);
        partial void OnCurrencyPrecisionChanged();
        #endregion

        #region Navigation Properties

        /// <summary>
        /// There are no comments for Milerel.DataServices.EF.Model.OBNORA.DataModel.ConvertCurrencyAmountListOutputAmountListToConvertCurrencyAmountOutput in the schema.
        /// </summary>
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ConvertCurrencyAmountListOutputAmountListToConvertCurrencyAmountOutput", "ConvertCurrencyAmountListOutput")]
        public global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ConvertCurrencyAmountListOutput AmountList
        {
            // The related list is read on each access through the relationship manager, by
            // relationship name and target role name. It is not cached in a field on this object.
            get
            {
                // The result is the Value of a single-valued EntityReference, so each output links
                // to at most one list. It is null when no list is attached or the reference has
                // not been loaded.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ConvertCurrencyAmountListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ConvertCurrencyAmountListOutputAmountListToConvertCurrencyAmountOutput", "ConvertCurrencyAmountListOutput").Value;
            }
            // Assigning a list object links this output to it, replacing any earlier link;
            // assigning null removes the link. Both act through the same relationship and role
            // names as the getter.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ConvertCurrencyAmountListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ConvertCurrencyAmountListOutputAmountListToConvertCurrencyAmountOutput", "ConvertCurrencyAmountListOutput").Value = value;
            }
        }

        /// <summary>
        /// There are no comments for Milerel.DataServices.EF.Model.OBNORA.DataModel.ConvertCurrencyAmountListOutputAmountListToConvertCurrencyAmountOutput in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.BrowsableAttribute(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ConvertCurrencyAmountListOutput> AmountListReference
        {
            get
            {
                // Returns the EntityReference object itself rather than the related list, which
                // gives callers its loading and state members that AmountList does not expose.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ConvertCurrencyAmountListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ConvertCurrencyAmountListOutputAmountListToConvertCurrencyAmountOutput", "ConvertCurrencyAmountListOutput");
            }
            set
            {
                // A null assignment is ignored and leaves the current reference in place. Only a
                // non-null EntityReference is installed, through InitializeRelatedReference for
                // the same relationship and role names.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ConvertCurrencyAmountListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ConvertCurrencyAmountListOutputAmountListToConvertCurrencyAmountOutput", "ConvertCurrencyAmountListOutput", value);
                }
            }
        }

        #endregion

    }
}
