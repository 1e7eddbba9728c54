// Entity class that this model names; it was declared only in the Base model, from which it is taken.
using System;
using System.Data.Objects.DataClasses;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="Country")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public partial class Country : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new Country object.
        /// </summary>
        /// <param name="CountryCode">Initial value of the CountryCode property.</param>
        /// <param name="CountryDescription">Initial value of the CountryDescription property.</param>
        /// <param name="PhoneCountryCode">Initial value of the PhoneCountryCode property.</param>
        /// <param name="ActiveFlag">Initial value of the ActiveFlag property.</param>
        /// <param name="ValidateStateFlag">Initial value of the ValidateStateFlag property.</param>
        /// <param name="DisplayOrder">Initial value of the DisplayOrder property.</param>
        public static Country CreateCountry(global::System.String CountryCode, global::System.String CountryDescription, global::System.String PhoneCountryCode, global::System.Boolean ActiveFlag, global::System.Boolean ValidateStateFlag, global::System.Int32 DisplayOrder)
        {
            // Builds a detached entity by running each argument through its property setter, so
            // every change hook and change notification fires here too. The bool and int arguments
            // convert implicitly to the nullable property types, so a Country made here starts
            // with ActiveFlag, ValidateStateFlag and DisplayOrder all non-null even though the
            // schema allows null for them.
            Country country = new Country();
            // Passing null for CountryCode does not throw here: the backing field of a new object
            // is already null, so the setter's inequality test is false and its non-null check is
            // never reached, leaving the key null.
            country.CountryCode = CountryCode;
            country.CountryDescription = CountryDescription;
            country.PhoneCountryCode = PhoneCountryCode;
            country.ActiveFlag = ActiveFlag;
            country.ValidateStateFlag = ValidateStateFlag;
            country.DisplayOrder = DisplayOrder;
            return country;
        }
        #endregion

        #region Primitive Properties

        /// <summary>
        /// There are no comments for Property CountryCode in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CountryCode
        {
            get
            {
                return _CountryCode;
            }
            set
            {
                // The string != operator compares content ordinally, so assigning an equal string
                // does nothing and sends no notifications, while changing "us" to "US" counts as a
                // change and is reported.
                if (_CountryCode != value)
                {
                    // The changing hook runs before anything is reported or stored, so it sees the
                    // old value in _CountryCode and the incoming one in its argument. An exception
                    // thrown there leaves the entity untouched. This hook, like every partial hook
                    // in the class, does nothing unless another part of the partial class gives it
                    // a body.
                    OnCountryCodeChanging(value);
                    // Notifies the change tracker and PropertyChanging listeners before the field
                    // moves. Because CountryCode is the entity key, the Entity Framework tracker
                    // refuses the change on an attached entity that is not newly added.
                    ReportPropertyChanging("CountryCode");
                    // Null reaches this call only when the key currently holds a value, and then
                    // false makes SetValidValue throw instead of clearing the key.
                    _CountryCode = StructuralObject.SetValidValue(value, false);
                    // Reported only after the store, so listeners that read CountryCode see the
                    // new value; OnCountryCodeChanged comes last for the same reason.
                    ReportPropertyChanged("CountryCode");
                    OnCountryCodeChanged();
                }
            }
        }
        /// <summary>
        /// Only the property reads and writes this field, so writing to it anywhere else would
        /// bypass change tracking and the hooks.
        /// </summary>
        private global::System.String _CountryCode;
        partial void OnCountryCodeChanging(global::System.String value);
        partial void OnCountryCodeChanged();

        /// <summary>
        /// There are no comments for Property CountryDescription in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CountryDescription
        {
            get
            {
                return _CountryDescription;
            }
            set
            {
                if (_CountryDescription != value)
                {
                    OnCountryDescriptionChanging(value);
                    ReportPropertyChanging("CountryDescription");
                    // Passing true lets null through, which matches IsNullable=true on this
                    // property. The key above rejects null.
                    _CountryDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CountryDescription");
                    OnCountryDescriptionChanged();
                }
            }
        }
        private global::System.String _CountryDescription;
        partial void OnCountryDescriptionChanging(global::System.String value);
        partial void OnCountryDescriptionChanged();

        /// <summary>
        /// There are no comments for Property PhoneCountryCode in the schema.
        /// </summary>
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
                    _PhoneCountryCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PhoneCountryCode");
                    OnPhoneCountryCodeChanged();
                }
            }
        }
        private global::System.String _PhoneCountryCode;
        partial void OnPhoneCountryCodeChanging(global::System.String value);
        partial void OnPhoneCountryCodeChanged();

        /// <summary>
        /// There are no comments for Property ActiveFlag in the schema.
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
                // This is a lifted comparison on Nullable<bool>. Null compared with null is equal
                // and skipped, while null against false or true counts as a change, so clearing a
                // flag or setting it for the first time is always reported.
                if (_ActiveFlag != value)
                {
                    OnActiveFlagChanging(value);
                    ReportPropertyChanging("ActiveFlag");
                    // The single-argument overload for nullable values stores the value as given,
                    // including null.
                    _ActiveFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ActiveFlag");
                    OnActiveFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _ActiveFlag;
        partial void OnActiveFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnActiveFlagChanged();

        /// <summary>
        /// There are no comments for Property ValidateStateFlag in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> ValidateStateFlag
        {
            get
            {
                return _ValidateStateFlag;
            }
            set
            {
                if (_ValidateStateFlag != value)
                {
                    OnValidateStateFlagChanging(value);
                    ReportPropertyChanging("ValidateStateFlag");
                    _ValidateStateFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ValidateStateFlag");
                    OnValidateStateFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _ValidateStateFlag;
        partial void OnValidateStateFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnValidateStateFlagChanged();

        /// <summary>
        /// There are no comments for Property DisplayOrder in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int32> DisplayOrder
        {
            get
            {
                return _DisplayOrder;
            }
            set
            {
                // The same lifted rule applies to the order: going from null to 0 is a change and
                // is reported, while assigning 0 over 0 is skipped.
                if (_DisplayOrder != value)
                {
                    OnDisplayOrderChanging(value);
                    ReportPropertyChanging("DisplayOrder");
                    _DisplayOrder = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DisplayOrder");
                    OnDisplayOrderChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _DisplayOrder;
        partial void OnDisplayOrderChanging(Nullable<global::System.Int32> value);
        partial void OnDisplayOrderChanged();
        #endregion

        #region Navigation Properties

        /// <summary>
        /// There are no comments for Milerel.DataServices.EF.Model.OBNORA.DataModel.CountryToState in the schema.
        /// </summary>
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "CountryToState", "State")]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.State> State
        {
            get
            {
                // No field here holds the collection. Each read asks the relationship manager for
                // the State end of CountryToState, so adding or removing State items works on the
                // tracked relationship itself.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.State>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CountryToState", "State");
            }
            set
            {
                // A null assignment is ignored without error, so setting null cannot clear the
                // collection. A non-null collection goes to InitializeRelatedCollection, which
                // attaches a collection built elsewhere, such as during deserialization, to this
                // entity.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.State>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CountryToState", "State", value);
                }
            }
        }

        #endregion

    }
}
