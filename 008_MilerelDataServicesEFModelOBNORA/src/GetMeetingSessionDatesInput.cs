/*
 * Carries the single argument of a meeting session dates request, the meeting product id,
 * alongside the InternalKey and NavigationKey fields that every entity here has. It is an Entity
 * Framework entity and a data contract. Its setters store a value only when it changes and report
 * that change before and after the store.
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
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetMeetingSessionDatesInput")]
    public class GetMeetingSessionDatesInput : BusinessEntity
    {
        private string _InternalKey;
        private string _NavigationKey;

        private Nullable<Int64> _MeetingProductId;

        /// <summary>
        /// MeetingProductId is taken as a plain Int64, so an instance from the factory always has
        /// it. One created with new keeps null until the property is set.
        /// </summary>
        public static GetMeetingSessionDatesInput CreateGetMeetingSessionDatesInput(string InternalKey, string NavigationKey, global::System.Int64 MeetingProductId)
        {
            GetMeetingSessionDatesInput GetMeetingSessionDatesInput = new GetMeetingSessionDatesInput();
            GetMeetingSessionDatesInput.InternalKey = InternalKey;
            GetMeetingSessionDatesInput.NavigationKey = NavigationKey;
            GetMeetingSessionDatesInput.MeetingProductId = MeetingProductId;
            return GetMeetingSessionDatesInput;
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
                // SetValidValue with false rejects null, but only when null differs from the
                // stored key. On a new instance the field is already null, so a null key is
                // accepted without a check.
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

        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMember()]
        public Nullable<Int64> MeetingProductId
        {
            get
            {
                return _MeetingProductId;
            }
            set
            {
                // Setting the same id again, or null when the field is already null, stores
                // nothing and raises no change reports.
                if (_MeetingProductId != value)
                {
                    ReportPropertyChanging("MeetingProductId");
                    _MeetingProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingProductId");
                }
            }
        }
    }
}
