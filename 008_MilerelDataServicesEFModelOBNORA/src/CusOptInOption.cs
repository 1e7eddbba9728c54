/*
 * Defines a mapped entity type that holds 29 scalar values for one opt-in option and is marked for
 * both data contract and binary serialization. The values cover identifiers and codes, opt-in,
 * opt-out and expiry dates, and who added or changed it. CreateCusOptInOption builds an instance
 * with the default constructor and fills each property through its public setter. Each setter
 * compares the new value with its private field. Only when they differ does it call
 * ReportPropertyChanging, store the value through StructuralObject.SetValidValue, then call
 * ReportPropertyChanged. CustomerOptInId is the sole entity key and the only property marked not
 * nullable; the rest accept null.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel {
    using System;
    using System.Data.Objects.DataClasses;
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CusOptInOption")]
    public class CusOptInOption : Milerel.DataServices.Common.Interfaces.BusinessEntity {
        /// <summary>
        /// Create a new CusOptInOption object.
        /// </summary>
        /// <param name="EntityGUID">Initial value of the EntityGUID property.</param>
        /// <param name="CustomerOptInId">Initial value of the CustomerOptInId property.</param>
        /// <param name="AddedBy">Initial value of the AddedBy property.</param>
        /// <param name="ChangedBy">Initial value of the ChangedBy property.</param>
        /// <param name="AddedOn">Initial value of the AddedOn property.</param>
        /// <param name="AddressUseCode">Initial value of the AddressUseCode property.</param>
        /// <param name="ChangedOn">Initial value of the ChangedOn property.</param>
        /// <param name="Comments">Initial value of the Comments property.</param>
        /// <param name="CommunicationChoiceCode">Initial value of the CommunicationChoiceCode property.</param>
        /// <param name="ConcurrencyId">Initial value of the ConcurrencyId property.</param>
        /// <param name="EmailFaxUseCode">Initial value of the EmailFaxUseCode property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="OptedInDate">Initial value of the OptedInDate property.</param>
        /// <param name="OptedInFlag">Initial value of the OptedInFlag property.</param>
        /// <param name="OptedOutDate">Initial value of the OptedOutDate property.</param>
        /// <param name="OptInExpirationDate">Initial value of the OptInExpirationDate property.</param>
        /// <param name="OptionDescription">Initial value of the OptionDescription property.</param>
        /// <param name="OptionShortName">Initial value of the OptionShortName property.</param>
        /// <param name="OptionShortSubName">Initial value of the OptionShortSubName property.</param>
        /// <param name="OptionTypeCode">Initial value of the OptionTypeCode property.</param>
        /// <param name="OptOutReasonCode">Initial value of the OptOutReasonCode property.</param>
        /// <param name="OrganizationId">Initial value of the OrganizationId property.</param>
        /// <param name="OrganizationUnitId">Initial value of the OrganizationUnitId property.</param>
        /// <param name="PreferredAddressId">Initial value of the PreferredAddressId property.</param>
        /// <param name="PreferredAddressTypeCode">Initial value of the PreferredAddressTypeCode property.</param>
        /// <param name="PreferredCommunicatinSeq">Initial value of the PreferredCommunicatinSeq property.</param>
        /// <param name="PreferredCommunicationMethodCode">Initial value of the PreferredCommunicationMethodCode property.</param>
        /// <param name="ProductId">Initial value of the ProductId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        public static CusOptInOption CreateCusOptInOption(global::System.String EntityGUID, global::System.Int64 CustomerOptInId, global::System.String AddedBy, global::System.String ChangedBy, global::System.DateTime AddedOn, global::System.String AddressUseCode, global::System.DateTime ChangedOn, global::System.String Comments, global::System.String CommunicationChoiceCode, global::System.Int64 ConcurrencyId, global::System.String EmailFaxUseCode, global::System.String MasterCustomerId, global::System.DateTime OptedInDate, global::System.Boolean OptedInFlag, global::System.Nullable<global::System.DateTime> OptedOutDate, global::System.DateTime OptInExpirationDate, global::System.String OptionDescription, global::System.String OptionShortName, global::System.String OptionShortSubName, global::System.String OptionTypeCode, global::System.String OptOutReasonCode, global::System.String OrganizationId, global::System.String OrganizationUnitId, global::System.Int64 PreferredAddressId, global::System.String PreferredAddressTypeCode, global::System.Int64 PreferredCommunicatinSeq, global::System.String PreferredCommunicationMethodCode, global::System.Int64 ProductId, global::System.Int32 SubCustomerId) {
            // The object starts from the parameterless constructor, so before the assignments
            // below each backing field holds its default: null for the strings and nullables, and
            // 0 for _CustomerOptInId.
            CusOptInOption cusOptInOption = new CusOptInOption();
            // Assignments go through the setters, not the fields, so the change reports fire
            // during construction too. An argument equal to the fresh default is skipped: passing
            // null for EntityGUID finds null != null false, and nothing is raised.
            cusOptInOption.EntityGUID = EntityGUID;
            // Passing 0 equals the field's default of 0, so the setter skips it and no report is
            // made for the key. Passing 42 stores 42 and reports the change.
            cusOptInOption.CustomerOptInId = CustomerOptInId;
            // AddedBy and ChangedBy are taken as given; nothing here fills them in or ties them to
            // AddedOn and ChangedOn.
            cusOptInOption.AddedBy = AddedBy;
            cusOptInOption.ChangedBy = ChangedBy;
            // AddedOn takes a non-nullable DateTime that converts implicitly to the Nullable
            // property. An object from this factory therefore never starts with a null AddedOn,
            // though the setter can clear it later.
            cusOptInOption.AddedOn = AddedOn;
            cusOptInOption.AddressUseCode = AddressUseCode;
            // ChangedOn follows the same conversion rule. No order between AddedOn and ChangedOn
            // is checked, so a ChangedOn earlier than AddedOn is accepted.
            cusOptInOption.ChangedOn = ChangedOn;
            // String arguments may be null or empty. Empty text differs from the null field, so it
            // is stored and reported, while null matches the default and is skipped.
            cusOptInOption.Comments = Comments;
            cusOptInOption.CommunicationChoiceCode = CommunicationChoiceCode;
            // ConcurrencyId arrives as a plain Int64 for a nullable property. Passing 0 stores 0
            // because the lifted comparison null != 0 is true, so a factory-built object never
            // starts with a null ConcurrencyId.
            cusOptInOption.ConcurrencyId = ConcurrencyId;
            cusOptInOption.EmailFaxUseCode = EmailFaxUseCode;
            // MasterCustomerId is text, whereas SubCustomerId further down is a 32-bit number; the
            // factory does not relate the two.
            cusOptInOption.MasterCustomerId = MasterCustomerId;
            cusOptInOption.OptedInDate = OptedInDate;
            // The bool argument lands in a Nullable<bool>, so false is stored as false and not
            // left null. The third state, null, can only be reached afterwards through the setter.
            cusOptInOption.OptedInFlag = OptedInFlag;
            // OptedInDate and OptInExpirationDate are required here; OptedOutDate may be null, as
            // on an option never opted out. The code does not check how the three dates relate to
            // each other or to OptedInFlag.
            cusOptInOption.OptedOutDate = OptedOutDate;
            // A caller with no expiry still has to pass a DateTime here; default(DateTime) is
            // stored as DateTime.MinValue, not null.
            cusOptInOption.OptInExpirationDate = OptInExpirationDate;
            cusOptInOption.OptionDescription = OptionDescription;
            cusOptInOption.OptionShortName = OptionShortName;
            cusOptInOption.OptionShortSubName = OptionShortSubName;
            cusOptInOption.OptionTypeCode = OptionTypeCode;
            // OptOutReasonCode is stored whatever OptedInFlag and OptedOutDate hold, so a reason
            // can sit on an opted-in object.
            cusOptInOption.OptOutReasonCode = OptOutReasonCode;
            cusOptInOption.OrganizationId = OrganizationId;
            cusOptInOption.OrganizationUnitId = OrganizationUnitId;
            // PreferredAddressId, PreferredCommunicatinSeq and ProductId take Int64 arguments into
            // nullable properties, so each starts with a number, 0 included, never null.
            cusOptInOption.PreferredAddressId = PreferredAddressId;
            cusOptInOption.PreferredAddressTypeCode = PreferredAddressTypeCode;
            cusOptInOption.PreferredCommunicatinSeq = PreferredCommunicatinSeq;
            cusOptInOption.PreferredCommunicationMethodCode = PreferredCommunicationMethodCode;
            cusOptInOption.ProductId = ProductId;
            // SubCustomerId takes an Int32, the one 32-bit number among the arguments; like the
            // others it cannot start null from here.
            cusOptInOption.SubCustomerId = SubCustomerId;
            // The object is returned without being attached to a context or saved; nothing in this
            // method does either.
            return cusOptInOption;
        }
        /// <summary>
        /// Default constructor. Required for WCF Serialization and Materialization.
        /// </summary>
        public CusOptInOption() {
        }

        #region Primitive Properties
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String EntityGUID {
            // Returns the field as stored. That is null when EntityGUID was never set or was set
            // to null, since the setter allows null.
            get {
                return this._EntityGUID;
            }
            set {
                // String != compares text ordinally, not references. An equal string from another
                // source counts as no change, while "x" replacing "X" is a change.
                if ((this._EntityGUID != value)) {
                    // Runs before the field moves, so a listener can still read the old value
                    // through the getter; if it throws, the field keeps its old value.
                    this.ReportPropertyChanging("EntityGUID");
                    // Passing true selects the nullable-string form of SetValidValue, so null is
                    // let through; the returned value is what gets stored.
                    this._EntityGUID = StructuralObject.SetValidValue(value, true);
                    // Reported after the store, so listeners see the new value. Both report
                    // strings must name the property, so renaming EntityGUID means changing the
                    // two strings with it.
                    this.ReportPropertyChanged("EntityGUID");
                }
            }
        }
        /// <summary>
        /// The field is private and has no DataMember, so data contract serialization carries the
        /// value through the property. Binary serialization under Serializable copies this field
        /// directly.
        /// </summary>
        private global::System.String _EntityGUID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Int64 CustomerOptInId {
            // The only property whose metadata has EntityKeyProperty=true and IsNullable=false.
            // Being a plain Int64, it can never hold null.
            get {
                return this._CustomerOptInId;
            }
            set {
                // Assigning the current key again, such as 42 over 42, raises no reports and
                // changes nothing.
                if ((this._CustomerOptInId != value)) {
                    this.ReportPropertyChanging("CustomerOptInId");
                    // The Int64 overload of SetValidValue has no null case, so the value is stored
                    // as given; neither 0 nor a negative number is rejected here.
                    this._CustomerOptInId = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("CustomerOptInId");
                }
            }
        }
        /// <summary>
        /// Holds 0 on a new object until the setter assigns something else.
        /// </summary>
        private global::System.Int64 _CustomerOptInId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String AddedBy {
            // Returns the last accepted text; no format or length is enforced in this class.
            get {
                return this._AddedBy;
            }
            set {
                // Same ordinal text comparison as the other strings; null assigned over null is a
                // no-op with no reports.
                if ((this._AddedBy != value)) {
                    this.ReportPropertyChanging("AddedBy");
                    this._AddedBy = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("AddedBy");
                }
            }
        }
        private global::System.String _AddedBy;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ChangedBy {
            // ChangedBy does not move when other properties change; only an assignment to it
            // updates it.
            get {
                return this._ChangedBy;
            }
            set {
                // Writing the same text back raises nothing, so re-saving the same user name is
                // not reported as a change.
                if ((this._ChangedBy != value)) {
                    this.ReportPropertyChanging("ChangedBy");
                    this._ChangedBy = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ChangedBy");
                }
            }
        }
        private global::System.String _ChangedBy;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> AddedOn {
            // Null only on an object built with the default constructor or after null is assigned;
            // the factory always supplies a date.
            get {
                return this._AddedOn;
            }
            set {
                // Under the lifted comparison null equals null, and null differs from any date.
                // Two dates compare by ticks alone, so a Utc and a Local value with equal ticks
                // count as equal and the new Kind is not stored.
                if ((this._AddedOn != value)) {
                    this.ReportPropertyChanging("AddedOn");
                    // The nullable overload of SetValidValue accepts null, so AddedOn can be
                    // cleared after construction.
                    this._AddedOn = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("AddedOn");
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _AddedOn;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String AddressUseCode {
            // No list of allowed codes is checked here; any text, empty text or null is accepted.
            get {
                return this._AddressUseCode;
            }
            set {
                // The comparison sees every character, so "A " over "A" is a change and is
                // reported.
                if ((this._AddressUseCode != value)) {
                    this.ReportPropertyChanging("AddressUseCode");
                    this._AddressUseCode = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("AddressUseCode");
                }
            }
        }
        private global::System.String _AddressUseCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> ChangedOn {
            // Nothing in this class stamps ChangedOn when another property changes; it is set only
            // by assignment.
            get {
                return this._ChangedOn;
            }
            set {
                // Same ticks-only date comparison as AddedOn: 10:00 Utc over 10:00 Local with
                // equal ticks is skipped.
                if ((this._ChangedOn != value)) {
                    this.ReportPropertyChanging("ChangedOn");
                    this._ChangedOn = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ChangedOn");
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _ChangedOn;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Comments {
            // Free text with no length check in this class; an empty string and null are stored as
            // distinct values.
            get {
                return this._Comments;
            }
            set {
                // A change limited to whitespace or letter case still differs ordinally, so it is
                // stored and reported.
                if ((this._Comments != value)) {
                    this.ReportPropertyChanging("Comments");
                    this._Comments = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Comments");
                }
            }
        }
        private global::System.String _Comments;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CommunicationChoiceCode {
            // Like AddressUseCode, this code is not checked against any allowed set here.
            get {
                return this._CommunicationChoiceCode;
            }
            set {
                if ((this._CommunicationChoiceCode != value)) {
                    this.ReportPropertyChanging("CommunicationChoiceCode");
                    this._CommunicationChoiceCode = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("CommunicationChoiceCode");
                }
            }
        }
        private global::System.String _CommunicationChoiceCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int64> ConcurrencyId {
            // The factory always supplies a number, so null is reachable only by assigning it
            // through this setter.
            get {
                return this._ConcurrencyId;
            }
            set {
                // Null and 0 differ under the lifted comparison, so clearing a 0 to null is stored
                // and reported.
                if ((this._ConcurrencyId != value)) {
                    this.ReportPropertyChanging("ConcurrencyId");
                    // Stored as given; nothing in this class increments ConcurrencyId or compares
                    // it before a write.
                    this._ConcurrencyId = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ConcurrencyId");
                }
            }
        }
        private Nullable<global::System.Int64> _ConcurrencyId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String EmailFaxUseCode {
            // Accepts any text; no link to PreferredCommunicationMethodCode or
            // CommunicationChoiceCode is enforced here.
            get {
                return this._EmailFaxUseCode;
            }
            set {
                if ((this._EmailFaxUseCode != value)) {
                    this.ReportPropertyChanging("EmailFaxUseCode");
                    this._EmailFaxUseCode = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("EmailFaxUseCode");
                }
            }
        }
        private global::System.String _EmailFaxUseCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String MasterCustomerId {
            // MasterCustomerId is kept as text, so "7" and "07" are different values to the
            // comparison below.
            get {
                return this._MasterCustomerId;
            }
            set {
                // Ordinal text comparison: "07" over "7" is a change and raises both reports.
                if ((this._MasterCustomerId != value)) {
                    this.ReportPropertyChanging("MasterCustomerId");
                    this._MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        private global::System.String _MasterCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> OptedInDate {
            // Nullable in the property, though the factory requires a date for it.
            get {
                return this._OptedInDate;
            }
            set {
                // Ticks-only comparison again; setting OptedInDate does not touch OptedInFlag or
                // OptedOutDate.
                if ((this._OptedInDate != value)) {
                    this.ReportPropertyChanging("OptedInDate");
                    this._OptedInDate = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("OptedInDate");
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _OptedInDate;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> OptedInFlag {
            // Three states: true, false and null. The factory sets only true or false, and null is
            // reachable only through this setter.
            get {
                return this._OptedInFlag;
            }
            set {
                // Null over false differs and is reported, false over false is skipped, and null
                // over true differs and is reported.
                if ((this._OptedInFlag != value)) {
                    this.ReportPropertyChanging("OptedInFlag");
                    this._OptedInFlag = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("OptedInFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _OptedInFlag;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> OptedOutDate {
            // The one date the factory can leave null; a null here is stored and read back as
            // null.
            get {
                return this._OptedOutDate;
            }
            set {
                // Assigning null over a stored date counts as a change, so clearing an opt-out
                // date is reported to listeners.
                if ((this._OptedOutDate != value)) {
                    this.ReportPropertyChanging("OptedOutDate");
                    this._OptedOutDate = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("OptedOutDate");
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _OptedOutDate;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> OptInExpirationDate {
            // Nothing in this class compares OptInExpirationDate with the current time, so reading
            // it does not by itself show whether the option has lapsed.
            get {
                return this._OptInExpirationDate;
            }
            set {
                // Lifted, ticks-only comparison as for the other dates; DateTime.MinValue over
                // null is a change.
                if ((this._OptInExpirationDate != value)) {
                    this.ReportPropertyChanging("OptInExpirationDate");
                    this._OptInExpirationDate = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("OptInExpirationDate");
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _OptInExpirationDate;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String OptionDescription {
            // Free text, nullable, with no length check in this class.
            get {
                return this._OptionDescription;
            }
            set {
                if ((this._OptionDescription != value)) {
                    this.ReportPropertyChanging("OptionDescription");
                    this._OptionDescription = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("OptionDescription");
                }
            }
        }
        private global::System.String _OptionDescription;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String OptionShortName {
            // OptionShortName and OptionShortSubName are stored separately; neither setter reads
            // or changes the other.
            get {
                return this._OptionShortName;
            }
            set {
                if ((this._OptionShortName != value)) {
                    this.ReportPropertyChanging("OptionShortName");
                    this._OptionShortName = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("OptionShortName");
                }
            }
        }
        private global::System.String _OptionShortName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String OptionShortSubName {
            // An empty OptionShortSubName differs from null and is stored as empty text.
            get {
                return this._OptionShortSubName;
            }
            set {
                if ((this._OptionShortSubName != value)) {
                    this.ReportPropertyChanging("OptionShortSubName");
                    this._OptionShortSubName = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("OptionShortSubName");
                }
            }
        }
        private global::System.String _OptionShortSubName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String OptionTypeCode {
            // Accepts any text; nothing here maps OptionTypeCode to other fields.
            get {
                return this._OptionTypeCode;
            }
            set {
                if ((this._OptionTypeCode != value)) {
                    this.ReportPropertyChanging("OptionTypeCode");
                    this._OptionTypeCode = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("OptionTypeCode");
                }
            }
        }
        private global::System.String _OptionTypeCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String OptOutReasonCode {
            // Independent of OptedOutDate and OptedInFlag; setting a reason does not mark the
            // option as opted out.
            get {
                return this._OptOutReasonCode;
            }
            set {
                // Assigning null over a reason is a change and raises both reports.
                if ((this._OptOutReasonCode != value)) {
                    this.ReportPropertyChanging("OptOutReasonCode");
                    this._OptOutReasonCode = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("OptOutReasonCode");
                }
            }
        }
        private global::System.String _OptOutReasonCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String OrganizationId {
            // Text identifier with no lookup in this class.
            get {
                return this._OrganizationId;
            }
            set {
                if ((this._OrganizationId != value)) {
                    this.ReportPropertyChanging("OrganizationId");
                    this._OrganizationId = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("OrganizationId");
                }
            }
        }
        private global::System.String _OrganizationId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String OrganizationUnitId {
            // No check here that OrganizationUnitId belongs to OrganizationId; the two setters run
            // independently.
            get {
                return this._OrganizationUnitId;
            }
            set {
                if ((this._OrganizationUnitId != value)) {
                    this.ReportPropertyChanging("OrganizationUnitId");
                    this._OrganizationUnitId = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("OrganizationUnitId");
                }
            }
        }
        private global::System.String _OrganizationUnitId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int64> PreferredAddressId {
            // A plain nullable number. This class defines no navigation properties, so no address
            // object is loaded or checked from this value.
            get {
                return this._PreferredAddressId;
            }
            set {
                // Null over a number differs, so clearing a preferred address is reported; 0 and
                // null are distinct values here.
                if ((this._PreferredAddressId != value)) {
                    this.ReportPropertyChanging("PreferredAddressId");
                    this._PreferredAddressId = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("PreferredAddressId");
                }
            }
        }
        private Nullable<global::System.Int64> _PreferredAddressId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String PreferredAddressTypeCode {
            // Stored independently of PreferredAddressId; nothing here checks that the two agree.
            get {
                return this._PreferredAddressTypeCode;
            }
            set {
                if ((this._PreferredAddressTypeCode != value)) {
                    this.ReportPropertyChanging("PreferredAddressTypeCode");
                    this._PreferredAddressTypeCode = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("PreferredAddressTypeCode");
                }
            }
        }
        private global::System.String _PreferredAddressTypeCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int64> PreferredCommunicatinSeq {
            // Nullable Int64 set from the factory as a number; null only through this setter.
            get {
                return this._PreferredCommunicatinSeq;
            }
            set {
                // Assigning 3 over 3 is skipped, while 3 over null is stored and reported.
                if ((this._PreferredCommunicatinSeq != value)) {
                    this.ReportPropertyChanging("PreferredCommunicatinSeq");
                    this._PreferredCommunicatinSeq = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("PreferredCommunicatinSeq");
                }
            }
        }
        private Nullable<global::System.Int64> _PreferredCommunicatinSeq;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String PreferredCommunicationMethodCode {
            // Text code stored as given, independent of PreferredCommunicatinSeq.
            get {
                return this._PreferredCommunicationMethodCode;
            }
            set {
                if ((this._PreferredCommunicationMethodCode != value)) {
                    this.ReportPropertyChanging("PreferredCommunicationMethodCode");
                    this._PreferredCommunicationMethodCode = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("PreferredCommunicationMethodCode");
                }
            }
        }
        private global::System.String _PreferredCommunicationMethodCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int64> ProductId {
            // Nullable Int64; 0 from the factory is a stored value, not an absent one.
            get {
                return this._ProductId;
            }
            set {
                // Null over 0 differs under the lifted comparison, so clearing ProductId is
                // reported.
                if ((this._ProductId != value)) {
                    this.ReportPropertyChanging("ProductId");
                    this._ProductId = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ProductId");
                }
            }
        }
        private Nullable<global::System.Int64> _ProductId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int32> SubCustomerId {
            // The only Int32 identifier here; values above Int32.MaxValue cannot be stored.
            get {
                return this._SubCustomerId;
            }
            set {
                // Same lifted comparison as the other nullable numbers: null over 0 is a change, 0
                // over 0 is not.
                if ((this._SubCustomerId != value)) {
                    this.ReportPropertyChanging("SubCustomerId");
                    this._SubCustomerId = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        /// <summary>
        /// The last backing field, written in this class only by the SubCustomerId setter.
        /// </summary>
        private Nullable<global::System.Int32> _SubCustomerId;

        #endregion

    }
}
