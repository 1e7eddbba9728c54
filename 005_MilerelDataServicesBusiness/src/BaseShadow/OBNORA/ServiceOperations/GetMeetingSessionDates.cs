/*
 * Returns the distinct days on which a meeting's sessions take place. The
 * GetMeetingSessionDatesInput product id, 0 when null, is sent as a long to
 * usp_GetMeetingSessionDates. When the first result table has rows, each row's start and end dates
 * are expanded day by day, deduplicated and wrapped as MeetingSessionDates entities. GetSPRequest
 * and BuildSessionDatesList are internal, so other code in the assembly can build the same request
 * or turn a table into the same collection.
 */
namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    using System;
    using System.Linq;
    using System.Data.Objects.DataClasses;
    using Milerel.DataServices.Common.Exceptions;
    using Milerel.DataServices.Common;
    using Milerel.DataServices.Common.Interfaces;
    using Milerel.DataServices.Common.EFGenerator;
    using CALNENIX.SqlObjects;
    using StoredProcedureRequest = CALNENIX.SqlObjects.StoredProcedureRequest;
    using Milerel.Persistence;
    using Milerel.DataServices.EF.Model.OBNORA.DataModel;
    using Milerel.DataServices.Business.Base.Helpers;
    using CALNENIX.API.WebInfo;
    using CALNENIX.API.CachedApplicationData;		
	using static CALNENIX.Global;
	using System.Collections.Generic;
    using System.Data;
	using CALNENIX.API.CoreData;

    public class GetMeetingSessionDates : IServiceOperationManager
    {     
        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {
            var input = (GetMeetingSessionDatesInput)entity;
            // A missing MeetingProductId does not stop the query: it runs with id 0.
            long meetingProductId = 0;

            if (input.MeetingProductId != null)
            {
                meetingProductId = (long)input.MeetingProductId;
            }
            var result = new GetMeetingSessionDatesOutput();
            IStoredProcedureRequest spRequest = this.GetSPRequest("usp_GetMeetingSessionDates", meetingProductId);

            IQueryResult queryResult = App.Execute(spRequest);

            // SessionDates is only set when the query succeeded and the first table has at least
            // one row. DataSet is dereferenced without a null test, so a successful result must
            // carry a DataSet.
            if (queryResult.Success && queryResult.DataSet.Tables.Count > 0 && queryResult.DataSet.Tables[0].Rows.Count > 0)
            {
                DataTable dt = queryResult.DataSet.Tables[0];
                // The result is filled from table 0 only; any further tables returned by the
                // procedure are ignored.
                result.SessionDates = BuildSessionDatesList(dt);
            }

            return result;
        }

        internal IStoredProcedureRequest GetSPRequest(string spName, long meetingProductId)
        {
            IStoredProcedureRequest request = new StoredProcedureRequest(spName);
            // The product id is passed as a long input parameter named @MEETING_PRODUCT_ID.
            request.InvocationParameters.Add(new StoredProcedureParameterItem("@MEETING_PRODUCT_ID", meetingProductId, ParameterDirection.Input));

            return request;
        }

        internal EntityCollection<MeetingSessionDates> BuildSessionDatesList(DataTable dt)
        {
            var sessionDates = new List<DateTime>();

            // Get the unique session dates
            foreach (DataRow row in dt.Rows)
            {
                // Times are cut to midnight so that ranges compare by whole days.
                var start = ((DateTime)row["StartDate"]).Date;
                var end = ((DateTime)row["EndDate"]).Date;

                this.AddAllDatesFromRange(sessionDates, start, end);
            }

            // Days shared by several sessions are listed once. Example: sessions on day 10 and on
            // day 10–11 yield 10,10,11, which becomes 10,11.
            var uniqueSessionDates = sessionDates.Distinct();
            
            return this.ConvertToEntityCollection(uniqueSessionDates);
        }

        private void AddAllDatesFromRange(IList<DateTime> sessionDates, DateTime startDate, DateTime endDate)
        {
            // DateTime.MinValue in EndDate marks an open-ended row, and only its start day is
            // added.
            bool endDateIsNull = endDate == DateTime.MinValue;

            if (endDateIsNull)
            {
                sessionDates.Add(startDate);
                return;
            }

            // Get all date from range
            for (DateTime date = startDate; date <= endDate; date = date.AddDays(1))
            {
                sessionDates.Add(date);
            }
        }

        private EntityCollection<MeetingSessionDates> ConvertToEntityCollection(IEnumerable<DateTime> sessionDates)
        {
            // One entity is made per distinct day, with that day as SessionDate.
            var entityCollection = new EntityCollection<MeetingSessionDates>();

            foreach (var date in sessionDates)
            {
                var meetingSessionDate = new MeetingSessionDates { SessionDate = date };

                entityCollection.Add(meetingSessionDate);
            }

            return entityCollection;
        }

    }
}
