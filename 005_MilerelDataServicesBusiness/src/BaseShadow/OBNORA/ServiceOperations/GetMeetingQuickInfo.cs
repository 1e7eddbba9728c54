/*
 * Builds a short price and schedule summary for one meeting product. The organisation's default
 * rate structure, member rate structure and currency are first read from ApplicationDataCache. The
 * customer's qualified rate structure is worked out when a customer id is given.
 * ProductHelpers.GetProductInfo is then queried, and fields of the first product returned are
 * copied onto a fresh GetMeetingQuickInfoOutput. Errors inside the lookup are rethrown as one
 * validation exception carrying the original exception's text.
 */
namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    using System;
    using System.Data.Objects.DataClasses;
    using CALNENIX.API.Core;
    using Milerel.DataServices.Common.Exceptions;
    using Milerel.DataServices.Common;
    using Milerel.DataServices.Common.Interfaces;
    using Milerel.DataServices.Common.EFGenerator;
    using SqlObjects = CALNENIX.SqlObjects;
    using Milerel.Persistence;
    using Milerel.DataServices.EF.Model.OBNORA.DataModel;
    using Milerel.DataServices.Business.Base.Helpers;
    using Helpers = Milerel.DataServices.Business.Base.Helpers.Helpers;
    using CALNENIX.API.WebInfo;
    using CALNENIX.API.CachedApplicationData;		
    using Milerel.Logging	;

	internal class GetMeetingQuickInfo : IServiceOperationManager
    {
        /// <summary>
        /// Static, so one logger instance is shared by every GetMeetingQuickInfo.
        /// </summary>
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();
		public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
		{
            _logger.Trace("GetMeetingQuickInfo called");
            var meetingDetailOutput = new GetMeetingQuickInfoOutput();
            var getMeetingQuickInfoInput = (GetMeetingQuickInfoInput)entity;

            string rateStructure = string.Empty;
            string extRateStructure=string.Empty;
            // These three cache reads sit outside the try block, so a failure in them is not
            // rewrapped by the catch below.
            string rs = ApplicationDataCache.DefaultRateStructure(ProductHelpers.OrgId, ProductHelpers.OrgUnitId).RateStructure;
            string memberRs = ApplicationDataCache.MemberRateStructure(ProductHelpers.OrgId, ProductHelpers.OrgUnitId).RateStructure;
            string orgCurr = ApplicationDataCache.ApplicationOrganization(ProductHelpers.OrgId).CurrencyCodeString;
            
            try
            {
                // The master customer id is held in extRateStructure. It serves both as the "has a
                // customer" test and as the argument passed twice to GetQualifiedRateStructure.
                extRateStructure = getMeetingQuickInfoInput.MasterCustomerID.GetNullAsEmptyString();
                rateStructure = rs;

                int subCustomerId = 0;
                if (getMeetingQuickInfoInput.SubCustomerID.HasValue)
                    subCustomerId = getMeetingQuickInfoInput.SubCustomerID.Value;

                // With no customer id, the organisation default rs stays the rate structure;
                // otherwise the qualified structure for that customer and sub-customer (0 when
                // absent) replaces it.
                if (extRateStructure.Length > 0)
                    rateStructure = ProductHelpers.GetQualifiedRateStructure(extRateStructure, subCustomerId, extRateStructure, subCustomerId);

               
              var  lstProducts = ProductHelpers.GetProductInfo(getMeetingQuickInfoInput.ProductID.ToString(), rateStructure,
                                               rs, memberRs, getMeetingQuickInfoInput.CurrencyCode, orgCurr);

                // Only null is checked. An empty list makes lstProducts[0] throw, and the catch
                // turns that into the validation exception.
                if (lstProducts != null)
                {
                    // Only the first product is used, even if several come back.
                    ITmarWebProductView objWebProductView = lstProducts[0];
                    meetingDetailOutput.ProductName = objWebProductView.LongName;
                    meetingDetailOutput.Description = objWebProductView.WebShortDescription;
                    meetingDetailOutput.MemberPrice = objWebProductView.MemberPrice;
                    meetingDetailOutput.ListPrice = objWebProductView.ListPrice;
                    meetingDetailOutput.YourPrice = objWebProductView.YourPrice;
                    meetingDetailOutput.MeetingStartDate = objWebProductView.MeetingStartDate;
                    meetingDetailOutput.MeetingEndDate = objWebProductView.MeetingEndDate;
                    meetingDetailOutput.TimezoneCode = objWebProductView.MeetingTimeZone;
                    meetingDetailOutput.ProductStatusCodeString = objWebProductView.ProductStatusCodeString;

                    // The symbol comes from the currency the caller asked for, not from the
                    // organisation currency orgCurr.
                    var currencyConversionHelper =
                        new Helpers.WebCurrencyConversionHelper(getMeetingQuickInfoInput.CurrencyCode);
                    meetingDetailOutput.CurrencySymbol = currencyConversionHelper.CurrencySymbol;
                }
            }
            catch (System.Exception ex)
            {
                // Every exception type is caught here. Its full ToString text, stack trace
                // included, is appended to the message.
                throw ValidationHelpers.CreateException("DoProcess -GetMeetingQuickInfo: Error encountered while fetching Get Meeting Quick Info." + ex.ToString());
            }

            // When no product list comes back, the output is returned with none of its fields set.
            return meetingDetailOutput;
		}
	}
}
