/*
 * Adds one product star rating for a reviewer from the input and saves it. It then removes the
 * product from the web product cache so the next read picks up the new rating, and returns the
 * rating's id.
 */
using System;
using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.Persistence;
using Milerel.DataServices.Common.Exceptions;
using CALNENIX.API.ProductInfo;
using CALNENIX.API.CachedApplicationData;
using Milerel.DataServices.Business.Base.Helpers;
using CALNENIX;
using CALNENIX.Enumerations;


namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
   internal class ProductStarRatingAddNew  : IServiceOperationManager
   {
      public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
      {
         ProductStarRatingAddNewInput Input = (ProductStarRatingAddNewInput)o;
         ProductStarRatingIdParam output = new ProductStarRatingIdParam();

         IProductStarRatings productRatings =
                (IProductStarRatings)Global.GetCollection(ProductHelpers.OrgId,
                ProductHelpers.OrgUnitId,
                NamespaceEnum.API_ProductInfo,
                "ProductStarRatings");

         IProductStarRating newRating = productRatings.AddNew();
         
         newRating.ProductId = Input.ProductId;
         newRating.ReviewerMasterCustomerId = Input.MasterCustomerId;
         // A missing or negative sub customer id is stored as 0.
         if (Input.SubCustomerId != null && Input.SubCustomerId >= 0)
         {
            newRating.ReviewerSubCustomerId = (int)Input.SubCustomerId;
         }
         else
         {
            newRating.ReviewerSubCustomerId = 0;
         }
         // The rating passes through an Int32 cast before it becomes a decimal, so a whole number
         // is stored.
         newRating.StarRating = (decimal)(Int32)Input.StarRating;
         newRating.Comments = Input.Comments;
         newRating.RatingTitle = Input.RatingTitle;

         AddModOperHelper.SetAddModOper(productRatings, Input);

         // A failed save throws with the collection's validation issues, so the cache is left
         // untouched.
         if (!ValidationHelpers.SaveBusinessObjectCollection(productRatings))
         {
            throw new BusinessException(productRatings.ValidationIssues);
         }

         ApplicationDataCache.DeleteFromWebProductCache(newRating.ProductId);

         // The id is read from the collection's first item after the save.
         output.ProductStarRatingId = productRatings[0].ProductStarRatingId;
         output.operationResult = true;
         
        return output;
      }
   }
}
