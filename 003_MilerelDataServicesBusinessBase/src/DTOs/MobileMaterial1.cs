/*
 * Describes one piece of event material: an id, a title, a description and a URL, optionally tied
 * to a session by id and name. It holds two back-references that XML serialization skips. One
 * points to the MobileIEvents1 whose MaterialList contains it, and the other points to a
 * MobileMeetingSession1.
 */
using Milerel.DataServices.Common.Interfaces;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using System;

namespace Milerel.DataServices.Business.Base.DTOs
{
    [Serializable]
    [DataContract(IsReference = true)]
    #region "Class"
    public class MobileMaterial1 : BusinessEntity
     #endregion "Class"
    {
        #region "Constructor"
        public MobileMaterial1()
        {
        }
        #endregion "Constructor"

        #region "Data Members and Members Properties"

        private string mInternalKey;
        [DataMember]
        public string InternalKey
        {
            get { return mInternalKey; }
            set { mInternalKey = value; }
        }

        private string mNavigationKey;
        [DataMember]
        public string NavigationKey
        {
            get { return mNavigationKey; }
            set { mNavigationKey = value; }
        }
        
        private int? mId;
        [DataMember]
        public int? Id
        {
            get { return mId; }
            set { mId = value; }
        }

        private string mTitle;
        [DataMember]
        public string Title
        {
            get { return mTitle; }
            set { mTitle = value; }
        }

        private string mDescription;
        [DataMember]
        public string Description
        {
            get { return mDescription; }
            set { mDescription = value; }
        }

        private string mURL;
        [DataMember]
        public string URL
        {
            get { return mURL; }
            set { mURL = value; }
        }
        
        /// <summary>
        /// SessionId and SessionName are plain values copied onto the material, and nothing here
        /// ties them to the Materials session reference below.
        /// </summary>
        private int? mSessionId;
        [DataMember]
        public int? SessionId
        {
            get { return mSessionId; }
            set { mSessionId = value; }
        }

        private string mSessionName;
        [DataMember]
        public string SessionName
        {
            get { return mSessionName; }
            set { mSessionName = value; }
        }

        /// <summary>
        /// Despite its name, this property holds a single parent event, not a list. XmlIgnore
        /// avoids the event-material-event cycle that XmlSerializer cannot write, so the value
        /// comes back null from XML. DataContractSerializer keeps it through IsReference ids.
        /// </summary>
        private MobileIEvents1 mMaterialList;
        [DataMember]
        [XmlIgnore]
        public MobileIEvents1 MaterialList
        {
            get { return mMaterialList; }
            set { mMaterialList = value; }
        }

        private MobileMeetingSession1 mMaterials;
        [DataMember]
        [XmlIgnore]
        public MobileMeetingSession1 Materials
        {
            get { return mMaterials; }
            set { mMaterials = value; }
        }

        #endregion "Data Members and Members Properties"
    }
}
