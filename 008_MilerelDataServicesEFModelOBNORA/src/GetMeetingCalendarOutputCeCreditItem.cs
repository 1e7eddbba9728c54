/*
 * Holds one credit entry and links it, each through its own association, to three possible
 * parents: a GetMeetingCalendarOutputItem, a GetMeetingDetailOutput and a
 * ProductListingDetailOutput. The entry has a key, a navigation key, a credit type and code, a
 * decimal credit count, a boolean flag and its text. Each scalar setter compares with its field
 * and, only on a difference, raises the changing notification, checks through
 * StructuralObject.SetValidValue, stores and raises the changed notification. Every parent is
 * exposed both as an object and as its EntityReference from the RelationshipManager. The parent
 * links are left out of XML serialization but included in DataContract serialization, where
 * IsReference on the class writes repeated objects as references.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using System.ComponentModel;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetMeetingCalendarOutputCeCreditItem")]
    public class GetMeetingCalendarOutputCeCreditItem : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetMeetingCalendarOutputCeCreditItem object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="creditType">Initial value of the CreditType property.</param>
        /// <param name="numberOfCredits">Initial value of the NumberOfCredits property.</param>
        /// <param name="creditTypeCode">Initial value of the CreditTypeCode property.</param>
        /// <param name="isHRCICreditType">Initial value of the IsHRCICreditType property.</param>
        /// <param name="hRCICreditTypeText">Initial value of the HRCICreditTypeText property.</param>
        public static GetMeetingCalendarOutputCeCreditItem CreateGetMeetingCalendarOutputCeCreditItem(global::System.String internalKey, global::System.String navigationKey, global::System.String creditType, global::System.Decimal numberOfCredits, global::System.String creditTypeCode, global::System.Boolean isHRCICreditType, global::System.String hRCICreditTypeText)
        {
            // Assigns through the setters so each value is compared and reported as usual.
            // numberOfCredits and isHRCICreditType are non-nullable parameters, so an object built
            // here always has both set. For example, 1.5m and false replace the initial nulls and
            // fire notifications, while a null string argument leaves its field null without any
            // notification.
            GetMeetingCalendarOutputCeCreditItem getMeetingCalendarOutputCeCreditItem = new GetMeetingCalendarOutputCeCreditItem();
            getMeetingCalendarOutputCeCreditItem.InternalKey = internalKey;
            getMeetingCalendarOutputCeCreditItem.NavigationKey = navigationKey;
            getMeetingCalendarOutputCeCreditItem.CreditType = creditType;
            getMeetingCalendarOutputCeCreditItem.NumberOfCredits = numberOfCredits;
            getMeetingCalendarOutputCeCreditItem.CreditTypeCode = creditTypeCode;
            getMeetingCalendarOutputCeCreditItem.IsHRCICreditType = isHRCICreditType;
            getMeetingCalendarOutputCeCreditItem.HRCICreditTypeText = hRCICreditTypeText;
            return getMeetingCalendarOutputCeCreditItem;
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
                // String inequality compares text, so an equal key raises nothing. A null over a
                // null key also skips the check below.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // The false argument makes SetValidValue throw on null, and the field keeps
                    // its previous key.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;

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
                // A null replacing text is a change and is reported.
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // The true argument lets null through, matching the nullable declaration.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CreditType
        {
            get
            {
                return _CreditType;
            }
            set
            {
                // Equal credit-type text skips the notifications and the store.
                if (_CreditType != value)
                {
                    ReportPropertyChanging("CreditType");
                    // Nullable, so clearing the credit type stores null.
                    _CreditType = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CreditType");
                }
            }
        }
        private global::System.String _CreditType;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> NumberOfCredits
        {
            get
            {
                return _NumberOfCredits;
            }
            set
            {
                // Nullable<decimal> compares numeric values, so 1.50m over 1.5m is not a change
                // and raises nothing. Null over a number is a change.
                if (_NumberOfCredits != value)
                {
                    ReportPropertyChanging("NumberOfCredits");
                    // The nullable overload of SetValidValue stores the value, including null.
                    _NumberOfCredits = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NumberOfCredits");
                }
            }
        }
        private Nullable<global::System.Decimal> _NumberOfCredits;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CreditTypeCode
        {
            get
            {
                return _CreditTypeCode;
            }
            set
            {
                // Compared separately from CreditType, so the two strings can change
                // independently.
                if (_CreditTypeCode != value)
                {
                    ReportPropertyChanging("CreditTypeCode");
                    // Nullable, so null is stored as is.
                    _CreditTypeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CreditTypeCode");
                }
            }
        }
        private global::System.String _CreditTypeCode;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> IsHRCICreditType
        {
            get
            {
                return _IsHRCICreditType;
            }
            set
            {
                // Lifted comparison: null over null or the same boolean raises nothing, and null
                // over false counts as a change.
                if (_IsHRCICreditType != value)
                {
                    ReportPropertyChanging("IsHRCICreditType");
                    // Null, true and false are all stored.
                    _IsHRCICreditType = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsHRCICreditType");
                }
            }
        }
        private Nullable<global::System.Boolean> _IsHRCICreditType;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String HRCICreditTypeText
        {
            get
            {
                return _HRCICreditTypeText;
            }
            set
            {
                // Equal text skips the notifications.
                if (_HRCICreditTypeText != value)
                {
                    ReportPropertyChanging("HRCICreditTypeText");
                    // Nullable; the text is stored whatever the boolean flag holds, since the
                    // setters do not check the two against each other.
                    _HRCICreditTypeText = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("HRCICreditTypeText");
                }
            }
        }
        private global::System.String _HRCICreditTypeText;

        #endregion
        #region Navigation Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore()]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingCalendarOutputItemMeetingCeCreditItemsToGetMeetingCalendarOutputCeCreditItem", "GetMeetingCalendarOutputItem")]
        public GetMeetingCalendarOutputItem MeetingCeCreditItems
        {
            get
            {
                // Reads the parent on the calendar-output-item association; it is null when this
                // entry is not linked there.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingCalendarOutputItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarOutputItemMeetingCeCreditItemsToGetMeetingCalendarOutputCeCreditItem", "GetMeetingCalendarOutputItem").Value;
            }
            // Sets or clears only this link; the GetMeetingDetailOutput and
            // ProductListingDetailOutput links are left alone.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingCalendarOutputItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarOutputItemMeetingCeCreditItemsToGetMeetingCalendarOutputCeCreditItem", "GetMeetingCalendarOutputItem").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<GetMeetingCalendarOutputItem> MeetingCeCreditItemsReference
        {
            get
            {
                // The EntityReference behind MeetingCeCreditItems, usable to load the link or read
                // its key without the parent object.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingCalendarOutputItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarOutputItemMeetingCeCreditItemsToGetMeetingCalendarOutputCeCreditItem", "GetMeetingCalendarOutputItem");
            }
            set
            {
                // A null assignment is ignored and the current reference stays. A non-null one is
                // bound under this association through InitializeRelatedReference.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMeetingCalendarOutputItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarOutputItemMeetingCeCreditItemsToGetMeetingCalendarOutputCeCreditItem", "GetMeetingCalendarOutputItem", value);
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore()]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingDetailOutputCreditsToGetMeetingCalendarOutputCeCreditItem", "GetMeetingDetailOutput")]
        public GetMeetingDetailOutput Credits
        {
            get
            {
                // Parent on the meeting-detail association, stored apart from the other two links.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutputCreditsToGetMeetingCalendarOutputCeCreditItem", "GetMeetingDetailOutput").Value;
            }
            // Assigning null removes only this link.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutputCreditsToGetMeetingCalendarOutputCeCreditItem", "GetMeetingDetailOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<GetMeetingDetailOutput> CreditsReference
        {
            get
            {
                // The EntityReference behind Credits.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutputCreditsToGetMeetingCalendarOutputCeCreditItem", "GetMeetingDetailOutput");
            }
            set
            {
                // Null is ignored; a non-null reference is bound to this object.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutputCreditsToGetMeetingCalendarOutputCeCreditItem", "GetMeetingDetailOutput", value);
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore()]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ProductListingDetailOutputCECreditsToGetMeetingCalendarOutputCeCreditItem", "ProductListingDetailOutput")]
        public ProductListingDetailOutput CECredits
        {
            get
            {
                // Parent on the product-listing association, null when not linked.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputCECreditsToGetMeetingCalendarOutputCeCreditItem", "ProductListingDetailOutput").Value;
            }
            // Sets or clears only the product-listing link, so one entry can be linked to all
            // three parents at once.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputCECreditsToGetMeetingCalendarOutputCeCreditItem", "ProductListingDetailOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<ProductListingDetailOutput> CECreditsReference
        {
            get
            {
                // The EntityReference behind CECredits.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputCECreditsToGetMeetingCalendarOutputCeCreditItem", "ProductListingDetailOutput");
            }
            set
            {
                // Null is ignored; a non-null reference is bound under the product-listing
                // association.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputCECreditsToGetMeetingCalendarOutputCeCreditItem", "ProductListingDetailOutput", value);
                }
            }
        }

        #endregion

    }
}
