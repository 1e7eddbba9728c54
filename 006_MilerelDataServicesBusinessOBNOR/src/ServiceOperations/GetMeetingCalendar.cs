using Milerel.DataServices.Business.OBNORA.Helpers;
using MeetingHelper = Milerel.DataServices.Business.Base.Helpers.MeetingHelper;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.Persistence;
using CALNENIX.SqlObjects;

namespace Milerel.DataServices.Business.OBNORA.ServiceOperations
{
    /// <summary>
    /// Fetches the Meeting Calendar of the specific day given.
    /// </summary>
    internal class GetMeetingCalendar : IServiceOperationManager
    {
        /// <summary>
        /// Fetches the Meeting Calendar of the specific day given.
        /// </summary>
        /// <param name="provider">IBocStateProvider provider</param>
        /// <param name="entity">GetMeetingCalendarInput</param>
        /// <returns>GetMeetingCalendarOutput</returns>
        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {
            GetMeetingCalendarOutput returnResult = null;
            // PageSize and PageNumber are read with .Value, so both must be set or this throws
            // InvalidOperationException; unlike the roster there are no defaults.
            GetMeetingCalendarInput calendarRequest = (GetMeetingCalendarInput)entity;
            IStoredProcedureRequest calendarSPRequest = MeetingHelper.GetMeetingCalendarSPRequest(calendarRequest);
            // Paging is passed separately from the stored procedure request, so the helper applies
            // it to the returned rows.
            returnResult = MeetingHelper.GetMeetingCalendarResults(
                new QueryRequest(calendarSPRequest),
                calendarRequest.PageSize.Value,
                calendarRequest.PageNumber.Value
                );
            return returnResult;
        }
    }
}
