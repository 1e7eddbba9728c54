/*
 * Deletes one award nomination and then removes its nominee when nothing else refers to it. The
 * nominee id is read before the nomination is removed and saved. The nominee is then loaded
 * afresh, so its child counts are read after that save. The method returns true whenever it gets
 * past both saves.
 */
using System.Collections.Generic;
using System.Linq;
using System.Data.Services;
using CALNENIX.API.AwardInfo;
using CALNENIX.API.Core;
using CALNENIX;
using CALNENIX.Enumerations;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Business.Base.Entities;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Persistence;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    class DeleteNomination : IServiceOperationManager
    {
        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {
            // A direct cast, so an input of any other type throws InvalidCastException.
            var input = (DeleteNominationInput)entity;
            long nomineeId;

            var nominations = Collections.Get<IAwardNomineeNominations>(x => x.Fill(input.NominationId));

            // First() throws InvalidOperationException when no nomination has the given id.
            var nomination = nominations.First();
            // The id is captured here because the nomination object is removed from its collection
            // next.
            nomineeId = nomination.AwardNomineeId;

            nominations.Remove(nomination);
            nominations.TrySaveAndThrowOnFail();
            
            var nominees = Collections.Get<IAwardNominees>(x => x.Fill(nomineeId));
            var nominee = nominees.First();

            // All three child lists must be empty before the nominee row is deleted. A nominee
            // that still has another nomination, a reviewer or a recognition is kept.
            if (nominee.Nominations.Count == 0
                && nominee.Reviewers.Count == 0
                && nominee.NomineeRecognitions.Count == 0)
            {
                nominees.Remove(nominee);
                nominees.TrySaveAndThrowOnFail();
            }

            return new GeneralBooleanOutput { ReturnValue = true };
        }
    }
}
