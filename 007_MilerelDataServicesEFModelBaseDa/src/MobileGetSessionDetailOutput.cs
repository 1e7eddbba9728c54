/*
 * Holds the result of a session-detail lookup as an entity: a string key, an optional navigation
 * string, two nullable flags and a collection of MobileSession entities. Each scalar setter skips
 * equal values, reports the change before and after writing its field, and passes the value
 * through StructuralObject.SetValidValue, which enforces the nullability declared on the property.
 * SessionDetail has no backing field; both of its accessors go through the relationship manager
 * under a relationship name that must match the navigation attribute exactly.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel {
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileGetSessionDetailOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class MobileGetSessionDetailOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity {
        /// <summary>
        /// Create a new MobileGetSessionDetailOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="NoDataFound">Initial value of the NoDataFound property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static MobileGetSessionDetailOutput CreateMobileGetSessionDetailOutput(string InternalKey, string NavigationKey, global::System.Boolean NoDataFound, global::System.Boolean operationResult) {
            // Builds the object with the parameterless constructor and then uses the property
            // setters, so every value passes the same checks and notifications as a later
            // assignment; a null InternalKey makes the first setter throw before anything is
            // returned.
            MobileGetSessionDetailOutput mobileGetSessionDetailOutput = new MobileGetSessionDetailOutput();
            mobileGetSessionDetailOutput.InternalKey = InternalKey;
            mobileGetSessionDetailOutput.NavigationKey = NavigationKey;
            // The bool arguments convert implicitly to bool?, so an object made here has both
            // flags set, while one made with new starts with both null.
            mobileGetSessionDetailOutput.NoDataFound = NoDataFound;
            mobileGetSessionDetailOutput.operationResult = operationResult;
            return mobileGetSessionDetailOutput;
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public string InternalKey {
            get {
                return this._InternalKey;
            }
            set {
                // String != compares contents, so assigning an equal string raises no change
                // notifications.
                if ((this._InternalKey != value)) {
                    // Changing is reported while the old value is still in the field, so change
                    // tracking can read it before it is replaced.
                    this.ReportPropertyChanging("InternalKey");
                    // With false as the flag, SetValidValue throws a ConstraintException on null,
                    // which keeps the key property's IsNullable=false rule.
                    this._InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        private string _InternalKey;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string NavigationKey {
            get {
                return this._NavigationKey;
            }
            set {
                if ((this._NavigationKey != value)) {
                    this.ReportPropertyChanging("NavigationKey");
                    // Passing true lets null through, so NavigationKey can be cleared, unlike
                    // InternalKey.
                    this._NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private string _NavigationKey;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> NoDataFound {
            get {
                return this._NoDataFound;
            }
            set {
                // The comparison is lifted over bool?: null against null counts as equal and skips
                // the update, while null against false counts as a change.
                if ((this._NoDataFound != value)) {
                    this.ReportPropertyChanging("NoDataFound");
                    this._NoDataFound = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("NoDataFound");
                }
            }
        }
        private Nullable<global::System.Boolean> _NoDataFound;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> operationResult {
            get {
                return this._operationResult;
            }
            set {
                if ((this._operationResult != value)) {
                    this.ReportPropertyChanging("operationResult");
                    this._operationResult = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("operationResult");
                }
            }
        }
        private Nullable<global::System.Boolean> _operationResult;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetSessionDetailOutputSessionDetailToMobileSession", "MobileSession")]
        [XmlArray("SessionDetail")]
        [XmlArrayItem(ElementName="MobileSession", Type=typeof(Milerel.DataServices.EF.Model.Base.DataModel.MobileSession))]
        [SoapIgnore()]
        [DataMemberAttribute()]
        public EntityCollection<MobileSession> SessionDetail {
            get {
                // The literals joined here must produce the same relationship name as the
                // attribute above, and the role name must be MobileSession; changes made through
                // the returned collection change the relationship itself.
                return ((IEntityWithRelationships)(this)).RelationshipManager.GetRelatedCollection<Milerel.DataServices.EF.Model.Base.DataModel.MobileSession>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetSessionDetailOutputSessionDetailToMobileSession" +
                        "", "MobileSession");
            }
            set {
                // Assigning null does nothing and keeps the current collection; a non-null
                // collection is handed to InitializeRelatedCollection, which attaches a collection
                // created outside the relationship manager, such as one built during
                // deserialization.
                if ((value != null)) {
                    ((IEntityWithRelationships)(this)).RelationshipManager.InitializeRelatedCollection<Milerel.DataServices.EF.Model.Base.DataModel.MobileSession>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetSessionDetailOutputSessionDetailToMobileSession" +
                            "", "MobileSession", value);
                }
            }
        }
    }
}
