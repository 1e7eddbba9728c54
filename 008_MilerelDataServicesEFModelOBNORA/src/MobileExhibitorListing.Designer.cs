using System;
using System.Data.Objects.DataClasses;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
	#region Entities
	
	/// <summary>
	/// No Metadata documentation available.
	/// </summary>
	[global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
	[global::System.Serializable()]
	[global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileExhibitorListing")]
	public partial class MobileExhibitorListing : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new MobileExhibitorListing object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="BoothNos">Initial value of the BoothNos property.</param>
        /// <param name="ExhibitionID">Initial value of the ExhibitionID property.</param>
        /// <param name="MasterCustomerID">Initial value of the MasterCustomerID property.</param>
        /// <param name="Name">Initial value of the Name property.</param>
        /// <param name="SubCustomerID">Initial value of the SubCustomerID property.</param>
        /// <param name="Status">Initial value of the Status property.</param>
        /// <param name="ImageURL">Initial value of the ImageURL property.</param>
        /// <param name="Email">Initial value of the Email property.</param>
        /// <param name="Phone">Initial value of the Phone property.</param>
        /// <param name="WebSiteURL">Initial value of the WebSiteURL property.</param>
        /// <param name="Fax">Initial value of the Fax property.</param>
        /// <param name="Location">Initial value of the Location property.</param>
        /// <param name="ExhibitorLogoImageURL">Initial value of the ExhibitorLogoImageURL property.</param>
        /// <param name="SearchText">Initial value of the SearchText property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static MobileExhibitorListing CreateMobileExhibitorListing(global::System.String InternalKey, global::System.String NavigationKey, global::System.String BoothNos, global::System.Int64 ExhibitionID, global::System.String MasterCustomerID, global::System.String Name, global::System.Int32 SubCustomerID, global::System.String Status, global::System.String ImageURL, global::System.String Email, global::System.String Phone, global::System.String WebSiteURL, global::System.String Fax, global::System.String Location, global::System.String ExhibitorLogoImageURL, global::System.String SearchText, global::System.Boolean operationResult)
        {
            MobileExhibitorListing mobileExhibitorListing = new MobileExhibitorListing();
            mobileExhibitorListing.InternalKey = InternalKey;
            mobileExhibitorListing.NavigationKey = NavigationKey;
            mobileExhibitorListing.BoothNos = BoothNos;
            mobileExhibitorListing.ExhibitionID = ExhibitionID;
            mobileExhibitorListing.MasterCustomerID = MasterCustomerID;
            mobileExhibitorListing.Name = Name;
            mobileExhibitorListing.SubCustomerID = SubCustomerID;
            mobileExhibitorListing.Status = Status;
            mobileExhibitorListing.ImageURL = ImageURL;
            mobileExhibitorListing.Email = Email;
            mobileExhibitorListing.Phone = Phone;
            mobileExhibitorListing.WebSiteURL = WebSiteURL;
            mobileExhibitorListing.Fax = Fax;
            mobileExhibitorListing.Location = Location;
            mobileExhibitorListing.ExhibitorLogoImageURL = ExhibitorLogoImageURL;
            mobileExhibitorListing.SearchText = SearchText;
            mobileExhibitorListing.operationResult = operationResult;
            return mobileExhibitorListing;
        }

        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
        /// No Metadata documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
        /// No Metadata documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String BoothNos
        {
            get
            {
                return _BoothNos;
            }
            set
            {
                if (_BoothNos != value)
                {
                    OnBoothNosChanging(value);
                    ReportPropertyChanging("BoothNos");
                    _BoothNos = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BoothNos");
                    OnBoothNosChanged();
                }
            }
        }
        private global::System.String _BoothNos;
        partial void OnBoothNosChanging(global::System.String value);
        partial void OnBoothNosChanged();
    
        /// <summary>
        /// No Metadata documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int64> ExhibitionID
        {
            get
            {
                return _ExhibitionID;
            }
            set
            {
                if (_ExhibitionID != value)
                {
                    OnExhibitionIDChanging(value);
                    ReportPropertyChanging("ExhibitionID");
                    _ExhibitionID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ExhibitionID");
                    OnExhibitionIDChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _ExhibitionID;
        partial void OnExhibitionIDChanging(Nullable<global::System.Int64> value);
        partial void OnExhibitionIDChanged();
    
        /// <summary>
        /// No Metadata documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String MasterCustomerID
        {
            get
            {
                return _MasterCustomerID;
            }
            set
            {
                if (_MasterCustomerID != value)
                {
                    OnMasterCustomerIDChanging(value);
                    ReportPropertyChanging("MasterCustomerID");
                    _MasterCustomerID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerID");
                    OnMasterCustomerIDChanged();
                }
            }
        }
        private global::System.String _MasterCustomerID;
        partial void OnMasterCustomerIDChanging(global::System.String value);
        partial void OnMasterCustomerIDChanged();
    
        /// <summary>
        /// No Metadata documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Name
        {
            get
            {
                return _Name;
            }
            set
            {
                if (_Name != value)
                {
                    OnNameChanging(value);
                    ReportPropertyChanging("Name");
                    _Name = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Name");
                    OnNameChanged();
                }
            }
        }
        private global::System.String _Name;
        partial void OnNameChanging(global::System.String value);
        partial void OnNameChanged();
    
        /// <summary>
        /// No Metadata documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int32> SubCustomerID
        {
            get
            {
                return _SubCustomerID;
            }
            set
            {
                if (_SubCustomerID != value)
                {
                    OnSubCustomerIDChanging(value);
                    ReportPropertyChanging("SubCustomerID");
                    _SubCustomerID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerID");
                    OnSubCustomerIDChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _SubCustomerID;
        partial void OnSubCustomerIDChanging(Nullable<global::System.Int32> value);
        partial void OnSubCustomerIDChanged();
    
        /// <summary>
        /// No Metadata documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Status
        {
            get
            {
                return _Status;
            }
            set
            {
                if (_Status != value)
                {
                    OnStatusChanging(value);
                    ReportPropertyChanging("Status");
                    _Status = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Status");
                    OnStatusChanged();
                }
            }
        }
        private global::System.String _Status;
        partial void OnStatusChanging(global::System.String value);
        partial void OnStatusChanged();
    
        /// <summary>
        /// No Metadata documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ImageURL
        {
            get
            {
                return _ImageURL;
            }
            set
            {
                if (_ImageURL != value)
                {
                    OnImageURLChanging(value);
                    ReportPropertyChanging("ImageURL");
                    _ImageURL = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ImageURL");
                    OnImageURLChanged();
                }
            }
        }
        private global::System.String _ImageURL;
        partial void OnImageURLChanging(global::System.String value);
        partial void OnImageURLChanged();
    
        /// <summary>
        /// No Metadata documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnEmailChanging(value);
                    ReportPropertyChanging("Email");
                    _Email = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Email");
                    OnEmailChanged();
                }
            }
        }
        private global::System.String _Email;
        partial void OnEmailChanging(global::System.String value);
        partial void OnEmailChanged();
    
        /// <summary>
        /// No Metadata documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Phone
        {
            get
            {
                return _Phone;
            }
            set
            {
                if (_Phone != value)
                {
                    OnPhoneChanging(value);
                    ReportPropertyChanging("Phone");
                    _Phone = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Phone");
                    OnPhoneChanged();
                }
            }
        }
        private global::System.String _Phone;
        partial void OnPhoneChanging(global::System.String value);
        partial void OnPhoneChanged();
    
        /// <summary>
        /// No Metadata documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String WebSiteURL
        {
            get
            {
                return _WebSiteURL;
            }
            set
            {
                if (_WebSiteURL != value)
                {
                    OnWebSiteURLChanging(value);
                    ReportPropertyChanging("WebSiteURL");
                    _WebSiteURL = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("WebSiteURL");
                    OnWebSiteURLChanged();
                }
            }
        }
        private global::System.String _WebSiteURL;
        partial void OnWebSiteURLChanging(global::System.String value);
        partial void OnWebSiteURLChanged();
    
        /// <summary>
        /// No Metadata documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnFaxChanging(value);
                    ReportPropertyChanging("Fax");
                    _Fax = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Fax");
                    OnFaxChanged();
                }
            }
        }
        private global::System.String _Fax;
        partial void OnFaxChanging(global::System.String value);
        partial void OnFaxChanged();
    
        /// <summary>
        /// No Metadata documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Location
        {
            get
            {
                return _Location;
            }
            set
            {
                if (_Location != value)
                {
                    OnLocationChanging(value);
                    ReportPropertyChanging("Location");
                    _Location = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Location");
                    OnLocationChanged();
                }
            }
        }
        private global::System.String _Location;
        partial void OnLocationChanging(global::System.String value);
        partial void OnLocationChanged();
    
        /// <summary>
        /// No Metadata documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ExhibitorLogoImageURL
        {
            get
            {
                return _ExhibitorLogoImageURL;
            }
            set
            {
                if (_ExhibitorLogoImageURL != value)
                {
                    OnExhibitorLogoImageURLChanging(value);
                    ReportPropertyChanging("ExhibitorLogoImageURL");
                    _ExhibitorLogoImageURL = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ExhibitorLogoImageURL");
                    OnExhibitorLogoImageURLChanged();
                }
            }
        }
        private global::System.String _ExhibitorLogoImageURL;
        partial void OnExhibitorLogoImageURLChanging(global::System.String value);
        partial void OnExhibitorLogoImageURLChanged();
    
        /// <summary>
        /// No Metadata documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String SearchText
        {
            get
            {
                return _SearchText;
            }
            set
            {
                if (_SearchText != value)
                {
                    OnSearchTextChanging(value);
                    ReportPropertyChanging("SearchText");
                    _SearchText = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SearchText");
                    OnSearchTextChanged();
                }
            }
        }
        private global::System.String _SearchText;
        partial void OnSearchTextChanging(global::System.String value);
        partial void OnSearchTextChanged();
    
        /// <summary>
        /// No Metadata documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
        private Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// No Metadata documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnore()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetExhibitorListingOutputExhibitorListToMobileExhibitorListing", "MobileGetExhibitorListingOutput")]
        public MobileGetExhibitorListingOutput ExhibitorList
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetExhibitorListingOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetExhibitorListingOutputExhibitorListToMobileExhibitorListing", "MobileGetExhibitorListingOutput").Value;
            }
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetExhibitorListingOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetExhibitorListingOutputExhibitorListToMobileExhibitorListing", "MobileGetExhibitorListingOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.BrowsableAttribute(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<MobileGetExhibitorListingOutput> ExhibitorListReference
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetExhibitorListingOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetExhibitorListingOutputExhibitorListToMobileExhibitorListing", "MobileGetExhibitorListingOutput");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileGetExhibitorListingOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetExhibitorListingOutputExhibitorListToMobileExhibitorListing", "MobileGetExhibitorListingOutput", value);
                }
            }
        }

        #endregion
    }

    #endregion

}
