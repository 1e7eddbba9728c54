/*
 * Holds the reply to a meeting agenda request as an Entity Framework entity. It has a required
 * string key, an optional navigation string, two nullable flags, and a related collection of
 * MobileMeetingAgenda entries reached through the object's relationship manager. The static
 * factory builds an instance by running each scalar setter, so every initial value goes through
 * the same compare, notify and store sequence as a later change. Scalar values live in private
 * backing fields. AgendaList has no field of its own and is fetched from the relationship manager
 * on every read.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel {
    using System;
    using System.Data.EntityClient;
    using System.Data.Objects;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileGetMeetingAgendaOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class MobileGetMeetingAgendaOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity {
        /// <summary>
        /// Create a new MobileGetMeetingAgendaOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="NoDataFound">Initial value of the NoDataFound property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static MobileGetMeetingAgendaOutput CreateMobileGetMeetingAgendaOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean NoDataFound, global::System.Boolean operationResult) {
            // The factory takes plain Boolean arguments, so an object built here always holds true
            // or false in NoDataFound and operationResult. Those two can only become null by
            // assigning the properties afterwards.
            MobileGetMeetingAgendaOutput mobileGetMeetingAgendaOutput = new MobileGetMeetingAgendaOutput();
            // InternalKey is assigned first, so a null key throws before any other property is
            // set, and the half-built object is never returned.
            mobileGetMeetingAgendaOutput.InternalKey = InternalKey;
            mobileGetMeetingAgendaOutput.NavigationKey = NavigationKey;
            mobileGetMeetingAgendaOutput.NoDataFound = NoDataFound;
            mobileGetMeetingAgendaOutput.operationResult = operationResult;
            return mobileGetMeetingAgendaOutput;
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String InternalKey {
            get {
                return _InternalKey;
            }
            set {
                // String inequality compares content, so assigning an equal string skips both
                // notifications and the write. For example, setting "A1" twice reports a change
                // only the first time.
                if (_InternalKey != value) {
                    ReportPropertyChanging("InternalKey");
                    // The false argument marks the key as non-nullable, so a null value raises a
                    // ConstraintException here. ReportPropertyChanging has already run at that
                    // point, but _InternalKey keeps its old value.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String NavigationKey {
            get {
                return _NavigationKey;
            }
            set {
                if (_NavigationKey != value) {
                    ReportPropertyChanging("NavigationKey");
                    // Passing true allows null here, unlike the key, so clearing NavigationKey is
                    // stored and reported like any other change.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> NoDataFound {
            get {
                return _NoDataFound;
            }
            set {
                // The lifted Nullable<bool> comparison treats null and false as different. On a
                // new object, the factory's assignment of false still counts as a change, while
                // assigning null to null does not.
                if (_NoDataFound != value) {
                    ReportPropertyChanging("NoDataFound");
                    _NoDataFound = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NoDataFound");
                }
            }
        }
        private Nullable<global::System.Boolean> _NoDataFound;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> operationResult {
            get {
                return _operationResult;
            }
            set {
                if (_operationResult != value) {
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        private Nullable<global::System.Boolean> _operationResult;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetMeetingAgendaOutputAgendaListToMobileMeetingAgenda", "MobileMeetingAgenda")]
        [XmlArrayItem(ElementName="MobileMeetingAgenda", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMeetingAgenda))]
        [XmlArray("AgendaList")]
        [SoapIgnore()]
        [DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMeetingAgenda> AgendaList {
            get {
                // Each read asks the relationship manager for the collection under this
                // relationship name and the MobileMeetingAgenda role. Both strings must match the
                // relationship and role named in the attribute above.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMeetingAgenda>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetMeetingAgendaOutputAgendaListToMobileMeetingAgenda", "MobileMeetingAgenda");
            }
            set {
                // A null assignment is ignored and leaves the current collection in place. A
                // non-null collection is handed to InitializeRelatedCollection to become this
                // entity's end of the relationship.
                if ((value != null)) {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMeetingAgenda>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetMeetingAgendaOutputAgendaListToMobileMeetingAgenda", "MobileMeetingAgenda", value);
                }
            }
        }
    }
}
