/*
 * Builds the navigation bar for the meeting calendar. It asks MeetingHelper for a stored-procedure
 * request built from the calendar input, then hands a QueryRequest wrapping it to
 * GenerateMeetingNavigationBar. The helper's output is returned directly.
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
	
	internal class GetMeetingNavigationBar : IServiceOperationManager
	{
		public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
		{
            GetMeetingNavigationBarOutput getMeetingNavigationBarOuput = null;
            // The entity is cast to GetMeetingCalendarInput, not a navigation-bar input, so
            // callers must send the calendar operation's input type.
            GetMeetingCalendarInput getMeetingCalendarInput = (GetMeetingCalendarInput)entity;

            IStoredProcedureRequest spRequest = MeetingHelper.GetMeetingNavigationBarSPRequest(getMeetingCalendarInput);
            getMeetingNavigationBarOuput = MeetingHelper.GenerateMeetingNavigationBar(new QueryRequest(spRequest));
            return getMeetingNavigationBarOuput;
		}
	}
}
