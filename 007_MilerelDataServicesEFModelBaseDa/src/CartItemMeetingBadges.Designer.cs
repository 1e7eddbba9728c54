#pragma warning disable 1591

using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="CartItemMeetingBadges")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class CartItemMeetingBadges : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        private string _InternalKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="BadgeTypeCode">Initial value of the BadgeTypeCode property.</param>
        /// <param name="FullName">Initial value of the FullName property.</param>
        /// <param name="FirstName">Initial value of the FirstName property.</param>
        /// <param name="LastName">Initial value of the LastName property.</param>
        /// <param name="NickName">Initial value of the NickName property.</param>
        /// <param name="CompanyName">Initial value of the CompanyName property.</param>
        /// <param name="JobTitle">Initial value of the JobTitle property.</param>
        /// <param name="City">Initial value of the City property.</param>
        /// <param name="State">Initial value of the State property.</param>
        /// <param name="CountryCode">Initial value of the CountryCode property.</param>
        /// <param name="PostalCode">Initial value of the PostalCode property.</param>
        /// <param name="RateCodeDescription">Initial value of the RateCodeDescription property.</param>
        /// <param name="UniqueID">Initial value of the UniqueID property.</param>
        /// <param name="BadgeSequenceNumber">Initial value of the BadgeSequenceNumber property.</param>
        public static CartItemMeetingBadges CreateCartItemMeetingBadges(global::System.String InternalKey, global::System.String NavigationKey, global::System.String BadgeTypeCode, global::System.String FullName, global::System.String FirstName, global::System.String LastName, global::System.String NickName, global::System.String CompanyName, global::System.String JobTitle, global::System.String City, global::System.String State, global::System.String CountryCode, global::System.String PostalCode, global::System.String RateCodeDescription, global::System.Int64 UniqueID, global::System.Int64 BadgeSequenceNumber)
        {
            CartItemMeetingBadges cartItemMeetingBadges = new CartItemMeetingBadges();
            cartItemMeetingBadges.InternalKey = InternalKey;
            cartItemMeetingBadges.NavigationKey = NavigationKey;
            cartItemMeetingBadges.BadgeTypeCode = BadgeTypeCode;
            cartItemMeetingBadges.FullName = FullName;
            cartItemMeetingBadges.FirstName = FirstName;
            cartItemMeetingBadges.LastName = LastName;
            cartItemMeetingBadges.NickName = NickName;
            cartItemMeetingBadges.CompanyName = CompanyName;
            cartItemMeetingBadges.JobTitle = JobTitle;
            cartItemMeetingBadges.City = City;
            cartItemMeetingBadges.State = State;
            cartItemMeetingBadges.CountryCode = CountryCode;
            cartItemMeetingBadges.PostalCode = PostalCode;
            cartItemMeetingBadges.RateCodeDescription = RateCodeDescription;
            cartItemMeetingBadges.UniqueID = UniqueID;
            cartItemMeetingBadges.BadgeSequenceNumber = BadgeSequenceNumber;
            return cartItemMeetingBadges;
        }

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
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }

        private string _NavigationKey;

        /// <summary>
        /// No Metadata Documentation available.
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
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }

        private string _BadgeTypeCode;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String BadgeTypeCode
        {
            get
            {
                return _BadgeTypeCode;
            }
            set
            {
                if (_BadgeTypeCode != value)
                {
                    ReportPropertyChanging("BadgeTypeCode");
                    _BadgeTypeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BadgeTypeCode");
                }
            }
        }

        private string _FullName;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String FullName
        {
            get
            {
                return _FullName;
            }
            set
            {
                if (_FullName != value)
                {
                    ReportPropertyChanging("FullName");
                    _FullName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FullName");
                }
            }
        }

        private string _FirstName;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String FirstName
        {
            get
            {
                return _FirstName;
            }
            set
            {
                if (_FirstName != value)
                {
                    ReportPropertyChanging("FirstName");
                    _FirstName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FirstName");
                }
            }
        }

        private string _LastName;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String LastName
        {
            get
            {
                return _LastName;
            }
            set
            {
                if (_LastName != value)
                {
                    ReportPropertyChanging("LastName");
                    _LastName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LastName");
                }
            }
        }

        private string _NickName;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String NickName
        {
            get
            {
                return _NickName;
            }
            set
            {
                if (_NickName != value)
                {
                    ReportPropertyChanging("NickName");
                    _NickName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NickName");
                }
            }
        }

        private string _CompanyName;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CompanyName
        {
            get
            {
                return _CompanyName;
            }
            set
            {
                if (_CompanyName != value)
                {
                    ReportPropertyChanging("CompanyName");
                    _CompanyName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CompanyName");
                }
            }
        }

        private string _JobTitle;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String JobTitle
        {
            get
            {
                return _JobTitle;
            }
            set
            {
                if (_JobTitle != value)
                {
                    ReportPropertyChanging("JobTitle");
                    _JobTitle = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("JobTitle");
                }
            }
        }

        private string _City;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String City
        {
            get
            {
                return _City;
            }
            set
            {
                if (_City != value)
                {
                    ReportPropertyChanging("City");
                    _City = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("City");
                }
            }
        }

        private string _State;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String State
        {
            get
            {
                return _State;
            }
            set
            {
                if (_State != value)
                {
                    ReportPropertyChanging("State");
                    _State = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("State");
                }
            }
        }

        private string _CountryCode;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CountryCode
        {
            get
            {
                return _CountryCode;
            }
            set
            {
                if (_CountryCode != value)
                {
                    ReportPropertyChanging("CountryCode");
                    _CountryCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CountryCode");
                }
            }
        }

        private string _PostalCode;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String PostalCode
        {
            get
            {
                return _PostalCode;
            }
            set
            {
                if (_PostalCode != value)
                {
                    ReportPropertyChanging("PostalCode");
                    _PostalCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PostalCode");
                }
            }
        }

        private string _RateCodeDescription;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String RateCodeDescription
        {
            get
            {
                return _RateCodeDescription;
            }
            set
            {
                if (_RateCodeDescription != value)
                {
                    ReportPropertyChanging("RateCodeDescription");
                    _RateCodeDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateCodeDescription");
                }
            }
        }

        private global::System.Nullable<global::System.Int64> _UniqueID;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> UniqueID
        {
            get
            {
                return _UniqueID;
            }
            set
            {
                if (_UniqueID != value)
                {
                    ReportPropertyChanging("UniqueID");
                    _UniqueID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UniqueID");
                }
            }
        }

        private global::System.Nullable<global::System.Int64> _BadgeSequenceNumber;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> BadgeSequenceNumber
        {
            get
            {
                return _BadgeSequenceNumber;
            }
            set
            {
                if (_BadgeSequenceNumber != value)
                {
                    ReportPropertyChanging("BadgeSequenceNumber");
                    _BadgeSequenceNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BadgeSequenceNumber");
                }
            }
        }
        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "CartItemProductMeetingBadgesToCartItemMeetingBadges", "CartItemProduct")]
        public Milerel.DataServices.EF.Model.Base.DataModel.CartItemProduct MeetingBadges
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.CartItemProduct>("Milerel.DataServices.EF.Model.Base.DataModel.CartItemProductMeetingBadgesToCartItemMeetingBadges", "CartItemProduct").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.CartItemProduct>("Milerel.DataServices.EF.Model.Base.DataModel.CartItemProductMeetingBadgesToCartItemMeetingBadges", "CartItemProduct").Value = value;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<Milerel.DataServices.EF.Model.Base.DataModel.CartItemProduct> MeetingBadgesReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.CartItemProduct>("Milerel.DataServices.EF.Model.Base.DataModel.CartItemProductMeetingBadgesToCartItemMeetingBadges", "CartItemProduct");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.CartItemProduct>("Milerel.DataServices.EF.Model.Base.DataModel.CartItemProductMeetingBadgesToCartItemMeetingBadges", "CartItemProduct", value);
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "CartItemSubProductsSessionBadgesToCartItemMeetingBadges", "CartItemSubProducts")]
        public Milerel.DataServices.EF.Model.Base.DataModel.CartItemSubProducts SessionBadges
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.CartItemSubProducts>("Milerel.DataServices.EF.Model.Base.DataModel.CartItemSubProductsSessionBadgesToCartItemMeetingBadges", "CartItemSubProducts").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.CartItemSubProducts>("Milerel.DataServices.EF.Model.Base.DataModel.CartItemSubProductsSessionBadgesToCartItemMeetingBadges", "CartItemSubProducts").Value = value;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<Milerel.DataServices.EF.Model.Base.DataModel.CartItemSubProducts> SessionBadgesReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.CartItemSubProducts>("Milerel.DataServices.EF.Model.Base.DataModel.CartItemSubProductsSessionBadgesToCartItemMeetingBadges", "CartItemSubProducts");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.CartItemSubProducts>("Milerel.DataServices.EF.Model.Base.DataModel.CartItemSubProductsSessionBadgesToCartItemMeetingBadges", "CartItemSubProducts", value);
                }
            }
        }
        #endregion

    }

    #endregion

}
