/*
 * Casts the incoming entity to GetAwardsProgramListingInput, passes it to
 * AwardsLProgramListingHelper to get the listing items, and returns those items unchanged inside a
 * GetAwardsProgramListingOutput.
 */
using System.Data.Objects.DataClasses;
using EF = Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Persistence;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    internal class GetAwardsProgramListing : IServiceOperationManager
    {
        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {
            // This is a direct cast, so an entity of any other type throws InvalidCastException
            // instead of producing null.
            var input = (GetAwardsProgramListingInput) entity;
            
            EntityCollection<AwardsProgramListingItem> awardsProgramListing =
                new AwardsLProgramListingHelper().GetAwardsProgramListingItems(input);

            return new GetAwardsProgramListingOutput {ListingItems = awardsProgramListing};
        }
    }
}
