/*
 * Holds one phone number record of an Entity Framework object model: a required string key,
 * optional strings and two optional flags, plus a link to a single MobileFullProfile. The static
 * factory fills a new instance through the public setters. Every setter runs the same sequence:
 * partial Changing hook, change report, validated write, change report, partial Changed hook, so
 * the change tracking inherited from the base class sees each real edit. Both navigation
 * properties work on the same EntityReference for the MobileFullProfile end of one relationship;
 * one exposes the related profile and the other the reference object itself.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities

    #region MobilePhoneNumbers
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Serializable]
    [global::System.Data.Objects.DataClasses.EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobilePhoneNumbers")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public partial class MobilePhoneNumbers : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobilePhoneNumbers object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Id">Initial value of the Id property.</param>
        /// <param name="Value">Initial value of the Value property.</param>
        /// <param name="Type">Initial value of the Type property.</param>
        /// <param name="Primary">Initial value of the Primary property.</param>
        /// <param name="MarkForDelete">Initial value of the MarkForDelete property.</param>
        /// <param name="Country">Initial value of the Country property.</param>
        /// <param name="TypeDesc">Initial value of the TypeDesc property.</param>
        public static MobilePhoneNumbers CreateMobilePhoneNumbers(global::System.String InternalKey, global::System.String NavigationKey, global::System.String Id, global::System.String Value, global::System.String Type, global::System.Boolean Primary, global::System.Boolean MarkForDelete, global::System.String Country, global::System.String TypeDesc)
        {
            // Assigns through the setters rather than the fields, so change reports and the
            // nullability checks also run during construction. Primary and MarkForDelete arrive as
            // plain Boolean and widen to Nullable<Boolean>, so an object built here never holds
            // null in them; for example, passing false stores false.
            MobilePhoneNumbers mobilePhoneNumbers = new MobilePhoneNumbers();
            mobilePhoneNumbers.InternalKey = InternalKey;
            mobilePhoneNumbers.NavigationKey = NavigationKey;
            mobilePhoneNumbers.Id = Id;
            mobilePhoneNumbers.Value = Value;
            mobilePhoneNumbers.Type = Type;
            mobilePhoneNumbers.Primary = Primary;
            mobilePhoneNumbers.MarkForDelete = MarkForDelete;
            mobilePhoneNumbers.Country = Country;
            mobilePhoneNumbers.TypeDesc = TypeDesc;
            // Only property values are set here; no object context is involved, so the returned
            // entity is not attached to one by this method.
            return mobilePhoneNumbers;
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
                // String != compares contents, so assigning an equal string, or null over null,
                // skips the whole sequence. On a new object the field starts null, so a null key
                // passed to the factory fails this test and never reaches SetValidValue, leaving
                // the key null without an error.
                if (_InternalKey != value)
                {
                    // Runs before anything is written, so an implementation of this partial hook
                    // sees the old value alongside the proposed one; with no implementation the
                    // call does nothing.
                    OnInternalKeyChanging(value);
                    // Reports the coming change while the old value is still in the field; the
                    // matching ReportPropertyChanged follows the write, and the two must use the
                    // same property name string.
                    ReportPropertyChanging("InternalKey");
                    // The false argument makes the key non-nullable, so SetValidValue throws on
                    // null here; the field then keeps its old value, and the Changed report and
                    // hook below never run.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    // Runs last, after the new value is stored and reported, so a hook
                    // implementation can read the updated property.
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for the entity key; it stays null on a new object until a non-null string
        /// is assigned.
        /// </summary>
        private global::System.String _InternalKey;
        partial void OnInternalKeyChanging(global::System.String value);
        /// <summary>
        /// A partial method with no body here: a call to it has an effect only if a body is written
        /// in another declaration of this partial class. Each property below has such a Changing
        /// and Changed pair.
        /// </summary>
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
                    // The true argument allows null, matching IsNullable=true on this property, so
                    // clearing NavigationKey to null is accepted; Id, Value, Type, Country and
                    // TypeDesc follow the same rule.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
        public global::System.String Id
        {
            get
            {
                return _Id;
            }
            set
            {
                if (_Id != value)
                {
                    OnIdChanging(value);
                    ReportPropertyChanging("Id");
                    _Id = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Id");
                    OnIdChanged();
                }
            }
        }
        private global::System.String _Id;
        partial void OnIdChanging(global::System.String value);
        partial void OnIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Value
        {
            get
            {
                return _Value;
            }
            set
            {
                if (_Value != value)
                {
                    OnValueChanging(value);
                    ReportPropertyChanging("Value");
                    _Value = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Value");
                    OnValueChanged();
                }
            }
        }
        private global::System.String _Value;
        partial void OnValueChanging(global::System.String value);
        partial void OnValueChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Type
        {
            get
            {
                return _Type;
            }
            set
            {
                if (_Type != value)
                {
                    OnTypeChanging(value);
                    ReportPropertyChanging("Type");
                    _Type = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Type");
                    OnTypeChanged();
                }
            }
        }
        private global::System.String _Type;
        partial void OnTypeChanging(global::System.String value);
        partial void OnTypeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> Primary
        {
            get
            {
                return _Primary;
            }
            set
            {
                // Nullable<Boolean> inequality treats null as different from both true and false,
                // so changing null to false runs the full sequence, while assigning false over
                // false does nothing.
                if (_Primary != value)
                {
                    OnPrimaryChanging(value);
                    ReportPropertyChanging("Primary");
                    // This overload for a nullable Boolean takes no nullability argument, so null
                    // passes through, as IsNullable=true on the attribute declares.
                    _Primary = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Primary");
                    OnPrimaryChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _Primary;
        partial void OnPrimaryChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnPrimaryChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> MarkForDelete
        {
            get
            {
                return _MarkForDelete;
            }
            set
            {
                // Same comparison as for Primary: the first assignment of false to a flag that is
                // still null counts as a change and is reported.
                if (_MarkForDelete != value)
                {
                    OnMarkForDeleteChanging(value);
                    ReportPropertyChanging("MarkForDelete");
                    _MarkForDelete = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MarkForDelete");
                    OnMarkForDeleteChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _MarkForDelete;
        partial void OnMarkForDeleteChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnMarkForDeleteChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Country
        {
            get
            {
                return _Country;
            }
            set
            {
                if (_Country != value)
                {
                    OnCountryChanging(value);
                    ReportPropertyChanging("Country");
                    _Country = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Country");
                    OnCountryChanged();
                }
            }
        }
        private global::System.String _Country;
        partial void OnCountryChanging(global::System.String value);
        partial void OnCountryChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String TypeDesc
        {
            get
            {
                return _TypeDesc;
            }
            set
            {
                if (_TypeDesc != value)
                {
                    OnTypeDescChanging(value);
                    ReportPropertyChanging("TypeDesc");
                    _TypeDesc = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TypeDesc");
                    OnTypeDescChanged();
                }
            }
        }
        private global::System.String _TypeDesc;
        partial void OnTypeDescChanging(global::System.String value);
        partial void OnTypeDescChanged();

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileFullProfilePhoneNumbersToMobilePhoneNumbers", "MobileFullProfile")]
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        public Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfile PhoneNumbers
        {
            get
            {
                // Fetches the EntityReference for the MobileFullProfile role of the relationship
                // named in the attribute above and returns its Value, which is the attached
                // profile or null when none is attached. The relationship and role strings here
                // must match that attribute. XmlIgnore and SoapIgnore keep this property out of
                // XML and SOAP serialization, while DataMember keeps it in the DataContract form.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfilePhoneNumbersToMobilePhoneNumbers", "MobileFullProfile").Value;
            }
            // Writes the same reference's Value, so assigning a profile re-links this number to it
            // and assigning null removes the link.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfilePhoneNumbersToMobilePhoneNumbers", "MobileFullProfile").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfile> PhoneNumbersReference
        {
            get
            {
                // Returns the reference object itself, the one PhoneNumbers reads and writes
                // through, so a caller can use the relationship directly rather than only the
                // profile it points to.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfilePhoneNumbersToMobilePhoneNumbers", "MobileFullProfile");
            }
            set
            {
                // A null assignment is ignored and leaves the current reference in place; a
                // non-null one is handed to InitializeRelatedReference to become the reference for
                // this end. DataMember marks this property for the DataContract form, so
                // deserialization can bring a reference in through this setter.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfilePhoneNumbersToMobilePhoneNumbers", "MobileFullProfile", value);
                }
            }
        }

        #endregion
    }
    #endregion

    #endregion
}
