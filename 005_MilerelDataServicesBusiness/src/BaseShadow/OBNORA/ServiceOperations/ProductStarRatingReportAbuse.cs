/*
 * Flags a product star rating as inappropriate. The rating is loaded by id, and only when exactly
 * one is found and it is not yet flagged are the flag and the reporting customer set and saved.
 * Otherwise nothing is saved, and the output id is left unset while operationResult is still true.
 */
using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.Persistence;
using Milerel.DataServices.Common.Exceptions;
using CALNENIX.API.ProductInfo;
using Milerel.DataServices.Business.Base.Helpers;
using CALNENIX;
using CALNENIX.Enumerations;


namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
   internal class ProductStarRatingReportAbuse: IServiceOperationManager
   {
      public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
      {
         ProductStarRatingReportAbuseInput Input = (ProductStarRatingReportAbuseInput)o;
         ProductStarRatingIdParam output = new ProductStarRatingIdParam();

         IProductStarRatings productRatings =
                (IProductStarRatings)Global.GetCollection(ProductHelpers.OrgId,
                ProductHelpers.OrgUnitId,
                NamespaceEnum.API_ProductInfo,
                "ProductStarRatings");

         productRatings.Fill(Input.ProductStarRatingId);
         if (productRatings.Count == 1 && !productRatings[0].InappropriateFlag)
         {
            productRatings[0].InappropriateFlag = true;
            // The reporting customer is recorded only when a master customer id is given; a
            // missing or negative sub id becomes 0.
            if (!string.IsNullOrEmpty(Input.MasterCustomerId))
            {
               productRatings[0].FlaggedByMasterCustomerId = Input.MasterCustomerId;
               if (Input.SubCustomerId != null && Input.SubCustomerId >= 0)
               {
                  productRatings[0].FlaggedBySubCustomerId = (int)Input.SubCustomerId;
               }
               else
               {
                  productRatings[0].FlaggedBySubCustomerId = 0;
               }
            }

            AddModOperHelper.SetAddModOper(productRatings, Input);

            // A failed save throws with the validation issues.
            if (!ValidationHelpers.SaveBusinessObjectCollection(productRatings))
            {
               throw new BusinessException(productRatings.ValidationIssues);
            }

            output.ProductStarRatingId = Input.ProductStarRatingId;
         }
         output.operationResult = true;
         return output;
      }
   }
}
