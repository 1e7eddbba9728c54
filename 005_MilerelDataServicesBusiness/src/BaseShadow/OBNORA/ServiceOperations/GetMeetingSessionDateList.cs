/*
 * Lists every calendar day on which a meeting has a session. It runs usp_GetMeetingSessionDates
 * for the meeting product and takes each returned row's start and end dates without their time
 * part. Every day in each range is collected, duplicates from overlapping sessions are removed,
 * and each remaining day is wrapped in a MeetingSessionDates entity. The input type used is
 * GetMeetingSessionsInput, and the product id is narrowed to int for the query.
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

    public class GetMeetingSessionDateList : IServiceOperationManager
    {     
        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {
            var input = (GetMeetingSessionsInput)entity;

            var spRequest = this.GetStoredProcedureRequest("usp_GetMeetingSessionDates", (int)input.MeetingProductId);

            IQueryResult result = App.Execute(spRequest);

            var output = new GetMeetingSessionDateListOutput();

            // On a failed query, a null DataSet or no tables, StartDates is left unset instead of
            // being given an empty collection.
            if (result.Success && result.DataSet != null && result.DataSet.Tables.Count > 0)
            {
                output.StartDates = this.BuildMeetingSessionDates(result.DataSet.Tables[0]);
            }
         
            return output;
        }

        private IStoredProcedureRequest GetStoredProcedureRequest(string procedureName, int productId)
        {
            IStoredProcedureRequest spr = new StoredProcedureRequest(procedureName);
            // The stored procedure receives the single input parameter @MEETING_PRODUCT_ID.
            spr.InvocationParameters.Add(new StoredProcedureParameterItem("@MEETING_PRODUCT_ID", productId, ParameterDirection.Input));

            return spr;
        }

        internal EntityCollection<MeetingSessionDates> BuildMeetingSessionDates(DataTable dt)
        {
            var sessionDates = new List<DateTime>();

            // Get the unique session dates
            foreach (DataRow row in dt.Rows)
            {
                // .Date drops the time of day, so a session running 09:00 to 17:00 on one day
                // counts as that one day.
                var start = ((DateTime)row["StartDate"]).Date;
                var end = ((DateTime)row["EndDate"]).Date;

                this.AddAllDatesFromRange(sessionDates, start, end);
            }

            // Overlapping ranges repeat days, which Distinct removes. Example: rows covering day
            // 3–5 and day 5–6 give 3,4,5,5,6, which becomes 3,4,5,6.
            var uniqueSessionDates = sessionDates.Distinct();

            return this.ConvertToEntityCollection(uniqueSessionDates);
        }

        private void AddAllDatesFromRange(IList<DateTime> sessionDates, DateTime startDate, DateTime endDate)
        {
            // An end date equal to DateTime.MinValue is treated as missing, so only the start day
            // is recorded for that row.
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
            // Each distinct day becomes its own MeetingSessionDates entity with SessionDate set to
            // midnight of that day.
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
