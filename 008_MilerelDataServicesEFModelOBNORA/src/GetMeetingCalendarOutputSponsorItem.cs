/*
 * Models an Entity Framework entity type with seven scalar values and a reference to one related
 * GetMeetingCalendarOutputItem. One of the scalars is the entity key InternalKey, which rejects
 * null. The static factory builds an instance by sending each argument through its property
 * setter, so the same checks and change reporting apply as for later edits. Every scalar setter
 * follows one sequence: compare with the current value, call the Changing hook, report the change,
 * validate and store, report completion, then call the Changed hook. The related item is read and
 * written only through the relationship manager, by relationship and role name.
 */
using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    [Serializable]
    [DataContract(IsReference = true)]
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetMeetingCalendarOutputSponsorItem")]
    public partial class GetMeetingCalendarOutputSponsorItem : BusinessEntity
    {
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
            // A new instance starts with every field null. Any null argument for a string property
            // therefore skips that setter's body. A null InternalKey raises no ConstraintException
            // here, even though the key is non-nullable.
            GetMeetingCalendarOutputSponsorItem getMeetingCalendarOutputSponsorItem = new GetMeetingCalendarOutputSponsorItem();
            // The factory assigns through the public setters rather than the fields. Validation,
            // change reporting and the partial hooks therefore run for every value that differs
            // from null.
            getMeetingCalendarOutputSponsorItem.InternalKey = InternalKey;
            getMeetingCalendarOutputSponsorItem.NavigationKey = NavigationKey;
            getMeetingCalendarOutputSponsorItem.SponsorLabel = SponsorLabel;
            getMeetingCalendarOutputSponsorItem.SponsorURL = SponsorURL;
            // ProductID and SponsorSubID take non-nullable Int64 and Int16 arguments but the
            // properties are nullable. The arguments widen implicitly, so the factory always
            // leaves these two holding a value. A 0 passed in differs from null and is stored.
            getMeetingCalendarOutputSponsorItem.ProductID = ProductID;
            getMeetingCalendarOutputSponsorItem.SponsorID = SponsorID;
            getMeetingCalendarOutputSponsorItem.SponsorSubID = SponsorSubID;
            return getMeetingCalendarOutputSponsorItem;
        }
        #endregion
        #region Primitive Properties
        /// <summary>
        /// EntityKeyProperty=true makes InternalKey the value that identifies this entity.
        /// IsNullable=false agrees with the false passed to SetValidValue in the setter.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // The inequality is an ordinal string comparison. Assigning "K1" over "K1" returns
                // at once, without calling either hook or reporting anything.
                if (_InternalKey != value)
                {
                    // The Changing hook sees the proposed value before anything is reported or
                    // stored. Calling a partial method that has no implementation has no effect.
                    OnInternalKeyChanging(value);
                    // The change is reported before the field is overwritten, so the tracker can
                    // record the original value first. ReportPropertyChanged follows only after
                    // the store.
                    ReportPropertyChanging("InternalKey");
                    // SetValidValue with false throws a ConstraintException for null. A null
                    // reaches it only when the current key is not null, because null over null is
                    // skipped above.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    // The Changed hook runs last, after the new value is stored and reported.
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// This is the backing field of the key. The setter is the only code in this class that
        /// writes it.
        /// </summary>
        private global::System.String _InternalKey;
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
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
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Passing true lets SetValidValue accept null, so NavigationKey can be
                    // cleared. SponsorLabel, SponsorURL and SponsorID use the same rule.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    OnSponsorLabelChanging(value);
                    ReportPropertyChanging("SponsorLabel");
                    _SponsorLabel = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SponsorLabel");
                    OnSponsorLabelChanged();
                }
            }
        }
        private global::System.String _SponsorLabel;
        partial void OnSponsorLabelChanging(global::System.String value);
        partial void OnSponsorLabelChanged();
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    OnSponsorURLChanging(value);
                    ReportPropertyChanging("SponsorURL");
                    _SponsorURL = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SponsorURL");
                    OnSponsorURLChanged();
                }
            }
        }
        private global::System.String _SponsorURL;
        partial void OnSponsorURLChanging(global::System.String value);
        partial void OnSponsorURLChanged();
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int64> ProductID
        {
            get
            {
                return _ProductID;
            }
            set
            {
                // The inequality on Nullable<Int64> is lifted. Null against 5 counts as a change,
                // while 5 against 5 does not. Clearing to null or setting from null both run the
                // full sequence.
                if (_ProductID != value)
                {
                    OnProductIDChanging(value);
                    ReportPropertyChanging("ProductID");
                    // The nullable value-type overload of SetValidValue makes no null check. Null
                    // and every Int64 are stored as given.
                    _ProductID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductID");
                    OnProductIDChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _ProductID;
        partial void OnProductIDChanging(Nullable<global::System.Int64> value);
        partial void OnProductIDChanged();
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    OnSponsorIDChanging(value);
                    ReportPropertyChanging("SponsorID");
                    _SponsorID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SponsorID");
                    OnSponsorIDChanged();
                }
            }
        }
        private global::System.String _SponsorID;
        partial void OnSponsorIDChanging(global::System.String value);
        partial void OnSponsorIDChanged();
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    OnSponsorSubIDChanging(value);
                    ReportPropertyChanging("SponsorSubID");
                    // SponsorSubID follows the same lifted comparison and unchecked store as
                    // ProductID. Its range is limited to -32768 to 32767 by Int16 itself.
                    _SponsorSubID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SponsorSubID");
                    OnSponsorSubIDChanged();
                }
            }
        }
        private Nullable<global::System.Int16> _SponsorSubID;
        partial void OnSponsorSubIDChanging(Nullable<global::System.Int16> value);
        partial void OnSponsorSubIDChanged();

        #endregion

        #region Navigation Properties
        /// <summary>
        /// XmlIgnore and SoapIgnore keep this navigation property out of XML and SOAP
        /// serialization. DataMember still includes it for the data contract serializer.
        /// IsReference on the class lets that serializer write a shared instance once and refer to
        /// it afterward.
        /// </summary>
        [XmlIgnore]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingCalendarOutputItemMeetingSponsorItemsToGetMeetingCalendarOutputSponsorItem", "GetMeetingCalendarOutputItem")]
        public GetMeetingCalendarOutputItem MeetingSponsorItems
        {
            get
            {
                // Returns the entity at the GetMeetingCalendarOutputItem end of the named
                // relationship, or null when none is attached or loaded. The relationship and role
                // strings must match the relationship declared in the model.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingCalendarOutputItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarOutputItemMeetingSponsorItemsToGetMeetingCalendarOutputSponsorItem", "GetMeetingCalendarOutputItem").Value;
            }
            // Setting Value replaces the related item, and assigning null removes the link.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingCalendarOutputItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarOutputItemMeetingSponsorItemsToGetMeetingCalendarOutputSponsorItem", "GetMeetingCalendarOutputItem").Value = value;
            }
        }
        
        /// <summary>
        /// Exposes the EntityReference itself, through which the related item can be loaded or its
        /// key read. Browsable(false) hides the property from designer property grids.
        /// </summary>
        [DataMember()]
        [Browsable(false)]
        public EntityReference<GetMeetingCalendarOutputItem> MeetingSponsorItemsReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingCalendarOutputItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarOutputItemMeetingSponsorItemsToGetMeetingCalendarOutputSponsorItem", "GetMeetingCalendarOutputItem");
            }
            set
            {
                // A null assignment is ignored and leaves the current reference in place. A
                // non-null reference, such as one produced by data contract deserialization, is
                // attached through InitializeRelatedReference.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMeetingCalendarOutputItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarOutputItemMeetingSponsorItemsToGetMeetingCalendarOutputSponsorItem", "GetMeetingCalendarOutputItem", value);
                }
            }
        }

        #endregion
    }
}
