using System.Data.Objects.DataClasses;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="DonationsListingItem")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public partial class DonationsListingItem : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new DonationsListingItem object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="CashProductId">Initial value of the CashProductId property.</param>
        /// <param name="ProductCode">Initial value of the ProductCode property.</param>
        /// <param name="ProductClassCode">Initial value of the ProductClassCode property.</param>
        /// <param name="LargeImageFileName">Initial value of the LargeImageFileName property.</param>
        /// <param name="CauseName">Initial value of the CauseName property.</param>
        /// <param name="Description">Initial value of the Description property.</param>
        /// <param name="LongDescription">Initial value of the LongDescription property.</param>
        /// <param name="PledgeProductId">Initial value of the PledgeProductId property.</param>

        public static DonationsListingItem CreateDonationsListingItem(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 CashProductId, global::System.String ProductCode, global::System.String ProductClassCode, global::System.String LargeImageFileName, global::System.String CauseName, global::System.String Description, global::System.String LongDescription, global::System.Int64 PledgeProductId)
        {
            DonationsListingItem donationsListingItem = new DonationsListingItem();
            donationsListingItem.InternalKey = InternalKey;
            donationsListingItem.NavigationKey = NavigationKey;
            donationsListingItem.CashProductId = CashProductId;
            donationsListingItem.ProductCode = ProductCode;
            donationsListingItem.ProductClassCode = ProductClassCode;
            donationsListingItem.LargeImageFileName = LargeImageFileName;
            donationsListingItem.CauseName = CauseName;
            donationsListingItem.Description = Description;
            donationsListingItem.LongDescription = LongDescription;
            donationsListingItem.PledgeProductId = PledgeProductId;

            return donationsListingItem;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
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
        /// No Metadata Documentation available.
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
        /// No Metadata Documentation available.
        /// </summary>

        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]

        public global::System.Nullable<global::System.Int64> CashProductId
        {
            get
            {
                return _CashProductId;
            }
            set
            {
                if (_CashProductId != value)
                {
                    OnCashProductIdChanging(value);
                    ReportPropertyChanging("CashProductId");
                    _CashProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CashProductId");
                    OnCashProductIdChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _CashProductId;
        partial void OnCashProductIdChanging(global::System.Nullable<global::System.Int64> value);
        partial void OnCashProductIdChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>

        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ProductCode
        {
            get
            {
                return _ProductCode;
            }
            set
            {
                if (_ProductCode != value)
                {
                    OnProductCodeChanging(value);
                    ReportPropertyChanging("ProductCode");
                    _ProductCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductCode");
                    OnProductCodeChanged();
                }
            }
        }
        private global::System.String _ProductCode;
        partial void OnProductCodeChanging(global::System.String value);
        partial void OnProductCodeChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>

        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ProductClassCode
        {
            get
            {
                return _ProductClassCode;
            }
            set
            {
                if (_ProductClassCode != value)
                {
                    OnProductClassCodeChanging(value);
                    ReportPropertyChanging("ProductClassCode");
                    _ProductClassCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductClassCode");
                    OnProductClassCodeChanged();
                }
            }
        }
        private global::System.String _ProductClassCode;
        partial void OnProductClassCodeChanging(global::System.String value);
        partial void OnProductClassCodeChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>

        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String LargeImageFileName
        {
            get
            {
                return _LargeImageFileName;
            }
            set
            {
                if (_LargeImageFileName != value)
                {
                    OnLargeImageFileNameChanging(value);
                    ReportPropertyChanging("LargeImageFileName");
                    _LargeImageFileName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LargeImageFileName");
                    OnLargeImageFileNameChanged();
                }
            }
        }
        private global::System.String _LargeImageFileName;
        partial void OnLargeImageFileNameChanging(global::System.String value);
        partial void OnLargeImageFileNameChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>

        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String CauseName
        {
            get
            {
                return _CauseName;
            }
            set
            {
                if (_CauseName != value)
                {
                    OnCauseNameChanging(value);
                    ReportPropertyChanging("CauseName");
                    _CauseName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CauseName");
                    OnCauseNameChanged();
                }
            }
        }
        private global::System.String _CauseName;
        partial void OnCauseNameChanging(global::System.String value);
        partial void OnCauseNameChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>

        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Description
        {
            get
            {
                return _Description;
            }
            set
            {
                if (_Description != value)
                {
                    OnDescriptionChanging(value);
                    ReportPropertyChanging("Description");
                    _Description = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                    OnDescriptionChanged();
                }
            }
        }
        private global::System.String _Description;
        partial void OnDescriptionChanging(global::System.String value);
        partial void OnDescriptionChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>

        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String LongDescription
        {
            get
            {
                return _LongDescription;
            }
            set
            {
                if (_LongDescription != value)
                {
                    OnLongDescriptionChanging(value);
                    ReportPropertyChanging("LongDescription");
                    _LongDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LongDescription");
                    OnLongDescriptionChanged();
                }
            }
        }
        private global::System.String _LongDescription;
        partial void OnLongDescriptionChanging(global::System.String value);
        partial void OnLongDescriptionChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>

        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]

        public global::System.Nullable<global::System.Int64> PledgeProductId
        {
            get
            {
                return _PledgeProductId;
            }
            set
            {
                if (_PledgeProductId != value)
                {
                    OnPledgeProductIdChanging(value);
                    ReportPropertyChanging("PledgeProductId");
                    _PledgeProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PledgeProductId");
                    OnPledgeProductIdChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _PledgeProductId;
        partial void OnPledgeProductIdChanging(global::System.Nullable<global::System.Int64> value);
        partial void OnPledgeProductIdChanged();
    
        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetDonationsListingOutputListingItemsToDonationsListingItem", "GetDonationsListingOutput")]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public GetDonationsListingOutput ListingItems
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetDonationsListingOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetDonationsListingOutputListingItemsToDonationsListingItem", "GetDonationsListingOutput").Value;
            }
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetDonationsListingOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetDonationsListingOutputListingItemsToDonationsListingItem", "GetDonationsListingOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.ComponentModel.BrowsableAttribute(false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<GetDonationsListingOutput> ListingItemsReference
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetDonationsListingOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetDonationsListingOutputListingItemsToDonationsListingItem", "GetDonationsListingOutput");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetDonationsListingOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetDonationsListingOutputListingItemsToDonationsListingItem", "GetDonationsListingOutput", value);
                }
            }
        }

        #endregion

    }
    
    #endregion
    
}
