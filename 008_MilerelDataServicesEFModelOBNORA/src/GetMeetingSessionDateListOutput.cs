/*
 * Wraps a list of meeting session start dates as an Entity Framework entity. Besides the two key
 * fields, it exposes StartDates, a collection of MeetingSessionDates reached through a named
 * relationship rather than through a field. The collection's storage belongs to this entity's
 * relationship manager. Reads and assignments both go through that manager, using the same
 * relationship and role names.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Diagnostics.CodeAnalysis;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetMeetingSessionDateListOutput")]
    public class GetMeetingSessionDateListOutput : BusinessEntity
    {
        private string _InternalKey;
        private string _NavigationKey;
        /// <summary>
        /// Only the two keys are set here. StartDates is not a parameter; callers fill it by adding
        /// to the collection the getter returns.
        /// </summary>
        public static GetMeetingSessionDateListOutput CreateGetMeetingSessionDateListOutput(string InternalKey, string NavigationKey)
        {
            GetMeetingSessionDateListOutput GetMeetingSessionDateListOutput = new GetMeetingSessionDateListOutput();
            GetMeetingSessionDateListOutput.InternalKey = InternalKey;
            GetMeetingSessionDateListOutput.NavigationKey = NavigationKey;
            return GetMeetingSessionDateListOutput;
        }

        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public string InternalKey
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

        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public string NavigationKey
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

        /// <summary>
        /// In XML serialization the collection is written as a StartDates element holding
        /// MeetingSessionDates items. SoapIgnore leaves it out of SOAP-encoded output, while
        /// DataMember keeps it in data contract output.
        /// </summary>
        [XmlArray("StartDates")]
        [XmlArrayItem(ElementName="MeetingSessionDates", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MeetingSessionDates))]
        [SoapIgnore()]
        [DataMember()]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingSessionDateListOutputStartDatesToMeetingSessionDates", "MeetingSessionDates")]
        public EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MeetingSessionDates> StartDates
        {
            get
            {
                // The relationship name here is the attribute's namespace, a dot, and
                // GetMeetingSessionDateListOutputStartDatesToMeetingSessionDates. If either string
                // changes without the other, the lookup no longer matches the relationship
                // declared in the attribute.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MeetingSessionDates>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingSessionDateListOutputStartDatesToMeetingSessionDates", "MeetingSessionDates");
            }
            set
            {
                // A null assignment is ignored and the current collection stays in place. A
                // non-null collection is handed to the relationship manager to back this end of
                // the relationship.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MeetingSessionDates>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingSessionDateListOutputStartDatesToMeetingSessionDates", "MeetingSessionDates", value);
                }
            }
        }
    }
}
