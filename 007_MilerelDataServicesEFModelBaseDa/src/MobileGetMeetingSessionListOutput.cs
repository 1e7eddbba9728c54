/*
 * Holds the result of a lookup as an Entity Framework entity object that XmlSerializer and the
 * data-contract serializer can both write: a key pair, result flags, two access timestamps, three
 * counters and two related collections. The scalar values sit in private fields behind properties.
 * Each setter compares the new value with the stored one, checks it through
 * StructuralObject.SetValidValue, and wraps the write in ReportPropertyChanging and
 * ReportPropertyChanged, so a tracking context and PropertyChanged listeners see only real
 * changes. The two collections have no fields; every read or replacement goes through the
 * relationship manager, keyed by a relationship name and a target role. The factory fills all
 * scalars in one call through the same setters.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileGetMeetingSessionListOutput")]
    [Serializable()]
    [DataContract(IsReference=true)]
    public class MobileGetMeetingSessionListOutput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileGetMeetingSessionListOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="NoDataFound">Initial value of the NoDataFound property.</param>
        /// <param name="AccessDateTime">Initial value of the AccessDateTime property.</param>
        /// <param name="strAccessDateTime">Initial value of the strAccessDateTime property.</param>
        /// <param name="StartIndex">Initial value of the StartIndex property.</param>
        /// <param name="PageSize">Initial value of the PageSize property.</param>
        /// <param name="TotalResults">Initial value of the TotalResults property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static MobileGetMeetingSessionListOutput CreateMobileGetMeetingSessionListOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean NoDataFound, global::System.DateTime AccessDateTime, global::System.String strAccessDateTime, global::System.Int32 StartIndex, global::System.Int32 PageSize, global::System.Int32 TotalResults, global::System.Boolean operationResult)
        {
            // The factory assigns through the public setters, so each value passes the same
            // comparison, validation and notifications as any later write. The new object is not
            // attached to a context yet, so the notifications only raise events.
            MobileGetMeetingSessionListOutput mobileGetMeetingSessionListOutput = new MobileGetMeetingSessionListOutput();
            // If InternalKey is null, the setter compares it with the field's starting null and
            // finds them equal. It then returns without reaching the non-null check, so the key
            // stays null. Any non-null string is stored.
            mobileGetMeetingSessionListOutput.InternalKey = InternalKey;
            mobileGetMeetingSessionListOutput.NavigationKey = NavigationKey;
            // The Boolean, DateTime and Int32 arguments convert implicitly to the nullable
            // property types. An object built here therefore starts with values in NoDataFound,
            // AccessDateTime, StartIndex, PageSize, TotalResults and operationResult; only later
            // assignments can set them to null.
            mobileGetMeetingSessionListOutput.NoDataFound = NoDataFound;
            mobileGetMeetingSessionListOutput.AccessDateTime = AccessDateTime;
            // AccessDateTime and strAccessDateTime come from separate arguments, and nothing here
            // derives one from the other or checks that they agree.
            mobileGetMeetingSessionListOutput.strAccessDateTime = strAccessDateTime;
            // No range check applies: zero or negative StartIndex and PageSize are stored as
            // given. TotalResults is not compared with them or with the number of items in
            // SessionList.
            mobileGetMeetingSessionListOutput.StartIndex = StartIndex;
            mobileGetMeetingSessionListOutput.PageSize = PageSize;
            mobileGetMeetingSessionListOutput.TotalResults = TotalResults;
            mobileGetMeetingSessionListOutput.operationResult = operationResult;
            return mobileGetMeetingSessionListOutput;
        }

        #endregion

        #region Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            // String != compares contents, so assigning an equal string skips both notifications
            // and leaves the field as it is.
            set
            {
                if (_InternalKey != value)
                {
                    // ReportPropertyChanging has to run before the field changes, because the
                    // change tracker reads the old value at this point to keep it as the original.
                    // For this key member, the tracker rejects the change once the object is
                    // tracked in a state other than Added.
                    ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue throw a ConstraintException on null, in
                    // line with IsNullable=false on the property.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    ReportPropertyChanging("NavigationKey");
                    // Passing true lets null through, in line with IsNullable=true on the
                    // property.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Boolean> NoDataFound
        {
            get
            {
                return _NoDataFound;
            }
            set
            {
                // For Nullable<bool>, the != is lifted: null against null counts as equal and
                // skips notification, while null against true or false counts as a change. For
                // example, with the field null, assigning false fires both notifications and
                // stores false.
                if (_NoDataFound != value)
                {
                    ReportPropertyChanging("NoDataFound");
                    // The value-type overload of SetValidValue has no null flag and returns the
                    // value as given.
                    _NoDataFound = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NoDataFound");
                }
            }
        }
        private Nullable<global::System.Boolean> _NoDataFound;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.DateTime> AccessDateTime
        {
            get
            {
                return _AccessDateTime;
            }
            set
            {
                // DateTime equality compares ticks only, so a new value that differs from the
                // stored one only in Kind counts as unchanged and is not written.
                if (_AccessDateTime != value)
                {
                    ReportPropertyChanging("AccessDateTime");
                    _AccessDateTime = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AccessDateTime");
                }
            }
        }
        private Nullable<global::System.DateTime> _AccessDateTime;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String strAccessDateTime
        {
            get
            {
                return _strAccessDateTime;
            }
            set
            {
                // Plain string comparison: an empty string and null count as different, so
                // switching between them fires both notifications.
                if (_strAccessDateTime != value)
                {
                    ReportPropertyChanging("strAccessDateTime");
                    _strAccessDateTime = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("strAccessDateTime");
                }
            }
        }
        private global::System.String _strAccessDateTime;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int32> StartIndex
        {
            get
            {
                return _StartIndex;
            }
            set
            {
                if (_StartIndex != value)
                {
                    ReportPropertyChanging("StartIndex");
                    _StartIndex = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("StartIndex");
                }
            }
        }
        private Nullable<global::System.Int32> _StartIndex;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int32> PageSize
        {
            get
            {
                return _PageSize;
            }
            set
            {
                // Same lifted comparison as the other counters. For example, changing PageSize
                // from 20 to 20 does nothing, while changing 20 to null fires both notifications
                // and stores null.
                if (_PageSize != value)
                {
                    ReportPropertyChanging("PageSize");
                    _PageSize = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PageSize");
                }
            }
        }
        private Nullable<global::System.Int32> _PageSize;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int32> TotalResults
        {
            get
            {
                return _TotalResults;
            }
            set
            {
                if (_TotalResults != value)
                {
                    ReportPropertyChanging("TotalResults");
                    _TotalResults = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalResults");
                }
            }
        }
        private Nullable<global::System.Int32> _TotalResults;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        private Nullable<global::System.Boolean> _operationResult;

        #endregion
    
    
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("SessionList")]
        [XmlArrayItem(ElementName="MobileMeetingSession", Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.MobileMeetingSession))]
        [SoapIgnore()]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetMeetingSessionListOutputSessionListToMobileMeetingSession", "MobileMeetingSession")]
        public EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileMeetingSession> SessionList
        {
            // XmlSerializer writes this collection as a SessionList element with one
            // MobileMeetingSession child per item. SOAP encoding skips it, and the data-contract
            // serializer includes it.
            get
            {
                // The collection has no backing field. Each read asks the relationship manager for
                // the collection registered under this relationship name and the
                // MobileMeetingSession role. The manager creates it on first request and returns
                // the same collection on later reads of this object.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileMeetingSession>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetMeetingSessionListOutputSessionListToMobileMeetingSession", "MobileMeetingSession");
            }
            set
            {
                // A null assignment is ignored and the current collection stays. A non-null one
                // goes to InitializeRelatedCollection under the same relationship name and role
                // the getter uses, so the strings in the two calls must stay identical or the
                // getter will not find it.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileMeetingSession>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetMeetingSessionListOutputSessionListToMobileMeetingSession", "MobileMeetingSession", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("SessionDates")]
        [XmlArrayItem(ElementName="SessionDateList", Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.SessionDateList))]
        [SoapIgnore()]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetMeetingSessionListOutputSessionDatesToSessionDateList", "SessionDateList")]
        public EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.SessionDateList> SessionDates
        {
            // Works like SessionList but under its own relationship name and the SessionDateList
            // role, so the date items and session items live in separate collections.
            // XmlSerializer writes a SessionDates element with SessionDateList children.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.SessionDateList>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetMeetingSessionListOutputSessionDatesToSessionDateList", "SessionDateList");
            }
            set
            {
                // Same rule as the SessionList setter: null is dropped, and a non-null collection
                // is registered under the relationship name and role the getter reads.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.SessionDateList>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetMeetingSessionListOutputSessionDatesToSessionDateList", "SessionDateList", value);
                }
            }
        }
        #endregion
    }
}
