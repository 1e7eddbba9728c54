/*
 * Defines the request and response entities for a paged session list. The input carries a string
 * key, an optional navigation string, a 64-bit meeting number, two bool? flags and two int? paging
 * values; the output carries its own key, a NoDataFound flag, three int? counters, an
 * operationResult flag and a collection of MobileSession entities. In both classes the static
 * factory fills every scalar property through its setter. Every setter ignores an assignment equal
 * to the current value, reports the change around the write, and validates the value, rejecting
 * null only for InternalKey. The output's SessionList collection lives in the relationship manager
 * rather than in a field, looked up by relationship name and role.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel {
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileGetSessionListInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class MobileGetSessionListInput : Milerel.DataServices.Common.Interfaces.BusinessEntity {
        /// <summary>
        /// Create a new MobileGetSessionListInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MeetingID">Initial value of the MeetingID property.</param>
        /// <param name="IsMember">Initial value of the IsMember property.</param>
        /// <param name="IsStaffMember">Initial value of the IsStaffMember property.</param>
        /// <param name="ItemsPerPage">Initial value of the ItemsPerPage property.</param>
        /// <param name="StartIndex">Initial value of the StartIndex property.</param>
        public static MobileGetSessionListInput CreateMobileGetSessionListInput(string InternalKey, string NavigationKey, global::System.Int64 MeetingID, global::System.Boolean IsMember, global::System.Boolean IsStaffMember, global::System.Int32 ItemsPerPage, global::System.Int32 StartIndex) {
            // Because this goes through the setters, the object has already raised a changing and
            // changed notification for every property by the time it is returned.
            MobileGetSessionListInput mobileGetSessionListInput = new MobileGetSessionListInput();
            mobileGetSessionListInput.InternalKey = InternalKey;
            mobileGetSessionListInput.NavigationKey = NavigationKey;
            // The long argument widens to long? here; for example, passing 42 leaves
            // MeetingID.HasValue true with Value 42, whereas an instance built with new keeps
            // MeetingID null until it is set.
            mobileGetSessionListInput.MeetingID = MeetingID;
            mobileGetSessionListInput.IsMember = IsMember;
            mobileGetSessionListInput.IsStaffMember = IsStaffMember;
            // ItemsPerPage and StartIndex are stored as given; nothing here checks that they are
            // positive or related to each other, so a negative page size or start index is kept as
            // is.
            mobileGetSessionListInput.ItemsPerPage = ItemsPerPage;
            mobileGetSessionListInput.StartIndex = StartIndex;
            return mobileGetSessionListInput;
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
                // InternalKey is the entity key and the only property in this class declared
                // non-nullable.
                if ((this._InternalKey != value)) {
                    this.ReportPropertyChanging("InternalKey");
                    // A null key throws a ConstraintException here, after ReportPropertyChanging
                    // has already been raised and before the field changes.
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
                // An equal string is skipped, so repeating the same NavigationKey produces no
                // notifications.
                if ((this._NavigationKey != value)) {
                    this.ReportPropertyChanging("NavigationKey");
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
        public Nullable<global::System.Int64> MeetingID {
            get {
                return this._MeetingID;
            }
            set {
                // Lifted comparison over long?: setting 0 when the field is null counts as a
                // change, because null and 0 are different values.
                if ((this._MeetingID != value)) {
                    this.ReportPropertyChanging("MeetingID");
                    this._MeetingID = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("MeetingID");
                }
            }
        }
        private Nullable<global::System.Int64> _MeetingID;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> IsMember {
            get {
                return this._IsMember;
            }
            set {
                // IsMember and IsStaffMember are independent bool? values; nothing here stops both
                // from being true at once, or both from being null.
                if ((this._IsMember != value)) {
                    this.ReportPropertyChanging("IsMember");
                    this._IsMember = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("IsMember");
                }
            }
        }
        private Nullable<global::System.Boolean> _IsMember;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> IsStaffMember {
            get {
                return this._IsStaffMember;
            }
            set {
                if ((this._IsStaffMember != value)) {
                    this.ReportPropertyChanging("IsStaffMember");
                    this._IsStaffMember = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("IsStaffMember");
                }
            }
        }
        private Nullable<global::System.Boolean> _IsStaffMember;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> ItemsPerPage {
            get {
                return this._ItemsPerPage;
            }
            set {
                // Replacing ItemsPerPage with the same number, say 20 with 20, is skipped; only a
                // different number or a switch to or from null raises notifications.
                if ((this._ItemsPerPage != value)) {
                    this.ReportPropertyChanging("ItemsPerPage");
                    this._ItemsPerPage = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ItemsPerPage");
                }
            }
        }
        private Nullable<global::System.Int32> _ItemsPerPage;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> StartIndex {
            get {
                return this._StartIndex;
            }
            set {
                // A StartIndex of 0 set through the factory is a real value, distinct from the
                // null an instance built with new starts with.
                if ((this._StartIndex != value)) {
                    this.ReportPropertyChanging("StartIndex");
                    this._StartIndex = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("StartIndex");
                }
            }
        }
        private Nullable<global::System.Int32> _StartIndex;
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileGetSessionListOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class MobileGetSessionListOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity {
        /// <summary>
        /// Create a new MobileGetSessionListOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="NoDataFound">Initial value of the NoDataFound property.</param>
        /// <param name="PageSize">Initial value of the PageSize property.</param>
        /// <param name="StartIndex">Initial value of the StartIndex property.</param>
        /// <param name="TotalResults">Initial value of the TotalResults property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static MobileGetSessionListOutput CreateMobileGetSessionListOutput(string InternalKey, string NavigationKey, global::System.Boolean NoDataFound, global::System.Int32 PageSize, global::System.Int32 StartIndex, global::System.Int32 TotalResults, global::System.Boolean operationResult) {
            // All seven factory arguments go through setters; the four that are bool or int become
            // non-null values, so an output built here always has its flags and counters set.
            MobileGetSessionListOutput mobileGetSessionListOutput = new MobileGetSessionListOutput();
            mobileGetSessionListOutput.InternalKey = InternalKey;
            mobileGetSessionListOutput.NavigationKey = NavigationKey;
            // NoDataFound is stored on its own and is not derived from TotalResults or the
            // SessionList count; keeping them consistent is up to the code that fills this object.
            mobileGetSessionListOutput.NoDataFound = NoDataFound;
            mobileGetSessionListOutput.PageSize = PageSize;
            mobileGetSessionListOutput.StartIndex = StartIndex;
            // PageSize, StartIndex and TotalResults are stored without any check on how they
            // relate; for example, StartIndex 40 with TotalResults 10 is accepted.
            mobileGetSessionListOutput.TotalResults = TotalResults;
            mobileGetSessionListOutput.operationResult = operationResult;
            return mobileGetSessionListOutput;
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
                // Same key rule as the input class: null is rejected by SetValidValue with the
                // false flag.
                if ((this._InternalKey != value)) {
                    this.ReportPropertyChanging("InternalKey");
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
                // The true flag lets NavigationKey be null.
                if ((this._NavigationKey != value)) {
                    this.ReportPropertyChanging("NavigationKey");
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
        public Nullable<global::System.Int32> PageSize {
            get {
                return this._PageSize;
            }
            set {
                // A change from 20 to null counts as a change and is reported, because the lifted
                // != treats null and 20 as unequal.
                if ((this._PageSize != value)) {
                    this.ReportPropertyChanging("PageSize");
                    this._PageSize = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("PageSize");
                }
            }
        }
        private Nullable<global::System.Int32> _PageSize;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> StartIndex {
            get {
                return this._StartIndex;
            }
            set {
                // This StartIndex is a separate field from the input's StartIndex; nothing here
                // copies one into the other.
                if ((this._StartIndex != value)) {
                    this.ReportPropertyChanging("StartIndex");
                    this._StartIndex = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("StartIndex");
                }
            }
        }
        private Nullable<global::System.Int32> _StartIndex;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> TotalResults {
            get {
                return this._TotalResults;
            }
            set {
                // TotalResults is an int?, so it can hold any Int32 value or null; no range check
                // is applied.
                if ((this._TotalResults != value)) {
                    this.ReportPropertyChanging("TotalResults");
                    this._TotalResults = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("TotalResults");
                }
            }
        }
        private Nullable<global::System.Int32> _TotalResults;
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
                // operationResult follows the same lifted bool? comparison: true to true is
                // skipped, and null to false is reported.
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
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetSessionListOutputSessionListToMobileSession", "MobileSession")]
        [XmlArray("SessionList")]
        [XmlArrayItem(ElementName="MobileSession", Type=typeof(Milerel.DataServices.EF.Model.Base.DataModel.MobileSession))]
        [SoapIgnore()]
        [DataMemberAttribute()]
        public EntityCollection<MobileSession> SessionList {
            get {
                // The relationship name is split over two literals that join to exactly the name
                // in the navigation attribute; changing one without the other would make the
                // lookup fail to find this relationship.
                return ((IEntityWithRelationships)(this)).RelationshipManager.GetRelatedCollection<Milerel.DataServices.EF.Model.Base.DataModel.MobileSession>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetSessionListOutputSessionListToMob" +
                        "ileSession", "MobileSession");
            }
            set {
                // A null assignment leaves the existing collection untouched; only a non-null
                // collection is passed to the relationship manager to become this entity's
                // SessionList.
                if ((value != null)) {
                    ((IEntityWithRelationships)(this)).RelationshipManager.InitializeRelatedCollection<Milerel.DataServices.EF.Model.Base.DataModel.MobileSession>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetSessionListOutputSessionListToMob" +
                            "ileSession", "MobileSession", value);
                }
            }
        }
    }
}
