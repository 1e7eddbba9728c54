/*
 * Marks one product star rating as inappropriate and records who flagged it. The rating is loaded
 * by id, and it is changed and saved only when exactly one row comes back and it is not yet
 * flagged. A failed save throws a BusinessException with the validation issues. A rating that is
 * missing or already flagged gives no error: operationResult is still true but ProductStarRatingId
 * is left unset.
 */
using Milerel.DataServices.Common;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Exceptions;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Persistence;
using ProductHelpers = Milerel.DataServices.Business.Base.Helpers.ProductHelpers;
using CALNENIX;
using CALNENIX.API.ProductInfo;
using CALNENIX.Enumerations;
using CALNENIX.API.Core;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    class ProductStarRatingReportAbuse : IServiceOperationManager
    {
        public BusinessEntity DoProcess(Persistence.IBocStateProvider StateMgr, BusinessEntity o)
        {
            var p = (ProductStarRatingReportAbuseInput)o;
            ProductStarRatingIdParam returnValue = new ProductStarRatingIdParam();

            var prStarRatings = (IProductStarRatings)Global.GetCollection(
                ProductHelpers.OrgId,
                ProductHelpers.OrgUnitId,
                NamespaceEnum.ProductInfo,
                "ProductStarRatings");

            prStarRatings.Fill(p.ProductStarRatingId);

            if (prStarRatings.Count == 1)
            {
                if (prStarRatings[0].InappropriateFlag == false)
                {
                    prStarRatings[0].InappropriateFlag = true;
                    // The reporter is recorded only when a master customer id is given; otherwise
                    // only the flag is saved.
                    if (!string.IsNullOrEmpty(p.MasterCustomerId))
                    {
                        prStarRatings[0].FlaggedByMasterCustomerId = p.MasterCustomerId;

                        // Negative sub customer ids are stored as 0, e.g. -1 becomes 0.
                        if (p.SubCustomerId >= 0)
                        {
                            prStarRatings[0].FlaggedBySubCustomerId = (int)p.SubCustomerId;
                        }
                        else
                        {
                            prStarRatings[0].FlaggedBySubCustomerId = 0;
                        }

                    }
                    AddModOperHelper.SetAddModOper(prStarRatings, p);

                    if (!ValidationHelpers.SaveBusinessObjectCollection(prStarRatings))
                    {
                        throw new BusinessException(prStarRatings.ValidationIssues);
                    }

                    // The id is echoed back only when the flag was set by this call.
                    returnValue.ProductStarRatingId = p.ProductStarRatingId;
                }

            }

            returnValue.operationResult = true;
            return returnValue;

        }
    }
}
