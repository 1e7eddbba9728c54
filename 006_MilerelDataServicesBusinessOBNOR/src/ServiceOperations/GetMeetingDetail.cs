/*
 * Gets meeting details for a product through the shared MeetingHelper: DoProcess builds a detail
 * stored procedure request from the input, runs it and maps the result. If the product turns out
 * to be redirected, the lookup is repeated once for the redirect target. The returned output is
 * then marked as redirected and carries the redirect id. Only one redirect hop is followed; a
 * second redirect or any other non-success result on the target throws a BusinessException.
 */
using Milerel.DataServices.Business.OBNORA.Helpers;
using MeetingHelper = Milerel.DataServices.Business.Base.Helpers.MeetingHelper;
using Milerel.DataServices.Common.Exceptions;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.Persistence;
using CALNENIX.SqlObjects;

namespace Milerel.DataServices.Business.OBNORA.ServiceOperations
{
    /// <summary>
    /// Fetches the Meeting Details of a product
    /// </summary>
    internal class GetMeetingDetail : IServiceOperationManager
    {
        /// <summary>
        /// Fetches the Meeting Details of a product
        /// </summary>
        /// <param name="provider">IBocStateProvider provider</param>
        /// <param name="entity">GetMeetingDetailInput</param>
        /// <returns>GetMeetingDetailOutput</returns>
        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {
            // A direct cast, so an input of another type throws InvalidCastException rather than a
            // validation error.
            GetMeetingDetailInput meetingDetails = (GetMeetingDetailInput)entity;
            // Defaults to 0 when the caller gives no sub customer id; the same value is used for
            // both the first and the redirected request.
            short subCustomerID = 0;
            GetMeetingDetailOutput returnProductDetails = null;

            if (meetingDetails.SubCustomerID.HasValue)
                subCustomerID = meetingDetails.SubCustomerID.Value;


            // Writes the false default back onto the input entity itself, so the later .Value
            // reads cannot fail on a missing flag.
            if (!meetingDetails.IsSessionProduct.HasValue) meetingDetails.IsSessionProduct = false;

            // ProductID must be set; reading .Value on an empty nullable throws
            // InvalidOperationException. Null string inputs are passed as empty strings.
            IStoredProcedureRequest productSPRequest = MeetingHelper.GetMeetingDetailInfoRequest(
                meetingDetails.ProductID.Value,
                meetingDetails.MasterCustomerID.GetNullAsEmptyString(),
                subCustomerID,
                meetingDetails.LanguageShort.GetNullAsEmptyString(),
                meetingDetails.LanguageLong.GetNullAsEmptyString(),
                meetingDetails.IsSessionProduct.Value
                );

            returnProductDetails = MeetingHelper.GetMeetingDetailInformation
                (new QueryRequest(productSPRequest),
                meetingDetails.RateStructures,
                meetingDetails.CurrencyCode,
                meetingDetails.ProductID.Value
                );

            // A null result skips this block and is returned as null; any result code other than
            // ProductRedirected is returned unchanged.
            if (returnProductDetails != null && returnProductDetails.OperationResult == (int)ProductDetailOutputOperationResultCode.ProductRedirected)
            {
                // CHECK routing for product ID.        
                int redirectProductID = returnProductDetails.RedirectProductID.Value;
                productSPRequest = MeetingHelper.GetMeetingDetailInfoRequest(
                    redirectProductID,
                    meetingDetails.MasterCustomerID.GetNullAsEmptyString(),
                    subCustomerID,
                    meetingDetails.LanguageShort.GetNullAsEmptyString(),
                    meetingDetails.LanguageLong.GetNullAsEmptyString(),
                    meetingDetails.IsSessionProduct.Value
                    );

                returnProductDetails = MeetingHelper.GetMeetingDetailInformation
                    (new QueryRequest(productSPRequest),
                    meetingDetails.RateStructures,
                    meetingDetails.CurrencyCode,
                    meetingDetails.ProductID.Value
                    );

                // A target that redirects again is not Success and also lands here, so chains
                // longer than one hop are rejected.
                if (returnProductDetails.OperationResult != (int)ProductDetailOutputOperationResultCode.Success)
                {
                    throw new BusinessException("Invalid redirect setup");
                }

                // The target's successful result is relabelled as redirected and given the
                // redirect id, so the caller can tell the details came from another product.
                returnProductDetails.OperationResult = (int)ProductDetailOutputOperationResultCode.ProductRedirected;
                returnProductDetails.RedirectProductID = redirectProductID;
            }
            return returnProductDetails;
        }
    }
}
