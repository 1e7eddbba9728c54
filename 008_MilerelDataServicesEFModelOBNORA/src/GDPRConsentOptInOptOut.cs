/*
 * Holds one opt-in or opt-out record as a change-tracked Entity Framework object. It is keyed by
 * ApplicationGdprMasterConsentOptInOptOutId rather than InternalKey, and keeps EntityGUID as an
 * ordinary nullable string. Alongside customer identifiers, data category text, a flag and two
 * dates shaped like those in GDPRConsentData, it records AddedBy and ChangedBy. Unlike
 * GDPRConsentData, it declares no navigation properties. Every setter runs the same unchanged
 * check, Changing hook, tracker report, validated store, completion report and Changed hook.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [DataContract(IsReference=true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GDPRConsentOptInOptOut")]
    public partial class GDPRConsentOptInOptOut : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GDPRConsentOptInOptOut object.
        /// </summary>
        /// <param name="EntityGUID">Initial value of the EntityGUID property.</param>
        /// <param name="ApplicationGdprMasterConsentOptInOptOutId">Initial value of the ApplicationGdprMasterConsentOptInOptOutId property.</param>
        /// <param name="AddedBy">Initial value of the AddedBy property.</param>
        /// <param name="ChangedBy">Initial value of the ChangedBy property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="DataCategoryString">Initial value of the DataCategoryString property.</param>
        /// <param name="OptInDate">Initial value of the OptInDate property.</param>
        /// <param name="OptOutDate">Initial value of the OptOutDate property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="OptInOptOutFlag">Initial value of the OptInOptOutFlag property.</param>
        public static GDPRConsentOptInOptOut CreateGDPRConsentOptInOptOut(global::System.String EntityGUID, global::System.String ApplicationGdprMasterConsentOptInOptOutId, global::System.String AddedBy, global::System.String ChangedBy, global::System.String MasterCustomerId, global::System.String DataCategoryString, global::System.DateTime OptInDate, global::System.DateTime OptOutDate, global::System.Int32 SubCustomerId, global::System.Boolean OptInOptOutFlag)
        {
            // Routes every argument through its setter, so validation and change reporting run for
            // each. The flag, SubCustomerId and both dates arrive as non-nullable values, so an
            // object built here has all four set.
            GDPRConsentOptInOptOut gDPRConsentOptInOptOut = new GDPRConsentOptInOptOut();
            // EntityGUID is not the key, so a null or empty value is accepted and stored.
            gDPRConsentOptInOptOut.EntityGUID = EntityGUID;
            // A null key equals the initial null, so this setter skips its body and the non-null
            // check is not applied.
            gDPRConsentOptInOptOut.ApplicationGdprMasterConsentOptInOptOutId = ApplicationGdprMasterConsentOptInOptOutId;
            gDPRConsentOptInOptOut.AddedBy = AddedBy;
            gDPRConsentOptInOptOut.ChangedBy = ChangedBy;
            gDPRConsentOptInOptOut.MasterCustomerId = MasterCustomerId;
            gDPRConsentOptInOptOut.DataCategoryString = DataCategoryString;
            gDPRConsentOptInOptOut.OptInDate = OptInDate;
            gDPRConsentOptInOptOut.OptOutDate = OptOutDate;
            gDPRConsentOptInOptOut.SubCustomerId = SubCustomerId;
            // false converts to a Nullable holding false, which differs from null, so it is stored
            // and reported.
            gDPRConsentOptInOptOut.OptInOptOutFlag = OptInOptOutFlag;
            return gDPRConsentOptInOptOut;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String EntityGUID
        {
            get
            {
                return _EntityGUID;
            }
            set
            {
                // Content comparison: assigning an equal GUID string fires nothing.
                if (_EntityGUID != value)
                {
                    OnEntityGUIDChanging(value);
                    ReportPropertyChanging("EntityGUID");
                    // True permits null, and no format check is made, so any text is stored as
                    // given.
                    _EntityGUID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EntityGUID");
                    OnEntityGUIDChanged();
                }
            }
        }
        private global::System.String _EntityGUID;
        partial void OnEntityGUIDChanging(global::System.String value);
        partial void OnEntityGUIDChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public global::System.String ApplicationGdprMasterConsentOptInOptOutId
        {
            get
            {
                return _ApplicationGdprMasterConsentOptInOptOutId;
            }
            set
            {
                // Reassigning an equal key string fires no notifications, so the key is not marked
                // modified.
                if (_ApplicationGdprMasterConsentOptInOptOutId != value)
                {
                    OnApplicationGdprMasterConsentOptInOptOutIdChanging(value);
                    // Must come before the store so the tracker can take the current key as the
                    // original value.
                    ReportPropertyChanging("ApplicationGdprMasterConsentOptInOptOutId");
                    // False rejects null because this property is the entity key; a null throws
                    // here and the old key remains.
                    _ApplicationGdprMasterConsentOptInOptOutId = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("ApplicationGdprMasterConsentOptInOptOutId");
                    OnApplicationGdprMasterConsentOptInOptOutIdChanged();
                }
            }
        }
        private global::System.String _ApplicationGdprMasterConsentOptInOptOutId;
        partial void OnApplicationGdprMasterConsentOptInOptOutIdChanging(global::System.String value);
        partial void OnApplicationGdprMasterConsentOptInOptOutIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String AddedBy
        {
            get
            {
                return _AddedBy;
            }
            set
            {
                // An equal string leaves the entity unmodified.
                if (_AddedBy != value)
                {
                    OnAddedByChanging(value);
                    ReportPropertyChanging("AddedBy");
                    // Stored as given; nothing here fills AddedBy from a current user or time.
                    _AddedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedBy");
                    OnAddedByChanged();
                }
            }
        }
        private global::System.String _AddedBy;
        partial void OnAddedByChanging(global::System.String value);
        partial void OnAddedByChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String ChangedBy
        {
            get
            {
                return _ChangedBy;
            }
            set
            {
                if (_ChangedBy != value)
                {
                    OnChangedByChanging(value);
                    ReportPropertyChanging("ChangedBy");
                    // Like AddedBy, ChangedBy is only what the caller assigns; changing other
                    // properties does not update it.
                    _ChangedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ChangedBy");
                    OnChangedByChanged();
                }
            }
        }
        private global::System.String _ChangedBy;
        partial void OnChangedByChanging(global::System.String value);
        partial void OnChangedByChanged();
    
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
                    // Text identifier, compared and stored by content with no format check.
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
        public global::System.String DataCategoryString
        {
            get
            {
                return _DataCategoryString;
            }
            set
            {
                if (_DataCategoryString != value)
                {
                    OnDataCategoryStringChanging(value);
                    ReportPropertyChanging("DataCategoryString");
                    // Free text, stored as given with no check against a set of categories.
                    _DataCategoryString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DataCategoryString");
                    OnDataCategoryStringChanged();
                }
            }
        }
        private global::System.String _DataCategoryString;
        partial void OnDataCategoryStringChanging(global::System.String value);
        partial void OnDataCategoryStringChanged();
    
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
                // Tick-only DateTime comparison: the same instant with a different Kind counts as
                // unchanged.
                if (_OptInDate != value)
                {
                    OnOptInDateChanging(value);
                    ReportPropertyChanging("OptInDate");
                    // The value-type overload returns the value unchanged, null included.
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
                // Not compared with OptInDate, so an opt-out date earlier than the opt-in date is
                // stored.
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
                // Null versus 0 is a change, so moving between them fires the full sequence.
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
        public Nullable<global::System.Boolean> OptInOptOutFlag
        {
            get
            {
                return _OptInOptOutFlag;
            }
            set
            {
                // Lifted comparison: null versus true or false is a change, while null versus null
                // is not.
                if (_OptInOptOutFlag != value)
                {
                    OnOptInOptOutFlagChanging(value);
                    ReportPropertyChanging("OptInOptOutFlag");
                    // Stored as given, including null, which stays distinct from false.
                    _OptInOptOutFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OptInOptOutFlag");
                    // Runs last, after the tracker has recorded the completed change.
                    OnOptInOptOutFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _OptInOptOutFlag;
        partial void OnOptInOptOutFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnOptInOptOutFlagChanged();

        #endregion
    }

    #endregion
}
