/*
 * Builds the meeting navigation bar: the calendar input is turned into a stored procedure request
 * by MeetingHelper, which then runs the query and shapes the output.
 */
using Milerel.DataServices.Business.OBNORA.Helpers;
using MeetingHelper = Milerel.DataServices.Business.Base.Helpers.MeetingHelper;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.Persistence;
using CALNENIX.SqlObjects;

namespace Milerel.DataServices.Business.OBNORA.ServiceOperations
{
    /// <summary>
    /// Fetches the Meetings Navigation bar
    /// </summary>
    internal class GetMeetingNavigationBar : IServiceOperationManager
    {
        /// <summary>
        /// Fetches the Meetings Navigation bar
        /// </summary>
        /// <param name="provider">IBocStateProvider provider</param>
        /// <param name="entity">GetMeetingCalendarInput</param>
        /// <returns>GetMeetingNavigationBarOutput</returns>
        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {
            GetMeetingNavigationBarOutput returnResult = null;
            // Takes the same input type as the meeting calendar operation; a different entity type
            // throws InvalidCastException on this cast.
            GetMeetingCalendarInput navigationBarInput = (GetMeetingCalendarInput)entity;
            IStoredProcedureRequest navigationBarRequest = MeetingHelper.GetMeetingNavigationBarSPRequest(navigationBarInput);
            returnResult = MeetingHelper.GenerateMeetingNavigationBar(new QueryRequest(navigationBarRequest));
            return returnResult;
        }
    }
}
