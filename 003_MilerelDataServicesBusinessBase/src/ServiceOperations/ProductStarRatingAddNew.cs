/*
 * Adds one product star rating from the input, saves it and returns its id. The new row takes the
 * product, reviewer ids, rating, comments and title, and audit fields are set on the collection
 * before the save. A failed save throws a BusinessException carrying the collection's validation
 * issues. The product's web cache entry is deleted only after a successful save.
 */
using Milerel.DataServices.Common;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Exceptions;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Persistence;
using CALNENIX;
using CALNENIX.API.Core;
using CALNENIX.API.ProductInfo;
using CALNENIX.Enumerations;
using ProductHelpers = Milerel.DataServices.Business.Base.Helpers.ProductHelpers;
using CALNENIX.API.CachedApplicationData;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    class ProductStarRatingAddNew : IServiceOperationManager
    {
        public BusinessEntity DoProcess(Persistence.IBocStateProvider StateMgr, BusinessEntity o)
        {
            var p = (ProductStarRatingAddNewInput)o;
            ProductStarRatingIdParam returnValue = new ProductStarRatingIdParam();

            var prStarRatings = (IProductStarRatings)Global.GetCollection(
                ProductHelpers.OrgId,
                ProductHelpers.OrgUnitId,
                NamespaceEnum.ProductInfo,
                "ProductStarRatings");

            #region Setup Product StarRatings
            var newPr = prStarRatings.AddNew();

            newPr.ProductId = p.ProductId;
            newPr.ReviewerMasterCustomerId = p.MasterCustomerId;

            // Negative sub customer ids are stored as 0, e.g. -1 becomes 0; values of 0 or more
            // are cast to int.
            if (p.SubCustomerId >= 0)
            {
                newPr.ReviewerSubCustomerId = (int)p.SubCustomerId;
            }
            else
            {
                newPr.ReviewerSubCustomerId = 0;
            }
            // StarRating is nullable and read through Value, so a null rating throws
            // InvalidOperationException before anything is saved.
            newPr.StarRating = p.StarRating.Value;
            newPr.Comments = p.Comments;
            newPr.RatingTitle = p.RatingTitle;

            #endregion Setup Product StarRatings

            AddModOperHelper.SetAddModOper(prStarRatings, p);

            if (!ValidationHelpers.SaveBusinessObjectCollection(prStarRatings))
            {
                throw new BusinessException(prStarRatings.ValidationIssues);
            }

            ApplicationDataCache.DeleteFromWebProductCache(newPr.ProductId);

            // The id is read from the first item of the collection after the save.
            returnValue.ProductStarRatingId = prStarRatings[0].ProductStarRatingId;
            returnValue.operationResult = true;
            return returnValue;

        }
    }
}
