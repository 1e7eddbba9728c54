/*
 * Returns one page of meeting calendar results. MeetingHelper builds the stored procedure request
 * from the input and runs it with the requested page size and page number.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Base;
using Milerel.DataServices.Common.Exceptions;
using Milerel.DataServices.Common.Interfaces;
using Milerel.Persistence;
using CALNENIX.API.Core;
using CALNENIX.API.EventInfo;
using CALNENIX.API.ProductInfo;
using Milerel.DataServices.EF.Model.Base.DataModel;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    internal class GetMeetingCalendar : IServiceOperationManager
    {
        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {
            var input = (GetMeetingCalendarInput) entity;
            GetMeetingCalendarOutput bo = null;
            var originalInput = (GetMeetingCalendarInput)entity;

            var spRequest = MeetingHelper.GetMeetingCalendarSPRequest(originalInput);
            // PageSize and PageNumber are read with .Value, so a null in either throws
            // InvalidOperationException before the query runs.
            bo = MeetingHelper.GetMeetingCalendarResults(new CALNENIX.SqlObjects.QueryRequest(spRequest),
                originalInput.PageSize.Value, originalInput.PageNumber.Value);
            

            return bo;
        }

    }
}
