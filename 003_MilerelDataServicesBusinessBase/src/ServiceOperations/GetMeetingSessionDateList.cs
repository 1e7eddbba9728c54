/*
 * Returns the distinct calendar days on which a meeting's sessions run. DoProcess casts the
 * input's meeting product id to int, sends it to usp_GetMeetingSessionDates through App.Execute,
 * and passes the first result table to BuildMeetingSessionDates. That method expands each row's
 * start and end dates into every day between them via AddAllDatesFromRange, removes repeats, and
 * ConvertToEntityCollection wraps each day in a MeetingSessionDates entity. When the call fails or
 * returns no tables, the output goes back with StartDates left unset.
 */
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Common.OperationContracts.UiCustomization;
using Milerel.Persistence;
using System;
using System.Data.Objects.DataClasses;
using System.Linq;
using static CALNENIX.Global;
using CALNENIX.SqlObjects;
using Milerel.DataServices.Business.Base.Helpers;
using System.Collections.Generic;
using System.Data;
using Milerel.DataServices.EF.Model.Base.DataModel;

namespace Milerel.DataServices.Business.Base.ServiceOperations {
    public class GetMeetingSessionDateList : IServiceOperationManager
    {
        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {
            GetMeetingSessionsInput inputDataObject = (GetMeetingSessionsInput)entity;
            IStoredProcedureRequest storedProcedureRequest = GetStoredProcedureRequest("usp_GetMeetingSessionDates", (int)inputDataObject.MeetingProductId.Value);
            var storedProcedureData = App.Execute(storedProcedureRequest);

            GetMeetingSessionDateListOutput outputDataObject = new GetMeetingSessionDateListOutput();
            // All three checks guard the Tables[0] read, so a failed call or an empty data set
            // skips the build instead of throwing.
            if (storedProcedureData.Success && storedProcedureData.DataSet != null && storedProcedureData.DataSet.Tables.Count > 0)
            {
                outputDataObject.StartDates = BuildMeetingSessionDates(storedProcedureData.DataSet.Tables[0]);
            }
            return outputDataObject;
        }

        private IStoredProcedureRequest GetStoredProcedureRequest(string procedureName, int productId)
        {
            IStoredProcedureRequest storedProcRequest = new StoredProcedureRequest(procedureName);
            storedProcRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@MEETING_PRODUCT_ID", productId, System.Data.ParameterDirection.Input));
            return storedProcRequest;
        }
        internal EntityCollection<MeetingSessionDates> BuildMeetingSessionDates(DataTable dt)
        {
            List<DateTime> sessionDates = new List<DateTime>();
            foreach (DataRow dr in dt.Rows)
            {
                // Taking .Date drops the time of day, so the loop steps midnight to midnight and a
                // session ending earlier in the day than it started still includes its last day.
                var startDate = ((DateTime)dr["StartDate"]).Date;
                var endDate = ((DateTime)dr["EndDate"]).Date;
                AddAllDatesFromRange(sessionDates, startDate, endDate);
            }
            // Distinct keeps the first occurrence in row order: rows covering days 10–12 and 12–13
            // give 10, 11, 12, 12, 13, which become 10, 11, 12, 13.
            var sessionDateRange = sessionDates.Distinct();
            return ConvertToEntityCollection(sessionDateRange);
        }

        private void AddAllDatesFromRange(IList<DateTime> sessionDates, DateTime startDate, DateTime endDate)
        {
            // An end date equal to DateTime.MinValue adds only the start date; otherwise every day
            // from start through end is added, and nothing is added when end precedes start.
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
