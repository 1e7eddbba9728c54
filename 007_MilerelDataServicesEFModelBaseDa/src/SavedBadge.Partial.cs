/*
 * Defines an Entity Framework entity for a saved badge: a required string key, fourteen optional
 * strings, nullable long, int and bool scalars, and two single-valued navigation references. The
 * factory routes every scalar through its setter. Each setter compares the new value with the old
 * one, reports the change as starting, validates with StructuralObject.SetValidValue, stores the
 * value and then reports the change as finished. The navigation properties have no backing fields.
 * Every get and set resolves an EntityReference from the entity's RelationshipManager by
 * relationship name and target role. Each Reference property exposes that EntityReference itself,
 * so it can be inspected, loaded or replaced during deserialization.
 */
using System;
using System.ComponentModel;
using System.Data.EntityClient;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities


    #region SavedBadge

    /// <summary>
    /// IsReference=true lets the data contract serializer write a badge once and share it when it
    /// is reached through more than one related entity. Serializable also allows binary
    /// serialization of the scalar fields.
    /// </summary>
    [SerializableAttribute()]
    [DataContractAttribute(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="SavedBadge")]
    public class SavedBadge : BusinessEntity
    {

        #region Factory Method

        /// <summary>
        /// Create a new SavedBadge object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="BadgeTypeCode">Initial value of the BadgeTypeCode property.</param>
        /// <param name="FullName">Initial value of the FullName property.</param>
        /// <param name="FirstName">Initial value of the FirstName property.</param>
        /// <param name="LastName">Initial value of the LastName property.</param>
        /// <param name="NickName">Initial value of the NickName property.</param>
        /// <param name="CompanyName">Initial value of the CompanyName property.</param>
        /// <param name="JobTitle">Initial value of the JobTitle property.</param>
        /// <param name="City">Initial value of the City property.</param>
        /// <param name="State">Initial value of the State property.</param>
        /// <param name="CountryCode">Initial value of the CountryCode property.</param>
        /// <param name="PostalCode">Initial value of the PostalCode property.</param>
        /// <param name="BadgeSequenceNumber">Initial value of the BadgeSequenceNumber property.</param>
        /// <param name="OrderNumber">Initial value of the OrderNumber property.</param>
        /// <param name="OrderLineNumber">Initial value of the OrderLineNumber property.</param>
        /// <param name="RateCode">Initial value of the RateCode property.</param>
        /// <param name="PaidBadge">Initial value of the PaidBadge property.</param>
        public static SavedBadge CreateSavedBadge(global::System.String InternalKey, global::System.String NavigationKey, global::System.String BadgeTypeCode, global::System.String FullName, global::System.String FirstName, global::System.String LastName, global::System.String NickName, global::System.String CompanyName, global::System.String JobTitle, global::System.String City, global::System.String State, global::System.String CountryCode, global::System.String PostalCode, global::System.Int64 BadgeSequenceNumber, global::System.String OrderNumber, global::System.Int32 OrderLineNumber, global::System.String RateCode, global::System.Boolean PaidBadge)
        {
            // All fields start null here, and neither navigation reference is touched. A badge
            // built by this factory is linked to no meeting or session product until
            // SavedMeetingBadges or SavedSessionBadges is set.
            SavedBadge savedBadge = new SavedBadge();
            savedBadge.InternalKey = InternalKey;
            savedBadge.NavigationKey = NavigationKey;
            savedBadge.BadgeTypeCode = BadgeTypeCode;
            savedBadge.FullName = FullName;
            savedBadge.FirstName = FirstName;
            savedBadge.LastName = LastName;
            savedBadge.NickName = NickName;
            savedBadge.CompanyName = CompanyName;
            savedBadge.JobTitle = JobTitle;
            savedBadge.City = City;
            savedBadge.State = State;
            savedBadge.CountryCode = CountryCode;
            savedBadge.PostalCode = PostalCode;
            // The long, int and bool parameters are non-nullable and are widened to nullable
            // properties. The factory therefore always stores a real value: a false PaidBadge or
            // an OrderLineNumber of 0 is recorded as given, never as null.
            savedBadge.BadgeSequenceNumber = BadgeSequenceNumber;
            savedBadge.OrderNumber = OrderNumber;
            savedBadge.OrderLineNumber = OrderLineNumber;
            savedBadge.RateCode = RateCode;
            savedBadge.PaidBadge = PaidBadge;
            // The instance is returned as built; nothing here adds it to a context.
            return savedBadge;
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
                // The field is read as stored, with no fallback, so an unassigned key reads as
                // null.
                return _InternalKey;
            }
            set
            {
                // String equality is by value, so assigning an equal key string raises no change
                // notices.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // Because isNullable is false, replacing a non-null key with null throws a
                    // constraint exception before the field changes, which keeps the
                    // IsNullable=false key rule.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // This notice is sent only once the validated key is in place.
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;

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
                    ReportPropertyChanging("NavigationKey");
                    // The true flag lets null through, so a badge may have no NavigationKey.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String BadgeTypeCode
        {
            get
            {
                return _BadgeTypeCode;
            }
            set
            {
                if (_BadgeTypeCode != value)
                {
                    ReportPropertyChanging("BadgeTypeCode");
                    // No lookup or format check runs here, so any code text, empty string or null
                    // is stored.
                    _BadgeTypeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BadgeTypeCode");
                }
            }
        }
        private global::System.String _BadgeTypeCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String FullName
        {
            get
            {
                return _FullName;
            }
            set
            {
                // The name fields are independent. FullName is not built from FirstName, LastName
                // or NickName, and changing any one of them leaves the others unchanged.
                if (_FullName != value)
                {
                    ReportPropertyChanging("FullName");
                    _FullName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FullName");
                }
            }
        }
        private global::System.String _FullName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String FirstName
        {
            get
            {
                return _FirstName;
            }
            set
            {
                if (_FirstName != value)
                {
                    ReportPropertyChanging("FirstName");
                    // A FirstName change raises notices for FirstName only; no other property is
                    // recomputed or reported.
                    _FirstName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FirstName");
                }
            }
        }
        private global::System.String _FirstName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String LastName
        {
            get
            {
                return _LastName;
            }
            set
            {
                if (_LastName != value)
                {
                    ReportPropertyChanging("LastName");
                    _LastName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LastName");
                }
            }
        }
        private global::System.String _LastName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String NickName
        {
            get
            {
                return _NickName;
            }
            set
            {
                if (_NickName != value)
                {
                    ReportPropertyChanging("NickName");
                    _NickName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NickName");
                }
            }
        }
        private global::System.String _NickName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CompanyName
        {
            get
            {
                return _CompanyName;
            }
            set
            {
                if (_CompanyName != value)
                {
                    ReportPropertyChanging("CompanyName");
                    _CompanyName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CompanyName");
                }
            }
        }
        private global::System.String _CompanyName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String JobTitle
        {
            get
            {
                return _JobTitle;
            }
            set
            {
                if (_JobTitle != value)
                {
                    ReportPropertyChanging("JobTitle");
                    _JobTitle = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("JobTitle");
                }
            }
        }
        private global::System.String _JobTitle;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String City
        {
            get
            {
                return _City;
            }
            set
            {
                if (_City != value)
                {
                    ReportPropertyChanging("City");
                    // City, State, CountryCode and PostalCode are validated one by one, so a
                    // partial address with some of them null is accepted.
                    _City = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("City");
                }
            }
        }
        private global::System.String _City;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String State
        {
            get
            {
                return _State;
            }
            set
            {
                if (_State != value)
                {
                    ReportPropertyChanging("State");
                    _State = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("State");
                }
            }
        }
        private global::System.String _State;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    ReportPropertyChanging("CountryCode");
                    // CountryCode is stored as given, with no check against any list of codes.
                    // Only the nullable flag of SetValidValue applies.
                    _CountryCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CountryCode");
                }
            }
        }
        private global::System.String _CountryCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String PostalCode
        {
            get
            {
                return _PostalCode;
            }
            set
            {
                if (_PostalCode != value)
                {
                    ReportPropertyChanging("PostalCode");
                    _PostalCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PostalCode");
                }
            }
        }
        private global::System.String _PostalCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> BadgeSequenceNumber
        {
            get
            {
                return _BadgeSequenceNumber;
            }
            set
            {
                // This is a lifted long? comparison. Going from null to 0 counts as a change and
                // raises both notices, while null to null returns with none.
                if (_BadgeSequenceNumber != value)
                {
                    ReportPropertyChanging("BadgeSequenceNumber");
                    // The long? overload applies no range check, so any Int64 value, including
                    // negatives, is stored as passed.
                    _BadgeSequenceNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BadgeSequenceNumber");
                }
            }
        }
        private Nullable<global::System.Int64> _BadgeSequenceNumber;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String OrderNumber
        {
            get
            {
                return _OrderNumber;
            }
            set
            {
                if (_OrderNumber != value)
                {
                    ReportPropertyChanging("OrderNumber");
                    // OrderNumber is a string while OrderLineNumber is an int?, so the pair is
                    // compared and stored through different SetValidValue overloads.
                    _OrderNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderNumber");
                }
            }
        }
        private global::System.String _OrderNumber;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> OrderLineNumber
        {
            get
            {
                return _OrderLineNumber;
            }
            set
            {
                // Null and 0 are different values here. Clearing a line number of 0 to null, or
                // setting 0 on an unset property, raises both notices.
                if (_OrderLineNumber != value)
                {
                    ReportPropertyChanging("OrderLineNumber");
                    _OrderLineNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderLineNumber");
                }
            }
        }
        private Nullable<global::System.Int32> _OrderLineNumber;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String RateCode
        {
            get
            {
                return _RateCode;
            }
            set
            {
                if (_RateCode != value)
                {
                    ReportPropertyChanging("RateCode");
                    _RateCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateCode");
                }
            }
        }
        private global::System.String _RateCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> PaidBadge
        {
            get
            {
                return _PaidBadge;
            }
            set
            {
                // bool? has three states: null, false and true. Going from null to false is a
                // change, so an unset PaidBadge is kept distinct from false.
                if (_PaidBadge != value)
                {
                    ReportPropertyChanging("PaidBadge");
                    // This notice fires only after the stored flag holds the new value.
                    _PaidBadge = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PaidBadge");
                }
            }
        }
        private Nullable<global::System.Boolean> _PaidBadge;
    
        #endregion

    
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore()]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MtgRegCustomerProductListOutputSavedMeetingBadgesToSavedBadge", "MtgRegCustomerProductListOutput")]
        public MtgRegCustomerProductListOutput SavedMeetingBadges
        {
            get
            {
                // Reads Value from the EntityReference for the named relationship and the
                // MtgRegCustomerProductListOutput role, and returns null when the reference holds
                // no related object. The string must be the namespace-qualified relationship from
                // the attribute above, or the manager cannot resolve it. XmlIgnore and SoapIgnore
                // keep this property out of XML and SOAP output, while DataMember still includes
                // it in data contracts.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerProductListOutputSavedMeetingBadgesToSavedBadge", "MtgRegCustomerProductListOutput").Value;
            }
            // Setting the property goes through the relationship manager rather than a field, so
            // the link is recorded on the EntityReference. Assigning null removes the current
            // related object.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerProductListOutputSavedMeetingBadgesToSavedBadge", "MtgRegCustomerProductListOutput").Value = value;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<MtgRegCustomerProductListOutput> SavedMeetingBadgesReference
        {
            get
            {
                // Returns the EntityReference itself rather than the related entity. Callers can
                // then use members such as Load, IsLoaded or EntityKey without going through
                // Value.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerProductListOutputSavedMeetingBadgesToSavedBadge", "MtgRegCustomerProductListOutput");
            }
            set
            {
                // Null assignments are ignored and the existing reference is kept. A non-null
                // reference, such as one the data contract serializer builds from a DataMember, is
                // passed to InitializeRelatedReference to become this entity's reference for the
                // relationship.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerProductListOutputSavedMeetingBadgesToSavedBadge", "MtgRegCustomerProductListOutput", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [SoapIgnore()]
        [XmlIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MtgRegCustomerSessionProductSavedSessionBadgesToSavedBadge", "MtgRegCustomerSessionProduct")]
        public MtgRegCustomerSessionProduct SavedSessionBadges
        {
            get
            {
                // This works the same way as SavedMeetingBadges, but uses the session product
                // relationship and role. The getter returns the related
                // MtgRegCustomerSessionProduct, or null when the reference holds none.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerSessionProduct>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerSessionProductSavedSessionBadgesToSavedBadge", "MtgRegCustomerSessionProduct").Value;
            }
            // Assigning here changes only the session product link. The meeting product reference
            // above is resolved under a different relationship name and is left untouched.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerSessionProduct>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerSessionProductSavedSessionBadgesToSavedBadge", "MtgRegCustomerSessionProduct").Value = value;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<MtgRegCustomerSessionProduct> SavedSessionBadgesReference
        {
            get
            {
                // Both Reference getters look the reference up again through the manager on each
                // call instead of caching it in a field.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerSessionProduct>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerSessionProductSavedSessionBadgesToSavedBadge", "MtgRegCustomerSessionProduct");
            }
            set
            {
                // As with the meeting reference, null is skipped. Any other value is handed to
                // InitializeRelatedReference under the session product relationship name and role,
                // which must match the getter's strings exactly.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MtgRegCustomerSessionProduct>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerSessionProductSavedSessionBadgesToSavedBadge", "MtgRegCustomerSessionProduct", value);
                }
            }
        }

        #endregion

    }

    #endregion


    #endregion


}
