/*
 * Holds one certification record as an Entity Framework entity whose scalar values and links are
 * change-tracked and serializable. The static factory fills an empty instance through the property
 * setters, so the same equality guard, validation and notifications apply as for later edits. Each
 * setter does nothing when the value is unchanged; otherwise it calls a changing hook, reports the
 * change, stores the validated value, reports completion and calls a changed hook. The
 * Requirements collection and the Certifications reference have no backing fields; they are read
 * and written through the entity's RelationshipManager, which keeps both ends of each association
 * in step.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Contexts
    
    using System;
    using System.ComponentModel;
    using System.Data.EntityClient;
    using System.Data.Objects;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    
    
    #endregion
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="CrtCusCertificationInfo")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class CrtCusCertificationInfo : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new CrtCusCertificationInfo object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="CertificationId">Initial value of the CertificationId property.</param>
        /// <param name="CertificationCodeDescription">Initial value of the CertificationCodeDescription property.</param>
        /// <param name="CertificationStatusCode">Initial value of the CertificationStatusCode property.</param>
        /// <param name="ProcessExpirationDate">Initial value of the ProcessExpirationDate property.</param>
        /// <param name="RemainingRequirementsCount">Initial value of the RemainingRequirementsCount property.</param>
        /// <param name="CertificationCode">Initial value of the CertificationCode property.</param>
        /// <param name="ApplicationDate">Initial value of the ApplicationDate property.</param>
        /// <param name="CertificationCompletionDate">Initial value of the CertificationCompletionDate property.</param>
        /// <param name="CertificationExpirationDate">Initial value of the CertificationExpirationDate property.</param>
        /// <param name="CertificationStatusCodeDescription">Initial value of the CertificationStatusCodeDescription property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static CrtCusCertificationInfo CreateCrtCusCertificationInfo(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 CertificationId, global::System.String CertificationCodeDescription, global::System.String CertificationStatusCode, global::System.DateTime ProcessExpirationDate, global::System.Int32 RemainingRequirementsCount, global::System.String CertificationCode, global::System.DateTime ApplicationDate, global::System.DateTime CertificationCompletionDate, global::System.DateTime CertificationExpirationDate, global::System.String CertificationStatusCodeDescription, global::System.Boolean operationResult)
        {
            // A new instance starts with every field at its default (null strings, null nullables,
            // 0 for CertificationId). This matters because each setter call below acts only when
            // the argument differs from that default.
            CrtCusCertificationInfo crtCusCertificationInfo = new CrtCusCertificationInfo();
            // InternalKey is the entity key and SetValidValue rejects null for it. On a fresh
            // object, though, the field is already null, so passing null here fails the inequality
            // test, skips the check and leaves the key null without an exception.
            crtCusCertificationInfo.InternalKey = InternalKey;
            crtCusCertificationInfo.NavigationKey = NavigationKey;
            // A CertificationId of 0 equals the initial field value, so the setter does nothing
            // and raises no notifications; any other value goes through the full notify-and-store
            // sequence.
            crtCusCertificationInfo.CertificationId = CertificationId;
            crtCusCertificationInfo.CertificationCodeDescription = CertificationCodeDescription;
            crtCusCertificationInfo.CertificationStatusCode = CertificationStatusCode;
            // The DateTime argument converts implicitly to Nullable<DateTime>, so an object built
            // here always has a non-null ProcessExpirationDate even though the model allows null;
            // the same holds for the other date parameters, RemainingRequirementsCount and
            // operationResult.
            crtCusCertificationInfo.ProcessExpirationDate = ProcessExpirationDate;
            crtCusCertificationInfo.RemainingRequirementsCount = RemainingRequirementsCount;
            crtCusCertificationInfo.CertificationCode = CertificationCode;
            crtCusCertificationInfo.ApplicationDate = ApplicationDate;
            crtCusCertificationInfo.CertificationCompletionDate = CertificationCompletionDate;
            crtCusCertificationInfo.CertificationExpirationDate = CertificationExpirationDate;
            // CertificationStatusCodeDescription, like the other descriptive and code strings, is
            // validated with null allowed, so any of them may be passed as null without an
            // exception.
            crtCusCertificationInfo.CertificationStatusCodeDescription = CertificationStatusCodeDescription;
            // operationResult is a Boolean parameter but a nullable property; passing false still
            // assigns and notifies, because false differs from the initial null.
            crtCusCertificationInfo.operationResult = operationResult;
            // The returned object has no related requirements and no Certifications link; those
            // are set afterwards through the navigation properties.
            return crtCusCertificationInfo;
        }

        #endregion

        #region Properties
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
            // Every scalar setter in this class follows the same order: equality guard, changing
            // hook, ReportPropertyChanging, validated store, ReportPropertyChanged, changed hook.
            // Moving the store ahead of ReportPropertyChanging would let the tracker capture the
            // new value as the original.
            set
            {
                // String inequality compares contents, so setting "A1" when the field already
                // holds "A1" returns at once with no hooks or notifications.
                if (_InternalKey != value)
                {
                    // The changing hook runs before the field is touched, so an implementation can
                    // read the old value in _InternalKey alongside the proposed one.
                    OnInternalKeyChanging(value);
                    // The name passed to ReportPropertyChanging must match the property name
                    // exactly so the change tracker can find the member it is recording.
                    ReportPropertyChanging("InternalKey");
                    // The false argument makes SetValidValue throw on null, matching
                    // IsNullable=false on the key. An attempt to clear a key that was already set
                    // throws here, after the changing hook and ReportPropertyChanging have already
                    // run.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // ReportPropertyChanged pairs with the earlier ReportPropertyChanging call and
                    // follows the store, so listeners see the new value.
                    ReportPropertyChanged("InternalKey");
                    // The changed hook runs last, after the notifications, so code in it reads the
                    // fully updated state.
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for the key; it is private so that every change goes through the notifying
        /// setter.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// The partial method hooks have no body here; if no implementing declaration exists, the
        /// calls to them in the setter have no effect.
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
                    // Passing true lets SetValidValue accept null, matching IsNullable=true, so
                    // NavigationKey can be cleared without an exception.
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int64 CertificationId
        {
            get
            {
                return _CertificationId;
            }
            set
            {
                // This is a plain Int64 comparison; because the field starts at 0, a first
                // assignment of 0 is treated as no change.
                if (_CertificationId != value)
                {
                    OnCertificationIdChanging(value);
                    ReportPropertyChanging("CertificationId");
                    // For a value type, SetValidValue returns the value unchanged; Int64 has no
                    // null case to reject.
                    _CertificationId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CertificationId");
                    OnCertificationIdChanged();
                }
            }
        }
        private global::System.Int64 _CertificationId;
        partial void OnCertificationIdChanging(global::System.Int64 value);
        partial void OnCertificationIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CertificationCodeDescription
        {
            get
            {
                return _CertificationCodeDescription;
            }
            set
            {
                if (_CertificationCodeDescription != value)
                {
                    OnCertificationCodeDescriptionChanging(value);
                    ReportPropertyChanging("CertificationCodeDescription");
                    _CertificationCodeDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CertificationCodeDescription");
                    OnCertificationCodeDescriptionChanged();
                }
            }
        }
        private global::System.String _CertificationCodeDescription;
        partial void OnCertificationCodeDescriptionChanging(global::System.String value);
        partial void OnCertificationCodeDescriptionChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CertificationStatusCode
        {
            get
            {
                return _CertificationStatusCode;
            }
            set
            {
                if (_CertificationStatusCode != value)
                {
                    OnCertificationStatusCodeChanging(value);
                    ReportPropertyChanging("CertificationStatusCode");
                    // Only null is checked here, and it is allowed; a non-null status code is
                    // stored as given, with no check against any list of codes.
                    _CertificationStatusCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CertificationStatusCode");
                    OnCertificationStatusCodeChanged();
                }
            }
        }
        private global::System.String _CertificationStatusCode;
        partial void OnCertificationStatusCodeChanging(global::System.String value);
        partial void OnCertificationStatusCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> ProcessExpirationDate
        {
            get
            {
                return _ProcessExpirationDate;
            }
            set
            {
                // For Nullable<DateTime>, != is lifted: null versus a date counts as a change,
                // while null versus null and two equal dates do not.
                if (_ProcessExpirationDate != value)
                {
                    OnProcessExpirationDateChanging(value);
                    ReportPropertyChanging("ProcessExpirationDate");
                    // The nullable overload returns the value as given; no range check and no
                    // ordering against the other dates is enforced.
                    _ProcessExpirationDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProcessExpirationDate");
                    OnProcessExpirationDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _ProcessExpirationDate;
        partial void OnProcessExpirationDateChanging(Nullable<global::System.DateTime> value);
        partial void OnProcessExpirationDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> RemainingRequirementsCount
        {
            get
            {
                return _RemainingRequirementsCount;
            }
            set
            {
                // A change from null to 0 counts as a change, because lifted != treats null and 0
                // as different.
                if (_RemainingRequirementsCount != value)
                {
                    OnRemainingRequirementsCountChanging(value);
                    ReportPropertyChanging("RemainingRequirementsCount");
                    // Any Int32 is stored, including negative numbers; the count is not derived
                    // from the Requirements collection.
                    _RemainingRequirementsCount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RemainingRequirementsCount");
                    OnRemainingRequirementsCountChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _RemainingRequirementsCount;
        partial void OnRemainingRequirementsCountChanging(Nullable<global::System.Int32> value);
        partial void OnRemainingRequirementsCountChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CertificationCode
        {
            get
            {
                return _CertificationCode;
            }
            set
            {
                if (_CertificationCode != value)
                {
                    OnCertificationCodeChanging(value);
                    ReportPropertyChanging("CertificationCode");
                    _CertificationCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CertificationCode");
                    OnCertificationCodeChanged();
                }
            }
        }
        private global::System.String _CertificationCode;
        partial void OnCertificationCodeChanging(global::System.String value);
        partial void OnCertificationCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> ApplicationDate
        {
            get
            {
                return _ApplicationDate;
            }
            set
            {
                if (_ApplicationDate != value)
                {
                    OnApplicationDateChanging(value);
                    ReportPropertyChanging("ApplicationDate");
                    // ApplicationDate, CertificationCompletionDate and CertificationExpirationDate
                    // are set independently; no setter checks that completion falls after
                    // application or before expiration.
                    _ApplicationDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ApplicationDate");
                    OnApplicationDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _ApplicationDate;
        partial void OnApplicationDateChanging(Nullable<global::System.DateTime> value);
        partial void OnApplicationDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> CertificationCompletionDate
        {
            get
            {
                return _CertificationCompletionDate;
            }
            set
            {
                if (_CertificationCompletionDate != value)
                {
                    OnCertificationCompletionDateChanging(value);
                    ReportPropertyChanging("CertificationCompletionDate");
                    _CertificationCompletionDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CertificationCompletionDate");
                    OnCertificationCompletionDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _CertificationCompletionDate;
        partial void OnCertificationCompletionDateChanging(Nullable<global::System.DateTime> value);
        partial void OnCertificationCompletionDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> CertificationExpirationDate
        {
            get
            {
                return _CertificationExpirationDate;
            }
            set
            {
                if (_CertificationExpirationDate != value)
                {
                    OnCertificationExpirationDateChanging(value);
                    ReportPropertyChanging("CertificationExpirationDate");
                    _CertificationExpirationDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CertificationExpirationDate");
                    OnCertificationExpirationDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _CertificationExpirationDate;
        partial void OnCertificationExpirationDateChanging(Nullable<global::System.DateTime> value);
        partial void OnCertificationExpirationDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CertificationStatusCodeDescription
        {
            get
            {
                return _CertificationStatusCodeDescription;
            }
            set
            {
                if (_CertificationStatusCodeDescription != value)
                {
                    OnCertificationStatusCodeDescriptionChanging(value);
                    ReportPropertyChanging("CertificationStatusCodeDescription");
                    _CertificationStatusCodeDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CertificationStatusCodeDescription");
                    OnCertificationStatusCodeDescriptionChanged();
                }
            }
        }
        private global::System.String _CertificationStatusCodeDescription;
        partial void OnCertificationStatusCodeDescriptionChanging(global::System.String value);
        partial void OnCertificationStatusCodeDescriptionChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // The nullable Boolean gives the field three states: moving from null to false
                // counts as a change, while false to false does not.
                if (_operationResult != value)
                {
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

        #endregion

        #region Navigation Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("Requirements")]
        [XmlArrayItem(Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.CrtCusRequirementInfo), ElementName="CrtCusRequirementInfo")]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "CrtCusCertificationInfoRequirementsToCrtCusRequirementInfo", "CrtCusRequirementInfo")]
        [SoapIgnore()]
        public EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.CrtCusRequirementInfo> Requirements
        {
            // XmlSerializer writes this collection as a Requirements element holding
            // CrtCusRequirementInfo items. Because the back-reference on each requirement is
            // marked XmlIgnore, the XML output nests downward and does not loop back.
            get
            {
                // Returns the live EntityCollection that the RelationshipManager keeps for this
                // end of the association. The lookup uses the fully qualified association name and
                // the role name, and both must match the model.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.CrtCusRequirementInfo>("Milerel.DataServices.EF.Model.Base.DataModel.CrtCusCertificationInfoRequirementsToCrtCusRequirementInfo", "CrtCusRequirementInfo");
            }
            set
            {
                // A null value is ignored, so assigning null neither clears the collection nor
                // detaches the requirements. A non-null collection is handed to
                // InitializeRelatedCollection to become this end of the association.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.CrtCusRequirementInfo>("Milerel.DataServices.EF.Model.Base.DataModel.CrtCusCertificationInfoRequirementsToCrtCusRequirementInfo", "CrtCusRequirementInfo", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetCusCertificationsOutputCertificationsToCrtCusCertificationInfo", "GetCusCertificationsOutput")]
        [SoapIgnore()]
        public global::Milerel.DataServices.EF.Model.Base.DataModel.GetCusCertificationsOutput Certifications
        {
            get
            {
                // Reads the Value of the reference end; it is null when no
                // GetCusCertificationsOutput is linked or when the link has not been loaded.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.GetCusCertificationsOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetCusCertificationsOutputCertificationsToCrtCusCertificationInfo", "GetCusCertificationsOutput").Value;
            }
            // Assigning Value links this object to the given instance through the
            // RelationshipManager, and assigning null removes the link. Unlike the collection
            // setter above, null is not ignored here.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.GetCusCertificationsOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetCusCertificationsOutputCertificationsToCrtCusCertificationInfo", "GetCusCertificationsOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<global::Milerel.DataServices.EF.Model.Base.DataModel.GetCusCertificationsOutput> CertificationsReference
        {
            get
            {
                // Exposes the EntityReference itself rather than its Value, for callers that need
                // to load the link or inspect its key. Browsable(false) hides it from designer
                // property grids.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.GetCusCertificationsOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetCusCertificationsOutputCertificationsToCrtCusCertificationInfo", "GetCusCertificationsOutput");
            }
            set
            {
                // As with Requirements, a null assignment is skipped, and a non-null reference is
                // passed to InitializeRelatedReference.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.GetCusCertificationsOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetCusCertificationsOutputCertificationsToCrtCusCertificationInfo", "GetCusCertificationsOutput", value);
                }
            }
        }

        #endregion

    }
}
