/*
 * Describes one credit entry, made of a type name, a type code and a nullable decimal number of
 * credits. It can be related to three different owners, a GetMeetingCalendarOutputItem, a
 * GetMeetingDetailOutput and a ProductListingDetailOutput, each through its own relationship.
 * Scalar setters skip equal values and otherwise call a partial Changing hook,
 * ReportPropertyChanging, a SetValidValue write, ReportPropertyChanged and a partial Changed hook.
 * Each navigation property reads and writes through the RelationshipManager by relationship name
 * and target role rather than a field, so the three owner links are set and cleared independently.
 * Only InternalKey refuses null.
 */
#pragma warning disable 1591

using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetMeetingCalendarOutputCeCreditItem")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class GetMeetingCalendarOutputCeCreditItem : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetMeetingCalendarOutputCeCreditItem object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="CreditType">Initial value of the CreditType property.</param>
        /// <param name="NumberOfCredits">Initial value of the NumberOfCredits property.</param>
        /// <param name="CreditTypeCode">Initial value of the CreditTypeCode property.</param>
        public static GetMeetingCalendarOutputCeCreditItem CreateGetMeetingCalendarOutputCeCreditItem(global::System.String InternalKey, global::System.String NavigationKey, global::System.String CreditType, global::System.Decimal NumberOfCredits, global::System.String CreditTypeCode)
        {
            // Builds the entry through its setters, so the factory values pass the same null check
            // and change reporting as later assignments; no owner is attached.
            GetMeetingCalendarOutputCeCreditItem getMeetingCalendarOutputCeCreditItem = new GetMeetingCalendarOutputCeCreditItem();
            // Assigned first; a null key throws a ConstraintException before the credit fields are
            // set.
            getMeetingCalendarOutputCeCreditItem.InternalKey = InternalKey;
            getMeetingCalendarOutputCeCreditItem.NavigationKey = NavigationKey;
            getMeetingCalendarOutputCeCreditItem.CreditType = CreditType;
            // The decimal argument converts to the nullable property type, so e.g. 1.5m is stored
            // as 1.5 and a factory-built entry never has a null NumberOfCredits.
            getMeetingCalendarOutputCeCreditItem.NumberOfCredits = NumberOfCredits;
            // CreditTypeCode may be null here; only InternalKey is checked for null.
            getMeetingCalendarOutputCeCreditItem.CreditTypeCode = CreditTypeCode;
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
                // Ordinal value comparison; an equal key, or null over null, returns without hooks
                // or change reports.
                if (_InternalKey != value)
                {
                    OninternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // isNullable false: null throws and the old key remains, so the key can never
                    // be cleared through this setter.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OninternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Entity key storage; null only on a fresh instance before the factory or setter runs.
        /// </summary>
        private global::System.String _InternalKey;
        partial void OninternalKeyChanging(global::System.String value);
        partial void OninternalKeyChanged();
    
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
                // NavigationKey is not part of the entity key; equal values, including two nulls,
                // skip all notifications.
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Nullable string write; null is stored without an exception.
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
        public global::System.String CreditType
        {
            get
            {
                return _CreditType;
            }
            set
            {
                // Equal strings skip the hooks; the comparison is case-sensitive, so "ce"
                // replacing "CE" counts as a change.
                if (_CreditType != value)
                {
                    OnCreditTypeChanging(value);
                    ReportPropertyChanging("CreditType");
                    // Stores the type name as given, null included; it is not checked against
                    // CreditTypeCode.
                    _CreditType = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CreditType");
                    OnCreditTypeChanged();
                }
            }
        }
        private global::System.String _CreditType;
        partial void OnCreditTypeChanging(global::System.String value);
        partial void OnCreditTypeChanged();
    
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
                // Lifted decimal comparison compares numeric value, so 1.50m over 1.5m is equal
                // and raises nothing, while null over 0m is a change.
                if (_NumberOfCredits != value)
                {
                    // The hook receives the new nullable value, so an implementation sees null
                    // when the count is being cleared.
                    OnNumberOfCreditsChanging(value);
                    ReportPropertyChanging("NumberOfCredits");
                    // The Nullable<decimal> overload stores null, zero or negative values alike;
                    // no range check applies.
                    _NumberOfCredits = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NumberOfCredits");
                    OnNumberOfCreditsChanged();
                }
            }
        }
        /// <summary>
        /// Null when no credit count was set through the property; the factory always provides one.
        /// </summary>
        private Nullable<global::System.Decimal> _NumberOfCredits;
        partial void OnNumberOfCreditsChanging(Nullable<global::System.Decimal> value);
        partial void OnNumberOfCreditsChanged();
    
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
                // Same guard and order as CreditType; null is accepted and stored.
                if (_CreditTypeCode != value)
                {
                    OnCreditTypeCodeChanging(value);
                    ReportPropertyChanging("CreditTypeCode");
                    _CreditTypeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CreditTypeCode");
                    OnCreditTypeCodeChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for the code; nothing in this class derives it from CreditType or the
        /// reverse.
        /// </summary>
        private global::System.String _CreditTypeCode;
        partial void OnCreditTypeCodeChanging(global::System.String value);
        partial void OnCreditTypeCodeChanged();

        #endregion

    
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMeetingCalendarOutputItemMeetingCeCreditItemsToGetMeetingCalendarOutputCeCreditItem", "GetMeetingCalendarOutputItem")]
        public GetMeetingCalendarOutputItem MeetingCeCreditItems
        {
            get
            {
                // Returns the owning GetMeetingCalendarOutputItem on the meeting credit-items
                // relationship, or null when none is related; the getter looks the reference up
                // anew on each call.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingCalendarOutputItem>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarOutputItemMeetingCeCreditItemsToGetMeetingCalendarOutputCeCreditItem", "GetMeetingCalendarOutputItem").Value;
            }
            // Assigning an output item relates this entry to it; assigning null removes that link
            // without affecting Credits or CECredits.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingCalendarOutputItem>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarOutputItemMeetingCeCreditItemsToGetMeetingCalendarOutputCeCreditItem", "GetMeetingCalendarOutputItem").Value = value;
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
                // Exposes the EntityReference for the owning output item, so callers can Load it
                // or read its EntityKey without fetching the related object.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingCalendarOutputItem>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarOutputItemMeetingCeCreditItemsToGetMeetingCalendarOutputCeCreditItem", "GetMeetingCalendarOutputItem");
            }
            set
            {
                // Null leaves the current reference in place; a non-null one, such as a
                // deserialized DataMember, is bound to this entity with
                // InitializeRelatedReference.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMeetingCalendarOutputItem>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarOutputItemMeetingCeCreditItemsToGetMeetingCalendarOutputCeCreditItem", "GetMeetingCalendarOutputItem", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMeetingDetailOutputCreditsToGetMeetingCalendarOutputCeCreditItem", "GetMeetingDetailOutput")]
        public GetMeetingDetailOutput Credits
        {
            get
            {
                // Owner on the detail-output relationship; null when this entry has no
                // GetMeetingDetailOutput.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingDetailOutputCreditsToGetMeetingCalendarOutputCeCreditItem", "GetMeetingDetailOutput").Value;
            }
            // Writing here changes only the detail-output link; an entry can hold this link and
            // the other two at once, since the code relates them separately.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingDetailOutputCreditsToGetMeetingCalendarOutputCeCreditItem", "GetMeetingDetailOutput").Value = value;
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
                // Returns the reference object for the detail-output relationship, usable for Load
                // or for reading its EntityKey.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingDetailOutputCreditsToGetMeetingCalendarOutputCeCreditItem", "GetMeetingDetailOutput");
            }
            set
            {
                // Null is skipped; otherwise the supplied reference is initialized under the
                // detail-output relationship name.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingDetailOutputCreditsToGetMeetingCalendarOutputCeCreditItem", "GetMeetingDetailOutput", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ProductListingDetailOutputCECreditsToGetMeetingCalendarOutputCeCreditItem", "ProductListingDetailOutput")]
        public ProductListingDetailOutput CECredits
        {
            get
            {
                // Owner on the product-listing relationship, typed ProductListingDetailOutput;
                // null when unset.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputCECreditsToGetMeetingCalendarOutputCeCreditItem", "ProductListingDetailOutput").Value;
            }
            // Setting null detaches the entry from its product listing owner only.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputCECreditsToGetMeetingCalendarOutputCeCreditItem", "ProductListingDetailOutput").Value = value;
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
                // Reference object for the product-listing relationship, returned without
                // resolving the related entity.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputCECreditsToGetMeetingCalendarOutputCeCreditItem", "ProductListingDetailOutput");
            }
            set
            {
                // Last Reference setter; null is ignored and a non-null reference is bound to the
                // product-listing relationship.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputCECreditsToGetMeetingCalendarOutputCeCreditItem", "ProductListingDetailOutput", value);
                }
            }
        }

        #endregion

    }
}
#pragma warning restore 1591
