/*
 * Defines an Entity Framework entity with change tracking, made of twenty-one string properties,
 * and ProspectId is its key. CreateCusProspect builds an instance by passing each argument through
 * the public setters, so construction takes the same path as later edits. Each setter compares the
 * new string with its backing field. Only on a difference does it report the change as pending,
 * store the value through StructuralObject.SetValidValue and then report it as done. An equal
 * value leaves the object and its tracking state untouched.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// The Name and NamespaceName given here, not the class name, are what tie this type to its
    /// entity in the conceptual model, so they must stay in step with the model.
    /// </summary>
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CusProspect")]
    [Serializable()]
    [DataContract(IsReference=true)]
    public class CusProspect : BusinessEntity
    {
        /// <summary>
        /// Builds a fully populated instance. The parameter order matches the assignments below, so
        /// adding a property means adding a parameter and updating every caller. The result is a
        /// plain new object, and nothing here attaches it to a context.
        /// </summary>
        public static CusProspect CreateCusProspect(global::System.String EntityGUID, global::System.String ProspectId, global::System.String AddedBy, global::System.String ChangedBy, global::System.String FirstName, global::System.String MiddleName, global::System.String LastName, global::System.String RecordType, global::System.String CustomerClassCode, global::System.String CustomerStatusCode, global::System.String Address1, global::System.String City, global::System.String State, global::System.String PostalCode, global::System.String CountryCode, global::System.String AddressTypeCode, global::System.String AddressStatusCode, global::System.String HomePhone, global::System.String OfficePhone, global::System.String Email, global::System.String Fax)
        {
            // Every backing field starts null. A setter therefore reports only when given a
            // non-null argument: for example, passing ProspectId as null leaves _ProspectId null
            // without reaching the non-nullable check, because null != null is false.
            CusProspect cusProspect = new CusProspect();
            cusProspect.EntityGUID = EntityGUID;
            cusProspect.ProspectId = ProspectId;
            cusProspect.AddedBy = AddedBy;
            cusProspect.ChangedBy = ChangedBy;
            cusProspect.FirstName = FirstName;
            cusProspect.MiddleName = MiddleName;
            cusProspect.LastName = LastName;
            cusProspect.RecordType = RecordType;
            cusProspect.CustomerClassCode = CustomerClassCode;
            cusProspect.CustomerStatusCode = CustomerStatusCode;
            cusProspect.Address1 = Address1;
            cusProspect.City = City;
            cusProspect.State = State;
            cusProspect.PostalCode = PostalCode;
            cusProspect.CountryCode = CountryCode;
            cusProspect.AddressTypeCode = AddressTypeCode;
            cusProspect.AddressStatusCode = AddressStatusCode;
            cusProspect.HomePhone = HomePhone;
            cusProspect.OfficePhone = OfficePhone;
            cusProspect.Email = Email;
            cusProspect.Fax = Fax;
            return cusProspect;
        }
        
        /// <summary>
        /// This is an ordinary nullable column despite its name. The key of this entity is
        /// ProspectId.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String EntityGUID
        {
            get
            {
                return _EntityGUID;
            }
            set
            {
                // String != compares by value, ordinally and case-sensitively. Changing "smith" to
                // "Smith" counts as a change, while assigning a separate string instance with
                // equal text does not.
                if (_EntityGUID != value)
                {
                    // The changing notice must come before the field is overwritten so change
                    // tracking can still read the old value. Swapping the order would record the
                    // new value as the original.
                    ReportPropertyChanging("EntityGUID");
                    // With the nullable flag set to true, SetValidValue lets null through and
                    // returns the value as given.
                    _EntityGUID = StructuralObject.SetValidValue(value, true);
                    // After the store, this notice lets change tracking mark the property modified
                    // when the entity is tracked, so the new value is saved.
                    ReportPropertyChanged("EntityGUID");
                }
            }
        }
        /// <summary>
        /// Only the EntityGUID property reads and writes this field. Writing it directly would skip
        /// both notices, and the change would not be tracked.
        /// </summary>
        private global::System.String _EntityGUID;


        /// <summary>
        /// The entity key: the model declares it non-nullable, and it identifies the instance
        /// within a context.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public global::System.String ProspectId
        {
            get
            {
                return _ProspectId;
            }
            set
            {
                // Assigning null while the field is already null exits here, so the check below
                // never runs for that case.
                if (_ProspectId != value)
                {
                    ReportPropertyChanging("ProspectId");
                    // The false flag makes SetValidValue throw when value is null. Clearing a key
                    // that holds a value therefore fails with an exception after
                    // ReportPropertyChanging has run but before the field changes.
                    _ProspectId = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("ProspectId");
                }
            }
        }
        private global::System.String _ProspectId;


        /// <summary>
        /// Nothing in this class fills AddedBy on creation or save; it holds exactly what the
        /// caller passes.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String AddedBy
        {
            get
            {
                return _AddedBy;
            }
            set
            {
                if (_AddedBy != value)
                {
                    ReportPropertyChanging("AddedBy");
                    _AddedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedBy");
                }
            }
        }
        private global::System.String _AddedBy;


        /// <summary>
        /// Like AddedBy, ChangedBy is never updated automatically here. Callers must set it on each
        /// edit if they want it to be current.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String ChangedBy
        {
            get
            {
                return _ChangedBy;
            }
            set
            {
                if (_ChangedBy != value)
                {
                    ReportPropertyChanging("ChangedBy");
                    _ChangedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ChangedBy");
                }
            }
        }
        private global::System.String _ChangedBy;


        /// <summary>
        /// An empty string and null are different values. Assigning "" to a null FirstName counts
        /// as a change and stores an empty string rather than null.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String FirstName
        {
            get
            {
                return _FirstName;
            }
            set
            {
                if (_FirstName != value)
                {
                    ReportPropertyChanging("FirstName");
                    _FirstName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FirstName");
                }
            }
        }
        private global::System.String _FirstName;


        /// <summary>
        /// MiddleName accepts null, so a prospect without one can keep the field null instead of an
        /// empty string.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String MiddleName
        {
            get
            {
                return _MiddleName;
            }
            set
            {
                if (_MiddleName != value)
                {
                    ReportPropertyChanging("MiddleName");
                    _MiddleName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MiddleName");
                }
            }
        }
        private global::System.String _MiddleName;


        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String LastName
        {
            get
            {
                return _LastName;
            }
            set
            {
                if (_LastName != value)
                {
                    ReportPropertyChanging("LastName");
                    _LastName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LastName");
                }
            }
        }
        private global::System.String _LastName;


        /// <summary>
        /// RecordType accepts any text. No set of allowed values is checked here, so a bad code is
        /// only caught, if at all, outside this class.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String RecordType
        {
            get
            {
                return _RecordType;
            }
            set
            {
                if (_RecordType != value)
                {
                    ReportPropertyChanging("RecordType");
                    _RecordType = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RecordType");
                }
            }
        }
        private global::System.String _RecordType;


        /// <summary>
        /// The class and status codes below are stored as given, with no lookup or validation in
        /// the entity.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String CustomerClassCode
        {
            get
            {
                return _CustomerClassCode;
            }
            set
            {
                if (_CustomerClassCode != value)
                {
                    ReportPropertyChanging("CustomerClassCode");
                    _CustomerClassCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CustomerClassCode");
                }
            }
        }
        private global::System.String _CustomerClassCode;


        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String CustomerStatusCode
        {
            get
            {
                return _CustomerStatusCode;
            }
            set
            {
                if (_CustomerStatusCode != value)
                {
                    ReportPropertyChanging("CustomerStatusCode");
                    _CustomerStatusCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CustomerStatusCode");
                }
            }
        }
        private global::System.String _CustomerStatusCode;


        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String Address1
        {
            get
            {
                return _Address1;
            }
            set
            {
                if (_Address1 != value)
                {
                    ReportPropertyChanging("Address1");
                    _Address1 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Address1");
                }
            }
        }
        private global::System.String _Address1;


        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String City
        {
            get
            {
                return _City;
            }
            set
            {
                if (_City != value)
                {
                    ReportPropertyChanging("City");
                    _City = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("City");
                }
            }
        }
        private global::System.String _City;


        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String State
        {
            get
            {
                return _State;
            }
            set
            {
                if (_State != value)
                {
                    ReportPropertyChanging("State");
                    _State = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("State");
                }
            }
        }
        private global::System.String _State;


        /// <summary>
        /// The postal code is held as a string, so leading zeros survive: "01234" stays five
        /// characters instead of becoming a number.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String PostalCode
        {
            get
            {
                return _PostalCode;
            }
            set
            {
                if (_PostalCode != value)
                {
                    ReportPropertyChanging("PostalCode");
                    _PostalCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PostalCode");
                }
            }
        }
        private global::System.String _PostalCode;


        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String CountryCode
        {
            get
            {
                return _CountryCode;
            }
            set
            {
                if (_CountryCode != value)
                {
                    ReportPropertyChanging("CountryCode");
                    _CountryCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CountryCode");
                }
            }
        }
        private global::System.String _CountryCode;


        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String AddressTypeCode
        {
            get
            {
                return _AddressTypeCode;
            }
            set
            {
                if (_AddressTypeCode != value)
                {
                    ReportPropertyChanging("AddressTypeCode");
                    _AddressTypeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddressTypeCode");
                }
            }
        }
        private global::System.String _AddressTypeCode;


        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String AddressStatusCode
        {
            get
            {
                return _AddressStatusCode;
            }
            set
            {
                if (_AddressStatusCode != value)
                {
                    ReportPropertyChanging("AddressStatusCode");
                    _AddressStatusCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddressStatusCode");
                }
            }
        }
        private global::System.String _AddressStatusCode;


        /// <summary>
        /// No format check is made. "555 0100" and "5550100" are different strings, so switching
        /// between them is reported and saved as a change.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String HomePhone
        {
            get
            {
                return _HomePhone;
            }
            set
            {
                if (_HomePhone != value)
                {
                    ReportPropertyChanging("HomePhone");
                    _HomePhone = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("HomePhone");
                }
            }
        }
        private global::System.String _HomePhone;


        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String OfficePhone
        {
            get
            {
                return _OfficePhone;
            }
            set
            {
                if (_OfficePhone != value)
                {
                    ReportPropertyChanging("OfficePhone");
                    _OfficePhone = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OfficePhone");
                }
            }
        }
        private global::System.String _OfficePhone;


        /// <summary>
        /// Email is stored as given. Nothing here checks its form.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String Email
        {
            get
            {
                return _Email;
            }
            set
            {
                if (_Email != value)
                {
                    ReportPropertyChanging("Email");
                    _Email = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Email");
                }
            }
        }
        private global::System.String _Email;


        /// <summary>
        /// Fax is the last factory parameter, and it follows the same compare, notify, store,
        /// notify sequence as the others.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String Fax
        {
            get
            {
                return _Fax;
            }
            set
            {
                if (_Fax != value)
                {
                    ReportPropertyChanging("Fax");
                    _Fax = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Fax");
                }
            }
        }
        private global::System.String _Fax;

    }
}
