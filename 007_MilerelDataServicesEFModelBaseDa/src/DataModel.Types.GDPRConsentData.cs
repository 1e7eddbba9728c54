/*
 * Records one consent choice for a customer as an Entity Framework entity keyed by InternalKey. It
 * holds a data category, a nullable opt-in/opt-out flag, the master and sub customer ids, and
 * opt-in and opt-out dates. Every scalar setter compares the incoming value with its field and,
 * only on a difference, stores it between ReportPropertyChanging and ReportPropertyChanged so
 * tracking records the change. The factory fills all eight scalars through those setters. A
 * consent can be related to two owners, a GDPRConsentInput via Consents and a SaveCustomerInput
 * via GDPRConsentOptInOptOuts, each under its own relationship name, so one object may belong to
 * both, one or neither.
 */
using System;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GDPRConsentData")]
    [global::System.Serializable()]
    public class GDPRConsentData : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GDPRConsentData object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="dataCategory">Initial value of the DataCategory property.</param>
        /// <param name="optInOptOutFlag">Initial value of the OptInOptOutFlag property.</param>
        /// <param name="masterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="subCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="optInDate">Initial value of the OptInDate property.</param>
        /// <param name="optOutDate">Initial value of the OptOutDate property.</param>

        public static GDPRConsentData CreateGDPRConsentData(global::System.String internalKey, global::System.String navigationKey, global::System.String dataCategory, global::System.Boolean optInOptOutFlag, global::System.String masterCustomerId, global::System.Int32 subCustomerId, global::System.DateTime optInDate, global::System.DateTime optOutDate)
        {
            // Boolean, Int32 and both DateTime arguments widen to their nullable properties, so
            // the factory cannot leave the flag, SubCustomerId or either date unset; a caller must
            // pass both dates.
            GDPRConsentData gDPRConsentData = new GDPRConsentData();
            gDPRConsentData.InternalKey = internalKey;
            gDPRConsentData.NavigationKey = navigationKey;
            gDPRConsentData.DataCategory = dataCategory;
            gDPRConsentData.OptInOptOutFlag = optInOptOutFlag;
            gDPRConsentData.MasterCustomerId = masterCustomerId;
            gDPRConsentData.SubCustomerId = subCustomerId;
            gDPRConsentData.OptInDate = optInDate;
            // The flag and the two dates are stored independently, and no setter checks one
            // against another.
            gDPRConsentData.OptOutDate = optOutDate;
            return gDPRConsentData;
        }
        #endregion
        #region Primitive Properties

        /// <summary>
        /// As the entity key, this value must be unique among GDPRConsentData entities tracked by
        /// one context, and EF refuses to change it after the object is attached.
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
                // Null against null counts as equal, so a null key from the factory on a new
                // object never reaches SetValidValue's ConstraintException.
                if (_InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    // Passing false rejects null, so replacing an existing key with null throws
                    // and the old key stays.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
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
                    this.ReportPropertyChanging("NavigationKey");
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// Any string, null included, is accepted; no list of categories is checked here.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String DataCategory
        {
            get
            {
                return _DataCategory;
            }
            set
            {
                if (_DataCategory != value)
                {
                    this.ReportPropertyChanging("DataCategory");
                    _DataCategory = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("DataCategory");
                }
            }
        }
        private global::System.String _DataCategory;
    
        /// <summary>
        /// The flag has three states: true, false and null. Null can only be set by assigning the
        /// property directly, since the factory takes a plain Boolean.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> OptInOptOutFlag
        {
            get
            {
                return _OptInOptOutFlag;
            }
            set
            {
                // Example: going from true to null compares unequal, so both notifications fire
                // and null is stored; null to null does nothing.
                if (_OptInOptOutFlag != value)
                {
                    this.ReportPropertyChanging("OptInOptOutFlag");
                    _OptInOptOutFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("OptInOptOutFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _OptInOptOutFlag;
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                // Strings compare by content, so reassigning the same customer id leaves a tracked
                // consent unmodified.
                if (_MasterCustomerId != value)
                {
                    this.ReportPropertyChanging("MasterCustomerId");
                    _MasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        private global::System.String _MasterCustomerId;
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int32> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // Changing 0 to null counts as a difference; the nullable overload of
                // SetValidValue below stores either value without a range check.
                if (_SubCustomerId != value)
                {
                    this.ReportPropertyChanging("SubCustomerId");
                    _SubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        private Nullable<global::System.Int32> _SubCustomerId;
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.DateTime> OptInDate
        {
            get
            {
                return _OptInDate;
            }
            set
            {
                // DateTime equality compares ticks only, so assigning the same moment with a
                // different DateTimeKind counts as no change and the stored Kind stays as it was.
                if (_OptInDate != value)
                {
                    this.ReportPropertyChanging("OptInDate");
                    _OptInDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("OptInDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _OptInDate;
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.DateTime> OptOutDate
        {
            get
            {
                return _OptOutDate;
            }
            set
            {
                // Same rule as OptInDate: a null OptOutDate is allowed, and replacing a date with
                // null fires both notifications.
                if (_OptOutDate != value)
                {
                    this.ReportPropertyChanging("OptOutDate");
                    _OptOutDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("OptOutDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _OptOutDate;

        #endregion
        #region Navigation Properties
    

        /// <summary>
        /// XmlIgnore and SoapIgnore leave this owner link out of XML and SOAP output. DataMember
        /// keeps it in data contract serialization, where IsReference=true lets a consent and its
        /// owner refer to each other.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.SoapIgnore()]
        [global::System.Xml.Serialization.XmlIgnore()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GDPRConsentInputConsentsToGDPRConsentData", "GDPRConsentInput")]
        public global::Milerel.DataServices.EF.Model.Base.DataModel.GDPRConsentInput Consents
        {
            get
            {
                // Null when no GDPRConsentInput is related or the reference has not been loaded.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.GDPRConsentInput>("Milerel.DataServices.EF.Model.Base.DataModel.GDPRConsentInputConsentsToGDPRConsentData", "GDPRConsentInput").Value;
            }
            // Assigning a GDPRConsentInput relates the consent to it, and null breaks the link;
            // GDPRConsentOptInOptOuts is not affected.
            set
            {
               ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.GDPRConsentInput>("Milerel.DataServices.EF.Model.Base.DataModel.GDPRConsentInputConsentsToGDPRConsentData", "GDPRConsentInput").Value = value;
            }
        }
                /// <summary>
                /// Exposes the EntityReference for the GDPRConsentInput end, for loading or
                /// inspecting the link; Browsable(false) hides it in designers.
                /// </summary>
                [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.BrowsableAttribute(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<global::Milerel.DataServices.EF.Model.Base.DataModel.GDPRConsentInput> ConsentsReference
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.GDPRConsentInput>("Milerel.DataServices.EF.Model.Base.DataModel.GDPRConsentInputConsentsToGDPRConsentData", "GDPRConsentInput");
            }
            set
            {
                // A null argument is ignored; a non-null reference goes to
                // InitializeRelatedReference, which attaches it whole.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.GDPRConsentInput>("Milerel.DataServices.EF.Model.Base.DataModel.GDPRConsentInputConsentsToGDPRConsentData", "GDPRConsentInput", value);
                }
            }
        }

        /// <summary>
        /// Second owner link, to a SaveCustomerInput, under its own relationship name and role, so
        /// it is set and cleared independently of Consents.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.SoapIgnore()]
        [global::System.Xml.Serialization.XmlIgnore()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "SaveCustomerInputGDPRConsentOptInOptOutsToGDPRConsentData", "SaveCustomerInput")]
        public global::Milerel.DataServices.EF.Model.Base.DataModel.SaveCustomerInput GDPRConsentOptInOptOuts
        {
            get
            {
                // Reads the SaveCustomerInput end's Value, which is null when no such owner is
                // related.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.SaveCustomerInput>("Milerel.DataServices.EF.Model.Base.DataModel.SaveCustomerInputGDPRConsentOptInOptOutsToGDPRConsentData", "SaveCustomerInput").Value;
            }
            // Assigning a SaveCustomerInput sets this relationship and null removes it, following
            // the same pattern as Consents.
            set
            {
               ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.SaveCustomerInput>("Milerel.DataServices.EF.Model.Base.DataModel.SaveCustomerInputGDPRConsentOptInOptOutsToGDPRConsentData", "SaveCustomerInput").Value = value;
            }
        }
                /// <summary>
                /// EntityReference for the SaveCustomerInput end; Browsable(false) hides it from
                /// property grids.
                /// </summary>
                [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.BrowsableAttribute(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<global::Milerel.DataServices.EF.Model.Base.DataModel.SaveCustomerInput> GDPRConsentOptInOptOutsReference
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.SaveCustomerInput>("Milerel.DataServices.EF.Model.Base.DataModel.SaveCustomerInputGDPRConsentOptInOptOutsToGDPRConsentData", "SaveCustomerInput");
            }
            set
            {
                // A null argument leaves the current reference in place; only a non-null one is
                // passed to InitializeRelatedReference.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.SaveCustomerInput>("Milerel.DataServices.EF.Model.Base.DataModel.SaveCustomerInputGDPRConsentOptInOptOutsToGDPRConsentData", "SaveCustomerInput", value);
                }
            }
        }

        #endregion
    }

    #endregion
    
}
