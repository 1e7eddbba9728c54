/*
 * Holds one consent entry as a change-tracked Entity Framework object, keyed by InternalKey: a
 * data category, an opt-in/opt-out flag, customer identifiers, and opt-in and opt-out dates. An
 * entry can be linked to a GDPRConsentInput through Consents and to a SaveCustomerInput through
 * GDPRConsentOptInOptOuts. These are two separate associations, each reached through the
 * relationship manager rather than a field. Scalar setters follow one order: unchanged check,
 * Changing hook, tracker report, validated store, completion report and Changed hook. So a
 * Changing hook sees the old stored value and a Changed hook the new one.
 */
using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [DataContract(IsReference=true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GDPRConsentData")]
    public partial class GDPRConsentData : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GDPRConsentData object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="DataCategory">Initial value of the DataCategory property.</param>
        /// <param name="OptInOptOutFlag">Initial value of the OptInOptOutFlag property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="OptInDate">Initial value of the OptInDate property.</param>
        /// <param name="OptOutDate">Initial value of the OptOutDate property.</param>
        public static GDPRConsentData CreateGDPRConsentData(global::System.String InternalKey, global::System.String NavigationKey, global::System.String DataCategory, global::System.Boolean OptInOptOutFlag, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.DateTime OptInDate, global::System.DateTime OptOutDate)
        {
            // Takes the flag, SubCustomerId and both dates as non-nullable values, so an object
            // built here starts with all four set; only direct property assignment makes them
            // null. No check relates OptInDate to OptOutDate, and default(DateTime) is stored as a
            // real value rather than null.
            GDPRConsentData gDPRConsentData = new GDPRConsentData();
            // A null InternalKey equals the new object's initial null, so the setter skips its
            // body and the non-null check is not applied.
            gDPRConsentData.InternalKey = InternalKey;
            gDPRConsentData.NavigationKey = NavigationKey;
            gDPRConsentData.DataCategory = DataCategory;
            // false converts to a Nullable holding false, which differs from the initial null, so
            // the setter runs and reports even this default.
            gDPRConsentData.OptInOptOutFlag = OptInOptOutFlag;
            gDPRConsentData.MasterCustomerId = MasterCustomerId;
            // Likewise a SubCustomerId of 0 differs from null and is stored and reported as a
            // change.
            gDPRConsentData.SubCustomerId = SubCustomerId;
            gDPRConsentData.OptInDate = OptInDate;
            gDPRConsentData.OptOutDate = OptOutDate;
            return gDPRConsentData;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // Content comparison: reassigning an equal key string does nothing, so no
                // modification is reported for it.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    // Must precede the store, because the tracker captures the current value as
                    // the original at this call.
                    ReportPropertyChanging("InternalKey");
                    // False forbids null for the entity key; a null throws at this point and the
                    // old key stays in the field.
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
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    // Nullable: null is accepted and stored like any other value.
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
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    OnDataCategoryChanging(value);
                    ReportPropertyChanging("DataCategory");
                    // Free text, stored as given, with no check against a fixed set of categories.
                    _DataCategory = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DataCategory");
                    OnDataCategoryChanged();
                }
            }
        }
        private global::System.String _DataCategory;
        partial void OnDataCategoryChanging(global::System.String value);
        partial void OnDataCategoryChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Boolean> OptInOptOutFlag
        {
            get
            {
                return _OptInOptOutFlag;
            }
            set
            {
                // Lifted comparison on Nullable<bool>: null versus false counts as a change, while
                // null versus null does not. So clearing an already-null flag fires no hooks or
                // reports.
                if (_OptInOptOutFlag != value)
                {
                    OnOptInOptOutFlagChanging(value);
                    ReportPropertyChanging("OptInOptOutFlag");
                    // The value-type overload takes no nullable flag and returns the value
                    // unchanged, null included.
                    _OptInOptOutFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OptInOptOutFlag");
                    OnOptInOptOutFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _OptInOptOutFlag;
        partial void OnOptInOptOutFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnOptInOptOutFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                if (_MasterCustomerId != value)
                {
                    OnMasterCustomerIdChanging(value);
                    ReportPropertyChanging("MasterCustomerId");
                    // MasterCustomerId is text while SubCustomerId below is an int; nothing here
                    // ties the two together.
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                    OnMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _MasterCustomerId;
        partial void OnMasterCustomerIdChanging(global::System.String value);
        partial void OnMasterCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int32> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // Null versus 0 is a change here, so moving between them fires the full
                // notification sequence.
                if (_SubCustomerId != value)
                {
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _SubCustomerId;
        partial void OnSubCustomerIdChanging(Nullable<global::System.Int32> value);
        partial void OnSubCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.DateTime> OptInDate
        {
            get
            {
                return _OptInDate;
            }
            set
            {
                // DateTime equality compares ticks and ignores Kind. So the same instant assigned
                // as Utc over a Local value counts as unchanged, and the stored Kind is kept.
                if (_OptInDate != value)
                {
                    OnOptInDateChanging(value);
                    ReportPropertyChanging("OptInDate");
                    // Stored without conversion, so the Kind of the assigned value is kept as
                    // given.
                    _OptInDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OptInDate");
                    OnOptInDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _OptInDate;
        partial void OnOptInDateChanging(Nullable<global::System.DateTime> value);
        partial void OnOptInDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.DateTime> OptOutDate
        {
            get
            {
                return _OptOutDate;
            }
            set
            {
                // Same tick-only comparison as OptInDate; the value is not checked against
                // OptInDate.
                if (_OptOutDate != value)
                {
                    OnOptOutDateChanging(value);
                    ReportPropertyChanging("OptOutDate");
                    _OptOutDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OptOutDate");
                    OnOptOutDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _OptOutDate;
        partial void OnOptOutDateChanging(Nullable<global::System.DateTime> value);
        partial void OnOptOutDateChanged();

        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GDPRConsentInputConsentsToGDPRConsentData", "GDPRConsentInput")]
        public GDPRConsentInput Consents
        {
            get
            {
                // Reads the single GDPRConsentInput end of the Consents association on each call;
                // the result is null when the entry has no such parent.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GDPRConsentInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GDPRConsentInputConsentsToGDPRConsentData", "GDPRConsentInput").Value;
            }
            // Assigning a parent moves this entry into that input's Consents collection, and null
            // removes it from the link. XmlIgnore keeps XML serialization from following this
            // back-reference to the parent.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GDPRConsentInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GDPRConsentInputConsentsToGDPRConsentData", "GDPRConsentInput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMember()]
        public EntityReference<GDPRConsentInput> ConsentsReference
        {
            get
            {
                // Returns the EntityReference object for the same end, letting callers inspect or
                // load the link directly.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GDPRConsentInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GDPRConsentInputConsentsToGDPRConsentData", "GDPRConsentInput");
            }
            set
            {
                // A null value leaves the current reference untouched; a non-null one is attached
                // to this entity's relationship manager.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GDPRConsentInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GDPRConsentInputConsentsToGDPRConsentData", "GDPRConsentInput", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "SaveCustomerInputGDPRConsentOptInOptOutsToGDPRConsentData", "SaveCustomerInput")]
        public SaveCustomerInput GDPRConsentOptInOptOuts
        {
            get
            {
                // A second, independent association: this reaches a SaveCustomerInput and does not
                // affect the Consents link above.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<SaveCustomerInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.SaveCustomerInputGDPRConsentOptInOptOutsToGDPRConsentData", "SaveCustomerInput").Value;
            }
            // Setting null unlinks only this association; an entry can keep a GDPRConsentInput
            // parent and lose its SaveCustomerInput one.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<SaveCustomerInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.SaveCustomerInputGDPRConsentOptInOptOutsToGDPRConsentData", "SaveCustomerInput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMember()]
        public EntityReference<SaveCustomerInput> GDPRConsentOptInOptOutsReference
        {
            get
            {
                // Reference object for the SaveCustomerInput end, shared with
                // GDPRConsentOptInOptOuts, so changes through either one are visible in the other.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<SaveCustomerInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.SaveCustomerInputGDPRConsentOptInOptOutsToGDPRConsentData", "SaveCustomerInput");
            }
            set
            {
                // Null is ignored; a non-null reference is attached through
                // InitializeRelatedReference, as during deserialization.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<SaveCustomerInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.SaveCustomerInputGDPRConsentOptInOptOutsToGDPRConsentData", "SaveCustomerInput", value);
                }
            }
        }

        #endregion
    }

    #endregion
}
