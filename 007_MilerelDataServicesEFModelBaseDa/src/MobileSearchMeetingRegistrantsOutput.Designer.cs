using System;
using System.Data.EntityClient;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileSearchMeetingRegistrantsOutput")]
    [DataContract(IsReference=true)]
    public partial class MobileSearchMeetingRegistrantsOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new MobileSearchMeetingRegistrantsOutput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="pageSize">Initial value of the PageSize property.</param>
        /// <param name="totalResults">Initial value of the TotalResults property.</param>
        /// <param name="startIndex">Initial value of the StartIndex property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static MobileSearchMeetingRegistrantsOutput CreateMobileSearchMeetingRegistrantsOutput(global::System.String internalKey, global::System.String navigationKey, global::System.Int32 pageSize, global::System.Int32 totalResults, global::System.Int32 startIndex, global::System.Boolean operationResult)
        {
            MobileSearchMeetingRegistrantsOutput mobileSearchMeetingRegistrantsOutput = new MobileSearchMeetingRegistrantsOutput();
            mobileSearchMeetingRegistrantsOutput.InternalKey = internalKey;
            mobileSearchMeetingRegistrantsOutput.NavigationKey = navigationKey;
            mobileSearchMeetingRegistrantsOutput.PageSize = pageSize;
            mobileSearchMeetingRegistrantsOutput.TotalResults = totalResults;
            mobileSearchMeetingRegistrantsOutput.StartIndex = startIndex;
            mobileSearchMeetingRegistrantsOutput.operationResult = operationResult;
            return mobileSearchMeetingRegistrantsOutput;
        }

        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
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
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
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
        /// Identifies how the system navigates to an appropriate processing service in the middle tier.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Int32? PageSize
        {
            get
            {
                return _PageSize;
            }
            set
            {
                if (_PageSize != value)
                {
                    OnPageSizeChanging(value);
                    ReportPropertyChanging("PageSize");
                    _PageSize = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PageSize");
                    OnPageSizeChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _PageSize;
        partial void OnPageSizeChanging(Nullable<global::System.Int32> value);
        partial void OnPageSizeChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Int32? TotalResults
        {
            get
            {
                return _TotalResults;
            }
            set
            {
                if (_TotalResults != value)
                {
                    OnTotalResultsChanging(value);
                    ReportPropertyChanging("TotalResults");
                    _TotalResults = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalResults");
                    OnTotalResultsChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _TotalResults;
        partial void OnTotalResultsChanging(Nullable<global::System.Int32> value);
        partial void OnTotalResultsChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Int32? StartIndex
        {
            get
            {
                return _StartIndex;
            }
            set
            {
                if (_StartIndex != value)
                {
                    OnStartIndexChanging(value);
                    ReportPropertyChanging("StartIndex");
                    _StartIndex = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("StartIndex");
                    OnStartIndexChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _StartIndex;
        partial void OnStartIndexChanging(Nullable<global::System.Int32> value);
        partial void OnStartIndexChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Boolean? operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                if (_operationResult != value)
                {
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

        #endregion

    
        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArrayItemAttribute(ElementName="MobileDirectoryResults", Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.MobileDirectoryResults))]
        [XmlArray("MeetingRegistrantsList")]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileSearchMeetingRegistrantsOutputMeetingRegistrantsListToMobileDirectoryResults", "MobileDirectoryResults")]
        public EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileDirectoryResults> MeetingRegistrantsList
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileDirectoryResults>("Milerel.DataServices.EF.Model.Base.DataModel.MobileSearchMeetingRegistrantsOutputMeetingRegistrantsListToMobileDirectoryResults", "MobileDirectoryResults");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileDirectoryResults>("Milerel.DataServices.EF.Model.Base.DataModel.MobileSearchMeetingRegistrantsOutputMeetingRegistrantsListToMobileDirectoryResults", "MobileDirectoryResults", value);
                }
            }
        }
       #endregion

    }
    
    #endregion

    
}
