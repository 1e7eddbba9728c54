/*
 * Models one contact activity row as a change-tracked entity with a key, customer identifiers, a
 * numeric activity id, and the activity date and text, plus a link to a contact listing output.
 * Each scalar setter stores a value only when it differs from the current one, surrounding the
 * write with the inherited changing and changed notifications and passing the value through
 * StructuralObject.SetValidValue. The ContactList pair reads and writes the listing link through
 * the relationship manager, keyed by one relationship name and role. CreateMobileContactActivity
 * builds an instance by calling the seven scalar setters in order.
 */
using System;
using System.Data.Objects;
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
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileContactActivity")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class MobileContactActivity : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new MobileContactActivity object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="ActivityId">Initial value of the ActivityId property.</param>
        /// <param name="ActivityDate">Initial value of the ActivityDate property.</param>
        /// <param name="ActivityText">Initial value of the ActivityText property.</param>
        public static MobileContactActivity CreateMobileContactActivity(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.Int64 ActivityId, global::System.String ActivityDate, global::System.String ActivityText)
        {
            // Fields start at null, so each setter below notifies only when its argument differs
            // from null.
            MobileContactActivity mobileContactActivity = new MobileContactActivity();
            // A null key leaves the field null without throwing, since the setter finds no change
            // and skips SetValidValue.
            mobileContactActivity.InternalKey = InternalKey;
            mobileContactActivity.NavigationKey = NavigationKey;
            mobileContactActivity.MasterCustomerId = MasterCustomerId;
            // The int argument converts to the nullable property, so after the factory
            // SubCustomerId always has a value; 0 stores 0.
            mobileContactActivity.SubCustomerId = SubCustomerId;
            // ActivityId is a 64-bit value, so ids above Int32.MaxValue, such as 3000000000, are
            // kept without overflow.
            mobileContactActivity.ActivityId = ActivityId;
            // ActivityDate is text, not a DateTime, so it is stored as given and never parsed.
            mobileContactActivity.ActivityDate = ActivityDate;
            mobileContactActivity.ActivityText = ActivityText;
            return mobileContactActivity;
        }

        #endregion
        #region Primitive Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // Inequality compares string content, so reassigning identical text raises
                // nothing.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // Passing false rejects null for the key: SetValidValue throws, the old key
                    // stays, and Changed is skipped after Changing has fired.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing field for the entity key, null until a first non-null assignment.
        /// </summary>
        private global::System.String _InternalKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("NavigationKey");
                    // Passing true lets NavigationKey be cleared to null without an exception.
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
        [DataMember()]
        public global::System.String MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                if (_MasterCustomerId != value)
                {
                    ReportPropertyChanging("MasterCustomerId");
                    // Passing true lets MasterCustomerId be cleared to null; it is stored apart
                    // from SubCustomerId, which here is numeric.
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        private global::System.String _MasterCustomerId;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int32> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // Nullable comparison counts null against 7 as a change but null against null as
                // none, so clearing an empty value raises no events.
                if (_SubCustomerId != value)
                {
                    ReportPropertyChanging("SubCustomerId");
                    // The nullable overload performs no null or range check and returns the value
                    // as given.
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        private Nullable<global::System.Int32> _SubCustomerId;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int64> ActivityId
        {
            get
            {
                return _ActivityId;
            }
            set
            {
                // Changing from 42 to 42 raises nothing; only a different number or a switch to or
                // from null notifies.
                if (_ActivityId != value)
                {
                    ReportPropertyChanging("ActivityId");
                    _ActivityId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ActivityId");
                }
            }
        }
        private Nullable<global::System.Int64> _ActivityId;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String ActivityDate
        {
            get
            {
                return _ActivityDate;
            }
            set
            {
                if (_ActivityDate != value)
                {
                    ReportPropertyChanging("ActivityDate");
                    // Any string is accepted, including text that is not a date; ordering by this
                    // property is textual, so "10" sorts before "9".
                    _ActivityDate = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ActivityDate");
                }
            }
        }
        private global::System.String _ActivityDate;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String ActivityText
        {
            get
            {
                return _ActivityText;
            }
            set
            {
                if (_ActivityText != value)
                {
                    ReportPropertyChanging("ActivityText");
                    // The activity text is stored unchanged, with no length limit applied here.
                    _ActivityText = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ActivityText");
                }
            }
        }
        /// <summary>
        /// Backing field for ActivityText, null until set.
        /// </summary>
        private global::System.String _ActivityText;

        #endregion
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetContactListingOutputContactListToMobileContactActivity", "MobileGetContactListingOutput")]
        [XmlIgnore()]
        [SoapIgnore()]
        [DataMember()]
        public MobileGetContactListingOutput ContactList
        {
            get
            {
                // Reads the related listing by relationship name and the
                // MobileGetContactListingOutput role; the strings must match the navigation
                // attribute, and Value is null when no listing is related.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetContactListingOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetContactListingOutputContactListToMobileContactActivity", "MobileGetContactListingOutput").Value;
            }
            // Assigning a listing links this activity to it, and assigning null removes that link.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetContactListingOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetContactListingOutputContactListToMobileContactActivity", "MobileGetContactListingOutput").Value = value;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMember()]
        public EntityReference<MobileGetContactListingOutput> ContactListReference
        {
            get
            {
                // Returns the reference object itself, so callers can reach the related end and
                // its key without going through Value.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetContactListingOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetContactListingOutputContactListToMobileContactActivity", "MobileGetContactListingOutput");
            }
            set
            {
                // A null value is ignored and the current reference stays; only a real reference
                // object reaches the relationship manager.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileGetContactListingOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetContactListingOutputContactListToMobileContactActivity", "MobileGetContactListingOutput", value);
                }
            }
        }

        #endregion
    }
}
