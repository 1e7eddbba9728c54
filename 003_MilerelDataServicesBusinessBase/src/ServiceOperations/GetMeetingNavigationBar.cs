/*
 * Builds a meeting navigation bar. The input is read as a GetMeetingCalendarInput, MeetingHelper
 * turns it into a stored procedure request, and the query result is shaped into the navigation bar
 * output.
 */
using Milerel.Persistence;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using CALNENIX.API.CachedApplicationData;
using Milerel.DataServices.Business.Base.Helpers;
using CALNENIX.API.ProductInfo;
using Milerel.DataServices.Common.Exceptions;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    internal class GetMeetingNavigationBar : IServiceOperationManager
    {
        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {
            GetMeetingNavigationBarOutput bo = null;
            // The same input type as the calendar operation; any other entity type makes this cast
            // throw InvalidCastException.
            var input = (GetMeetingCalendarInput)entity;
            var spRequest = MeetingHelper.GetMeetingNavigationBarSPRequest(input);

            bo = MeetingHelper.GenerateMeetingNavigationBar(new CALNENIX.SqlObjects.QueryRequest(spRequest));

            return bo;
        }
    }
}
