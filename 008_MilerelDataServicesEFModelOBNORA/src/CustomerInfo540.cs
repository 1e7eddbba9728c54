/*
 * Defines an Entity Framework entity for a customer record, keyed by the pair MasterCustomerId and
 * SubCustomerId, that holds names, contact details, audit names and a date of birth. The static
 * factory builds an instance by assigning each value through the public properties, so every value
 * passes through the same setter path as later edits. Each setter compares the new value with its
 * backing field. Only on a real change does it run, in this fixed order, the partial Changing
 * hook, the inherited change reports around the assignment, and the partial Changed hook. The type
 * is marked for binary and data-contract serialization, and every property is a data member.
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
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CustomerInfo540")]
    public partial class CustomerInfo540 : BusinessEntity
    {
        #region Factory Method

        /// <summary>
        /// Create a new CustomerInfo540 object.
        /// </summary>
        /// <param name="EntityGUID">Initial value of the EntityGUID property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="AddedBy">Initial value of the AddedBy property.</param>
        /// <param name="ChangedBy">Initial value of the ChangedBy property.</param>
        /// <param name="FirstName">Initial value of the FirstName property.</param>
        /// <param name="LastName">Initial value of the LastName property.</param>
        /// <param name="EmailAddress">Initial value of the EmailAddress property.</param>
        /// <param name="PrimaryPhoneNumber">Initial value of the PrimaryPhoneNumber property.</param>
        /// <param name="DateOfBirth">Initial value of the DateOfBirth property.</param>
        public static CustomerInfo540 CreateCustomerInfo540(global::System.String EntityGUID, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String AddedBy, global::System.String ChangedBy, global::System.String FirstName, global::System.String LastName, global::System.String EmailAddress, global::System.String PrimaryPhoneNumber, global::System.DateTime DateOfBirth)
        {
            // A new instance starts with null for the strings and the nullable date, and 0 for
            // SubCustomerId. Each assignment below is compared against those defaults, so a value
            // equal to the default leaves its property untouched and raises no hooks or change
            // reports.
            CustomerInfo540 customerInfo540 = new CustomerInfo540();
            customerInfo540.EntityGUID = EntityGUID;
            // MasterCustomerId is a non-nullable key, yet passing null here does not throw. The
            // field is already null, so the setter sees no change and never reaches SetValidValue,
            // and the instance leaves the factory with a null key.
            customerInfo540.MasterCustomerId = MasterCustomerId;
            // Example: with SubCustomerId 0 the setter sees 0 == 0 and skips its body, so
            // OnSubCustomerIdChanging never runs. With 7 the full change sequence runs once.
            customerInfo540.SubCustomerId = SubCustomerId;
            customerInfo540.AddedBy = AddedBy;
            customerInfo540.ChangedBy = ChangedBy;
            customerInfo540.FirstName = FirstName;
            customerInfo540.LastName = LastName;
            customerInfo540.EmailAddress = EmailAddress;
            customerInfo540.PrimaryPhoneNumber = PrimaryPhoneNumber;
            // The parameter is a plain DateTime but the property is nullable, so the value
            // converts implicitly. The factory therefore never leaves DateOfBirth null, although
            // later assignments can.
            customerInfo540.DateOfBirth = DateOfBirth;
            return customerInfo540;
        }

        #endregion

        #region Primitive Properties

        /// <summary>
        /// IsNullable = true matches the true passed to SetValidValue below, so null is accepted
        /// here. This value is not part of the entity key.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public global::System.String EntityGUID
        {
            get { return _EntityGUID; }
            set
            {
                // String inequality compares contents, not references, so assigning an equal
                // string built elsewhere counts as no change and fires nothing.
                if (_EntityGUID != value)
                {
                    // The Changing hook runs first, while the field still holds the old value. An
                    // implementation in another part of this partial class can compare old and new
                    // or throw to stop the change. With no implementation, the call is removed.
                    OnEntityGUIDChanging(value);
                    // The name string must match the property name exactly, because change
                    // reporting identifies the member by this text. Renaming the property means
                    // changing this string and the one two lines down.
                    ReportPropertyChanging("EntityGUID");
                    // Passing true lets SetValidValue return null as well as any string.
                    _EntityGUID = StructuralObject.SetValidValue(value, true);
                    // Reported only after the field holds the new value, so anything reading the
                    // property at this point sees the update.
                    ReportPropertyChanged("EntityGUID");
                    OnEntityGUIDChanged();
                }
            }
        }
        /// <summary>
        /// Backing field read by the getter. Writing it directly would bypass the hooks and change
        /// reporting.
        /// </summary>
        private global::System.String _EntityGUID;
        partial void OnEntityGUIDChanging(global::System.String value);
        partial void OnEntityGUIDChanged();

        /// <summary>
        /// First half of the composite key, together with SubCustomerId. IsNullable = false matches
        /// the false passed to SetValidValue in the setter.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty = true, IsNullable = false)]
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
                    // Passing false makes SetValidValue throw a ConstraintException for null. By
                    // then OnMasterCustomerIdChanging and ReportPropertyChanging have already run,
                    // but the field keeps its old value and the Changed steps are not reached.
                    _MasterCustomerId = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("MasterCustomerId");
                    OnMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _MasterCustomerId;
        partial void OnMasterCustomerIdChanging(global::System.String value);
        partial void OnMasterCustomerIdChanged();

        /// <summary>
        /// Second half of the composite key. As a plain Int32 it cannot hold null, so its
        /// SetValidValue overload takes no nullability flag.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty = true, IsNullable = false)]
        [DataMemberAttribute()]
        public global::System.Int32 SubCustomerId
        {
            get { return _SubCustomerId; }
            set
            {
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
        private global::System.Int32 _SubCustomerId;
        partial void OnSubCustomerIdChanging(global::System.Int32 value);
        partial void OnSubCustomerIdChanged();

        /// <summary>
        /// AddedBy and ChangedBy are plain nullable text. Nothing in this class fills them
        /// automatically, so callers supply both.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public global::System.String AddedBy
        {
            get { return _AddedBy; }
            set
            {
                if (_AddedBy != value)
                {
                    OnAddedByChanging(value);
                    ReportPropertyChanging("AddedBy");
                    _AddedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedBy");
                    OnAddedByChanged();
                }
            }
        }
        private global::System.String _AddedBy;
        partial void OnAddedByChanging(global::System.String value);
        partial void OnAddedByChanged();

        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public global::System.String ChangedBy
        {
            get { return _ChangedBy; }
            set
            {
                if (_ChangedBy != value)
                {
                    OnChangedByChanging(value);
                    ReportPropertyChanging("ChangedBy");
                    _ChangedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ChangedBy");
                    OnChangedByChanged();
                }
            }
        }
        private global::System.String _ChangedBy;
        partial void OnChangedByChanging(global::System.String value);
        partial void OnChangedByChanged();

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

        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public global::System.String EmailAddress
        {
            get { return _EmailAddress; }
            set
            {
                if (_EmailAddress != value)
                {
                    OnEmailAddressChanging(value);
                    ReportPropertyChanging("EmailAddress");
                    _EmailAddress = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EmailAddress");
                    OnEmailAddressChanged();
                }
            }
        }
        private global::System.String _EmailAddress;
        partial void OnEmailAddressChanging(global::System.String value);
        partial void OnEmailAddressChanged();

        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public global::System.String PrimaryPhoneNumber
        {
            get { return _PrimaryPhoneNumber; }
            set
            {
                if (_PrimaryPhoneNumber != value)
                {
                    OnPrimaryPhoneNumberChanging(value);
                    ReportPropertyChanging("PrimaryPhoneNumber");
                    _PrimaryPhoneNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PrimaryPhoneNumber");
                    OnPrimaryPhoneNumberChanged();
                }
            }
        }
        private global::System.String _PrimaryPhoneNumber;
        partial void OnPrimaryPhoneNumberChanging(global::System.String value);
        partial void OnPrimaryPhoneNumberChanged();

        /// <summary>
        /// Nullable in both the model and the CLR type, so null is a valid stored value even though
        /// the factory never produces it.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> DateOfBirth
        {
            get { return _DateOfBirth; }
            set
            {
                // Lifted comparison on Nullable<DateTime>: null against null counts as equal,
                // while null against any date counts as a change.
                if (_DateOfBirth != value)
                {
                    OnDateOfBirthChanging(value);
                    ReportPropertyChanging("DateOfBirth");
                    _DateOfBirth = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DateOfBirth");
                    OnDateOfBirthChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _DateOfBirth;
        partial void OnDateOfBirthChanging(Nullable<global::System.DateTime> value);
        partial void OnDateOfBirthChanged();

        #endregion

    
    
    }

    #endregion

    #region ComplexTypes

    #endregion
}
