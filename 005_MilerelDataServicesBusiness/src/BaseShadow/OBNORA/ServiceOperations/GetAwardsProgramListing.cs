/*
 * Returns every listing item the shared helper finds for the input, converted to OBNORA types and
 * wrapped in a GetAwardsProgramListingOutput.
 */
using Milerel.DataServices.Business.Base;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Interfaces;
using Milerel.Logging;
using Milerel.Persistence;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    internal class GetAwardsProgramListing : IServiceOperationManager
    {
        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {
            var helper = new AwardsLProgramListingHelper();

            GetAwardsProgramListingInput input = (GetAwardsProgramListingInput)entity;

            var listingItems = helper.GetAwardsProgramListingItems(input.As<Milerel.DataServices.EF.Model.Base.DataModel.GetAwardsProgramListingInput>());

            return new GetAwardsProgramListingOutput()
                {
                    ListingItems = listingItems.AsAll<AwardsProgramListingItem>()
                };
        }
    }
}
