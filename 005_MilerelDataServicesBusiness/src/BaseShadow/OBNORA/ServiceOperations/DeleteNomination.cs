using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.Persistence;
using System.Data.Services;
using System.Linq;
using CALNENIX.API.AwardInfo;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    /// <summary>
    /// Deletes a nomination, then removes its nominee when nothing else refers to that nominee any
    /// longer.
    /// </summary>
    class DeleteNomination : IServiceOperationManager
    {
        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity) {

            DeleteNominationInput input = (DeleteNominationInput)entity;

            // gets nominee id, using which we can query nominee collection object
            var nominations = Collections.Get<IAwardNomineeNominations>(x => x.Fill(input.NominationId));
            // First() throws when no nomination has the given id.
            var nomination = nominations.First();
            // The nominee id is captured before removal so the nominee can be reloaded afterwards.
            var nomineeId = nomination.AwardNomineeId;

            // locates nomination record and removes it from collection object
            nominations.Remove(nomination);
            nominations.TrySaveAndThrowOnFail();

            // reloads full collection of nonimees using nominee id, this way it will nclude fresh nomination list
            var nominees = Collections.Get<IAwardNominees>( x => x.Fill( nomineeId ) );

            var nominee = nominees.First();

            // in case nonimee doesn't have any nomination and recognition records, 
            // and also there is no reviewer (activities manager) records, we remove this record 
            // from awardNominees object
            if (nominee.Nominations.Count == 0 &&
                nominee.Reviewers.Count == 0 &&
                nominee.NomineeRecognitions.Count == 0)
            {
                nominees.Remove(nominee);
                nominees.TrySaveAndThrowOnFail();
            }

            // Save failures throw instead of returning a value, so reaching this point always
            // means true.
            return new GeneralBooleanOutput { ReturnValue = true };
        }
    }
}
