/*
 * Stores one code, description and count entry as an Entity Framework entity keyed on the string
 * InternalKey, with an optional link to a MobileICalendar parent. The static factory assigns each
 * argument through the public setters, so construction triggers the same unchanged-check, partial
 * hooks, change reports and null validation as later edits. Each scalar setter runs in a fixed
 * order: hook before, change report, validated store, completion report, hook after. The parent is
 * reached through the relationship manager and is exposed both as the related object and as its
 * EntityReference.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    using System;
    using System.Data.Objects.DataClasses;
    using System.ComponentModel;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    using Milerel.DataServices.Common.Interfaces;
    
    [Serializable()]
    [DataContract(IsReference=true)]
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileEventFormat")]
    public partial class MobileEventFormat : BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new MobileEventFormat object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Code">Initial value of the Code property.</param>
        /// <param name="Description">Initial value of the Description property.</param>
        /// <param name="Count">Initial value of the Count property.</param>
        public static MobileEventFormat CreateMobileEventFormat(global::System.String InternalKey, global::System.String NavigationKey, global::System.String Code, global::System.String Description, global::System.Int32 Count)
        {
            // A null InternalKey passed to the factory is stored as null without an error, since
            // the new object's field is already null and the setter skips validation.
            MobileEventFormat mobileEventFormat = new MobileEventFormat();
            mobileEventFormat.InternalKey = InternalKey;
            mobileEventFormat.NavigationKey = NavigationKey;
            mobileEventFormat.Code = Code;
            mobileEventFormat.Description = Description;
            // Count takes an Int32 argument but backs a nullable property, so an instance built
            // here always has a count, for example 0 rather than null.
            mobileEventFormat.Count = Count;
            return mobileEventFormat;
        }
        #endregion
        #region Primitive Properties
        /// <summary>
        /// No Metadata Documentation available.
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
                // Ordinal string comparison: reassigning equal text raises no hooks or
                // notifications, so the entity is not reported as changed.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // Passing false makes the key non-nullable, so assigning null over an existing
                    // key throws a ConstraintException before the field changes and before the
                    // completion report and Changed hook.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        /// <summary>
        /// Without a body in another part of this partial class these hook calls do nothing; a body
        /// added elsewhere sees the proposed value before it is stored.
        /// </summary>
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                    // The optional string columns pass true, so null and empty strings are both
                    // accepted and stored.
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
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String Code
        {
            get
            {
                return _Code;
            }
            set
            {
                if (_Code != value)
                {
                    OnCodeChanging(value);
                    ReportPropertyChanging("Code");
                    // Code is stored as given; no format or set of allowed codes is checked here.
                    _Code = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Code");
                    OnCodeChanged();
                }
            }
        }
        private global::System.String _Code;
        partial void OnCodeChanging(global::System.String value);
        partial void OnCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Int32> Count
        {
            get
            {
                return _Count;
            }
            set
            {
                // Lifted comparison: null and a number count as different, so clearing 4 to null
                // raises notifications, while null over null is skipped.
                if (_Count != value)
                {
                    OnCountChanging(value);
                    ReportPropertyChanging("Count");
                    // The nullable overload stores any Int32 value or null; no range check is
                    // applied, so negative counts are kept.
                    _Count = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Count");
                    OnCountChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _Count;
        partial void OnCountChanging(Nullable<global::System.Int32> value);
        partial void OnCountChanged();

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// MobileEventFormat belonging to this MobileICalendar.
        /// </summary>
        [XmlIgnore]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.Base.DataModel", "MobileICalendarEventFormatListCountToMobileEventFormat", "MobileICalendar")]
        public global::Milerel.DataServices.EF.Model.Base.DataModel.MobileICalendar EventFormatListCount
        {
            // Returns the MobileICalendar parent held by the EntityReference for this relationship
            // and role, or null when none is set or loaded.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileICalendar>("Milerel.DataServices.EF.Model.Base.DataModel.MobileICalendarEventFormatListCountToMobileEventFormat", "MobileICalendar").Value;
            }
            // Setting Value on the same reference links or, with null, unlinks the parent, and the
            // relationship manager keeps the other side in step.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileICalendar>("Milerel.DataServices.EF.Model.Base.DataModel.MobileICalendarEventFormatListCountToMobileEventFormat", "MobileICalendar").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileICalendar> EventFormatListCountReference
        {
            // Exposes the EntityReference itself, using the same relationship and role strings as
            // EventFormatListCount, so both members act on one reference.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileICalendar>("Milerel.DataServices.EF.Model.Base.DataModel.MobileICalendarEventFormatListCountToMobileEventFormat", "MobileICalendar");
            }
            set
            {
                // A null reference is ignored; a non-null one, such as one supplied during data
                // contract deserialization, is installed through InitializeRelatedReference.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileICalendar>("Milerel.DataServices.EF.Model.Base.DataModel.MobileICalendarEventFormatListCountToMobileEventFormat", "MobileICalendar", value);
                }
            }
        }

        #endregion

    
    }
}
