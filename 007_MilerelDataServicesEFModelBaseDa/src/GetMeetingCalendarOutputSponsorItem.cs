/*
 * Defines an Entity Framework entity type for one sponsor entry, with a required string key, a
 * nullable navigation key, a label, a link, a product number, sponsor identifiers and a reference
 * back to one GetMeetingCalendarOutputItem. Every scalar setter runs the same steps: compare with
 * the stored field, report the change as starting, validate and store through
 * StructuralObject.SetValidValue, then report it as finished. The parent link has no field of its
 * own. The navigation members reach it through the relationship manager by a fixed relationship
 * name and role name. The static factory fills a new instance through those same setters, so its
 * values get the same checks and notifications as later edits.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel {
    using System;
    using System.ComponentModel;
    using System.Data.Objects;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    
    
    /// <summary>
    /// Maps the class to the conceptual-model entity type of the same name. IsReference=true makes
    /// the data contract serializer keep object identity, so this item and its parent item can
    /// point at each other without being written out again and again.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetMeetingCalendarOutputSponsorItem")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class GetMeetingCalendarOutputSponsorItem : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Primitive Properties
    
        /// <summary>
        /// InternalKey is the entity key and the only scalar marked non-nullable; every other
        /// property here accepts null.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public string InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // String != compares by value, so assigning an equal string raises no
                // notifications. The field starts as null, so assigning null to a new instance
                // also skips this block and the null check inside it.
                if (_InternalKey != value)
                {
                    // The changing report must come before the write and the changed report after
                    // it, so listeners see the old value first and the new one second.
                    ReportPropertyChanging("InternalKey");
                    // With false as the nullability flag, SetValidValue throws ConstraintException
                    // for null. That throw comes after the changing report but before the field is
                    // written or the changed report is made.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private string _InternalKey;
        private global::System.String _NavigationKey;
        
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
                    // Passing true as the flag lets NavigationKey be set to null; SetValidValue
                    // checks only for null, not length or content.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _SponsorLabel;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SponsorLabel
        {
            get
            {
                return _SponsorLabel;
            }
            set
            {
                if (_SponsorLabel != value)
                {
                    ReportPropertyChanging("SponsorLabel");
                    _SponsorLabel = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SponsorLabel");
                }
            }
        }
        private global::System.String _SponsorURL;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SponsorURL
        {
            get
            {
                return _SponsorURL;
            }
            set
            {
                if (_SponsorURL != value)
                {
                    ReportPropertyChanging("SponsorURL");
                    _SponsorURL = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SponsorURL");
                }
            }
        }
        /// <summary>
        /// ProductID is a nullable long. The lifted != treats null and 0 as different, so changing
        /// null to 0 counts as a change and is reported.
        /// </summary>
        private Nullable<global::System.Int64> _ProductID;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> ProductID
        {
            get
            {
                return _ProductID;
            }
            set
            {
                if (_ProductID != value)
                {
                    ReportPropertyChanging("ProductID");
                    // The nullable overload of SetValidValue takes no nullability flag and stores
                    // whatever value it gets, including null.
                    _ProductID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductID");
                }
            }
        }
        private global::System.String _SponsorID;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SponsorID
        {
            get
            {
                return _SponsorID;
            }
            set
            {
                if (_SponsorID != value)
                {
                    ReportPropertyChanging("SponsorID");
                    _SponsorID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SponsorID");
                }
            }
        }
        /// <summary>
        /// SponsorSubID is a nullable short stored beside SponsorID; nothing in this class checks
        /// one against the other.
        /// </summary>
        private Nullable<global::System.Int16> _SponsorSubID;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int16> SponsorSubID
        {
            get
            {
                return _SponsorSubID;
            }
            set
            {
                if (_SponsorSubID != value)
                {
                    ReportPropertyChanging("SponsorSubID");
                    _SponsorSubID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SponsorSubID");
                }
            }
        }
    
        #endregion
        #region Navigation Properties
        
        /// <summary>
        /// XML and SOAP serializers skip this property, but the data contract serializer includes
        /// it and relies on IsReference to handle the cycle back to the parent.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMeetingCalendarOutputItemMeetingSponsorItemsToGetMeetingCalendarOutputSponsorItem", "GetMeetingCalendarOutputItem")]
        public Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarOutputItem MeetingSponsorItems
        {
            get
            {
                // Looks up the related end by relationship name and role name and returns its
                // Value, which is null when no parent is attached or loaded. All accessors here
                // must use identical strings, because the manager finds the end by them.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarOutputItem>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarOutputItemMeetingSponsorItemsToGetMeetingCalendarOutputSponsorItem", "GetMeetingCalendarOutputItem").Value;
            }
            // Setting Value links this item to the given parent through the same reference object
            // the getter reads; setting null removes the link.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarOutputItem>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarOutputItemMeetingSponsorItemsToGetMeetingCalendarOutputSponsorItem", "GetMeetingCalendarOutputItem").Value = value;
            }
        }
        
        /// <summary>
        /// Exposes the EntityReference itself, for example to load the parent explicitly.
        /// Browsable(false) hides it from designers.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarOutputItem> MeetingSponsorItemsReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarOutputItem>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarOutputItemMeetingSponsorItemsToGetMeetingCalendarOutputSponsorItem", "GetMeetingCalendarOutputItem");
            }
            set
            {
                // A null value is ignored, so the current reference stays in place. A non-null one
                // goes to InitializeRelatedReference, which installs it as this end of the
                // relationship.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarOutputItem>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarOutputItemMeetingSponsorItemsToGetMeetingCalendarOutputSponsorItem", "GetMeetingCalendarOutputItem", value);
                }
            }
        }

        #endregion
        #region Factory Method
    
        /// <summary>
        /// Create a new GetMeetingCalendarOutputSponsorItem object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="SponsorLabel">Initial value of the SponsorLabel property.</param>
        /// <param name="SponsorURL">Initial value of the SponsorURL property.</param>
        /// <param name="ProductID">Initial value of the ProductID property.</param>
        /// <param name="SponsorID">Initial value of the SponsorID property.</param>
        /// <param name="SponsorSubID">Initial value of the SponsorSubID property.</param>
        public static GetMeetingCalendarOutputSponsorItem CreateGetMeetingCalendarOutputSponsorItem(global::System.String InternalKey, global::System.String NavigationKey, global::System.String SponsorLabel, global::System.String SponsorURL, global::System.Int64 ProductID, global::System.String SponsorID, global::System.Int16 SponsorSubID)
        {
            // The factory takes a non-nullable long and short, so every instance it creates has
            // ProductID and SponsorSubID set; each value is widened to the nullable property type
            // implicitly.
            GetMeetingCalendarOutputSponsorItem getMeetingCalendarOutputSponsorItem = new GetMeetingCalendarOutputSponsorItem();
            // Each assignment runs the property setter, so a non-null key is validated and
            // reported. A null key equals the new object's null field and is left as null with no
            // exception.
            getMeetingCalendarOutputSponsorItem.InternalKey = InternalKey;
            getMeetingCalendarOutputSponsorItem.NavigationKey = NavigationKey;
            getMeetingCalendarOutputSponsorItem.SponsorLabel = SponsorLabel;
            getMeetingCalendarOutputSponsorItem.SponsorURL = SponsorURL;
            getMeetingCalendarOutputSponsorItem.ProductID = ProductID;
            getMeetingCalendarOutputSponsorItem.SponsorID = SponsorID;
            getMeetingCalendarOutputSponsorItem.SponsorSubID = SponsorSubID;
            return getMeetingCalendarOutputSponsorItem;
        }

        #endregion

    
    }
}
