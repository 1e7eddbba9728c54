/*
 * Holds a nullable result flag, a key pair and three related lists as an Entity Framework entity
 * object that XmlSerializer and the data-contract serializer can both write. Scalar setters skip
 * unchanged values, check them through StructuralObject.SetValidValue and wrap each write in
 * change notifications. The lists have no fields. Each is reached through the relationship manager
 * by its own relationship name and role, and two of them share the MobileCommittee item type while
 * remaining separate collections.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileGetParticipationInfoOutput")]
    [Serializable()]
    [DataContract(IsReference=true)]
    public class MobileGetParticipationInfoOutput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileGetParticipationInfoOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static MobileGetParticipationInfoOutput CreateMobileGetParticipationInfoOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean operationResult)
        {
            // Only the key pair and operationResult are set here. The Boolean argument is wrapped
            // into the nullable property, so operationResult starts non-null, and the three lists
            // start empty until read or assigned.
            MobileGetParticipationInfoOutput mobileGetParticipationInfoOutput = new MobileGetParticipationInfoOutput();
            // A null key equals the field's starting null, so the setter returns before the
            // non-null check and the key stays null.
            mobileGetParticipationInfoOutput.InternalKey = InternalKey;
            mobileGetParticipationInfoOutput.NavigationKey = NavigationKey;
            mobileGetParticipationInfoOutput.operationResult = operationResult;
            return mobileGetParticipationInfoOutput;
        }

        #endregion

        #region Properties
    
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
                // String != compares contents, so an equal string changes nothing and raises
                // nothing.
                if (_InternalKey != value)
                {
                    // Must run before the write so the change tracker keeps the old value as the
                    // original; once the object is tracked outside the Added state, changing this
                    // key member is refused.
                    ReportPropertyChanging("InternalKey");
                    // Passing false throws a ConstraintException on null, matching
                    // IsNullable=false.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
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
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // Lifted comparison: null to null is skipped, while null to false or true to false
                // fires both notifications and stores the value.
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        private Nullable<global::System.Boolean> _operationResult;

        #endregion
    
    
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("CommitteeList")]
        [XmlArrayItem(ElementName="MobileCommittee", Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.MobileCommittee))]
        [SoapIgnore()]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetParticipationInfoOutputCommitteeListToMobileCommittee", "MobileCommittee")]
        public EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileCommittee> CommitteeList
        {
            // XmlSerializer writes this as a CommitteeList element with one MobileCommittee child
            // per item. SOAP encoding skips it, and the data-contract serializer includes it.
            get
            {
                // Each read asks the relationship manager for the collection under this
                // relationship name and the MobileCommittee role. The manager creates it on first
                // request and returns the same one afterwards.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileCommittee>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetParticipationInfoOutputCommitteeListToMobileCommittee", "MobileCommittee");
            }
            set
            {
                // Null is ignored and the current list stays. A non-null collection is registered
                // under the same relationship name and role the getter reads, so the strings in
                // both calls must match.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileCommittee>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetParticipationInfoOutputCommitteeListToMobileCommittee", "MobileCommittee", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("PastCommitteeList")]
        [XmlArrayItem(ElementName="MobileCommittee", Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.MobileCommittee))]
        [SoapIgnore()]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetParticipationInfoOutputPastCommitteeListToMobileCommittee", "MobileCommittee")]
        public EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileCommittee> PastCommitteeList
        {
            // Uses the same MobileCommittee item type and role as CommitteeList but its own
            // relationship name, so it is a separate collection: adding an item to one does not
            // add it to the other. XmlSerializer writes it as PastCommitteeList.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileCommittee>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetParticipationInfoOutputPastCommitteeListToMobileCommittee", "MobileCommittee");
            }
            set
            {
                // Same null rule as CommitteeList, but registered under this property's own
                // relationship name, so a value assigned here never replaces CommitteeList.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileCommittee>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetParticipationInfoOutputPastCommitteeListToMobileCommittee", "MobileCommittee", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("MembershipList")]
        [XmlArrayItem(ElementName="MobileMembership", Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.MobileMembership))]
        [SoapIgnore()]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetParticipationInfoOutputMembershipListToMobileMembership", "MobileMembership")]
        public EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileMembership> MembershipList
        {
            // Collection of MobileMembership items under its own relationship name, written by
            // XmlSerializer as a MembershipList element with MobileMembership children; SOAP
            // encoding skips it.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileMembership>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetParticipationInfoOutputMembershipListToMobileMembership", "MobileMembership");
            }
            set
            {
                // A null assignment is dropped. Otherwise the collection is registered under the
                // relationship name and MobileMembership role that the getter uses.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileMembership>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetParticipationInfoOutputMembershipListToMobileMembership", "MobileMembership", value);
                }
            }
        }
        #endregion
    }
}
