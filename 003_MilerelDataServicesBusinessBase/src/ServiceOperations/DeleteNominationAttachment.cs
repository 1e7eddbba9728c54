/*
 * Removes one document from a nomination's attachment list and saves the nomination collection. A
 * missing nomination or attachment raises an exception whose message names the missing id. The
 * result of the save is returned as the boolean output instead of being thrown.
 */
using System.Collections.Generic;
using System.Linq;
using System.Data.Services;
using CALNENIX.API.AwardInfo;
using CALNENIX.API.Core;
using CALNENIX;
using CALNENIX.Enumerations;
using Milerel.DataServices.Business.Base.Entities;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.Persistence;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    class DeleteNominationAttachment : IServiceOperationManager
    {
        /// <summary>
        /// Format templates for the two not-found errors; {0} receives the requested id.
        /// </summary>
        private const string NominationNotFoundError = "Nomination #{0} not found";
        private const string NominationAttachmentNotFoundError = "Nomination attachment #{0} not found";

        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {
            var input = (DeleteNominationAttachmentInput)entity;

            var nomineeNominations = (IAwardNomineeNominations)Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, NamespaceEnum.Award, "AwardNomineeNominations");

            nomineeNominations.Fill(input.NominationId);

            // For example, NominationId 42 with no matching row produces "Nomination #42 not
            // found".
            if (nomineeNominations.Count == 0)
            {
                var error = string.Format(NominationNotFoundError, input.NominationId);
                throw Helpers.ValidationHelpers.CreateException(error);
            }

            var nomination = nomineeNominations[0];

            // The attachment is looked up only among this nomination's documents, so an attachment
            // id that belongs to another nomination counts as not found.
            var attachmentDocument = nomination.Documents.Cast<IAwardNomineeDocument>().FirstOrDefault(d => d.AwardNomineeDocumentId == input.AttachmentId);

            if (attachmentDocument == null)
            {
                var error = string.Format(NominationAttachmentNotFoundError, input.AttachmentId);
                throw Helpers.ValidationHelpers.CreateException(error);
            }

            nomination.Documents.Remove(attachmentDocument);

            // Save's result is passed back as it is, so a failed save shows up as ReturnValue
            // false and not as an exception.
            var successfull = nomineeNominations.Save();

            return new GeneralBooleanOutput { ReturnValue = successfull };
        }
    }
}
