/*
 * Carries a flat record of 34 string values keyed by InternalKey, with attributes that map the
 * class to an entity type in the named EDM namespace and let it cross data contract and binary
 * serialization. Callers either use the static factory, which builds a fresh instance and pushes
 * every argument through the matching property setter, or they set properties one at a time. Every
 * setter follows one pattern: if the new value equals the stored one it does nothing; otherwise it
 * reports the change as pending, stores the value through StructuralObject.SetValidValue, and then
 * reports it as done. Only InternalKey is marked as the entity key and non-nullable, and the other
 * 33 properties accept null. Nothing here parses or checks format, so counts, amounts, dates and
 * flags stay exactly the text the caller supplied.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel {
    using Milerel.DataServices.Common.Interfaces;
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    
    /// <summary>
    /// IsReference=true makes the data contract serializer write an instance once and refer back to
    /// it by id, so an instance reached twice is not duplicated. Serializable also allows
    /// formatters that copy private fields directly, which bypasses the setters and their change
    /// reports.
    /// </summary>
    [DataContractAttribute(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="AddMemberApplicationCustomerInput")]
    [SerializableAttribute()]
    public class AddMemberApplicationCustomerInput : BusinessEntity {
        /// <summary>
        /// Backing field for the entity key. It starts as null on a new instance, and in this class
        /// only the InternalKey setter writes it.
        /// </summary>
        private string _InternalKey;
        private string _NavigationKey;
        /// <summary>
        /// This field and the ones after it start null and are written only through setters that
        /// accept null, so null stays a valid stored state for each of them.
        /// </summary>
        private string _ApplicationType;
        private string _Name;
        private string _BusinessNature;
        private string _EmployerType;
        private string _NaicsCode;
        private string _GovtContractYN;
        /// <summary>
        /// EmployeeCount and _MbrEmployeeCount below are two independent strings. Nothing here
        /// keeps them in step or compares them.
        /// </summary>
        private string _EmployeeCount;
        private string _ReasonForJoining;
        private string _ReferralSource;
        private string _PhoneMain;
        private string _PhoneTollFree;
        private string _Website;
        /// <summary>
        /// Physical and mailing addresses are kept as two separate five-field groups. Nothing
        /// copies one group into the other when one is left empty.
        /// </summary>
        private string _PhysicalAddrLine1;
        private string _PhysicalAddrLine2;
        private string _PhysicalCity;
        private string _PhysicalState;
        private string _PhysicalZip;
        private string _MailAddrLine1;
        private string _MailAddrLine2;
        private string _MailCity;
        private string _MailState;
        private string _MailZip;
        private string _TermsAcceptedYN;
        private string _SignedBy;
        /// <summary>
        /// A date kept as text, so whatever format the caller used is stored unchanged and never
        /// parsed.
        /// </summary>
        private string _SignedDate;
        private string _StatesConcat;
        /// <summary>
        /// An amount kept as text, so no rounding, currency handling or numeric check happens here.
        /// </summary>
        private string _DuesAmount;
        private string _IndustryCode;
        private string _MbrEmployeeCount;
        private string _LeadSource;
        private string _ContactFirstName;
        private string _ContactLastName;

        /// <summary>
        /// Builds a new instance and assigns the 34 arguments through their setters in declaration
        /// order, so change reports fire once for each argument that differs from the initial null.
        /// A null argument equals the null field, so that setter body is skipped. For InternalKey
        /// this means a null key is accepted here without SetValidValue running, while later
        /// clearing a key that holds a value does reach the non-nullable check. Example: passing ""
        /// for Website stores the empty string and reports a change, but passing null leaves
        /// Website null with no report.
        /// </summary>
        public static AddMemberApplicationCustomerInput CreateAddMemberApplicationCustomerInput(string InternalKey, string NavigationKey, string ApplicationType, string Name, string BusinessNature, string EmployerType, string NaicsCode, string GovtContractYN, string EmployeeCount, string ReasonForJoining, string ReferralSource, string PhoneMain, string PhoneTollFree, string Website, string PhysicalAddrLine1, string PhysicalAddrLine2, string PhysicalCity, string PhysicalState, string PhysicalZip, string MailAddrLine1, string MailAddrLine2, string MailCity, string MailState, string MailZip, string TermsAcceptedYN, string SignedBy, string SignedDate, string StatesConcat, string DuesAmount, string IndustryCode, string MbrEmployeeCount, string LeadSource, string ContactFirstName, string ContactLastName) {
            // Parameterless construction leaves every backing field null, and each assignment
            // below is compared against that null.
            AddMemberApplicationCustomerInput addMemberApplicationCustomerInput = new AddMemberApplicationCustomerInput();
            addMemberApplicationCustomerInput.InternalKey = InternalKey;
            addMemberApplicationCustomerInput.NavigationKey = NavigationKey;
            addMemberApplicationCustomerInput.ApplicationType = ApplicationType;
            addMemberApplicationCustomerInput.Name = Name;
            addMemberApplicationCustomerInput.BusinessNature = BusinessNature;
            addMemberApplicationCustomerInput.EmployerType = EmployerType;
            addMemberApplicationCustomerInput.NaicsCode = NaicsCode;
            addMemberApplicationCustomerInput.GovtContractYN = GovtContractYN;
            addMemberApplicationCustomerInput.EmployeeCount = EmployeeCount;
            addMemberApplicationCustomerInput.ReasonForJoining = ReasonForJoining;
            addMemberApplicationCustomerInput.ReferralSource = ReferralSource;
            addMemberApplicationCustomerInput.PhoneMain = PhoneMain;
            addMemberApplicationCustomerInput.PhoneTollFree = PhoneTollFree;
            addMemberApplicationCustomerInput.Website = Website;
            addMemberApplicationCustomerInput.PhysicalAddrLine1 = PhysicalAddrLine1;
            addMemberApplicationCustomerInput.PhysicalAddrLine2 = PhysicalAddrLine2;
            addMemberApplicationCustomerInput.PhysicalCity = PhysicalCity;
            addMemberApplicationCustomerInput.PhysicalState = PhysicalState;
            addMemberApplicationCustomerInput.PhysicalZip = PhysicalZip;
            addMemberApplicationCustomerInput.MailAddrLine1 = MailAddrLine1;
            addMemberApplicationCustomerInput.MailAddrLine2 = MailAddrLine2;
            addMemberApplicationCustomerInput.MailCity = MailCity;
            addMemberApplicationCustomerInput.MailState = MailState;
            addMemberApplicationCustomerInput.MailZip = MailZip;
            addMemberApplicationCustomerInput.TermsAcceptedYN = TermsAcceptedYN;
            addMemberApplicationCustomerInput.SignedBy = SignedBy;
            addMemberApplicationCustomerInput.SignedDate = SignedDate;
            addMemberApplicationCustomerInput.StatesConcat = StatesConcat;
            addMemberApplicationCustomerInput.DuesAmount = DuesAmount;
            addMemberApplicationCustomerInput.IndustryCode = IndustryCode;
            addMemberApplicationCustomerInput.MbrEmployeeCount = MbrEmployeeCount;
            addMemberApplicationCustomerInput.LeadSource = LeadSource;
            addMemberApplicationCustomerInput.ContactFirstName = ContactFirstName;
            addMemberApplicationCustomerInput.ContactLastName = ContactLastName;
            // Returns the populated instance. Nothing in this method attaches it to a context.
            return addMemberApplicationCustomerInput;
        }
        /// <summary>
        /// Marked as the entity key and non-nullable in the EDM attribute, and included in the
        /// serialized contract through DataMember.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public string InternalKey {
            get {
                return this._InternalKey;
            }
            set {
                // String != compares by value with ordinal, case-sensitive rules. Assigning an
                // equal string held in a different reference is therefore a no-op, while "abc" and
                // "ABC" count as a change.
                if ((this._InternalKey != value)) {
                    // The changing report goes out before the field is overwritten, so a listener
                    // at that point still sees the old value. Moving this call after the
                    // assignment would show listeners the new value instead.
                    this.ReportPropertyChanging("InternalKey");
                    // With isNullable false, SetValidValue throws on null instead of storing it,
                    // so a key that holds a value can't be cleared back to null. Any other string,
                    // including the empty one, is returned and stored unchanged.
                    this._InternalKey = StructuralObject.SetValidValue(value, false);
                    // This is reached only after the store succeeds. If SetValidValue throws, the
                    // field keeps its old value and this line does not run.
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string NavigationKey {
            get {
                return this._NavigationKey;
            }
            set {
                if ((this._NavigationKey != value)) {
                    this.ReportPropertyChanging("NavigationKey");
                    // isNullable true lets null through, so NavigationKey can be cleared after it
                    // has been set, unlike InternalKey. It is not part of the entity key.
                    this._NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        /// <summary>
        /// Free text. No set of allowed values is enforced, so any string, including empty, is
        /// accepted.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string ApplicationType {
            get {
                return this._ApplicationType;
            }
            set {
                if ((this._ApplicationType != value)) {
                    this.ReportPropertyChanging("ApplicationType");
                    this._ApplicationType = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ApplicationType");
                }
            }
        }
        /// <summary>
        /// Clearing this to null raises the same changing and changed pair as any other edit,
        /// because null differs from a stored string.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string Name {
            get {
                return this._Name;
            }
            set {
                if ((this._Name != value)) {
                    this.ReportPropertyChanging("Name");
                    this._Name = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Name");
                }
            }
        }
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string BusinessNature {
            get {
                return this._BusinessNature;
            }
            set {
                // Setting the same text twice in a row raises reports only the first time, because
                // the second call finds an equal stored value.
                if ((this._BusinessNature != value)) {
                    this.ReportPropertyChanging("BusinessNature");
                    this._BusinessNature = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("BusinessNature");
                }
            }
        }
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string EmployerType {
            get {
                return this._EmployerType;
            }
            set {
                // Like every nullable setter here, SetValidValue with isNullable true hands back
                // the value as given, so no trimming or length limit applies.
                if ((this._EmployerType != value)) {
                    this.ReportPropertyChanging("EmployerType");
                    this._EmployerType = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("EmployerType");
                }
            }
        }
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string NaicsCode {
            get {
                return this._NaicsCode;
            }
            set {
                if ((this._NaicsCode != value)) {
                    this.ReportPropertyChanging("NaicsCode");
                    this._NaicsCode = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NaicsCode");
                }
            }
        }
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string GovtContractYN {
            get {
                return this._GovtContractYN;
            }
            set {
                // A flag kept as text rather than bool. Any string is stored, and a change in
                // letter case alone counts as a change.
                if ((this._GovtContractYN != value)) {
                    this.ReportPropertyChanging("GovtContractYN");
                    this._GovtContractYN = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("GovtContractYN");
                }
            }
        }
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string EmployeeCount {
            get {
                return this._EmployeeCount;
            }
            set {
                if ((this._EmployeeCount != value)) {
                    this.ReportPropertyChanging("EmployeeCount");
                    this._EmployeeCount = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("EmployeeCount");
                }
            }
        }
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string ReasonForJoining {
            get {
                return this._ReasonForJoining;
            }
            set {
                // Free text of any length. Nothing here limits size.
                if ((this._ReasonForJoining != value)) {
                    this.ReportPropertyChanging("ReasonForJoining");
                    this._ReasonForJoining = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ReasonForJoining");
                }
            }
        }
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string ReferralSource {
            get {
                return this._ReferralSource;
            }
            set {
                // Independent of LeadSource. The two are stored and reported separately.
                if ((this._ReferralSource != value)) {
                    this.ReportPropertyChanging("ReferralSource");
                    this._ReferralSource = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ReferralSource");
                }
            }
        }
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string PhoneMain {
            get {
                return this._PhoneMain;
            }
            set {
                if ((this._PhoneMain != value)) {
                    this.ReportPropertyChanging("PhoneMain");
                    this._PhoneMain = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("PhoneMain");
                }
            }
        }
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string PhoneTollFree {
            get {
                return this._PhoneTollFree;
            }
            set {
                // Independent of PhoneMain. Setting one never touches the other.
                if ((this._PhoneTollFree != value)) {
                    this.ReportPropertyChanging("PhoneTollFree");
                    this._PhoneTollFree = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("PhoneTollFree");
                }
            }
        }
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string Website {
            get {
                return this._Website;
            }
            set {
                if ((this._Website != value)) {
                    this.ReportPropertyChanging("Website");
                    this._Website = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Website");
                }
            }
        }
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string PhysicalAddrLine1 {
            get {
                return this._PhysicalAddrLine1;
            }
            set {
                if ((this._PhysicalAddrLine1 != value)) {
                    this.ReportPropertyChanging("PhysicalAddrLine1");
                    this._PhysicalAddrLine1 = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("PhysicalAddrLine1");
                }
            }
        }
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string PhysicalAddrLine2 {
            get {
                return this._PhysicalAddrLine2;
            }
            set {
                if ((this._PhysicalAddrLine2 != value)) {
                    this.ReportPropertyChanging("PhysicalAddrLine2");
                    this._PhysicalAddrLine2 = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("PhysicalAddrLine2");
                }
            }
        }
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string PhysicalCity {
            get {
                return this._PhysicalCity;
            }
            set {
                if ((this._PhysicalCity != value)) {
                    this.ReportPropertyChanging("PhysicalCity");
                    this._PhysicalCity = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("PhysicalCity");
                }
            }
        }
        /// <summary>
        /// Any text is accepted. No check ties it to PhysicalZip or to StatesConcat.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string PhysicalState {
            get {
                return this._PhysicalState;
            }
            set {
                if ((this._PhysicalState != value)) {
                    this.ReportPropertyChanging("PhysicalState");
                    this._PhysicalState = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("PhysicalState");
                }
            }
        }
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string PhysicalZip {
            get {
                return this._PhysicalZip;
            }
            set {
                if ((this._PhysicalZip != value)) {
                    this.ReportPropertyChanging("PhysicalZip");
                    this._PhysicalZip = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("PhysicalZip");
                }
            }
        }
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string MailAddrLine1 {
            get {
                return this._MailAddrLine1;
            }
            set {
                if ((this._MailAddrLine1 != value)) {
                    this.ReportPropertyChanging("MailAddrLine1");
                    this._MailAddrLine1 = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("MailAddrLine1");
                }
            }
        }
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string MailAddrLine2 {
            get {
                return this._MailAddrLine2;
            }
            set {
                if ((this._MailAddrLine2 != value)) {
                    this.ReportPropertyChanging("MailAddrLine2");
                    this._MailAddrLine2 = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("MailAddrLine2");
                }
            }
        }
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string MailCity {
            get {
                return this._MailCity;
            }
            set {
                if ((this._MailCity != value)) {
                    this.ReportPropertyChanging("MailCity");
                    this._MailCity = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("MailCity");
                }
            }
        }
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string MailState {
            get {
                return this._MailState;
            }
            set {
                if ((this._MailState != value)) {
                    this.ReportPropertyChanging("MailState");
                    this._MailState = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("MailState");
                }
            }
        }
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string MailZip {
            get {
                return this._MailZip;
            }
            set {
                if ((this._MailZip != value)) {
                    this.ReportPropertyChanging("MailZip");
                    // Stored independently of PhysicalZip. Equal values in both fields are neither
                    // required nor detected.
                    this._MailZip = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("MailZip");
                }
            }
        }
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string TermsAcceptedYN {
            get {
                return this._TermsAcceptedYN;
            }
            set {
                if ((this._TermsAcceptedYN != value)) {
                    this.ReportPropertyChanging("TermsAcceptedYN");
                    this._TermsAcceptedYN = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("TermsAcceptedYN");
                }
            }
        }
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string SignedBy {
            get {
                return this._SignedBy;
            }
            set {
                // Stored as given. No check that it matches ContactFirstName or ContactLastName.
                if ((this._SignedBy != value)) {
                    this.ReportPropertyChanging("SignedBy");
                    this._SignedBy = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("SignedBy");
                }
            }
        }
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string SignedDate {
            get {
                return this._SignedDate;
            }
            set {
                if ((this._SignedDate != value)) {
                    this.ReportPropertyChanging("SignedDate");
                    this._SignedDate = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("SignedDate");
                }
            }
        }
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string StatesConcat {
            get {
                return this._StatesConcat;
            }
            set {
                if ((this._StatesConcat != value)) {
                    this.ReportPropertyChanging("StatesConcat");
                    this._StatesConcat = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("StatesConcat");
                }
            }
        }
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string DuesAmount {
            get {
                return this._DuesAmount;
            }
            set {
                if ((this._DuesAmount != value)) {
                    this.ReportPropertyChanging("DuesAmount");
                    this._DuesAmount = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("DuesAmount");
                }
            }
        }
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string IndustryCode {
            get {
                return this._IndustryCode;
            }
            set {
                if ((this._IndustryCode != value)) {
                    this.ReportPropertyChanging("IndustryCode");
                    this._IndustryCode = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("IndustryCode");
                }
            }
        }
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string MbrEmployeeCount {
            get {
                return this._MbrEmployeeCount;
            }
            set {
                if ((this._MbrEmployeeCount != value)) {
                    this.ReportPropertyChanging("MbrEmployeeCount");
                    this._MbrEmployeeCount = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("MbrEmployeeCount");
                }
            }
        }
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string LeadSource {
            get {
                return this._LeadSource;
            }
            set {
                if ((this._LeadSource != value)) {
                    this.ReportPropertyChanging("LeadSource");
                    // Stored and reported independently of ReferralSource.
                    this._LeadSource = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("LeadSource");
                }
            }
        }
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string ContactFirstName {
            get {
                return this._ContactFirstName;
            }
            set {
                if ((this._ContactFirstName != value)) {
                    this.ReportPropertyChanging("ContactFirstName");
                    // Empty and null are different here. Moving from one to the other raises
                    // reports.
                    this._ContactFirstName = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ContactFirstName");
                }
            }
        }
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string ContactLastName {
            get {
                return this._ContactLastName;
            }
            set {
                if ((this._ContactLastName != value)) {
                    this.ReportPropertyChanging("ContactLastName");
                    // Last setter in the class, with the same pattern as the others: equal values
                    // are skipped, and differing values are reported before and after the store.
                    this._ContactLastName = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ContactLastName");
                }
            }
        }
    }
}
