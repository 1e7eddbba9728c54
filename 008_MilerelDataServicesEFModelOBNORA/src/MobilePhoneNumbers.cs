/*
 * Defines an Entity Framework entity for one phone number record that is linked to a single
 * MobileFullProfile. The static factory creates an instance and passes each argument through its
 * property setter, so construction goes through the same path as any later edit. Every scalar
 * setter first compares the new value with its backing field. Only when they differ does it report
 * the change as pending, store the value through StructuralObject.SetValidValue, and then report
 * it as done. The two navigation members read and write the one link to the owning profile through
 * the relationship manager, using the full relationship name and the MobileFullProfile role.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.ComponentModel;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [DataContract(IsReference=true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobilePhoneNumbers")]
    public class MobilePhoneNumbers : Milerel.DataServices.Common.Interfaces.BusinessEntity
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
            // Properties are assigned one by one after construction, so every argument runs
            // through its setter's change check and notices. On a fresh object every field starts
            // null, so a null argument matches the field and is stored with no notice at all.
            MobilePhoneNumbers mobilePhoneNumbers = new MobilePhoneNumbers();
            // InternalKey is the entity key and is not nullable, yet a null passed here does not
            // raise an error. The setter's guard compares null with null, finds no change and
            // never reaches SetValidValue, so the key stays null.
            mobilePhoneNumbers.InternalKey = InternalKey;
            mobilePhoneNumbers.NavigationKey = NavigationKey;
            mobilePhoneNumbers.Id = Id;
            mobilePhoneNumbers.Value = Value;
            mobilePhoneNumbers.Type = Type;
            // The bool arguments widen to bool?, so an object built here always has Primary and
            // MarkForDelete set to true or false, never null.
            mobilePhoneNumbers.Primary = Primary;
            mobilePhoneNumbers.MarkForDelete = MarkForDelete;
            mobilePhoneNumbers.Country = Country;
            mobilePhoneNumbers.TypeDesc = TypeDesc;
            // The factory sets no profile link, so PhoneNumbers stays unset until it is assigned.
            return mobilePhoneNumbers;
        }

        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // String != compares content, so assigning "A" over an existing "A" stores nothing
                // and raises no notice.
                if (_InternalKey != value)
                {
                    // The changing notice goes out while the field still holds the old value, and
                    // the changed notice goes out only after the new value is stored. Keeping this
                    // order means a handler of the first notice still sees the old value.
                    ReportPropertyChanging("InternalKey");
                    // Passing false marks the value as not nullable, so SetValidValue throws when
                    // it gets null. Setting null over an existing key therefore fails; only a
                    // field that is already null lets a null through, because the guard skips it.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// These backing fields have no initial values, so the strings and the two bool? fields are
        /// null until a setter stores something.
        /// </summary>
        private global::System.String _InternalKey;
        private global::System.String _NavigationKey;
        private global::System.String _Id;
        private global::System.String _Value;
        private global::System.String _Type;
        private Nullable<global::System.Boolean> _Primary;
        private Nullable<global::System.Boolean> _MarkForDelete;
        private global::System.String _Country;
        private global::System.String _TypeDesc;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("NavigationKey");
                    // Passing true allows null, so this optional value can be cleared to null
                    // without an exception.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("Id");
                    _Id = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Id");
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("Value");
                    _Value = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Value");
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("Type");
                    _Type = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Type");
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> Primary
        {
            get
            {
                return _Primary;
            }
            set
            {
                // The lifted != treats null and false as different values. Changing from null to
                // false, or from false back to null, therefore raises both notices.
                if (_Primary != value)
                {
                    ReportPropertyChanging("Primary");
                    // This SetValidValue overload has no nullability flag, because the bool? type
                    // already admits null.
                    _Primary = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Primary");
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> MarkForDelete
        {
            get
            {
                return _MarkForDelete;
            }
            set
            {
                if (_MarkForDelete != value)
                {
                    ReportPropertyChanging("MarkForDelete");
                    _MarkForDelete = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MarkForDelete");
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("Country");
                    _Country = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Country");
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("TypeDesc");
                    _TypeDesc = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TypeDesc");
                }
            }
        }

        #endregion
        #region Navigation Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileFullProfilePhoneNumbersToMobilePhoneNumbers", "MobileFullProfile")]
        public MobileFullProfile PhoneNumbers
        {
            // XmlIgnore and SoapIgnore keep this property out of XML and SOAP output, while
            // DataMember still includes it in data contract serialization. The explicit cast
            // succeeds only when the object implements IEntityWithRelationships. Value is null
            // when no profile is linked.
            get { return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFullProfilePhoneNumbersToMobilePhoneNumbers", "MobileFullProfile").Value; }
            // The string here joins the namespace and the relationship name that the attribute
            // above gives separately, so renaming the association means changing both. Assigning
            // through Value changes the link on the existing reference, and assigning null clears
            // it.
            set { ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFullProfilePhoneNumbersToMobilePhoneNumbers", "MobileFullProfile").Value = value; }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMember()]
        public EntityReference<MobileFullProfile> PhoneNumbersReference
        {
            // Returns the EntityReference itself rather than its Value, so callers can work with
            // the link object directly. Every call fetches it again from the relationship manager.
            get { return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFullProfilePhoneNumbersToMobilePhoneNumbers", "MobileFullProfile"); }
            set
            {
                // A null assignment is ignored and the current reference stays in place. A
                // non-null reference is passed to InitializeRelatedReference under the same
                // relationship name and role that the getter uses.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFullProfilePhoneNumbersToMobilePhoneNumbers", "MobileFullProfile", value);
                }
            }
        }

        #endregion
    }
}
