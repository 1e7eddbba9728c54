/*
 * Defines an Entity Framework entity that carries the fields of a customer lookup: a key, a
 * navigation value, customer identifiers, name parts, birth date, email and phone. Only
 * InternalKey is the entity key, and it is the only property that rejects null. All other values,
 * including SubCustomerId and BirthDate, are nullable strings with no parsing or format checks
 * here. The static factory copies its twelve arguments through the public setters. Each setter
 * acts only when the value actually differs, running the partial Changing hook, the inherited
 * change reports around SetValidValue, and then the partial Changed hook.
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
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CustomerInfoLookUpEntityInput")]
    public partial class CustomerInfoLookUpEntityInput : BusinessEntity
    {
        #region Factory Method

        /// <summary>
        /// Create a new CustomerInfoLookUpEntityInput object.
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
        public static CustomerInfoLookUpEntityInput CreateCustomerInfoLookUpEntityInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerId, global::System.String SubCustomerId, global::System.String MastCustSubCustID, global::System.String FirstName, global::System.String MiddleName, global::System.String LastName, global::System.String LabelName, global::System.String BirthDate, global::System.String PrimaryEmailAddress, global::System.String PrimaryPhone)
        {
            // A new instance has every string field at null. Any null argument therefore matches
            // its field, and that setter returns without hooks or change reports; only non-null
            // arguments go through the full sequence.
            CustomerInfoLookUpEntityInput customerInfoLookUpEntityInput = new CustomerInfoLookUpEntityInput();
            // InternalKey rejects null through SetValidValue, but a null argument never reaches
            // that check because the field already equals null. The factory can therefore return
            // an instance without a key value.
            customerInfoLookUpEntityInput.InternalKey = InternalKey;
            customerInfoLookUpEntityInput.NavigationKey = NavigationKey;
            customerInfoLookUpEntityInput.MasterCustomerId = MasterCustomerId;
            // SubCustomerId is a string on this type, so the caller's text is kept verbatim,
            // including empty or non-numeric text. No conversion to a number happens in this
            // class.
            customerInfoLookUpEntityInput.SubCustomerId = SubCustomerId;
            customerInfoLookUpEntityInput.MastCustSubCustID = MastCustSubCustID;
            customerInfoLookUpEntityInput.FirstName = FirstName;
            customerInfoLookUpEntityInput.MiddleName = MiddleName;
            customerInfoLookUpEntityInput.LastName = LastName;
            customerInfoLookUpEntityInput.LabelName = LabelName;
            // BirthDate is likewise stored as text exactly as given, with no date parsing or
            // validation.
            customerInfoLookUpEntityInput.BirthDate = BirthDate;
            customerInfoLookUpEntityInput.PrimaryEmailAddress = PrimaryEmailAddress;
            customerInfoLookUpEntityInput.PrimaryPhone = PrimaryPhone;
            return customerInfoLookUpEntityInput;
        }

        #endregion

        #region Primitive Properties

        /// <summary>
        /// Sole entity key of this type. IsNullable = false agrees with the false passed to
        /// SetValidValue in the setter.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty = true, IsNullable = false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get { return _InternalKey; }
            set
            {
                // Ordinal string comparison: assigning an identical key string again is ignored,
                // so re-setting the key to its current value does nothing.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // With false, SetValidValue throws a ConstraintException for null. By then
                    // OnInternalKeyChanging and ReportPropertyChanging have run, but the field
                    // assignment and OnInternalKeyChanged are not reached.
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
        /// Nullable and outside the key, carried as plain text like the remaining properties.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public global::System.String NavigationKey
        {
            get { return _NavigationKey; }
            set
            {
                if (_NavigationKey != value)
                {
                    // Runs while the field still has its previous value. An implementation
                    // elsewhere in this partial class can inspect both old and new; without one
                    // the call is removed.
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Passing true lets SetValidValue accept null, so clearing this value is
                    // allowed.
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
        /// Nullable and not a key here, unlike CustomerInfo540, where MasterCustomerId is half of
        /// the key. An instance of this type may leave it empty.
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
        /// As text, leading zeros or spaces are preserved and compare as different values. For
        /// example, changing "7" to "07" makes the setter report a change.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public global::System.String SubCustomerId
        {
            get { return _SubCustomerId; }
            set
            {
                if (_SubCustomerId != value)
                {
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    _SubCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        private global::System.String _SubCustomerId;
        partial void OnSubCustomerIdChanging(global::System.String value);
        partial void OnSubCustomerIdChanged();

        /// <summary>
        /// A single text field held independently of MasterCustomerId and SubCustomerId. Nothing
        /// here combines them or checks it against them.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public global::System.String MastCustSubCustID
        {
            get { return _MastCustSubCustID; }
            set
            {
                // Assigning null when the field already holds null counts as no change, so no
                // hooks fire.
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

        /// <summary>
        /// Name parts are stored separately and exactly as given, with no trimming or case change.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public global::System.String FirstName
        {
            get { return _FirstName; }
            set
            {
                if (_FirstName != value)
                {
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
        /// LabelName is independent of the other name fields and is not built from FirstName,
        /// MiddleName and LastName in this class.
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
        /// Stored as text, not a date, so an empty string and null are different values. Setting ""
        /// on a null field reports a change.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public global::System.String BirthDate
        {
            get { return _BirthDate; }
            set
            {
                if (_BirthDate != value)
                {
                    // The Changing hook receives the new text before it is stored, while the
                    // property still returns the old text.
                    OnBirthDateChanging(value);
                    ReportPropertyChanging("BirthDate");
                    _BirthDate = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BirthDate");
                    OnBirthDateChanged();
                }
            }
        }
        private global::System.String _BirthDate;
        partial void OnBirthDateChanging(global::System.String value);
        partial void OnBirthDateChanged();

        /// <summary>
        /// No format check on the address; any string or null is accepted.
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
        /// Last property set by the factory. Like the others, it reaches the change reports only
        /// when the value differs.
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
                    // The string "PrimaryPhone" passed to both change reports must stay equal to
                    // the property name, or reporting names the wrong member.
                    _PrimaryPhone = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PrimaryPhone");
                    OnPrimaryPhoneChanged();
                }
            }
        }
        /// <summary>
        /// Backing field. Writing it directly would skip the hooks and change reporting.
        /// </summary>
        private global::System.String _PrimaryPhone;
        partial void OnPrimaryPhoneChanging(global::System.String value);
        partial void OnPrimaryPhoneChanged();

        #endregion
    }

    #endregion

    #region ComplexTypes

    #endregion
}
