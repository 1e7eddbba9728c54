using System;
using System.Data.EntityClient;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileSearchMeetingRegistrantsInput")]
    [DataContract(IsReference=true)]
    public partial class MobileSearchMeetingRegistrantsInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new MobileSearchMeetingRegistrantsInput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="isStaffMember">Initial value of the IsStaffMember property.</param>
        /// <param name="itemsPerPage">Initial value of the ItemsPerPage property.</param>
        /// <param name="masterCustomerID">Initial value of the MasterCustomerID property.</param>
        /// <param name="subCustomerID">Initial value of the SubCustomerID property.</param>
        /// <param name="productID">Initial value of the ProductID property.</param>
        /// <param name="startIndex">Initial value of the StartIndex property.</param>
        /// <param name="searchTerm">Initial value of the SearchTerm property.</param>
        public static MobileSearchMeetingRegistrantsInput CreateMobileSearchMeetingRegistrantsInput(global::System.String internalKey, global::System.String navigationKey, global::System.Boolean isStaffMember, global::System.Int32 itemsPerPage, global::System.String masterCustomerID, global::System.Int32 subCustomerID, global::System.Int64 productID, global::System.Int32 startIndex, global::System.String searchTerm)
        {
            MobileSearchMeetingRegistrantsInput mobileSearchMeetingRegistrantsInput = new MobileSearchMeetingRegistrantsInput();
            mobileSearchMeetingRegistrantsInput.InternalKey = internalKey;
            mobileSearchMeetingRegistrantsInput.NavigationKey = navigationKey;
            mobileSearchMeetingRegistrantsInput.IsStaffMember = isStaffMember;
            mobileSearchMeetingRegistrantsInput.ItemsPerPage = itemsPerPage;
            mobileSearchMeetingRegistrantsInput.MasterCustomerID = masterCustomerID;
            mobileSearchMeetingRegistrantsInput.SubCustomerID = subCustomerID;
            mobileSearchMeetingRegistrantsInput.ProductID = productID;
            mobileSearchMeetingRegistrantsInput.StartIndex = startIndex;
            mobileSearchMeetingRegistrantsInput.SearchTerm = searchTerm;
            return mobileSearchMeetingRegistrantsInput;
        }

        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// Unique Internal Key.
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
        public global::System.Boolean? IsStaffMember
        {
            get
            {
                return _IsStaffMember;
            }
            set
            {
                if (_IsStaffMember != value)
                {
                    OnIsStaffMemberChanging(value);
                    ReportPropertyChanging("IsStaffMember");
                    _IsStaffMember = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsStaffMember");
                    OnIsStaffMemberChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _IsStaffMember;
        partial void OnIsStaffMemberChanging(Nullable<global::System.Boolean> value);
        partial void OnIsStaffMemberChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Int32? ItemsPerPage
        {
            get
            {
                return _ItemsPerPage;
            }
            set
            {
                if (_ItemsPerPage != value)
                {
                    OnItemsPerPageChanging(value);
                    ReportPropertyChanging("ItemsPerPage");
                    _ItemsPerPage = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ItemsPerPage");
                    OnItemsPerPageChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _ItemsPerPage;
        partial void OnItemsPerPageChanging(Nullable<global::System.Int32> value);
        partial void OnItemsPerPageChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Int32? SubCustomerID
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
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Int64? ProductID
        {
            get
            {
                return _ProductID;
            }
            set
            {
                if (_ProductID != value)
                {
                    OnProductIDChanging(value);
                    ReportPropertyChanging("ProductID");
                    _ProductID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductID");
                    OnProductIDChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _ProductID;
        partial void OnProductIDChanging(Nullable<global::System.Int64> value);
        partial void OnProductIDChanged();
        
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
        public global::System.String SearchTerm
        {
            get
            {
                return _SearchTerm;
            }
            set
            {
                if (_SearchTerm != value)
                {
                    OnSearchTermChanging(value);
                    ReportPropertyChanging("SearchTerm");
                    _SearchTerm = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SearchTerm");
                    OnSearchTermChanged();
                }
            }
        }
        private global::System.String _SearchTerm;
        partial void OnSearchTermChanging(global::System.String value);
        partial void OnSearchTermChanged();

        #endregion

    }
    
    #endregion

    
}
