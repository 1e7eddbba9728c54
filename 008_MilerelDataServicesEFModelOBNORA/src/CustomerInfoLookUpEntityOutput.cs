/*
 * Defines an Entity Framework entity holding the result of a customer lookup. It has the same key,
 * identifier, name and contact fields as the lookup input, except that SubCustomerId and BirthDate
 * are nullable Int32 and DateTime, plus a nullable operationResult flag. InternalKey is the entity
 * key and the only property that rejects null. The static factory assigns its thirteen arguments
 * through the public setters. Each setter compares with its backing field and, on a change, runs
 * the partial Changing hook, the inherited change reports around SetValidValue, and the partial
 * Changed hook.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Data.EntityClient;
using System.Xml.Serialization;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CustomerInfoLookUpEntityOutput")]
    public partial class CustomerInfoLookUpEntityOutput : BusinessEntity
    {
        #region Factory Method

        /// <summary>
        /// Create a new CustomerInfoLookUpEntityOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="MastCustSubCustID">Initial value of the MastCustSubCustID property.</param>
        /// <param name="FirstName">Initial value of the FirstName property.</param>
        /// <param name="MiddleName">Initial value of the MiddleName property.</param>
        /// <param name="LastName">Initial value of the LastName property.</param>
        /// <param name="LabelName">Initial value of the LabelName property.</param>
        /// <param name="BirthDate">Initial value of the BirthDate property.</param>
        /// <param name="PrimaryEmailAddress">Initial value of the PrimaryEmailAddress property.</param>
        /// <param name="PrimaryPhone">Initial value of the PrimaryPhone property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static CustomerInfoLookUpEntityOutput CreateCustomerInfoLookUpEntityOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String MastCustSubCustID, global::System.String FirstName, global::System.String MiddleName, global::System.String LastName, global::System.String LabelName, global::System.DateTime BirthDate, global::System.String PrimaryEmailAddress, global::System.String PrimaryPhone, global::System.Boolean operationResult)
        {
            // Every field starts at null, including the three nullable value types. The typed
            // arguments SubCustomerId, BirthDate and operationResult therefore always differ from
            // their fields and always trigger the full setter sequence, whereas null string
            // arguments trigger nothing.
            CustomerInfoLookUpEntityOutput customerInfoLookUpEntityOutput = new CustomerInfoLookUpEntityOutput();
            // A null InternalKey equals the null field, so the setter body and its
            // ConstraintException check are skipped. The instance can leave the factory without a
            // key value.
            customerInfoLookUpEntityOutput.InternalKey = InternalKey;
            customerInfoLookUpEntityOutput.NavigationKey = NavigationKey;
            customerInfoLookUpEntityOutput.MasterCustomerId = MasterCustomerId;
            // The Int32 argument becomes a Nullable<Int32>. For example, 0 becomes a non-null 0,
            // which differs from the null field, so OnSubCustomerIdChanging runs even for zero.
            customerInfoLookUpEntityOutput.SubCustomerId = SubCustomerId;
            customerInfoLookUpEntityOutput.MastCustSubCustID = MastCustSubCustID;
            customerInfoLookUpEntityOutput.FirstName = FirstName;
            customerInfoLookUpEntityOutput.MiddleName = MiddleName;
            customerInfoLookUpEntityOutput.LastName = LastName;
            customerInfoLookUpEntityOutput.LabelName = LabelName;
            // The DateTime argument becomes a non-null Nullable<DateTime>, so the factory always
            // stores a date. Only later assignments can set BirthDate back to null.
            customerInfoLookUpEntityOutput.BirthDate = BirthDate;
            customerInfoLookUpEntityOutput.PrimaryEmailAddress = PrimaryEmailAddress;
            customerInfoLookUpEntityOutput.PrimaryPhone = PrimaryPhone;
            // false is stored and reported too: a non-null false differs from the initial null, so
            // after the factory the flag is always true or false.
            customerInfoLookUpEntityOutput.operationResult = operationResult;
            return customerInfoLookUpEntityOutput;
        }

        #endregion

        #region Primitive Properties

        /// <summary>
        /// Sole entity key. IsNullable = false matches the false given to SetValidValue below.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty = true, IsNullable = false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get { return _InternalKey; }
            set
            {
                // String inequality compares characters ordinally, so case differences count:
                // changing "abc" to "ABC" is a change.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // Throws a ConstraintException for null. At that point OnInternalKeyChanging
                    // and ReportPropertyChanging have already run, while the field keeps its old
                    // value.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();

        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public global::System.String NavigationKey
        {
            get { return _NavigationKey; }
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
        /// Carried as text and outside the key, so a result may lack it.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public global::System.String MasterCustomerId
        {
            get { return _MasterCustomerId; }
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
        private global::System.String _MasterCustomerId;
        partial void OnMasterCustomerIdChanging(global::System.String value);
        partial void OnMasterCustomerIdChanged();

        /// <summary>
        /// Numeric here, whereas the input type holds SubCustomerId as text. No conversion between
        /// the two happens in these classes, and this property accepts null.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> SubCustomerId
        {
            get { return _SubCustomerId; }
            set
            {
                // Lifted inequality on Nullable<Int32>: null versus 0 counts as a change, while
                // null versus null and 5 versus 5 do not.
                if (_SubCustomerId != value)
                {
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    // The value-type overload of SetValidValue takes no nullability flag and
                    // stores the value as given, null included.
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _SubCustomerId;
        partial void OnSubCustomerIdChanging(Nullable<global::System.Int32> value);
        partial void OnSubCustomerIdChanged();

        /// <summary>
        /// Kept as a separate text value; nothing here derives it from MasterCustomerId and
        /// SubCustomerId.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public global::System.String MastCustSubCustID
        {
            get { return _MastCustSubCustID; }
            set
            {
                if (_MastCustSubCustID != value)
                {
                    OnMastCustSubCustIDChanging(value);
                    ReportPropertyChanging("MastCustSubCustID");
                    _MastCustSubCustID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MastCustSubCustID");
                    OnMastCustSubCustIDChanged();
                }
            }
        }
        private global::System.String _MastCustSubCustID;
        partial void OnMastCustSubCustIDChanging(global::System.String value);
        partial void OnMastCustSubCustIDChanged();

        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public global::System.String FirstName
        {
            get { return _FirstName; }
            set
            {
                if (_FirstName != value)
                {
                    // Runs before the field changes, so an implementation elsewhere in this
                    // partial class sees the old FirstName through the property and the new one as
                    // the argument.
                    OnFirstNameChanging(value);
                    ReportPropertyChanging("FirstName");
                    _FirstName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FirstName");
                    OnFirstNameChanged();
                }
            }
        }
        private global::System.String _FirstName;
        partial void OnFirstNameChanging(global::System.String value);
        partial void OnFirstNameChanged();

        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public global::System.String MiddleName
        {
            get { return _MiddleName; }
            set
            {
                if (_MiddleName != value)
                {
                    OnMiddleNameChanging(value);
                    ReportPropertyChanging("MiddleName");
                    _MiddleName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MiddleName");
                    OnMiddleNameChanged();
                }
            }
        }
        private global::System.String _MiddleName;
        partial void OnMiddleNameChanging(global::System.String value);
        partial void OnMiddleNameChanged();

        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public global::System.String LastName
        {
            get { return _LastName; }
            set
            {
                if (_LastName != value)
                {
                    OnLastNameChanging(value);
                    ReportPropertyChanging("LastName");
                    _LastName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LastName");
                    OnLastNameChanged();
                }
            }
        }
        private global::System.String _LastName;
        partial void OnLastNameChanging(global::System.String value);
        partial void OnLastNameChanged();

        /// <summary>
        /// Stored as given and not composed from the other name parts here.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public global::System.String LabelName
        {
            get { return _LabelName; }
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
        private global::System.String _LabelName;
        partial void OnLabelNameChanging(global::System.String value);
        partial void OnLabelNameChanged();

        /// <summary>
        /// Nullable&lt;DateTime&gt; here, whereas the input type keeps BirthDate as text. The
        /// stored value keeps whatever Kind and time of day the caller set.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> BirthDate
        {
            get { return _BirthDate; }
            set
            {
                // Null against null is no change. Two DateTimes compare by ticks only, so the same
                // ticks with a different Kind also count as no change and fire nothing.
                if (_BirthDate != value)
                {
                    OnBirthDateChanging(value);
                    ReportPropertyChanging("BirthDate");
                    _BirthDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BirthDate");
                    OnBirthDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _BirthDate;
        partial void OnBirthDateChanging(Nullable<global::System.DateTime> value);
        partial void OnBirthDateChanged();

        /// <summary>
        /// Any string or null is accepted; there is no address format check.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public global::System.String PrimaryEmailAddress
        {
            get { return _PrimaryEmailAddress; }
            set
            {
                if (_PrimaryEmailAddress != value)
                {
                    OnPrimaryEmailAddressChanging(value);
                    ReportPropertyChanging("PrimaryEmailAddress");
                    _PrimaryEmailAddress = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PrimaryEmailAddress");
                    OnPrimaryEmailAddressChanged();
                }
            }
        }
        private global::System.String _PrimaryEmailAddress;
        partial void OnPrimaryEmailAddressChanging(global::System.String value);
        partial void OnPrimaryEmailAddressChanged();

        /// <summary>
        /// Accepts null, as the true passed to SetValidValue in the setter shows.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public global::System.String PrimaryPhone
        {
            get { return _PrimaryPhone; }
            set
            {
                if (_PrimaryPhone != value)
                {
                    OnPrimaryPhoneChanging(value);
                    ReportPropertyChanging("PrimaryPhone");
                    _PrimaryPhone = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PrimaryPhone");
                    OnPrimaryPhoneChanged();
                }
            }
        }
        private global::System.String _PrimaryPhone;
        partial void OnPrimaryPhoneChanging(global::System.String value);
        partial void OnPrimaryPhoneChanged();

        /// <summary>
        /// Holds null, true or false. The factory always sets true or false, so null appears only
        /// after a later null assignment or when the object is created other than by the factory.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> operationResult
        {
            get { return _operationResult; }
            set
            {
                // Lifted comparison: false versus null counts as a change, so the first setting of
                // the flag, or clearing it, always reports.
                if (_operationResult != value)
                {
                    OnOperationResultChanging(value);
                    // The reported name is the lower-case property name, while the hooks use the
                    // capitalised OnOperationResult prefix. This string must stay equal to the
                    // property name, not to the hook names.
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnOperationResultChanged();
                }
            }
        }
        /// <summary>
        /// Backing field. Assigning it directly would skip the hooks and change reports.
        /// </summary>
        private Nullable<global::System.Boolean> _operationResult;
        /// <summary>
        /// Optional hook. With no implementation in another part of this partial class, calls to it
        /// are removed.
        /// </summary>
        partial void OnOperationResultChanging(Nullable<global::System.Boolean> value);
        partial void OnOperationResultChanged();

        #endregion
    }

    #endregion

    #region ComplexTypes

    #endregion
}
