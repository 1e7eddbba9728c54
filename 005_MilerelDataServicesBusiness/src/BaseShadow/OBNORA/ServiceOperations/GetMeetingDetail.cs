/*
 * Returns a meeting's detail and follows one product redirect. MeetingHelper is called twice in a
 * row: once to build the stored-procedure request and once to run it and shape the output with the
 * input's rate structures and currency. A result of 301 (MovedPermanently) triggers a second
 * lookup for the redirect product. That second lookup must come back 200 or the operation fails.
 * The input entity itself is modified, because a missing IsSessionProduct is written back as
 * false.
 */
namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    using System.Data.Objects.DataClasses;
    using System.Net;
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

	internal class GetMeetingDetail : IServiceOperationManager
	{
		public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
		{
			GetMeetingDetailInput getMeetingDetailInput = (GetMeetingDetailInput)entity;
			// Sub-customer id defaults to 0 when the input leaves it null; otherwise the value is
			// narrowed to short.
			short subcustomerid = 0;
			GetMeetingDetailOutput getMeetingDetailoutput = null;
			IStoredProcedureRequest spreq;
			int redirectProductId;

			if (getMeetingDetailInput.SubCustomerID != null)
			{
				subcustomerid = (short)getMeetingDetailInput.SubCustomerID;
			}
			// Defaulting to false here lets the (bool) casts in both request builds below succeed
			// when the caller omitted the flag.
			if (getMeetingDetailInput.IsSessionProduct == null)
			{
				getMeetingDetailInput.IsSessionProduct = false;
			}

			spreq = MeetingHelper.GetMeetingDetailInfoRequest((long)getMeetingDetailInput.ProductID, getMeetingDetailInput.MasterCustomerID.GetNullAsEmptyString(), subcustomerid, getMeetingDetailInput.LanguageShort.GetNullAsEmptyString(), getMeetingDetailInput.LanguageLong.GetNullAsEmptyString(), (bool)getMeetingDetailInput.IsSessionProduct);
			getMeetingDetailoutput = MeetingHelper.GetMeetingDetailInformation(new QueryRequest(spreq), getMeetingDetailInput.RateStructures, getMeetingDetailInput.CurrencyCode, (long)getMeetingDetailInput.ProductID);

            // A null output or any code other than 301 is returned as-is; only a 301 causes the
            // redirect target to be fetched.
            if (getMeetingDetailoutput != null && getMeetingDetailoutput.OperationResult == (int)HttpStatusCode.MovedPermanently)
            {
                redirectProductId = (int)getMeetingDetailoutput.RedirectProductID;
                spreq = MeetingHelper.GetMeetingDetailInfoRequest((long)redirectProductId, getMeetingDetailInput.MasterCustomerID.GetNullAsEmptyString(), subcustomerid, getMeetingDetailInput.LanguageShort.GetNullAsEmptyString(), getMeetingDetailInput.LanguageLong.GetNullAsEmptyString(), (bool)getMeetingDetailInput.IsSessionProduct);
                getMeetingDetailoutput = MeetingHelper.GetMeetingDetailInformation(new QueryRequest(spreq), getMeetingDetailInput.RateStructures, getMeetingDetailInput.CurrencyCode, (long)getMeetingDetailInput.ProductID);
                // Only one hop is followed: a second 301, a null result or any non-200 code raises
                // a BusinessException rather than chasing another redirect.
                if (getMeetingDetailoutput.OperationResult == null || getMeetingDetailoutput.OperationResult != (int)HttpStatusCode.OK)
                {
                    throw new BusinessException("Invalid redirect setup");
                }
                else
                {
                    // The 301 code and the redirect id are restored on the target's details, so
                    // the caller gets the new product's data and still learns it was redirected.
                    // Example: product 100 answers 301 with RedirectProductID 250; 250's details
                    // come back 200 and are returned marked 301 with RedirectProductID 250.
                    getMeetingDetailoutput.OperationResult = (int)HttpStatusCode.MovedPermanently;
                    getMeetingDetailoutput.RedirectProductID = redirectProductId;
                }
            }

            return getMeetingDetailoutput;
		}
	}
}
