/*
 * Holds the reply to a meeting listing request as an Entity Framework entity. It has a required
 * string key, an optional navigation string, two nullable flags, and a related collection of
 * MobileICalendar entries served by the relationship manager. The static factory fills the scalar
 * fields through their setters, so every initial value passes the same equality check,
 * notifications and SetValidValue call as a later change. The calendar list is not stored in a
 * field. Each read of ICalMeetingList fetches it again from the relationship manager, under the
 * relationship and role names given in its attribute.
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
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileGetMeetingListingOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class MobileGetMeetingListingOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity {
        /// <summary>
        /// Create a new MobileGetMeetingListingOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="NoDataFound">Initial value of the NoDataFound property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static MobileGetMeetingListingOutput CreateMobileGetMeetingListingOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean NoDataFound, global::System.Boolean operationResult) {
            // The Boolean arguments are non-nullable, so a factory-built reply always has definite
            // NoDataFound and operationResult values. Null appears only if a caller assigns it
            // later.
            MobileGetMeetingListingOutput mobileGetMeetingListingOutput = new MobileGetMeetingListingOutput();
            // A null InternalKey throws on this first assignment, before NavigationKey or the
            // flags are set.
            mobileGetMeetingListingOutput.InternalKey = InternalKey;
            mobileGetMeetingListingOutput.NavigationKey = NavigationKey;
            mobileGetMeetingListingOutput.NoDataFound = NoDataFound;
            mobileGetMeetingListingOutput.operationResult = operationResult;
            return mobileGetMeetingListingOutput;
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
                // Strings compare by content, so assigning an equal key skips the notifications
                // and the store.
                if (_InternalKey != value) {
                    ReportPropertyChanging("InternalKey");
                    // False rejects null with a ConstraintException. Because
                    // ReportPropertyChanging has already run, a change was announced for a value
                    // that is never stored.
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
                    // True permits null, so NavigationKey may be cleared.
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
                // Nullable<bool> inequality treats null and false as different. So the factory's
                // assignment of false to a new object is reported, and a repeat of the same value
                // is not.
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
                    // The nullable overload stores the value as is, null included.
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        private Nullable<global::System.Boolean> _operationResult;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetMeetingListingOutputICalMeetingListToMobileICalendar", "MobileICalendar")]
        [XmlArrayItem(ElementName="MobileICalendar", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileICalendar))]
        [XmlArray("ICalMeetingList")]
        [SoapIgnore()]
        [DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileICalendar> ICalMeetingList {
            get {
                // Returns the collection the relationship manager holds for this relationship and
                // the MobileICalendar role. Both strings must match the relationship and role
                // named on the attribute above.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileICalendar>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetMeetingListingOutputICalMeetingListToMobileICalendar", "MobileICalendar");
            }
            set {
                // A null assignment is ignored, so the current list stays. A non-null collection
                // is passed to InitializeRelatedCollection to become this entity's end of the
                // relationship.
                if ((value != null)) {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileICalendar>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetMeetingListingOutputICalMeetingListToMobileICalendar", "MobileICalendar", value);
                }
            }
        }
    }
}
