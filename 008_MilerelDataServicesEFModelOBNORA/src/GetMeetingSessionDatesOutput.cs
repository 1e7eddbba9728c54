/*
 * Returns the session dates of a meeting together with a success flag. The key fields and the
 * nullable operationResult live in backing fields behind change-reporting setters. SessionDates is
 * a collection of MeetingSessionDates owned by this entity's relationship manager and fetched or
 * attached by relationship and role name. The factory sets only the scalar members; dates are
 * added through the collection.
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
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetMeetingSessionDatesOutput")]
    public class GetMeetingSessionDatesOutput : BusinessEntity
    {
        private string _InternalKey;
        private string _NavigationKey;

        private Nullable<Boolean> _operationResult;

        /// <summary>
        /// operationResult is passed as a non-nullable bool, so a factory-built result holds true
        /// or false, never null.
        /// </summary>
        public static GetMeetingSessionDatesOutput CreateGetMeetingSessionDatesOutput(string InternalKey, string NavigationKey, global::System.Boolean operationResult)
        {
            GetMeetingSessionDatesOutput GetMeetingSessionDatesOutput = new GetMeetingSessionDatesOutput();
            GetMeetingSessionDatesOutput.InternalKey = InternalKey;
            GetMeetingSessionDatesOutput.NavigationKey = NavigationKey;
            GetMeetingSessionDatesOutput.operationResult = operationResult;
            return GetMeetingSessionDatesOutput;
        }

        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        public string InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // The key setter runs SetValidValue with false only when the new value differs
                // from the field. Null therefore throws only when a non-null key is already
                // stored.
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

        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public Nullable<Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }

        /// <summary>
        /// In XML the collection is written as a SessionDates element of MeetingSessionDates items.
        /// It is left out of SOAP-encoded output and kept in data contract output.
        /// </summary>
        [XmlArray("SessionDates")]
        [XmlArrayItem(ElementName="MeetingSessionDates", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MeetingSessionDates))]
        [SoapIgnore()]
        [DataMember()]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingSessionDatesOutputSessionDatesToMeetingSessionDates", "MeetingSessionDates")]
        public EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MeetingSessionDates> SessionDates
        {
            get
            {
                // Each read asks the relationship manager for the collection by relationship and
                // role. The relationship string must equal the attribute's namespace, a dot and
                // the relationship name from the attribute above.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MeetingSessionDates>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingSessionDatesOutputSessionDatesToMeetingSessionDates", "MeetingSessionDates");
            }
            set
            {
                // Null assignments are dropped, so the existing collection stays. Any other
                // collection is passed to the relationship manager to serve as this end of the
                // relationship.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MeetingSessionDates>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingSessionDatesOutputSessionDatesToMeetingSessionDates", "MeetingSessionDates", value);
                }
            }
        }
    }
}
