/*
 * Holds an Entity Framework entity with only a required string key and an optional navigation
 * string, and no relationships. The static factory assigns both values through the setters, and
 * each setter reports a change only when the incoming string differs from the stored one.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using Milerel.DataServices.Common.Interfaces;
    
    /// <summary>
    /// The EdmEntityType namespace and name bind this class to its entity type in the model
    /// metadata, so renaming either one without the model breaks the mapping.
    /// </summary>
    [DataContract(IsReference=true)]
    [Serializable()]
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetMeetingSessionTracksInput")]
    public class GetMeetingSessionTracksInput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetMeetingSessionTracksInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        public static GetMeetingSessionTracksInput CreateGetMeetingSessionTracksInput(global::System.String InternalKey, global::System.String NavigationKey)
        {
            // For example, CreateGetMeetingSessionTracksInput("k1", null) notifies only for
            // InternalKey. NavigationKey starts null, so the null argument compares equal and its
            // setter skips the notifications.
            GetMeetingSessionTracksInput getMeetingSessionTracksInput = new GetMeetingSessionTracksInput();
            getMeetingSessionTracksInput.InternalKey = InternalKey;
            getMeetingSessionTracksInput.NavigationKey = NavigationKey;
            return getMeetingSessionTracksInput;
        }

        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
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
                    this.ReportPropertyChanging("InternalKey");
                    // With nullability set to false, a null key makes SetValidValue throw after
                    // ReportPropertyChanging has run, so the key is never stored as null.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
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
                    this.ReportPropertyChanging("NavigationKey");
                    // The true flag lets null through, so NavigationKey can be cleared after being
                    // set.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;

        #endregion
    }
}
