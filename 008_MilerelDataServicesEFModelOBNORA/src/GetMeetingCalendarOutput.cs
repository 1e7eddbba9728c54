/*
 * Holds a keyed record with a total count, a boolean outcome and a collection of
 * GetMeetingCalendarOutputItem entities, with changes tracked by Entity Framework. The scalar
 * setters all follow one pattern: compare with the field, raise the changing notification, check
 * through StructuralObject.SetValidValue, store, and raise the changed notification, skipping all
 * of it when the value is unchanged. The child entities are not kept in a field. They come from
 * the RelationshipManager under one association, and XML serialization writes them as an array
 * named CalendarItems.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetMeetingCalendarOutput")]
    [DataContractAttribute(IsReference=true)]
    public class GetMeetingCalendarOutput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetMeetingCalendarOutput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="totalCount">Initial value of the TotalCount property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetMeetingCalendarOutput CreateGetMeetingCalendarOutput(global::System.String internalKey, global::System.String navigationKey, global::System.Int32 totalCount, global::System.Boolean operationResult)
        {
            // The factory takes a non-nullable int and bool that convert implicitly to their
            // nullable properties, so an object built here always has TotalCount and
            // operationResult set. For example, a totalCount of 0 differs from the initial null,
            // so 0 is stored and both notifications fire.
            GetMeetingCalendarOutput getMeetingCalendarOutput = new GetMeetingCalendarOutput();
            getMeetingCalendarOutput.InternalKey = internalKey;
            getMeetingCalendarOutput.NavigationKey = navigationKey;
            getMeetingCalendarOutput.TotalCount = totalCount;
            getMeetingCalendarOutput.operationResult = operationResult;
            return getMeetingCalendarOutput;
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
                // Equal text skips the notifications, and null over null skips the check below.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // The false argument makes SetValidValue throw on null, keeping the key field
                    // unchanged.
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
                    // The true argument allows null, matching the nullable declaration.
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
        public Nullable<global::System.Int32> TotalCount
        {
            get
            {
                return _TotalCount;
            }
            set
            {
                // Lifted inequality on Nullable<int> treats two nulls as equal and null as
                // different from any number. So on a fresh object, setting 0 counts as a change
                // but setting null does not.
                if (_TotalCount != value)
                {
                    ReportPropertyChanging("TotalCount");
                    // This SetValidValue overload for nullable value types takes no nullable flag,
                    // and null passes through here.
                    _TotalCount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalCount");
                }
            }
        }
        private Nullable<global::System.Int32> _TotalCount;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // Same lifted comparison for the boolean: null over null, or false over false,
                // raises nothing.
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    // Null, true and false are all accepted and stored.
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        private Nullable<global::System.Boolean> _operationResult;

        #endregion
        #region Navigation Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("CalendarItems")]
        [XmlArrayItem(ElementName="GetMeetingCalendarOutputItem", Type=typeof(GetMeetingCalendarOutputItem))]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingCalendarOutputCalendarItemsToGetMeetingCalendarOutputItem", "GetMeetingCalendarOutputItem")]
        public EntityCollection<GetMeetingCalendarOutputItem> CalendarItems
        {
            get
            {
                // Returns the live EntityCollection for this association, so adding or removing
                // items through it changes the relationship directly. No copy is held on this
                // object.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<GetMeetingCalendarOutputItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarOutputCalendarItemsToGetMeetingCalendarOutputItem", "GetMeetingCalendarOutputItem");
            }
            set
            {
                // A null assignment is ignored and the current collection is kept. A non-null
                // collection is bound through InitializeRelatedCollection, as when a deserializer
                // supplies this member.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<GetMeetingCalendarOutputItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarOutputCalendarItemsToGetMeetingCalendarOutputItem", "GetMeetingCalendarOutputItem", value);
                }
            }
        }

        #endregion

    }
}
