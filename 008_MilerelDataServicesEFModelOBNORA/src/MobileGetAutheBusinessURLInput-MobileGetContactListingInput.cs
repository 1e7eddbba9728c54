/*
 * Five entity classes hold request and response values as plain properties, each keyed by a
 * non-nullable InternalKey string, and share no state with one another. Each class has a static
 * factory that creates an empty instance and fills it through the public setters, so building an
 * object follows the same checks and notifications as any later change. Every setter takes the
 * same steps in the same order: it compares the new value with the old, calls a partial "Changing"
 * hook, reports the change as starting, validates and stores the value, reports the change as
 * finished, then calls a partial "Changed" hook. One output class also exposes two collections of
 * MobileContactActivityDetail objects through the relationship manager rather than through fields.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Xml.Serialization;
using System.Runtime.Serialization;
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Complex Types
    #endregion
    #region Entities
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileGetAutheBusinessURLInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class MobileGetAutheBusinessURLInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileGetAutheBusinessURLInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="UserName">Initial value of the UserName property.</param>
        /// <param name="Password">Initial value of the Password property.</param>
        /// <param name="PageKey">Initial value of the PageKey property.</param>
        /// <param name="InputURL">Initial value of the InputURL property.</param>
        /// <param name="VendorUserName">Initial value of the VendorUserName property.</param>
        /// <param name="VendorId">Initial value of the VendorId property.</param>
        /// <param name="VendorPassword">Initial value of the VendorPassword property.</param>
        /// <param name="VendorBlock">Initial value of the VendorBlock property.</param>
        public static MobileGetAutheBusinessURLInput CreateMobileGetAutheBusinessURLInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String UserName, global::System.String Password, global::System.String PageKey, global::System.String InputURL, global::System.String VendorUserName, global::System.String VendorId, global::System.String VendorPassword, global::System.String VendorBlock)
        {
            // The new instance starts with every string field null and SubCustomerId at 0. Each
            // argument then goes through its public setter rather than straight into the backing
            // field, so validation and change reporting run here just as they would for any later
            // assignment.
            MobileGetAutheBusinessURLInput mobileGetAutheBusinessURLInput = new MobileGetAutheBusinessURLInput();
            // InternalKey is the entity key and the only string in this class stored with
            // nullability off. A null argument still passes without error: the field is already
            // null, so the setter's inequality test finds no change and SetValidValue is never
            // reached.
            mobileGetAutheBusinessURLInput.InternalKey = InternalKey;
            mobileGetAutheBusinessURLInput.NavigationKey = NavigationKey;
            mobileGetAutheBusinessURLInput.MasterCustomerId = MasterCustomerId;
            // Here SubCustomerId is a plain Int32 whose field starts at 0. Passing 0 therefore
            // skips the whole setter body and reports no change, while any other value, such as 7,
            // passes the guard and is reported.
            mobileGetAutheBusinessURLInput.SubCustomerId = SubCustomerId;
            mobileGetAutheBusinessURLInput.UserName = UserName;
            // Most parameters are strings, so the compiler cannot catch two arguments passed in
            // the wrong order, such as Password and PageKey swapped. Each value lands wherever its
            // position says.
            mobileGetAutheBusinessURLInput.Password = Password;
            mobileGetAutheBusinessURLInput.PageKey = PageKey;
            mobileGetAutheBusinessURLInput.InputURL = InputURL;
            // The three vendor strings and VendorBlock are stored exactly as passed, with no check
            // that they go together. Any of them may be null, because their setters allow null.
            mobileGetAutheBusinessURLInput.VendorUserName = VendorUserName;
            mobileGetAutheBusinessURLInput.VendorId = VendorId;
            mobileGetAutheBusinessURLInput.VendorPassword = VendorPassword;
            mobileGetAutheBusinessURLInput.VendorBlock = VendorBlock;
            // This method only builds and returns the object. Nothing here attaches it to a
            // context or stores it anywhere.
            return mobileGetAutheBusinessURLInput;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey
        {
            // The getter returns the backing field as it is, with no loading, copying or default
            // substitution, so an unset key reads as null.
            get
            {
                return _InternalKey;
            }
            set
            {
                // String inequality compares contents. Assigning "K1" over an existing "K1" does
                // nothing at all: no hooks run and no change is reported, so repeated assignments
                // of the same value are cheap and silent.
                if (_InternalKey != value)
                {
                    // The Changing hook receives the incoming value while the field still holds
                    // the old one. If no other part of this partial class implements the hook, the
                    // language removes the call.
                    OnInternalKeyChanging(value);
                    // The change is reported before the field is written, so whatever is notified
                    // can still read the old value. The string must spell the property name
                    // exactly, because it is passed as text and not checked against the property.
                    ReportPropertyChanging("InternalKey");
                    // With false as the second argument, StructuralObject.SetValidValue throws a
                    // ConstraintException for null. Replacing "K1" with null therefore fails at
                    // this step, after the Changing hook and the changing report have already run,
                    // and the field keeps "K1".
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // This report comes only after the write succeeded, so its listeners see the
                    // new value. If the previous line throws, this line is never reached.
                    ReportPropertyChanged("InternalKey");
                    // The Changed hook runs last, after both reports, and can read the new value
                    // through the getter.
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Writing this field directly skips the null check, both hooks and both change reports.
        /// Code inside the class that needs tracking should go through the property instead.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// A partial method declaration with no body. Another part of the class may implement it to
        /// react before the value changes. Because it returns void, it cannot veto the change
        /// except by throwing.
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
                    // Passing true lets SetValidValue accept null, so NavigationKey can be cleared
                    // by assigning null. That assignment raises both reports, because null differs
                    // from any stored string.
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
        public global::System.String MasterCustomerId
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
                    // SetValidValue is called with true here, so null is stored without error at
                    // this step, whatever the attribute above says about the column.
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                    OnMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _MasterCustomerId;
        partial void OnMasterCustomerIdChanging(global::System.String value);
        partial void OnMasterCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int32 SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                if (_SubCustomerId != value)
                {
                    // The Int32 overloads of the hooks take a plain int, and the guard compares
                    // numbers. Going from 5 to 5 is skipped, while going from 5 to -5 runs the
                    // full sequence.
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    // The value-type overload of SetValidValue takes no nullability flag and
                    // returns the value as given. No range check is applied, so negative or zero
                    // identifiers are stored.
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        private global::System.Int32 _SubCustomerId;
        partial void OnSubCustomerIdChanging(global::System.Int32 value);
        partial void OnSubCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String UserName
        {
            get
            {
                return _UserName;
            }
            set
            {
                if (_UserName != value)
                {
                    OnUserNameChanging(value);
                    ReportPropertyChanging("UserName");
                    // UserName goes through the nullable-allowed overload, so assigning null after
                    // a name was set clears it and reports the change.
                    _UserName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("UserName");
                    OnUserNameChanged();
                }
            }
        }
        private global::System.String _UserName;
        partial void OnUserNameChanging(global::System.String value);
        partial void OnUserNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String Password
        {
            get
            {
                return _Password;
            }
            set
            {
                if (_Password != value)
                {
                    OnPasswordChanging(value);
                    ReportPropertyChanging("Password");
                    // The password string is stored exactly as given. Nothing in this setter
                    // trims, transforms or hides it, and the getter returns the same string.
                    _Password = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Password");
                    OnPasswordChanged();
                }
            }
        }
        private global::System.String _Password;
        partial void OnPasswordChanging(global::System.String value);
        partial void OnPasswordChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String PageKey
        {
            get
            {
                return _PageKey;
            }
            set
            {
                if (_PageKey != value)
                {
                    OnPageKeyChanging(value);
                    ReportPropertyChanging("PageKey");
                    // PageKey has no validation beyond the nullable string check. An empty string
                    // and null are different values: switching between them passes the guard and
                    // is reported.
                    _PageKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PageKey");
                    OnPageKeyChanged();
                }
            }
        }
        private global::System.String _PageKey;
        partial void OnPageKeyChanging(global::System.String value);
        partial void OnPageKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String InputURL
        {
            get
            {
                return _InputURL;
            }
            set
            {
                if (_InputURL != value)
                {
                    OnInputURLChanging(value);
                    ReportPropertyChanging("InputURL");
                    // Any string is accepted, whether or not it parses as a URL. Only null
                    // handling applies, and null is allowed.
                    _InputURL = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("InputURL");
                    OnInputURLChanged();
                }
            }
        }
        private global::System.String _InputURL;
        partial void OnInputURLChanging(global::System.String value);
        partial void OnInputURLChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String VendorUserName
        {
            get
            {
                return _VendorUserName;
            }
            set
            {
                if (_VendorUserName != value)
                {
                    OnVendorUserNameChanging(value);
                    ReportPropertyChanging("VendorUserName");
                    // VendorUserName follows the same pattern. Null is accepted, and equal content
                    // is skipped by the guard above.
                    _VendorUserName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("VendorUserName");
                    OnVendorUserNameChanged();
                }
            }
        }
        private global::System.String _VendorUserName;
        partial void OnVendorUserNameChanging(global::System.String value);
        partial void OnVendorUserNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String VendorId
        {
            get
            {
                return _VendorId;
            }
            set
            {
                if (_VendorId != value)
                {
                    OnVendorIdChanging(value);
                    ReportPropertyChanging("VendorId");
                    // VendorId is held as a string, so values such as "007" and "7" count as
                    // different and a change between them is reported.
                    _VendorId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("VendorId");
                    OnVendorIdChanged();
                }
            }
        }
        private global::System.String _VendorId;
        partial void OnVendorIdChanging(global::System.String value);
        partial void OnVendorIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String VendorPassword
        {
            get
            {
                return _VendorPassword;
            }
            set
            {
                if (_VendorPassword != value)
                {
                    OnVendorPasswordChanging(value);
                    ReportPropertyChanging("VendorPassword");
                    // VendorPassword is stored as given, like Password. This setter does not check
                    // that the two relate to each other in any way.
                    _VendorPassword = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("VendorPassword");
                    OnVendorPasswordChanged();
                }
            }
        }
        private global::System.String _VendorPassword;
        partial void OnVendorPasswordChanging(global::System.String value);
        partial void OnVendorPasswordChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String VendorBlock
        {
            get
            {
                return _VendorBlock;
            }
            set
            {
                if (_VendorBlock != value)
                {
                    OnVendorBlockChanging(value);
                    ReportPropertyChanging("VendorBlock");
                    // VendorBlock is a free-form string, and null is accepted.
                    _VendorBlock = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("VendorBlock");
                    OnVendorBlockChanged();
                }
            }
        }
        /// <summary>
        /// This is the last backing field of the class. Like the others, it is written only through
        /// its property in the code above.
        /// </summary>
        private global::System.String _VendorBlock;
        partial void OnVendorBlockChanging(global::System.String value);
        partial void OnVendorBlockChanged();

        #endregion
    
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileGetAutheBusinessURLOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class MobileGetAutheBusinessURLOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileGetAutheBusinessURLOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="outputURL">Initial value of the outputURL property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static MobileGetAutheBusinessURLOutput CreateMobileGetAutheBusinessURLOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String outputURL, global::System.Boolean operationResult)
        {
            // The factory takes a non-nullable Boolean, but the property is Nullable<Boolean>. An
            // implicit conversion wraps the argument, so a factory-built output always has
            // HasValue true for operationResult.
            MobileGetAutheBusinessURLOutput mobileGetAutheBusinessURLOutput = new MobileGetAutheBusinessURLOutput();
            mobileGetAutheBusinessURLOutput.InternalKey = InternalKey;
            mobileGetAutheBusinessURLOutput.NavigationKey = NavigationKey;
            // outputURL starts as null, so passing null leaves it null without running the setter
            // body. Any non-null string is stored and reported.
            mobileGetAutheBusinessURLOutput.outputURL = outputURL;
            // The field starts as null, and null differs from both true and false. This assignment
            // therefore always passes the guard and raises a change, even when the argument is
            // false.
            mobileGetAutheBusinessURLOutput.operationResult = operationResult;
            return mobileGetAutheBusinessURLOutput;
        }
        #endregion
        #region Primitive Properties
    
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
            set
            {
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // The key rule is the same as in the input class: a null key over an existing
                    // one throws a ConstraintException from SetValidValue. The first null over a
                    // null field is skipped by the guard.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String outputURL
        {
            get
            {
                return _outputURL;
            }
            set
            {
                if (_outputURL != value)
                {
                    OnoutputURLChanging(value);
                    ReportPropertyChanging("outputURL");
                    // The URL string is passed through with nullability allowed and without any
                    // format check. The lower-case property name is reused exactly in the report
                    // strings.
                    _outputURL = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("outputURL");
                    OnoutputURLChanged();
                }
            }
        }
        private global::System.String _outputURL;
        partial void OnoutputURLChanging(global::System.String value);
        partial void OnoutputURLChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> operationResult
        {
            get
            {
                // An object created with new rather than the factory returns null here until a
                // value is assigned. Callers then face three states, true, false and null, not
                // two.
                return _operationResult;
            }
            set
            {
                // Lifted inequality on Nullable<Boolean> treats null and false as different and
                // false and false as equal. Moving from null to false is reported; setting false
                // again is not.
                if (_operationResult != value)
                {
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    // The nullable value-type overload of SetValidValue returns the value
                    // unchanged. Null is stored as null, with no exception.
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

        #endregion
    
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileGetContactItemDetailInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class MobileGetContactItemDetailInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileGetContactItemDetailInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="StaffId">Initial value of the StaffId property.</param>
        /// <param name="ActivityId">Initial value of the ActivityId property.</param>
        public static MobileGetContactItemDetailInput CreateMobileGetContactItemDetailInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String StaffId, global::System.Int64 ActivityId)
        {
            // SubCustomerId is passed as Int32 and ActivityId as Int64, while both properties are
            // nullable. The conversions mean factory-built objects always carry values for them,
            // while objects filled only through setters may leave them null.
            MobileGetContactItemDetailInput mobileGetContactItemDetailInput = new MobileGetContactItemDetailInput();
            mobileGetContactItemDetailInput.InternalKey = InternalKey;
            mobileGetContactItemDetailInput.NavigationKey = NavigationKey;
            mobileGetContactItemDetailInput.MasterCustomerId = MasterCustomerId;
            // Unlike the first input class, this field starts as a null Nullable<Int32>. Passing 0
            // gives HasValue true with value 0, which differs from null, so the setter runs fully
            // and reports the change.
            mobileGetContactItemDetailInput.SubCustomerId = SubCustomerId;
            mobileGetContactItemDetailInput.StaffId = StaffId;
            // ActivityId is 64-bit, so identifiers above Int32.MaxValue, such as 3000000000, fit
            // without overflow. The argument is converted to Nullable<Int64> without loss.
            mobileGetContactItemDetailInput.ActivityId = ActivityId;
            return mobileGetContactItemDetailInput;
        }
        #endregion
        #region Primitive Properties
    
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
            set
            {
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // False again: this class keeps the same rule that a stored key cannot be
                    // replaced by null.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String MasterCustomerId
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
                    // Here MasterCustomerId is declared nullable in its attribute as well, and it
                    // is stored with null allowed.
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                    OnMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _MasterCustomerId;
        partial void OnMasterCustomerIdChanging(global::System.String value);
        partial void OnMasterCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // Comparing two Nullable<Int32> values is false only when both are null or both
                // hold the same number. Going from 4 to null is a change and is reported.
                if (_SubCustomerId != value)
                {
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _SubCustomerId;
        partial void OnSubCustomerIdChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnSubCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String StaffId
        {
            get
            {
                return _StaffId;
            }
            set
            {
                if (_StaffId != value)
                {
                    OnStaffIdChanging(value);
                    ReportPropertyChanging("StaffId");
                    // StaffId is a nullable string with no format rule. Any value, including an
                    // empty string, is stored.
                    _StaffId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("StaffId");
                    OnStaffIdChanged();
                }
            }
        }
        private global::System.String _StaffId;
        partial void OnStaffIdChanging(global::System.String value);
        partial void OnStaffIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> ActivityId
        {
            get
            {
                return _ActivityId;
            }
            set
            {
                // The same lifted comparison applies for Int64. Reassigning 12 over 12 runs
                // nothing, and null over 12 runs the full sequence.
                if (_ActivityId != value)
                {
                    OnActivityIdChanging(value);
                    ReportPropertyChanging("ActivityId");
                    _ActivityId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ActivityId");
                    OnActivityIdChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _ActivityId;
        partial void OnActivityIdChanging(global::System.Nullable<global::System.Int64> value);
        partial void OnActivityIdChanged();

        #endregion
    
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileGetContactItemDetailOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class MobileGetContactItemDetailOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileGetContactItemDetailOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="StartIndex">Initial value of the StartIndex property.</param>
        /// <param name="PageSize">Initial value of the PageSize property.</param>
        /// <param name="TotalResults">Initial value of the TotalResults property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static MobileGetContactItemDetailOutput CreateMobileGetContactItemDetailOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int32 StartIndex, global::System.Int32 PageSize, global::System.Int32 TotalResults, global::System.Boolean operationResult)
        {
            // StartIndex, PageSize and TotalResults are taken as plain ints and stored without any
            // check between them. For example, StartIndex 40, PageSize 20 and TotalResults 10 are
            // all accepted as they are.
            MobileGetContactItemDetailOutput mobileGetContactItemDetailOutput = new MobileGetContactItemDetailOutput();
            mobileGetContactItemDetailOutput.InternalKey = InternalKey;
            mobileGetContactItemDetailOutput.NavigationKey = NavigationKey;
            mobileGetContactItemDetailOutput.StartIndex = StartIndex;
            mobileGetContactItemDetailOutput.PageSize = PageSize;
            mobileGetContactItemDetailOutput.TotalResults = TotalResults;
            // As in the other output class, operationResult leaves the factory with a value. A
            // false argument still differs from the initial null, so it is reported.
            mobileGetContactItemDetailOutput.operationResult = operationResult;
            return mobileGetContactItemDetailOutput;
        }
        #endregion
        #region Primitive Properties
    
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
            set
            {
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> StartIndex
        {
            get
            {
                return _StartIndex;
            }
            set
            {
                if (_StartIndex != value)
                {
                    OnStartIndexChanging(value);
                    ReportPropertyChanging("StartIndex");
                    // The nullable value-type overload stores StartIndex unchanged. Negative
                    // values and null pass.
                    _StartIndex = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("StartIndex");
                    OnStartIndexChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _StartIndex;
        partial void OnStartIndexChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnStartIndexChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> PageSize
        {
            get
            {
                return _PageSize;
            }
            set
            {
                if (_PageSize != value)
                {
                    OnPageSizeChanging(value);
                    ReportPropertyChanging("PageSize");
                    // PageSize gets no lower bound, so 0 or a negative page size is stored if
                    // assigned.
                    _PageSize = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PageSize");
                    OnPageSizeChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _PageSize;
        partial void OnPageSizeChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnPageSizeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> TotalResults
        {
            get
            {
                return _TotalResults;
            }
            set
            {
                if (_TotalResults != value)
                {
                    OnTotalResultsChanging(value);
                    ReportPropertyChanging("TotalResults");
                    // TotalResults is independent of the two paging fields. Changing it raises
                    // reports only for TotalResults, never for the others.
                    _TotalResults = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalResults");
                    OnTotalResultsChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _TotalResults;
        partial void OnTotalResultsChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnTotalResultsChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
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
        private global::System.Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();
    
        #endregion
    
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [SoapIgnoreAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetContactItemDetailOutputContactDetailToMobileContactActivityDetail", "MobileContactActivityDetail")]
        [DataMemberAttribute()]
        [XmlArrayAttribute("ContactDetail")]
        [XmlArrayItemAttribute(typeof(MobileContactActivityDetail), ElementName="MobileContactActivityDetail")]
        public EntityCollection<MobileContactActivityDetail> ContactDetail
        {
            get
            {
                // The getter asks the relationship manager for the collection on every read and
                // keeps no field of its own. The first argument is the namespace and relationship
                // name from the attribute above, joined with a dot, and must stay in step with it,
                // or the lookup will not find the relationship.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileContactActivityDetail>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetContactItemDetailOutputContactDetailToMobileContactActivityDetail", "MobileContactActivityDetail");
            }
            set
            {
                // A null assignment is ignored, so the existing collection stays in place. A
                // non-null collection is handed to the relationship manager through
                // InitializeRelatedCollection.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileContactActivityDetail>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetContactItemDetailOutputContactDetailToMobileContactActivityDetail", "MobileContactActivityDetail", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [SoapIgnoreAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetContactItemDetailOutputFollowupToMobileContactActivityDetail", "MobileContactActivityDetail")]
        [DataMemberAttribute()]
        [XmlArrayAttribute("Followup")]
        [XmlArrayItemAttribute(typeof(MobileContactActivityDetail), ElementName="MobileContactActivityDetail")]
        public EntityCollection<MobileContactActivityDetail> Followup
        {
            get
            {
                // Followup uses a different relationship name but the same target type and role
                // name. The two collections are therefore separate lists of
                // MobileContactActivityDetail, and adding an item to one does not place it in the
                // other.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileContactActivityDetail>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetContactItemDetailOutputFollowupToMobileContactActivityDetail", "MobileContactActivityDetail");
            }
            set
            {
                // The same null rule applies: assigning null to Followup leaves the current
                // collection in place, and only a non-null value reaches the relationship manager.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileContactActivityDetail>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetContactItemDetailOutputFollowupToMobileContactActivityDetail", "MobileContactActivityDetail", value);
                }
            }
        }

        #endregion

    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileGetContactListingInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class MobileGetContactListingInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileGetContactListingInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="StaffId">Initial value of the StaffId property.</param>
        /// <param name="StartIndex">Initial value of the StartIndex property.</param>
        /// <param name="ItemsPerPage">Initial value of the ItemsPerPage property.</param>
        public static MobileGetContactListingInput CreateMobileGetContactListingInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String StaffId, global::System.Int32 StartIndex, global::System.Int32 ItemsPerPage)
        {
            // The listing input mixes plain int arguments with nullable properties. SubCustomerId,
            // StartIndex and ItemsPerPage are all converted, so factory-built objects always have
            // values for all three.
            MobileGetContactListingInput mobileGetContactListingInput = new MobileGetContactListingInput();
            mobileGetContactListingInput.InternalKey = InternalKey;
            mobileGetContactListingInput.NavigationKey = NavigationKey;
            mobileGetContactListingInput.MasterCustomerId = MasterCustomerId;
            mobileGetContactListingInput.SubCustomerId = SubCustomerId;
            mobileGetContactListingInput.StaffId = StaffId;
            // StartIndex is stored as given, with no check that it is non-negative. The factory
            // passes 0 through as a real value, not as null.
            mobileGetContactListingInput.StartIndex = StartIndex;
            // ItemsPerPage has no range check, and nothing ties it to StartIndex. Values such as
            // 0, or a StartIndex of 100 with 25 items per page, are stored unchanged.
            mobileGetContactListingInput.ItemsPerPage = ItemsPerPage;
            return mobileGetContactListingInput;
        }
        #endregion
        #region Primitive Properties
    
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
            set
            {
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // As in the other classes, a null key is rejected only when it replaces a
                    // non-null one. The first null assignment is skipped by the guard.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String MasterCustomerId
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
                    // Null is allowed for MasterCustomerId in this class, both in the attribute
                    // and in the SetValidValue call.
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                    OnMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _MasterCustomerId;
        partial void OnMasterCustomerIdChanging(global::System.String value);
        partial void OnMasterCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                if (_SubCustomerId != value)
                {
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    // The nullable Int32 overload stores the value unchanged, so a SubCustomerId
                    // cleared to null stays null.
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _SubCustomerId;
        partial void OnSubCustomerIdChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnSubCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String StaffId
        {
            get
            {
                return _StaffId;
            }
            set
            {
                if (_StaffId != value)
                {
                    OnStaffIdChanging(value);
                    ReportPropertyChanging("StaffId");
                    // StaffId accepts any string or null.
                    _StaffId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("StaffId");
                    OnStaffIdChanged();
                }
            }
        }
        private global::System.String _StaffId;
        partial void OnStaffIdChanging(global::System.String value);
        partial void OnStaffIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> StartIndex
        {
            get
            {
                return _StartIndex;
            }
            set
            {
                if (_StartIndex != value)
                {
                    OnStartIndexChanging(value);
                    ReportPropertyChanging("StartIndex");
                    // StartIndex may be null here when the object was filled through setters
                    // alone, because only the factory guarantees a value.
                    _StartIndex = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("StartIndex");
                    OnStartIndexChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _StartIndex;
        partial void OnStartIndexChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnStartIndexChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> ItemsPerPage
        {
            get
            {
                return _ItemsPerPage;
            }
            set
            {
                if (_ItemsPerPage != value)
                {
                    OnItemsPerPageChanging(value);
                    ReportPropertyChanging("ItemsPerPage");
                    // The same applies to ItemsPerPage: assign it explicitly, or it reads as null
                    // on objects not made by the factory.
                    _ItemsPerPage = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ItemsPerPage");
                    OnItemsPerPageChanged();
                }
            }
        }
        /// <summary>
        /// This backing field starts null for any instance created with new. The factory, or a
        /// later assignment through the property, gives it a value and raises the matching reports.
        /// </summary>
        private global::System.Nullable<global::System.Int32> _ItemsPerPage;
        partial void OnItemsPerPageChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnItemsPerPageChanged();

        #endregion
    
    }

    #endregion
    
}
