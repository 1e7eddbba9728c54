// Entity class that this model names; it was declared only in the OBNORA model, from which it is taken.
using System;
using System.ComponentModel;
using System.Data.EntityClient;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="SaveAddressInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class SaveAddressInput : BusinessEntity
    {
        /// <summary>
        /// Builds an instance in one call by assigning each scalar property through its public
        /// setter, so every assignment runs the same compare, hook and report sequence as any later
        /// edit. The int, long, bool and DateTime parameters are non-nullable, so an instance built
        /// here holds a value in each of those properties even though most are typed Nullable; only
        /// the string properties can come out null. The Addresses relationship is not touched and
        /// stays unset.
        /// </summary>
        public static global::Milerel.DataServices.EF.Model.Base.DataModel.SaveAddressInput CreateSaveAddressInput(string InternalKey, string NavigationKey, string MasterCustomerId, int SubCustomerId, long CustomerAddressId, string AddressTypeCode, long PrioritySeq, string Address1, string Address2, string Address3, string Address4, string AddressLabel, string AddressStatusCode, string AttentionLine, 
            global::System.Boolean BillToFlag, string City, string CompanyName, global::System.Boolean ConfidentialFlag, string CountryCode, string County, global::System.Boolean DirectoryFlag, string FormattedAddress, string FormattedDetail, string JobTitle, string LabelName, string MailStop, string OwnerMasterCustomer, int OwnerSubCustomer, string PersonalLine, string PostalCode, 
            global::System.Boolean ShipToFlag, string State, global::System.Boolean OverrideAddressValidation, long OwnerAddressId, global::System.Boolean LinkToOwnersAddress, string OwnerAddressStatusCode, string OwnerRecordType, string OwnerCompanyName, global::System.DateTime SeasonalStartDate, global::System.DateTime SeasonalEndDate, global::System.Boolean RecurFlag, global::System.Boolean WebMobileDirectory, global::System.Boolean CreateNewAddressIfOrdersExist, 
            global::System.Boolean CreateRelationshipRecord, global::System.Boolean SetRelationshipAsPrimary, global::System.Boolean EndOldPrimaryRelationship, string AddedOrModifiedBy, global::System.Boolean PrimaryAddress)
        {
            // The new instance starts with every backing field at its default: null strings, null
            // Nullable values and false for CreateNewAddressIfOrdersExist. Each setter's guard
            // compares against these starting values, which decides whether an assignment below
            // changes anything.
            global::Milerel.DataServices.EF.Model.Base.DataModel.SaveAddressInput saveAddressInput = new global::Milerel.DataServices.EF.Model.Base.DataModel.SaveAddressInput();
            // InternalKey is the only string declared non-nullable, yet its guard compares against
            // the starting null. Passing null gives null != null, which is false, so the setter
            // body and its null check never run and the key stays null; passing "A1" is stored
            // normally.
            saveAddressInput.InternalKey = InternalKey;
            saveAddressInput.NavigationKey = NavigationKey;
            saveAddressInput.MasterCustomerId = MasterCustomerId;
            // The int argument is lifted to Nullable<int> here. Because the field starts as null,
            // even 0 counts as a change (null != 0 is true) and is stored as the value 0, not as
            // null.
            saveAddressInput.SubCustomerId = SubCustomerId;
            // The long argument is lifted the same way, so a CustomerAddressId of 0 is stored as
            // 0. A null id cannot be produced through this factory; it takes a later assignment of
            // null to the property.
            saveAddressInput.CustomerAddressId = CustomerAddressId;
            saveAddressInput.AddressTypeCode = AddressTypeCode;
            saveAddressInput.PrioritySeq = PrioritySeq;
            saveAddressInput.Address1 = Address1;
            saveAddressInput.Address2 = Address2;
            saveAddressInput.Address3 = Address3;
            saveAddressInput.Address4 = Address4;
            saveAddressInput.AddressLabel = AddressLabel;
            saveAddressInput.AddressStatusCode = AddressStatusCode;
            saveAddressInput.AttentionLine = AttentionLine;
            // Each bool argument becomes a non-null Nullable<bool>. False is stored as false
            // rather than left null, because the starting null differs from false and the guard
            // lets the assignment through.
            saveAddressInput.BillToFlag = BillToFlag;
            saveAddressInput.City = City;
            saveAddressInput.CompanyName = CompanyName;
            saveAddressInput.ConfidentialFlag = ConfidentialFlag;
            saveAddressInput.CountryCode = CountryCode;
            saveAddressInput.County = County;
            saveAddressInput.DirectoryFlag = DirectoryFlag;
            saveAddressInput.FormattedAddress = FormattedAddress;
            saveAddressInput.FormattedDetail = FormattedDetail;
            saveAddressInput.JobTitle = JobTitle;
            saveAddressInput.LabelName = LabelName;
            saveAddressInput.MailStop = MailStop;
            saveAddressInput.OwnerMasterCustomer = OwnerMasterCustomer;
            saveAddressInput.OwnerSubCustomer = OwnerSubCustomer;
            saveAddressInput.PersonalLine = PersonalLine;
            saveAddressInput.PostalCode = PostalCode;
            saveAddressInput.ShipToFlag = ShipToFlag;
            saveAddressInput.State = State;
            saveAddressInput.OverrideAddressValidation = OverrideAddressValidation;
            saveAddressInput.OwnerAddressId = OwnerAddressId;
            saveAddressInput.LinkToOwnersAddress = LinkToOwnersAddress;
            saveAddressInput.OwnerAddressStatusCode = OwnerAddressStatusCode;
            saveAddressInput.OwnerRecordType = OwnerRecordType;
            saveAddressInput.OwnerCompanyName = OwnerCompanyName;
            // SeasonalStartDate and SeasonalEndDate take plain DateTime, so a caller with no
            // season still has to supply a date. A default(DateTime) passed here is stored as that
            // value, not as null.
            saveAddressInput.SeasonalStartDate = SeasonalStartDate;
            saveAddressInput.SeasonalEndDate = SeasonalEndDate;
            saveAddressInput.RecurFlag = RecurFlag;
            saveAddressInput.WebMobileDirectory = WebMobileDirectory;
            // CreateNewAddressIfOrdersExist is the one bool property that is not Nullable, and its
            // field starts false. Passing false therefore leaves the setter body unrun and reports
            // no change, while passing true runs the full sequence.
            saveAddressInput.CreateNewAddressIfOrdersExist = CreateNewAddressIfOrdersExist;
            saveAddressInput.CreateRelationshipRecord = CreateRelationshipRecord;
            saveAddressInput.SetRelationshipAsPrimary = SetRelationshipAsPrimary;
            saveAddressInput.EndOldPrimaryRelationship = EndOldPrimaryRelationship;
            saveAddressInput.AddedOrModifiedBy = AddedOrModifiedBy;
            saveAddressInput.PrimaryAddress = PrimaryAddress;
            // Nothing here adds the instance to an object context, so it is returned detached and
            // holds only what the setters above stored.
            return saveAddressInput;
        }
        /// <summary>
        /// EntityKeyProperty=true makes InternalKey the key of the mapped entity type.
        /// IsNullable=false agrees with the false passed to SetValidValue in the setter below.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public string InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // String != compares contents with ordinal rules. Assigning an equal string from
                // another source does nothing, while "k1" against "K1" counts as a change and runs
                // the whole sequence.
                if (_InternalKey != value)
                {
                    // The changing hook runs before any report or assignment. An implementation
                    // elsewhere in this partial class sees the old value in the field and the new
                    // one in the argument, and a throw from it ends the set with nothing reported.
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // The false argument applies the non-null rule: a null that reaches this line
                    // is rejected by SetValidValue with a ConstraintException. That happens after
                    // ReportPropertyChanging, so a Changing notice has already gone out with no
                    // matching Changed notice.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // Changed is reported only after the field holds the new value, so listeners
                    // that read InternalKey in response see the updated key.
                    ReportPropertyChanged("InternalKey");
                    // The changed hook comes last, after listeners have been told, so an
                    // implementation reacts to the value already stored. If no part of the class
                    // implements it, the language drops the call.
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// The setter above is the only shown code that writes this field, so every write through
        /// the property passes the guard and reports.
        /// </summary>
        private string _InternalKey;
        /// <summary>
        /// These partial method declarations return void and have no body here. Unless another part
        /// of the class supplies one, calls to them have no effect.
        /// </summary>
        partial void OnInternalKeyChanging(string value);
        partial void OnInternalKeyChanged();
    
        /// <summary>
        /// Unlike the key, NavigationKey is declared nullable, and its setter passes true to
        /// SetValidValue, so null is stored as given.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                // Setting an already-null NavigationKey to null does nothing: null != null is
                // false, so neither Changing nor Changed is raised.
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // With true passed, null is kept, and an empty string is kept as an empty
                    // string rather than being turned into null.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private string _NavigationKey;
        partial void OnNavigationKeyChanging(string value);
        partial void OnNavigationKeyChanged();
    
        /// <summary>
        /// MasterCustomerId is stored apart from SubCustomerId. No setter here reads another
        /// property, so either one can be null while the other holds a value.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string MasterCustomerId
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
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                    OnMasterCustomerIdChanged();
                }
            }
        }
        /// <summary>
        /// [Serializable] on the class means binary serialization copies this field directly,
        /// bypassing the setter, its hooks and its reports.
        /// </summary>
        private string _MasterCustomerId;
        partial void OnMasterCustomerIdChanging(string value);
        partial void OnMasterCustomerIdChanged();
    
        /// <summary>
        /// SubCustomerId is a Nullable&lt;int&gt;, so assigning the property can store null, which
        /// the factory's int parameter of the same name cannot.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<int> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // The lifted != treats null and a value as different and two nulls as equal.
                // Setting 3 over 3 is skipped, while null to 0 and 0 to null both run the full
                // sequence.
                if (_SubCustomerId != value)
                {
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    // The value-type overloads of SetValidValue take no nullability flag, so null
                    // passes straight through; only the string overload used elsewhere applies an
                    // IsNullable rule.
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        /// <summary>
        /// This field starts as null, which is why the first non-null assignment, including 0,
        /// always reaches the setter body.
        /// </summary>
        private Nullable<int> _SubCustomerId;
        partial void OnSubCustomerIdChanging(Nullable<int> value);
        partial void OnSubCustomerIdChanged();
    
        /// <summary>
        /// CustomerAddressId is not marked as a key, so two instances with the same
        /// CustomerAddressId but different InternalKey values are still separate entities.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<long> CustomerAddressId
        {
            get
            {
                return _CustomerAddressId;
            }
            set
            {
                // Setting 100 over 100 is skipped, and 100 to null runs the sequence with a null
                // new value, which the changing hook receives as its argument.
                if (_CustomerAddressId != value)
                {
                    OnCustomerAddressIdChanging(value);
                    ReportPropertyChanging("CustomerAddressId");
                    _CustomerAddressId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CustomerAddressId");
                    OnCustomerAddressIdChanged();
                }
            }
        }
        private Nullable<long> _CustomerAddressId;
        partial void OnCustomerAddressIdChanging(Nullable<long> value);
        partial void OnCustomerAddressIdChanged();
    
        /// <summary>
        /// AddressTypeCode is free text. No list of allowed codes is checked here, so any string,
        /// including an unknown code, is stored.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string AddressTypeCode
        {
            get
            {
                return _AddressTypeCode;
            }
            set
            {
                if (_AddressTypeCode != value)
                {
                    OnAddressTypeCodeChanging(value);
                    ReportPropertyChanging("AddressTypeCode");
                    _AddressTypeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddressTypeCode");
                    OnAddressTypeCodeChanged();
                }
            }
        }
        private string _AddressTypeCode;
        partial void OnAddressTypeCodeChanging(string value);
        partial void OnAddressTypeCodeChanged();
    
        /// <summary>
        /// PrioritySeq has no range rule in its setter, so zero and negative values are stored
        /// unchanged; -1 stays -1.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<long> PrioritySeq
        {
            get
            {
                return _PrioritySeq;
            }
            set
            {
                // Only the value changes are reported. Setting PrioritySeq to 5 twice in a row
                // raises one Changing and Changed pair, not two.
                if (_PrioritySeq != value)
                {
                    OnPrioritySeqChanging(value);
                    ReportPropertyChanging("PrioritySeq");
                    _PrioritySeq = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PrioritySeq");
                    OnPrioritySeqChanged();
                }
            }
        }
        private Nullable<long> _PrioritySeq;
        partial void OnPrioritySeqChanging(Nullable<long> value);
        partial void OnPrioritySeqChanged();
    
        /// <summary>
        /// The four address lines are separate nullable strings. No setter trims, checks the length
        /// of or combines them, so "" and "  " are stored exactly as given and both differ from
        /// null.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string Address1
        {
            get
            {
                return _Address1;
            }
            set
            {
                // An empty string and null are different values here: changing Address1 from null
                // to "" runs the full sequence even though both look blank.
                if (_Address1 != value)
                {
                    OnAddress1Changing(value);
                    ReportPropertyChanging("Address1");
                    _Address1 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Address1");
                    OnAddress1Changed();
                }
            }
        }
        private string _Address1;
        partial void OnAddress1Changing(string value);
        partial void OnAddress1Changed();
    
        /// <summary>
        /// Address2 follows the Address1 pattern and reports under the literal name "Address2".
        /// Renaming the property without changing these strings would leave notifications carrying
        /// the old name.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string Address2
        {
            get
            {
                return _Address2;
            }
            set
            {
                if (_Address2 != value)
                {
                    OnAddress2Changing(value);
                    ReportPropertyChanging("Address2");
                    _Address2 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Address2");
                    OnAddress2Changed();
                }
            }
        }
        private string _Address2;
        partial void OnAddress2Changing(string value);
        partial void OnAddress2Changed();
    
        /// <summary>
        /// Changing an address line reports only that line's own name. FormattedAddress is neither
        /// recomputed nor notified, so the two can disagree until a caller updates both.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string Address3
        {
            get
            {
                return _Address3;
            }
            set
            {
                if (_Address3 != value)
                {
                    OnAddress3Changing(value);
                    ReportPropertyChanging("Address3");
                    _Address3 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Address3");
                    OnAddress3Changed();
                }
            }
        }
        private string _Address3;
        partial void OnAddress3Changing(string value);
        partial void OnAddress3Changed();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string Address4
        {
            get
            {
                return _Address4;
            }
            set
            {
                if (_Address4 != value)
                {
                    OnAddress4Changing(value);
                    ReportPropertyChanging("Address4");
                    _Address4 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Address4");
                    OnAddress4Changed();
                }
            }
        }
        private string _Address4;
        partial void OnAddress4Changing(string value);
        partial void OnAddress4Changed();
    
        /// <summary>
        /// DataMemberAttribute sits on the property rather than the field, so DataContract
        /// deserialization assigns through this setter and runs its guard, hooks and reports.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string AddressLabel
        {
            get
            {
                return _AddressLabel;
            }
            set
            {
                if (_AddressLabel != value)
                {
                    OnAddressLabelChanging(value);
                    ReportPropertyChanging("AddressLabel");
                    _AddressLabel = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddressLabel");
                    OnAddressLabelChanged();
                }
            }
        }
        private string _AddressLabel;
        partial void OnAddressLabelChanging(string value);
        partial void OnAddressLabelChanged();
    
        /// <summary>
        /// AddressStatusCode and OwnerAddressStatusCode, further down, are separate properties with
        /// separate fields; setting one never changes the other.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string AddressStatusCode
        {
            get
            {
                return _AddressStatusCode;
            }
            set
            {
                if (_AddressStatusCode != value)
                {
                    OnAddressStatusCodeChanging(value);
                    ReportPropertyChanging("AddressStatusCode");
                    _AddressStatusCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddressStatusCode");
                    OnAddressStatusCodeChanged();
                }
            }
        }
        private string _AddressStatusCode;
        partial void OnAddressStatusCodeChanging(string value);
        partial void OnAddressStatusCodeChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string AttentionLine
        {
            get
            {
                return _AttentionLine;
            }
            set
            {
                // The guard runs before the changing hook, so a hook is called only for a value
                // that differs from the stored one and never for a no-op assignment.
                if (_AttentionLine != value)
                {
                    OnAttentionLineChanging(value);
                    ReportPropertyChanging("AttentionLine");
                    _AttentionLine = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AttentionLine");
                    OnAttentionLineChanged();
                }
            }
        }
        private string _AttentionLine;
        partial void OnAttentionLineChanging(string value);
        partial void OnAttentionLineChanged();
    
        /// <summary>
        /// A Nullable&lt;bool&gt; has three states here: null, false and true. Going from false to
        /// null runs the sequence just as false to true does, so readers have to treat null apart
        /// from false.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<bool> BillToFlag
        {
            get
            {
                return _BillToFlag;
            }
            set
            {
                if (_BillToFlag != value)
                {
                    OnBillToFlagChanging(value);
                    ReportPropertyChanging("BillToFlag");
                    _BillToFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BillToFlag");
                    OnBillToFlagChanged();
                }
            }
        }
        private Nullable<bool> _BillToFlag;
        partial void OnBillToFlagChanging(Nullable<bool> value);
        partial void OnBillToFlagChanged();
    
        /// <summary>
        /// City, State, PostalCode, CountryCode and County are independent strings. None of these
        /// setters checks one against another, so a mismatched combination is stored as given.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string City
        {
            get
            {
                return _City;
            }
            set
            {
                if (_City != value)
                {
                    OnCityChanging(value);
                    ReportPropertyChanging("City");
                    _City = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("City");
                    OnCityChanged();
                }
            }
        }
        private string _City;
        partial void OnCityChanging(string value);
        partial void OnCityChanged();
    
        /// <summary>
        /// CompanyName is distinct from OwnerCompanyName further down; each has its own field and
        /// reports only its own name.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string CompanyName
        {
            get
            {
                return _CompanyName;
            }
            set
            {
                if (_CompanyName != value)
                {
                    OnCompanyNameChanging(value);
                    ReportPropertyChanging("CompanyName");
                    _CompanyName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CompanyName");
                    OnCompanyNameChanged();
                }
            }
        }
        private string _CompanyName;
        partial void OnCompanyNameChanging(string value);
        partial void OnCompanyNameChanged();
    
        /// <summary>
        /// Reading ConfidentialFlag.Value while it is null throws InvalidOperationException, and
        /// GetValueOrDefault() yields false instead. An instance built by the factory never starts
        /// null here.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<bool> ConfidentialFlag
        {
            get
            {
                return _ConfidentialFlag;
            }
            set
            {
                if (_ConfidentialFlag != value)
                {
                    OnConfidentialFlagChanging(value);
                    ReportPropertyChanging("ConfidentialFlag");
                    _ConfidentialFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ConfidentialFlag");
                    OnConfidentialFlagChanged();
                }
            }
        }
        private Nullable<bool> _ConfidentialFlag;
        partial void OnConfidentialFlagChanging(Nullable<bool> value);
        partial void OnConfidentialFlagChanged();
    
        /// <summary>
        /// CountryCode is not normalised for case or length, so "us" and "US" are different stored
        /// values and switching between them reports a change.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string CountryCode
        {
            get
            {
                return _CountryCode;
            }
            set
            {
                if (_CountryCode != value)
                {
                    OnCountryCodeChanging(value);
                    ReportPropertyChanging("CountryCode");
                    _CountryCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CountryCode");
                    OnCountryCodeChanged();
                }
            }
        }
        private string _CountryCode;
        partial void OnCountryCodeChanging(string value);
        partial void OnCountryCodeChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string County
        {
            get
            {
                return _County;
            }
            set
            {
                if (_County != value)
                {
                    OnCountyChanging(value);
                    ReportPropertyChanging("County");
                    _County = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("County");
                    OnCountyChanged();
                }
            }
        }
        private string _County;
        partial void OnCountyChanging(string value);
        partial void OnCountyChanged();
    
        /// <summary>
        /// DirectoryFlag and WebMobileDirectory are separate flags; setting one leaves the other as
        /// it was.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<bool> DirectoryFlag
        {
            get
            {
                return _DirectoryFlag;
            }
            set
            {
                if (_DirectoryFlag != value)
                {
                    OnDirectoryFlagChanging(value);
                    ReportPropertyChanging("DirectoryFlag");
                    _DirectoryFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DirectoryFlag");
                    OnDirectoryFlagChanged();
                }
            }
        }
        private Nullable<bool> _DirectoryFlag;
        partial void OnDirectoryFlagChanging(Nullable<bool> value);
        partial void OnDirectoryFlagChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string FormattedAddress
        {
            get
            {
                return _FormattedAddress;
            }
            set
            {
                if (_FormattedAddress != value)
                {
                    OnFormattedAddressChanging(value);
                    ReportPropertyChanging("FormattedAddress");
                    _FormattedAddress = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FormattedAddress");
                    OnFormattedAddressChanged();
                }
            }
        }
        private string _FormattedAddress;
        partial void OnFormattedAddressChanging(string value);
        partial void OnFormattedAddressChanged();
    
        /// <summary>
        /// FormattedDetail is stored next to FormattedAddress with no link between them, and each
        /// setter reports only its own name.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string FormattedDetail
        {
            get
            {
                return _FormattedDetail;
            }
            set
            {
                if (_FormattedDetail != value)
                {
                    OnFormattedDetailChanging(value);
                    ReportPropertyChanging("FormattedDetail");
                    _FormattedDetail = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FormattedDetail");
                    OnFormattedDetailChanged();
                }
            }
        }
        private string _FormattedDetail;
        partial void OnFormattedDetailChanging(string value);
        partial void OnFormattedDetailChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string JobTitle
        {
            get
            {
                return _JobTitle;
            }
            set
            {
                if (_JobTitle != value)
                {
                    OnJobTitleChanging(value);
                    ReportPropertyChanging("JobTitle");
                    _JobTitle = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("JobTitle");
                    OnJobTitleChanged();
                }
            }
        }
        private string _JobTitle;
        partial void OnJobTitleChanging(string value);
        partial void OnJobTitleChanged();
    
        /// <summary>
        /// LabelName and AddressLabel are separate properties backed by separate fields, so
        /// assigning one leaves the other unchanged.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string LabelName
        {
            get
            {
                return _LabelName;
            }
            set
            {
                if (_LabelName != value)
                {
                    OnLabelNameChanging(value);
                    ReportPropertyChanging("LabelName");
                    _LabelName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LabelName");
                    OnLabelNameChanged();
                }
            }
        }
        private string _LabelName;
        partial void OnLabelNameChanging(string value);
        partial void OnLabelNameChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string MailStop
        {
            get
            {
                return _MailStop;
            }
            set
            {
                if (_MailStop != value)
                {
                    OnMailStopChanging(value);
                    ReportPropertyChanging("MailStop");
                    _MailStop = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MailStop");
                    OnMailStopChanged();
                }
            }
        }
        private string _MailStop;
        partial void OnMailStopChanging(string value);
        partial void OnMailStopChanged();
    
        /// <summary>
        /// OwnerMasterCustomer pairs by type with OwnerSubCustomer below, but as with
        /// MasterCustomerId and SubCustomerId, nothing here requires both to be set together.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string OwnerMasterCustomer
        {
            get
            {
                return _OwnerMasterCustomer;
            }
            set
            {
                if (_OwnerMasterCustomer != value)
                {
                    OnOwnerMasterCustomerChanging(value);
                    ReportPropertyChanging("OwnerMasterCustomer");
                    _OwnerMasterCustomer = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OwnerMasterCustomer");
                    OnOwnerMasterCustomerChanged();
                }
            }
        }
        private string _OwnerMasterCustomer;
        partial void OnOwnerMasterCustomerChanging(string value);
        partial void OnOwnerMasterCustomerChanged();
    
        /// <summary>
        /// OwnerSubCustomer has the same type as SubCustomerId. Because the factory takes an int, a
        /// factory-built instance reports 0 rather than null when the caller passes 0.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<int> OwnerSubCustomer
        {
            get
            {
                return _OwnerSubCustomer;
            }
            set
            {
                // Like the other Nullable<int> guard, changing 7 to null counts as a change, and
                // null to null does not.
                if (_OwnerSubCustomer != value)
                {
                    OnOwnerSubCustomerChanging(value);
                    ReportPropertyChanging("OwnerSubCustomer");
                    _OwnerSubCustomer = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OwnerSubCustomer");
                    OnOwnerSubCustomerChanged();
                }
            }
        }
        private Nullable<int> _OwnerSubCustomer;
        partial void OnOwnerSubCustomerChanging(Nullable<int> value);
        partial void OnOwnerSubCustomerChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string PersonalLine
        {
            get
            {
                return _PersonalLine;
            }
            set
            {
                if (_PersonalLine != value)
                {
                    OnPersonalLineChanging(value);
                    ReportPropertyChanging("PersonalLine");
                    _PersonalLine = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PersonalLine");
                    OnPersonalLineChanged();
                }
            }
        }
        private string _PersonalLine;
        partial void OnPersonalLineChanging(string value);
        partial void OnPersonalLineChanged();
    
        /// <summary>
        /// PostalCode is a string, so leading zeros such as "01234" are kept exactly; an integer
        /// type would have turned that into 1234.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string PostalCode
        {
            get
            {
                return _PostalCode;
            }
            set
            {
                if (_PostalCode != value)
                {
                    OnPostalCodeChanging(value);
                    ReportPropertyChanging("PostalCode");
                    _PostalCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PostalCode");
                    OnPostalCodeChanged();
                }
            }
        }
        private string _PostalCode;
        partial void OnPostalCodeChanging(string value);
        partial void OnPostalCodeChanged();
    
        /// <summary>
        /// Nothing here keeps ShipToFlag and BillToFlag exclusive, so both can be true at once and
        /// are stored as given.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<bool> ShipToFlag
        {
            get
            {
                return _ShipToFlag;
            }
            set
            {
                if (_ShipToFlag != value)
                {
                    OnShipToFlagChanging(value);
                    ReportPropertyChanging("ShipToFlag");
                    _ShipToFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShipToFlag");
                    OnShipToFlagChanged();
                }
            }
        }
        private Nullable<bool> _ShipToFlag;
        partial void OnShipToFlagChanging(Nullable<bool> value);
        partial void OnShipToFlagChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string State
        {
            get
            {
                return _State;
            }
            set
            {
                if (_State != value)
                {
                    OnStateChanging(value);
                    ReportPropertyChanging("State");
                    _State = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("State");
                    OnStateChanged();
                }
            }
        }
        private string _State;
        partial void OnStateChanging(string value);
        partial void OnStateChanged();
    
        /// <summary>
        /// OverrideAddressValidation is stored but not read by any member of this class, and no
        /// setter here validates an address.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<bool> OverrideAddressValidation
        {
            get
            {
                return _OverrideAddressValidation;
            }
            set
            {
                if (_OverrideAddressValidation != value)
                {
                    OnOverrideAddressValidationChanging(value);
                    ReportPropertyChanging("OverrideAddressValidation");
                    _OverrideAddressValidation = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OverrideAddressValidation");
                    OnOverrideAddressValidationChanged();
                }
            }
        }
        private Nullable<bool> _OverrideAddressValidation;
        partial void OnOverrideAddressValidationChanging(Nullable<bool> value);
        partial void OnOverrideAddressValidationChanged();
    
        /// <summary>
        /// OwnerAddressId is independent of CustomerAddressId; the two can hold the same number or
        /// different numbers without any check.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<long> OwnerAddressId
        {
            get
            {
                return _OwnerAddressId;
            }
            set
            {
                // Setting OwnerAddressId from null to 42 runs the sequence once; setting 42 again
                // is skipped by this guard.
                if (_OwnerAddressId != value)
                {
                    OnOwnerAddressIdChanging(value);
                    ReportPropertyChanging("OwnerAddressId");
                    _OwnerAddressId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OwnerAddressId");
                    OnOwnerAddressIdChanged();
                }
            }
        }
        private Nullable<long> _OwnerAddressId;
        partial void OnOwnerAddressIdChanging(Nullable<long> value);
        partial void OnOwnerAddressIdChanged();
    
        /// <summary>
        /// LinkToOwnersAddress is set independently of OwnerAddressId, so the flag can be true
        /// while OwnerAddressId is still null.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<bool> LinkToOwnersAddress
        {
            get
            {
                return _LinkToOwnersAddress;
            }
            set
            {
                if (_LinkToOwnersAddress != value)
                {
                    OnLinkToOwnersAddressChanging(value);
                    ReportPropertyChanging("LinkToOwnersAddress");
                    _LinkToOwnersAddress = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("LinkToOwnersAddress");
                    OnLinkToOwnersAddressChanged();
                }
            }
        }
        private Nullable<bool> _LinkToOwnersAddress;
        partial void OnLinkToOwnersAddressChanging(Nullable<bool> value);
        partial void OnLinkToOwnersAddressChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string OwnerAddressStatusCode
        {
            get
            {
                return _OwnerAddressStatusCode;
            }
            set
            {
                if (_OwnerAddressStatusCode != value)
                {
                    OnOwnerAddressStatusCodeChanging(value);
                    ReportPropertyChanging("OwnerAddressStatusCode");
                    _OwnerAddressStatusCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OwnerAddressStatusCode");
                    OnOwnerAddressStatusCodeChanged();
                }
            }
        }
        private string _OwnerAddressStatusCode;
        partial void OnOwnerAddressStatusCodeChanging(string value);
        partial void OnOwnerAddressStatusCodeChanged();
    
        /// <summary>
        /// OwnerRecordType is a free-text string with no allowed-value check, so any code given is
        /// stored as is.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string OwnerRecordType
        {
            get
            {
                return _OwnerRecordType;
            }
            set
            {
                if (_OwnerRecordType != value)
                {
                    OnOwnerRecordTypeChanging(value);
                    ReportPropertyChanging("OwnerRecordType");
                    _OwnerRecordType = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OwnerRecordType");
                    OnOwnerRecordTypeChanged();
                }
            }
        }
        private string _OwnerRecordType;
        partial void OnOwnerRecordTypeChanging(string value);
        partial void OnOwnerRecordTypeChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string OwnerCompanyName
        {
            get
            {
                return _OwnerCompanyName;
            }
            set
            {
                if (_OwnerCompanyName != value)
                {
                    OnOwnerCompanyNameChanging(value);
                    ReportPropertyChanging("OwnerCompanyName");
                    _OwnerCompanyName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OwnerCompanyName");
                    OnOwnerCompanyNameChanged();
                }
            }
        }
        private string _OwnerCompanyName;
        partial void OnOwnerCompanyNameChanging(string value);
        partial void OnOwnerCompanyNameChanged();
    
        /// <summary>
        /// DateTime equality compares ticks only and ignores Kind. A new value with the same ticks
        /// but a different Kind compares equal, so the setter body is skipped and the stored Kind
        /// stays.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> SeasonalStartDate
        {
            get
            {
                return _SeasonalStartDate;
            }
            set
            {
                // Going from null to a date, or from a date to null, counts as a change under the
                // lifted != and runs the full sequence.
                if (_SeasonalStartDate != value)
                {
                    OnSeasonalStartDateChanging(value);
                    ReportPropertyChanging("SeasonalStartDate");
                    // The DateTime overload of SetValidValue takes no nullability flag, so a null
                    // here is stored as null.
                    _SeasonalStartDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SeasonalStartDate");
                    OnSeasonalStartDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _SeasonalStartDate;
        partial void OnSeasonalStartDateChanging(Nullable<global::System.DateTime> value);
        partial void OnSeasonalStartDateChanged();
    
        /// <summary>
        /// No ordering against SeasonalStartDate is enforced, so an end date earlier than the start
        /// date is stored as given.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> SeasonalEndDate
        {
            get
            {
                return _SeasonalEndDate;
            }
            set
            {
                // SeasonalEndDate uses the same tick-only comparison as SeasonalStartDate, so
                // changing only the Kind of an equal instant reports nothing.
                if (_SeasonalEndDate != value)
                {
                    OnSeasonalEndDateChanging(value);
                    ReportPropertyChanging("SeasonalEndDate");
                    _SeasonalEndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SeasonalEndDate");
                    OnSeasonalEndDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _SeasonalEndDate;
        partial void OnSeasonalEndDateChanging(Nullable<global::System.DateTime> value);
        partial void OnSeasonalEndDateChanged();
    
        /// <summary>
        /// RecurFlag is stored on its own; the seasonal date setters do not read it, and it does
        /// not read them.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<bool> RecurFlag
        {
            get
            {
                return _RecurFlag;
            }
            set
            {
                if (_RecurFlag != value)
                {
                    OnRecurFlagChanging(value);
                    ReportPropertyChanging("RecurFlag");
                    _RecurFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RecurFlag");
                    OnRecurFlagChanged();
                }
            }
        }
        private Nullable<bool> _RecurFlag;
        partial void OnRecurFlagChanging(Nullable<bool> value);
        partial void OnRecurFlagChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<bool> WebMobileDirectory
        {
            get
            {
                return _WebMobileDirectory;
            }
            set
            {
                if (_WebMobileDirectory != value)
                {
                    OnWebMobileDirectoryChanging(value);
                    ReportPropertyChanging("WebMobileDirectory");
                    _WebMobileDirectory = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("WebMobileDirectory");
                    OnWebMobileDirectoryChanged();
                }
            }
        }
        private Nullable<bool> _WebMobileDirectory;
        partial void OnWebMobileDirectoryChanging(Nullable<bool> value);
        partial void OnWebMobileDirectoryChanged();
    
        /// <summary>
        /// IsNullable=false matches the plain bool type. If the member is missing from DataContract
        /// input, the field keeps its zero value, false.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public bool CreateNewAddressIfOrdersExist
        {
            get
            {
                return _CreateNewAddressIfOrdersExist;
            }
            set
            {
                // A plain bool has two states, so only false to true or true to false gets past
                // this guard.
                if (_CreateNewAddressIfOrdersExist != value)
                {
                    OnCreateNewAddressIfOrdersExistChanging(value);
                    ReportPropertyChanging("CreateNewAddressIfOrdersExist");
                    _CreateNewAddressIfOrdersExist = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CreateNewAddressIfOrdersExist");
                    OnCreateNewAddressIfOrdersExistChanged();
                }
            }
        }
        /// <summary>
        /// This field's default of false is the starting value the factory's guard compares
        /// against.
        /// </summary>
        private bool _CreateNewAddressIfOrdersExist;
        partial void OnCreateNewAddressIfOrdersExistChanging(bool value);
        partial void OnCreateNewAddressIfOrdersExistChanged();
    
        /// <summary>
        /// CreateRelationshipRecord, SetRelationshipAsPrimary and EndOldPrimaryRelationship are
        /// three independent nullable flags. Nothing here requires CreateRelationshipRecord to be
        /// true before the other two are set.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<bool> CreateRelationshipRecord
        {
            get
            {
                return _CreateRelationshipRecord;
            }
            set
            {
                if (_CreateRelationshipRecord != value)
                {
                    OnCreateRelationshipRecordChanging(value);
                    ReportPropertyChanging("CreateRelationshipRecord");
                    _CreateRelationshipRecord = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CreateRelationshipRecord");
                    OnCreateRelationshipRecordChanged();
                }
            }
        }
        private Nullable<bool> _CreateRelationshipRecord;
        partial void OnCreateRelationshipRecordChanging(Nullable<bool> value);
        partial void OnCreateRelationshipRecordChanged();
    
        /// <summary>
        /// SetRelationshipAsPrimary is separate from PrimaryAddress further down; setting one does
        /// not set the other.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<bool> SetRelationshipAsPrimary
        {
            get
            {
                return _SetRelationshipAsPrimary;
            }
            set
            {
                if (_SetRelationshipAsPrimary != value)
                {
                    OnSetRelationshipAsPrimaryChanging(value);
                    ReportPropertyChanging("SetRelationshipAsPrimary");
                    _SetRelationshipAsPrimary = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SetRelationshipAsPrimary");
                    OnSetRelationshipAsPrimaryChanged();
                }
            }
        }
        private Nullable<bool> _SetRelationshipAsPrimary;
        partial void OnSetRelationshipAsPrimaryChanging(Nullable<bool> value);
        partial void OnSetRelationshipAsPrimaryChanged();
    
        /// <summary>
        /// EndOldPrimaryRelationship can be true while SetRelationshipAsPrimary is null or false,
        /// since no setter compares them.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<bool> EndOldPrimaryRelationship
        {
            get
            {
                return _EndOldPrimaryRelationship;
            }
            set
            {
                if (_EndOldPrimaryRelationship != value)
                {
                    OnEndOldPrimaryRelationshipChanging(value);
                    ReportPropertyChanging("EndOldPrimaryRelationship");
                    _EndOldPrimaryRelationship = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EndOldPrimaryRelationship");
                    OnEndOldPrimaryRelationshipChanged();
                }
            }
        }
        private Nullable<bool> _EndOldPrimaryRelationship;
        partial void OnEndOldPrimaryRelationshipChanging(Nullable<bool> value);
        partial void OnEndOldPrimaryRelationshipChanged();
    
        /// <summary>
        /// AddedOrModifiedBy holds whatever string the caller assigns. No member here fills it in
        /// when other properties change.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string AddedOrModifiedBy
        {
            get
            {
                return _AddedOrModifiedBy;
            }
            set
            {
                if (_AddedOrModifiedBy != value)
                {
                    OnAddedOrModifiedByChanging(value);
                    ReportPropertyChanging("AddedOrModifiedBy");
                    _AddedOrModifiedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedOrModifiedBy");
                    OnAddedOrModifiedByChanged();
                }
            }
        }
        private string _AddedOrModifiedBy;
        partial void OnAddedOrModifiedByChanging(string value);
        partial void OnAddedOrModifiedByChanged();
    
        /// <summary>
        /// PrimaryAddress can be null, unlike on a factory-built instance, where the bool parameter
        /// makes it true or false.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<bool> PrimaryAddress
        {
            get
            {
                return _PrimaryAddress;
            }
            set
            {
                // Going from null to false is a change here, so a caller that sets false on a
                // fresh instance still raises both notifications.
                if (_PrimaryAddress != value)
                {
                    OnPrimaryAddressChanging(value);
                    ReportPropertyChanging("PrimaryAddress");
                    _PrimaryAddress = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PrimaryAddress");
                    OnPrimaryAddressChanged();
                }
            }
        }
        /// <summary>
        /// This is the last scalar backing field; the members below read the relationship manager
        /// instead of a field.
        /// </summary>
        private Nullable<bool> _PrimaryAddress;
        partial void OnPrimaryAddressChanging(Nullable<bool> value);
        partial void OnPrimaryAddressChanged();
    
        /// <summary>
        /// XmlIgnore and SoapIgnore keep this navigation out of XML and SOAP serialization, while
        /// DataMember keeps it in DataContract output. There, IsReference=true on the class lets a
        /// shared or cyclic SaveCustomerInput graph be written once and referred to by id.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "SaveCustomerInputAddressesToSaveAddressInput", "SaveCustomerInput")]
        public global::Milerel.DataServices.EF.Model.Base.DataModel.SaveCustomerInput Addresses
        {
            // Nothing is cached in a field: each read asks the relationship manager for the
            // "SaveCustomerInput" end of the SaveCustomerInputAddressesToSaveAddressInput
            // association and returns its Value, which is null when no related entity is set or
            // loaded.
            get
            {
                // The association name here is namespace-qualified, while the attribute above
                // gives namespace and name separately; both have to name the same association and
                // role for the lookup to find it.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.SaveCustomerInput>("Milerel.DataServices.EF.Model.Base.DataModel.SaveCustomerInputAddressesToSaveAddressInput", "SaveCustomerInput").Value;
            }
            // Assigning sets the single related SaveCustomerInput, and assigning null clears it.
            // None of the scalar hooks or ReportProperty calls run here; the relationship manager
            // records the change itself.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.SaveCustomerInput>("Milerel.DataServices.EF.Model.Base.DataModel.SaveCustomerInputAddressesToSaveAddressInput", "SaveCustomerInput").Value = value;
            }
        }
        
        /// <summary>
        /// Browsable(false) hides the reference object from designer property grids, while
        /// DataMember still includes it in DataContract serialization.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<global::Milerel.DataServices.EF.Model.Base.DataModel.SaveCustomerInput> AddressesReference
        {
            get
            {
                // Returns the EntityReference wrapper rather than the entity, which gives access
                // to members such as Load and IsLoaded for loading the related SaveCustomerInput
                // explicitly.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.SaveCustomerInput>("Milerel.DataServices.EF.Model.Base.DataModel.SaveCustomerInputAddressesToSaveAddressInput", "SaveCustomerInput");
            }
            set
            {
                // A null value is ignored, so the existing reference stays. A non-null one is
                // passed to InitializeRelatedReference, which attaches an EntityReference created
                // elsewhere, such as one rebuilt by deserialization, to this entity.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.SaveCustomerInput>("Milerel.DataServices.EF.Model.Base.DataModel.SaveCustomerInputAddressesToSaveAddressInput", "SaveCustomerInput", value);
                }
            }
        }
    
    }
}
