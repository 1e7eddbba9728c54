/*
 * Describes a first-version sponsor through explicit backing fields: customer ids, name and image,
 * plus links to a MobileIEvents and a MobileMeetingSession. Each property passes straight through
 * to its field. The two link properties are XML-ignored, so XmlSerializer output stays a tree,
 * while the IsReference data contract still carries them by id.
 */
using Milerel.DataServices.Common.Interfaces;
using System.Runtime.Serialization;
using System.Xml.Serialization;

// First version of MobileSponsor1: the same members, its lists holding the first versions.
namespace Milerel.DataServices.Business.Base.DTOs
{
    [DataContract(IsReference = true)]
    [System.Serializable]
    public class MobileSponsor: BusinessEntity
    {
        #region "Private Variables"

        /// <summary>
        /// Serializers reach these fields through the DataMember properties, so wire names follow
        /// property names such as MasterCustomerId and SubCustomerId, not the field names.
        /// </summary>
        private string _internalKey;
        private string _navigationKey;
        private string _masterCustomerID;
        private int? _subCustomerID;
        private string _sponsorName;
        private string _imageURL;
        /// <summary>
        /// The explicit null matches the default. Data contract deserialization does not run field
        /// initializers anyway.
        /// </summary>
        private MobileIEvents _sponsorList = null;
        private MobileMeetingSession _sponsors = null;

        #endregion

        [DataMember]
         public string InternalKey
        {
            get { return _internalKey; }
            set { _internalKey = value; }
        }

        [DataMember]
        public string NavigationKey
        {
            get { return _navigationKey; }
            set { _navigationKey = value; }
        }
        [DataMember]
        public string MasterCustomerId
        {
            get { return _masterCustomerID; }
            set { _masterCustomerID = value; }
        }
        [DataMember]
        public int? SubCustomerId
        {
            get { return _subCustomerID; }
            set { _subCustomerID = value; }
        }
        [DataMember]
        public string SponsorName
        {
            get { return _sponsorName; }
            set { _sponsorName = value; }
        }

        [DataMember]
        public string ImageURL
        {
            get { return _imageURL; }
            set { _imageURL = value; }
        }

        [DataMember]
        [XmlIgnore]
        public MobileIEvents SponsorList
        {
            get { return _sponsorList; }
            set { _sponsorList = value; }
        }

        [DataMember]
        [XmlIgnore]
        public MobileMeetingSession Sponsors
        {
            get { return _sponsors; }
            set { _sponsors = value; }
        }

       
    }
}
