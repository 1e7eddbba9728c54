/*
 * Carries one track's keys, name text and two linked objects between service layers as an entity.
 * Each property only reads and writes its backing field, so nothing is checked, defaulted or
 * derived.
 */
using Milerel.DataServices.Common.Interfaces;
using System.Runtime.Serialization;
using System.Xml.Serialization;


// First version of MobileTracks1: the same members, its lists holding the first versions.
namespace Milerel.DataServices.Business.Base.DTOs
{
    /// <summary>
    /// IsReference makes the data contract serializer write each object once and refer back to it
    /// after that, so a graph that reaches this instance twice or loops back still serializes.
    /// </summary>
    [DataContract(IsReference = true)]
    [System.Serializable]
    public class MobileTracks : BusinessEntity
    {
        #region "Private Variables"

        private string _internalKey;
        private string _navigationKey;
        private string _tracks;
        private string _descr;
        private MobileIEvents _conferenceTrackList = null;
        private MobileMeetingSession _track = null;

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
        public string Tracks
        {
            get { return _tracks; }
            set { _tracks = value; }
        }

        [DataMember]
        public string Descr
        {
            get { return _descr; }
            set { _descr = value; }
        }

        /// <summary>
        /// Hidden from XmlSerializer, like Track, so XML output holds only the four strings, while
        /// the data contract still carries both objects.
        /// </summary>
        [DataMember]
        [XmlIgnore]
        public MobileIEvents ConferenceTrackList
        {
            get { return _conferenceTrackList; }
            set { _conferenceTrackList = value; }
        }


        [DataMember]
        [XmlIgnore]
        public MobileMeetingSession Track
        {
            get { return _track; }
            set { _track = value; }
        }

    }

    

}
