/*
 * Declares three Entity Framework entity types in one conceptual namespace. CusInvolvementInfo and
 * CusInvolvements are linked by the association CusInvolvementsInvolvementsToCusInvolvementInfo: a
 * CusInvolvements exposes a collection of CusInvolvementInfo objects, and each CusInvolvementInfo
 * exposes a single reference back to its CusInvolvements. Both sides read and write the same
 * relationship entry through the relationship manager. CusInvolvementInfoInput takes part in no
 * relationship. All three types share one scalar setter pattern (compare with the backing field,
 * ReportPropertyChanging, SetValidValue, ReportPropertyChanged), and each has a string InternalKey
 * as its only key member, marked non-nullable.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities

    #region CusInvolvementInfo

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CusInvolvementInfo")]
    [global::System.Serializable()]
    public class CusInvolvementInfo : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new CusInvolvementInfo object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="RecordTypeCode">Initial value of the RecordTypeCode property.</param>
        /// <param name="SortOrder">Initial value of the SortOrder property.</param>
        /// <param name="Membership">Initial value of the Membership property.</param>
        /// <param name="StatusDescription">Initial value of the StatusDescription property.</param>
        /// <param name="CycleEndDate">Initial value of the CycleEndDate property.</param>
        /// <param name="GraceDate">Initial value of the GraceDate property.</param>
        /// <param name="FulfillStatusCode">Initial value of the FulfillStatusCode property.</param>
        /// <param name="VIPCommitteePriority">Initial value of the VIPCommitteePriority property.</param>
        /// <param name="Reference">Initial value of the Reference property.</param>
        /// <param name="AdditionalReference">Initial value of the AdditionalReference property.</param>
        /// <param name="BeginDate">Initial value of the BeginDate property.</param>
        public static CusInvolvementInfo CreateCusInvolvementInfo(global::System.String InternalKey, global::System.String NavigationKey, global::System.String RecordTypeCode, global::System.Int32 SortOrder, global::System.String Membership, global::System.String StatusDescription, global::System.DateTime CycleEndDate, global::System.DateTime GraceDate, global::System.String FulfillStatusCode, global::System.Int32 VIPCommitteePriority, global::System.String Reference, global::System.Int32 AdditionalReference, global::System.DateTime BeginDate)
        {
            // A fresh instance has every field null. If InternalKey is passed as null, the key
            // setter's null != null check is false and SetValidValue never runs, so the factory
            // returns an object with a null key instead of throwing. The non-null check only takes
            // effect once a key has been set and is then replaced.
            CusInvolvementInfo cusInvolvementInfo = new CusInvolvementInfo();
            cusInvolvementInfo.InternalKey = InternalKey;
            cusInvolvementInfo.NavigationKey = NavigationKey;
            cusInvolvementInfo.RecordTypeCode = RecordTypeCode;
            // SortOrder, VIPCommitteePriority and AdditionalReference arrive as Int32, and the
            // three dates as DateTime, each widened into a Nullable property. The factory
            // therefore always leaves them holding values, and a null must be set afterwards.
            cusInvolvementInfo.SortOrder = SortOrder;
            cusInvolvementInfo.Membership = Membership;
            cusInvolvementInfo.StatusDescription = StatusDescription;
            // The DateTime is stored as passed, Kind included; the setter does no time-zone
            // conversion or range check of its own.
            cusInvolvementInfo.CycleEndDate = CycleEndDate;
            cusInvolvementInfo.GraceDate = GraceDate;
            cusInvolvementInfo.FulfillStatusCode = FulfillStatusCode;
            cusInvolvementInfo.VIPCommitteePriority = VIPCommitteePriority;
            cusInvolvementInfo.Reference = Reference;
            cusInvolvementInfo.AdditionalReference = AdditionalReference;
            cusInvolvementInfo.BeginDate = BeginDate;
            // The factory does not set the Involvements reference, so a new instance starts
            // unrelated to any CusInvolvements.
            return cusInvolvementInfo;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String InternalKey
        {
            // The getter returns the key as stored. After any non-null assignment it cannot become
            // null again, but a fresh or factory-built instance can still hold null.
            get
            {
                return _InternalKey;
            }
            set
            {
                // Setting a key of "A1" to "A1" again does nothing; changing "A1" to "B2" runs the
                // change pair, where the tracker also checks key edits.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue reject null with an exception. Once the
                    // key holds a value, assigning null fails after ReportPropertyChanging has run
                    // but before the store, so the field keeps its old value and
                    // ReportPropertyChanged is not called.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// The key's backing field starts null and changes only through the setter's checks.
        /// </summary>
        private global::System.String _InternalKey;
        #region Navigation Property Change Validators
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                // NavigationKey is a plain nullable scalar string. It plays no part in the
                // Involvements relationship, which is resolved only through the relationship
                // manager.
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        #region Navigation Property Change Validators
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String RecordTypeCode
        {
            get
            {
                return _RecordTypeCode;
            }
            set
            {
                if (_RecordTypeCode != value)
                {
                    ReportPropertyChanging("RecordTypeCode");
                    // The record type code is stored as given; this setter checks it against no
                    // known set of codes.
                    _RecordTypeCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RecordTypeCode");
                }
            }
        }
        private global::System.String _RecordTypeCode;
        #region Navigation Property Change Validators
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> SortOrder
        {
            get
            {
                return _SortOrder;
            }
            set
            {
                // SortOrder is an ordinary nullable int that nothing in this class sorts by. Under
                // the lifted comparison 0 and null are distinct, so moving between them notifies.
                if (_SortOrder != value)
                {
                    ReportPropertyChanging("SortOrder");
                    _SortOrder = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SortOrder");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _SortOrder;
        #region Navigation Property Change Validators
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Membership
        {
            get
            {
                return _Membership;
            }
            set
            {
                // The membership text is stored verbatim, and null is accepted.
                if (_Membership != value)
                {
                    ReportPropertyChanging("Membership");
                    _Membership = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Membership");
                }
            }
        }
        private global::System.String _Membership;
        #region Navigation Property Change Validators
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String StatusDescription
        {
            get
            {
                return _StatusDescription;
            }
            set
            {
                // The status description is stored verbatim and is not derived from
                // FulfillStatusCode or any other member.
                if (_StatusDescription != value)
                {
                    ReportPropertyChanging("StatusDescription");
                    _StatusDescription = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("StatusDescription");
                }
            }
        }
        private global::System.String _StatusDescription;
        #region Navigation Property Change Validators
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> CycleEndDate
        {
            get
            {
                return _CycleEndDate;
            }
            set
            {
                // DateTime equality compares only ticks, not Kind. Assigning the same instant with
                // a different Kind counts as equal, so the stored Kind stays as it was and no
                // notification fires.
                if (_CycleEndDate != value)
                {
                    ReportPropertyChanging("CycleEndDate");
                    // The Nullable<DateTime> overload of SetValidValue returns the value
                    // unchanged, null included.
                    _CycleEndDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CycleEndDate");
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _CycleEndDate;
        #region Navigation Property Change Validators
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> GraceDate
        {
            get
            {
                return _GraceDate;
            }
            set
            {
                // No order is enforced among BeginDate, CycleEndDate and GraceDate; each date is
                // set on its own.
                if (_GraceDate != value)
                {
                    ReportPropertyChanging("GraceDate");
                    _GraceDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("GraceDate");
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _GraceDate;
        #region Navigation Property Change Validators
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String FulfillStatusCode
        {
            get
            {
                return _FulfillStatusCode;
            }
            set
            {
                // The fulfillment status code is stored as given, and null is accepted.
                if (_FulfillStatusCode != value)
                {
                    ReportPropertyChanging("FulfillStatusCode");
                    _FulfillStatusCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FulfillStatusCode");
                }
            }
        }
        private global::System.String _FulfillStatusCode;
        #region Navigation Property Change Validators
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> VIPCommitteePriority
        {
            get
            {
                return _VIPCommitteePriority;
            }
            set
            {
                // The lifted comparison applies: moving from 1 to null, or from null to 0, is a
                // change and notifies.
                if (_VIPCommitteePriority != value)
                {
                    ReportPropertyChanging("VIPCommitteePriority");
                    _VIPCommitteePriority = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("VIPCommitteePriority");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _VIPCommitteePriority;
        #region Navigation Property Change Validators
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Reference
        {
            get
            {
                return _Reference;
            }
            set
            {
                // Reference is a scalar string and is unrelated to the EntityReference returned by
                // InvolvementsReference.
                if (_Reference != value)
                {
                    ReportPropertyChanging("Reference");
                    _Reference = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Reference");
                }
            }
        }
        private global::System.String _Reference;
        #region Navigation Property Change Validators
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> AdditionalReference
        {
            get
            {
                return _AdditionalReference;
            }
            set
            {
                // Unlike Reference, this member is a nullable int. The factory always supplies a
                // value, so null appears only when it is set afterwards.
                if (_AdditionalReference != value)
                {
                    ReportPropertyChanging("AdditionalReference");
                    _AdditionalReference = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AdditionalReference");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _AdditionalReference;
        #region Navigation Property Change Validators
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> BeginDate
        {
            get
            {
                return _BeginDate;
            }
            set
            {
                // BeginDate follows the same rules as the other dates: the lifted comparison on
                // ticks, null allowed, and no check against CycleEndDate.
                if (_BeginDate != value)
                {
                    ReportPropertyChanging("BeginDate");
                    _BeginDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BeginDate");
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _BeginDate;
        #region Navigation Property Change Validators
        #endregion


        #endregion
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "CusInvolvementsInvolvementsToCusInvolvementInfo", "CusInvolvements")]
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public CusInvolvements Involvements
        {
            // The getter fetches the EntityReference for the CusInvolvements end of the
            // association and returns its Value. That is null when no owner is related or the
            // related one has not been loaded. XmlIgnore makes XmlSerializer skip this back link,
            // so XML output runs only from CusInvolvements down to its items.
            // DataContractSerializer still includes it, and IsReference=true on the class lets it
            // write the owner once and refer back to it.
            get
            {
                // The association and role strings must match the model metadata exactly; a
                // mismatch fails at run time, not at compile time.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CusInvolvements>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CusInvolvementsInvolvementsToCusInvolvementInfo", "CusInvolvements").Value;
            }
            // Both navigation properties share one relationship entry. Setting Value therefore
            // moves this entity into the new owner's Involvements collection and out of the old
            // owner's, and setting null unlinks it from its current owner.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CusInvolvements>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CusInvolvementsInvolvementsToCusInvolvementInfo", "CusInvolvements").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<CusInvolvements> InvolvementsReference
        {
            get
            {
                // The getter returns the EntityReference itself, which lets callers load the owner
                // or read IsLoaded and EntityKey without touching Value.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CusInvolvements>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CusInvolvementsInvolvementsToCusInvolvementInfo", "CusInvolvements");
            }
            set
            {
                // A null assignment is ignored. Only a non-null reference is handed to
                // InitializeRelatedReference, which connects a deserialized reference to this
                // entity's relationship manager.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<CusInvolvements>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CusInvolvementsInvolvementsToCusInvolvementInfo", "CusInvolvements", value);
                }
            }
        }

        #endregion

    }

    #endregion

    #region CusInvolvementInfoInput

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CusInvolvementInfoInput")]
    [global::System.Serializable()]
    public class CusInvolvementInfoInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new CusInvolvementInfoInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="OrgId">Initial value of the OrgId property.</param>
        /// <param name="OrgUnitId">Initial value of the OrgUnitId property.</param>
        public static CusInvolvementInfoInput CreateCusInvolvementInfoInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String OrgId, global::System.String OrgUnitId)
        {
            // Construction works like the other factories here: SubCustomerId is widened from
            // Int32, and a null InternalKey passes without error because the fresh field is
            // already null.
            CusInvolvementInfoInput cusInvolvementInfoInput = new CusInvolvementInfoInput();
            cusInvolvementInfoInput.InternalKey = InternalKey;
            cusInvolvementInfoInput.NavigationKey = NavigationKey;
            cusInvolvementInfoInput.MasterCustomerId = MasterCustomerId;
            cusInvolvementInfoInput.SubCustomerId = SubCustomerId;
            cusInvolvementInfoInput.OrgId = OrgId;
            cusInvolvementInfoInput.OrgUnitId = OrgUnitId;
            return cusInvolvementInfoInput;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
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
                // The check works as for CusInvolvementInfo.InternalKey: "K1" over "K1" does
                // nothing, and "K1" to "K2" runs the change pair.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // Passing false rejects null, but only when it replaces an existing non-null
                    // key, since null over null never reaches this line.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
        #region Navigation Property Change Validators
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                // NavigationKey here is again only a scalar string; this type has no navigation
                // property that could use it.
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        #region Navigation Property Change Validators
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                // MasterCustomerId is a nullable string and not part of the key, so null is stored
                // without error.
                if (_MasterCustomerId != value)
                {
                    ReportPropertyChanging("MasterCustomerId");
                    _MasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        private global::System.String _MasterCustomerId;
        #region Navigation Property Change Validators
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // The factory always stores a value here because it takes an Int32. Setting the
                // same number again raises nothing, and setting null afterwards is a change.
                if (_SubCustomerId != value)
                {
                    ReportPropertyChanging("SubCustomerId");
                    _SubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _SubCustomerId;
        #region Navigation Property Change Validators
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String OrgId
        {
            get
            {
                return _OrgId;
            }
            set
            {
                // OrgId is stored verbatim and null is accepted; no relation to OrgUnitId is
                // checked.
                if (_OrgId != value)
                {
                    ReportPropertyChanging("OrgId");
                    _OrgId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrgId");
                }
            }
        }
        private global::System.String _OrgId;
        #region Navigation Property Change Validators
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String OrgUnitId
        {
            get
            {
                return _OrgUnitId;
            }
            set
            {
                // OrgUnitId is the last member. The type declares no navigation properties, so it
                // is linked to neither of the other two types here.
                if (_OrgUnitId != value)
                {
                    ReportPropertyChanging("OrgUnitId");
                    _OrgUnitId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrgUnitId");
                }
            }
        }
        private global::System.String _OrgUnitId;
        #region Navigation Property Change Validators
        #endregion


        #endregion
        #region Navigation Properties
        #endregion

    }

    #endregion

    #region CusInvolvements

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CusInvolvements")]
    [global::System.Serializable()]
    public class CusInvolvements : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new CusInvolvements object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static CusInvolvements CreateCusInvolvements(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean operationResult)
        {
            // A fresh instance has a null key, null NavigationKey, null operationResult and an
            // empty relationship. The factory sets only the three scalars and adds no
            // CusInvolvementInfo items.
            CusInvolvements cusInvolvements = new CusInvolvements();
            cusInvolvements.InternalKey = InternalKey;
            cusInvolvements.NavigationKey = NavigationKey;
            // operationResult arrives as Boolean and the field starts null, so null != false holds
            // and even false is stored with notifications; the factory never leaves it null.
            cusInvolvements.operationResult = operationResult;
            return cusInvolvements;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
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
                // Key comparison is by string value, so reassigning an equal key raises nothing.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // A null replacing a non-null key is rejected with an exception, and the old
                    // key stays in place.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
        #region Navigation Property Change Validators
        #endregion
    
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
                // NavigationKey is stored as a nullable scalar and does not affect the
                // Involvements collection.
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        #region Navigation Property Change Validators
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // With the lifted comparison on bool?, changing null to false counts as a change,
                // while false over false or true over true is a no-op.
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    // The Nullable<Boolean> overload of SetValidValue passes null through
                    // unchanged.
                    _operationResult = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _operationResult;
        #region Navigation Property Change Validators
        #endregion


        #endregion
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "CusInvolvementsInvolvementsToCusInvolvementInfo", "CusInvolvementInfo")]
        [global::System.Xml.Serialization.XmlArrayAttribute("Involvements")]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.CusInvolvementInfo), ElementName="CusInvolvementInfo")]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<CusInvolvementInfo> Involvements
        {
            // The getter returns the live EntityCollection for the CusInvolvementInfo end. Adding
            // an item sets that item's Involvements reference to this object and removing it
            // clears that reference, because both ends share one relationship entry.
            get
            {
                // For XmlSerializer this property is written as an Involvements element holding
                // one CusInvolvementInfo element per item. SoapIgnore leaves it out of SOAP
                // encoding, and DataContract serialization includes it.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CusInvolvementInfo>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CusInvolvementsInvolvementsToCusInvolvementInfo", "CusInvolvementInfo");
            }
            set
            {
                // A null assignment is ignored. A non-null collection is passed to
                // InitializeRelatedCollection, which connects a deserialized collection to this
                // entity's relationship manager.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CusInvolvementInfo>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CusInvolvementsInvolvementsToCusInvolvementInfo", "CusInvolvementInfo", value);
                }
            }
        }

        #endregion

    }

    #endregion

    #endregion
}
