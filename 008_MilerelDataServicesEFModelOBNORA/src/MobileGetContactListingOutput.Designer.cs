using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;
using System.Data.Services.Common;
using System.Data.Objects;
using System.Xml.Serialization;





namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
	/// <summary>
	/// No Metadata Documentation available.
	/// </summary>
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileGetContactListingOutput")]
    public partial class MobileGetContactListingOutput : BusinessEntity
    {
        private string _InternalKey;
        private string _NavigationKey;
        private Nullable<int> _StartIndex;
        private Nullable<int> _PageSize;
        private Nullable<int> _TotalResults;
        private Nullable<bool> _operationResult;
    
        /// <summary>
        /// Create a new MobileGetContactListingOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="StartIndex">Initial value of the StartIndex property.</param>
        /// <param name="PageSize">Initial value of the PageSize property.</param>
        /// <param name="TotalResults">Initial value of the TotalResults property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static MobileGetContactListingOutput CreateMobileGetContactListingOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int32 StartIndex, global::System.Int32 PageSize, global::System.Int32 TotalResults, global::System.Boolean operationResult)
        {
            MobileGetContactListingOutput mobileGetContactListingOutput = new MobileGetContactListingOutput();
            mobileGetContactListingOutput.InternalKey = InternalKey;
            mobileGetContactListingOutput.NavigationKey = NavigationKey;
            mobileGetContactListingOutput.StartIndex = StartIndex;
            mobileGetContactListingOutput.PageSize = PageSize;
            mobileGetContactListingOutput.TotalResults = TotalResults;
            mobileGetContactListingOutput.operationResult = operationResult;
            return mobileGetContactListingOutput;
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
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
                    OnMobileGetContactListingOutputChanging(value);
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnMobileGetContactListingOutputChanged();
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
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
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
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
                    OnStartIndexChanging(value);
                    ReportPropertyChanging("StartIndex");
                    _StartIndex = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("StartIndex");
                    OnStartIndexChanged();
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int32> PageSize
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
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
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
                    OnTotalResultsChanging(value);
                    ReportPropertyChanging("TotalResults");
                    _TotalResults = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalResults");
                    OnTotalResultsChanged();
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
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
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [XmlArray("ContactList")]
        [XmlArrayItem(ElementName = "MobileContactActivity", Type = typeof(MobileContactActivity))]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetContactListingOutputContactListToMobileContactActivity", "MobileContactActivity")]
        [SoapIgnore]
        public EntityCollection<MobileContactActivity> ContactList
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileContactActivity>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetContactListingOutputContactListToMobileContactActivity", "MobileContactActivity");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileContactActivity>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetContactListingOutputContactListToMobileContactActivity", "MobileContactActivity", value);
                }
            }
        }
        

        #region Validation
    
        #endregion
    
        #region Extensibility Method Definitions

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        partial void OnLoaded();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        partial void OnMobileGetContactListingOutputChanging(global::System.String value);

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        partial void OnMobileGetContactListingOutputChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        partial void OnNavigationKeyChanging(global::System.String value);

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        partial void OnNavigationKeyChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        partial void OnStartIndexChanging(Nullable<global::System.Int32> value);

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        partial void OnStartIndexChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        partial void OnPageSizeChanging(Nullable<global::System.Int32> value);

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        partial void OnPageSizeChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        partial void OnTotalResultsChanging(Nullable<global::System.Int32> value);

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        partial void OnTotalResultsChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        partial void OnoperationResultChanging(Nullable<global::System.Boolean> value);

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        partial void OnoperationResultChanged();

        #endregion
    
    }
}
