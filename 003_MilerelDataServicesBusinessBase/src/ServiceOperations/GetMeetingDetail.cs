/*
 * Returns detail for a meeting product and follows one redirect. Input defaults are filled first,
 * then MeetingHelper builds and runs the detail request. A result marked 301 triggers a second
 * request for RedirectProductID, and that result is returned still marked as a redirect.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Base;
using Milerel.DataServices.Common.Exceptions;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Logging.Facade;
using Milerel.Persistence;
using CALNENIX.API.ProductInfo;
using System.Net;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    internal class GetMeetingDetail : IServiceOperationManager
    {
        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {
            var input = (GetMeetingDetailInput)entity;
            short subCustomerId = 0;
            GetMeetingDetailOutput bo = null;

            // A null SubCustomerID is sent as 0; any other value is narrowed to short.
            if (input.SubCustomerID != null)
                subCustomerId = (short)input.SubCustomerID;

            // Writes the default back onto the input, so the later .Value reads of
            // IsSessionProduct cannot hit null.
            if (input.IsSessionProduct == null)
                input.IsSessionProduct = false;

            // ProductID is required; a null throws through .Value.
            var spRequest = MeetingHelper.GetMeetingDetailInfoRequest(
                input.ProductID.Value,
                input.MasterCustomerID.GetNullAsEmptyString(), 
                subCustomerId, 
                input.LanguageShort.GetNullAsEmptyString(), 
                input.LanguageLong.GetNullAsEmptyString(),
                input.IsSessionProduct.Value);
            
            bo = MeetingHelper.GetMeetingDetailInformation(
                new CALNENIX.SqlObjects.QueryRequest(spRequest),
                input.RateStructures, 
                input.CurrencyCode,
                input.ProductID.Value);

            //redirect
            if (bo != null && bo.OperationResult == (int)HttpStatusCode.MovedPermanently)
            {
                // Only one redirect is followed. Any status other than 200 from the second call
                // throws below.
                int productRedirect = bo.RedirectProductID.Value;

                spRequest = MeetingHelper.GetMeetingDetailInfoRequest(
                    productRedirect,
                    input.MasterCustomerID.GetNullAsEmptyString(),
                    subCustomerId,
                    input.LanguageShort.GetNullAsEmptyString(),
                    input.LanguageLong.GetNullAsEmptyString(),
                    input.IsSessionProduct.Value);
                bo = MeetingHelper.GetMeetingDetailInformation(
                    new CALNENIX.SqlObjects.QueryRequest(spRequest),
                    input.RateStructures,
                    input.CurrencyCode,
                    input.ProductID.Value);

                //the redirect should be a session and existed
                if (bo.OperationResult != (int)HttpStatusCode.OK)
                {
                    throw new BusinessException("Invalid redirect setup");
                }

                // The redirect target's data is returned, but the status and RedirectProductID are
                // set back so the caller learns the product moved. For example, product 5
                // redirecting to 8 returns 8's detail with OperationResult 301 and
                // RedirectProductID 8.
                bo.OperationResult = (int)HttpStatusCode.MovedPermanently;  
                bo.RedirectProductID = productRedirect;
            }
               

            return bo;
        }
    }
}
