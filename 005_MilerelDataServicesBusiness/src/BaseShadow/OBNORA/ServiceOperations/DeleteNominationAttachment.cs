/*
 * Removes one attachment from an award nomination and saves the nomination collection. The
 * nomination is loaded by id, and the attachment is matched by AwardNomineeDocumentId among that
 * nomination's documents. A missing nomination or attachment raises an exception built from the
 * format strings, and the save's boolean result becomes ReturnValue.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.Persistence;
using System.Data.Services;
using System.Linq;
using CALNENIX.API.AwardInfo;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    class DeleteNominationAttachment : IServiceOperationManager
    {
        /// <summary>
        /// {0} receives the id that was not found, e.g. NominationId 17 gives "Nomination #17 not
        /// found".
        /// </summary>
        private const string NominationNotFoundError = "Nomination #{0} not found";
        private const string NominationAttachmentNotFoundError = "Nomination attachment #{0} not found";

        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {

            DeleteNominationAttachmentInput input = (DeleteNominationAttachmentInput)entity;

            var nominations = (IAwardNomineeNominations)CALNENIX.Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, CALNENIX.Enumerations.NamespaceEnum.AwardInfo, "AwardNomineeNominations");
            nominations.Fill(input.NominationId);

            if (nominations.Count == 0)
            {
                var errorMessage = string.Format(NominationNotFoundError, input.NominationId);
                throw ValidationHelpers.CreateException(errorMessage);
            }

            IAwardNomineeNomination nomination = nominations[0];
            // Cast lets LINQ treat each document as IAwardNomineeDocument; FirstOrDefault returns
            // null when no document has the requested id.
            IAwardNomineeDocument document = nomination.Documents.Cast<IAwardNomineeDocument>().FirstOrDefault(d => d.AwardNomineeDocumentId == input.AttachmentId);

            if (document == null)
            {
                var errorMessage = string.Format(NominationAttachmentNotFoundError, input.AttachmentId);
                throw ValidationHelpers.CreateException(errorMessage);
            }

            nomination.Documents.Remove(document);

            // Save is called on the parent collection after the removal, and a false result is
            // returned rather than thrown.
            var result = nominations.Save();

            return new GeneralBooleanOutput { ReturnValue = result };
        }
    }
}
