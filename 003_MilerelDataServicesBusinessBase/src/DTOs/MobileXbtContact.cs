/*
 * Holds one contact's name, phone, fax, e-mail, type and keys, plus a link to one related object
 * and a list of them, as an internal property bag. No setter checks or changes its value, and
 * every field starts null.
 */
using System.Collections.Generic;
using System.Runtime.Serialization;
using System.Xml.Serialization;

// First version of MobileXbtContact1: the same members, its lists holding the first versions.
namespace Milerel.DataServices.Business.Base.DTOs
{
    /// <summary>
    /// Serializable lets binary formatters copy the private fields directly, while the data
    /// contract works through the DataMember properties. IsReference keeps shared or looping
    /// references as back-references.
    /// </summary>
    [DataContract(IsReference = true)]
    [System.Serializable]
    internal class MobileXbtContact
    {
        private MobileGetExhibitorDataClass _contacts = null; 
        private List<MobileGetExhibitorDataClass> _contactsReference = null;
        
        private string _email;

        private string _fax;

        /// <summary>
        /// Nullable, so an unset ID stays null rather than reading as zero.
        /// </summary>
        private long? _iD;

        private string _internalKey;

        private string _name;

        private string _navigationKey;

        private string _phone;

        private string _type;

        /// <summary>
        /// Only this single object is hidden from XmlSerializer. ContactsReference below is still
        /// written to XML output.
        /// </summary>
        [XmlIgnore]
        [DataMember]
        public MobileGetExhibitorDataClass Contacts
        {
            get { return _contacts; }
            set { _contacts = value; }
        }

        [DataMember]
        public List<MobileGetExhibitorDataClass> ContactsReference
        {
            get { return _contactsReference; }
            set { _contactsReference = value; }
        }

        [DataMember]
        public string EMail
        {
            get { return _email; }
            set { _email = value; }
        }

        [DataMember]
        public string Fax
        {
            get { return _fax; }
            set { _fax = value; }
        }

        [DataMember]
        public long? ID
        {
            get { return _iD; }
            set { _iD = value; }
        }

        [DataMember]
        public string InternalKey
        {
            get { return _internalKey; }
            set { _internalKey = value; }
        }

        [DataMember]
        public string Name
        {
            get { return _name; }
            set { _name = value; }
        }

        [DataMember]
        public string NavigationKey
        {
            get { return _navigationKey; }
            set { _navigationKey = value; }
        }

        [DataMember]
        public string Phone
        {
            get { return _phone; }
            set { _phone = value; }
        }

        [DataMember]
        public string Type
        {
            get { return _type; }
            set { _type = value; }
        }
    }
}
