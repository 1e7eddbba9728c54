/*
 * Serves a paged meeting calendar in two steps. MeetingHelper first builds a stored-procedure
 * request from the whole input. MeetingHelper then runs it through a QueryRequest and pages the
 * results using the input's page size and page number. No other state is kept between calls.
 */
namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    using System.Data.Objects.DataClasses;
    using Milerel.DataServices.Common.Exceptions;
    using Milerel.DataServices.Common;
    using Milerel.DataServices.Common.Interfaces;
    using Milerel.DataServices.Common.EFGenerator;
    using CALNENIX.SqlObjects;
    using Milerel.Persistence;
    using Milerel.DataServices.EF.Model.OBNORA.DataModel;
    using Milerel.DataServices.Business.Base.Helpers;
    using CALNENIX.API.WebInfo;
    using CALNENIX.API.CachedApplicationData;		

	internal class GetMeetingCalendar : IServiceOperationManager
	{
		public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
		{
            GetMeetingCalendarInput getMeetingCalendarInput = (GetMeetingCalendarInput)entity;
            GetMeetingCalendarOutput getMeetingCalendarOutput = null;
            IStoredProcedureRequest spRequest = MeetingHelper.GetMeetingCalendarSPRequest(getMeetingCalendarInput);
            // PageSize and PageNumber are read through .Value, so the caller must supply both
            // before this operation runs.
            getMeetingCalendarOutput = MeetingHelper.GetMeetingCalendarResults(new QueryRequest(spRequest), getMeetingCalendarInput.PageSize.Value, getMeetingCalendarInput.PageNumber.Value);
            return getMeetingCalendarOutput;
		}
	}
}
