/*
 * Returns the distinct calendar days covered by a meeting's sessions as MeetingSessionDates
 * entities. DoProcess takes the optional meeting product id, using 0 when it is absent, and calls
 * usp_GetMeetingSessionDates through GetSPRequest and CALNENIX.Global.App.Execute.
 * BuildSessionDatesList reads StartDate and EndDate from each row of the first result table,
 * AddAllDatesFromRange expands each pair into single days, and ConvertToEntityCollection wraps the
 * de-duplicated days. SessionDates is assigned only when the call succeeds and that table has at
 * least one row.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.Objects.DataClasses;
using System.Linq;
using Milerel.Logging;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Business.Base.OperationContracts.Committee;
using Milerel.DataServices.Business.Base.ServiceOperations.Messaging;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Common.OperationContracts.UiCustomization;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Persistence;
using CALNENIX.Global.BusinessObjects;
using CALNENIX.SharedObjects.BusinessObjects.Logging;
using CALNENIX.SqlObjects;
using GetMeetingSessionDatesInput = Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingSessionDatesInput;
using GetMeetingSessionDatesOutput = Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingSessionDatesOutput;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    public class GetMeetingSessionDates : IServiceOperationManager
    {
        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {
            var input = (GetMeetingSessionDatesInput) entity;
            // The procedure is still called when no product id is supplied; it then receives 0.
            long productId = 0;
            GetMeetingSessionDatesOutput output = new GetMeetingSessionDatesOutput();
            if (input.MeetingProductId.HasValue)
                productId = input.MeetingProductId.Value;
            var request = GetSPRequest("usp_GetMeetingSessionDates", productId);
            var result = CALNENIX.Global.App.Execute(request);
            // Without rows the output goes back with SessionDates unset rather than holding an
            // empty collection.
            if (result.Success && result.DataSet.Tables.Count > 0 && result.DataSet.Tables[0].Rows.Count > 0)
            {
                var dt = result.DataSet.Tables[0];
                output.SessionDates = BuildSessionDatesList(dt);
            }
            return output;
        }

        internal IStoredProcedureRequest GetSPRequest(string spName, long meetingProductId)
        {
            IStoredProcedureRequest request = new StoredProcedureRequest(spName);
            request.InvocationParameters.Add(new StoredProcedureParameterItem("@MEETING_PRODUCT_ID",
                meetingProductId, ParameterDirection.Input));
            return request;
        }
        internal EntityCollection<MeetingSessionDates> BuildSessionDatesList(DataTable dt)
        {
            List<DateTime> sessionDates = new List<DateTime>();            
            foreach (DataRow dr in dt.Rows)
            {
                // .Date strips the time, so a session from 9:00 on day 1 to 8:00 on day 3 still
                // yields days 1, 2 and 3.
                var startDate = ((DateTime)dr["StartDate"]).Date;
                var endDate = ((DateTime)dr["EndDate"]).Date;
                AddAllDatesFromRange(sessionDates, startDate, endDate);
            }
            // Overlapping rows repeat days; Distinct removes them while keeping first-seen order.
            var sessionDateRange = sessionDates.Distinct();
            return ConvertToEntityCollection(sessionDateRange);
        }

        private void AddAllDatesFromRange(IList<DateTime> sessionDates, DateTime startDate, DateTime endDate)
        {
            // A MinValue end date adds just the start date; otherwise each day from start through
            // end is added, and none when end is before start.
            bool endDateExists = endDate == DateTime.MinValue;
            if (endDateExists)
                sessionDates.Add(startDate);
            else
            {
                for (var currentDays = startDate; currentDays <= endDate; currentDays = currentDays.AddDays(1.00))
                {
                    sessionDates.Add(currentDays);
                }
            }                
        }
        private EntityCollection<MeetingSessionDates> ConvertToEntityCollection(IEnumerable<DateTime> sessionDates)
        {
            // Builds one new entity per day, in the order the days arrive.
            EntityCollection<MeetingSessionDates> x = new EntityCollection<MeetingSessionDates>();
            MeetingSessionDates tmpiSessionDates = null;
            foreach (DateTime dt in sessionDates)
            {
                tmpiSessionDates = new MeetingSessionDates();
                tmpiSessionDates.SessionDate = dt;
                x.Add(tmpiSessionDates);
            }
            return x;
        }
    }
}
