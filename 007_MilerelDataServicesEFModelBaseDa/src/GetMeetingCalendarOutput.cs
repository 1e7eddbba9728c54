/*
 * Holds a list-style result: a key pair, a nullable TotalCount, a nullable operationResult flag
 * and a collection of GetMeetingCalendarOutputItem rows. Scalar setters return early on equal
 * values. Otherwise they run a partial Changing hook, ReportPropertyChanging, a SetValidValue
 * write, ReportPropertyChanged and a partial Changed hook. The rows live in no field of this
 * class; CalendarItems asks the RelationshipManager for the EntityCollection on each access. Its
 * XML attributes write it as a CalendarItems element holding GetMeetingCalendarOutputItem entries.
 */
#pragma warning disable 1591

using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetMeetingCalendarOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class GetMeetingCalendarOutput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetMeetingCalendarOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="TotalCount">Initial value of the TotalCount property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetMeetingCalendarOutput CreateGetMeetingCalendarOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int32 TotalCount, global::System.Boolean operationResult)
        {
            // Assigns through the setters so each value is checked and reported as in any later
            // assignment; no rows are added to CalendarItems here.
            GetMeetingCalendarOutput getMeetingCalendarOutput = new GetMeetingCalendarOutput();
            // A null InternalKey throws a ConstraintException from SetValidValue before any other
            // value is set.
            getMeetingCalendarOutput.InternalKey = InternalKey;
            getMeetingCalendarOutput.NavigationKey = NavigationKey;
            // The Int32 argument converts implicitly to the nullable property type, so an object
            // built here always has a TotalCount, e.g. 0 stays 0 rather than null; only the setter
            // can make it null.
            getMeetingCalendarOutput.TotalCount = TotalCount;
            // Likewise the Boolean parameter cannot carry null, so the factory always stores true
            // or false.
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
                if (_InternalKey != value)
                {
                    OninternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // isNullable false: null throws and the previous key stays in the field.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OninternalKeyChanged();
                }
            }
        }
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
        public Nullable<global::System.Int32> TotalCount
        {
            get
            {
                return _TotalCount;
            }
            set
            {
                // Lifted comparison on Nullable<int>: null against 5 counts as a change, null
                // against null does not, so clearing an already-null count reports nothing.
                if (_TotalCount != value)
                {
                    OnTotalCountChanging(value);
                    ReportPropertyChanging("TotalCount");
                    // The Nullable overload of SetValidValue takes no isNullable flag and stores
                    // null or any integer, negative values included.
                    _TotalCount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalCount");
                    OnTotalCountChanged();
                }
            }
        }
        /// <summary>
        /// Null means no count was set; the factory never leaves it null.
        /// </summary>
        private Nullable<global::System.Int32> _TotalCount;
        partial void OnTotalCountChanging(Nullable<global::System.Int32> value);
        partial void OnTotalCountChanged();
    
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
                // Three-state guard: false over null is a change, true over true is not.
                if (_operationResult != value)
                {
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        /// <summary>
        /// Null, true or false; only the property setter can set null.
        /// </summary>
        private Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

        #endregion

    
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [XmlArrayAttribute("CalendarItems")]
        [XmlArrayItemAttribute("GetMeetingCalendarOutputItem", typeof(GetMeetingCalendarOutputItem))]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMeetingCalendarOutputCalendarItemsToGetMeetingCalendarOutputItem", "GetMeetingCalendarOutputItem")]
        public EntityCollection<GetMeetingCalendarOutputItem> CalendarItems
        {
            get
            {
                // Returns the EntityCollection for the calendar-items relationship on each access;
                // adding an item to it relates that item to this output on that relationship.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<GetMeetingCalendarOutputItem>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarOutputCalendarItemsToGetMeetingCalendarOutputItem", "GetMeetingCalendarOutputItem");
            }
            set
            {
                // Null is ignored so the existing collection stays; a non-null collection, such as
                // one rebuilt by DataContract deserialization, is bound to this entity by
                // InitializeRelatedCollection.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<GetMeetingCalendarOutputItem>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarOutputCalendarItemsToGetMeetingCalendarOutputItem", "GetMeetingCalendarOutputItem", value);
                }
            }
        }

        #endregion

    }
}
#pragma warning restore 1591
