/*
 * Returns one customer certification with its full tree of requirements and requirement details.
 * DoProcess loads the single certification that matches the master customer, sub customer and
 * certification ID, and maps it with BuildCertificationInfo. For each requirement it maps the
 * requirement with BuildRequirementInfo, appends a BuildDetailInfo entry for each of its details,
 * then adds the finished requirement to the output. A lookup that does not find exactly one record
 * ends in a validation exception rather than an empty result.
 */
using System.Data.Objects.DataClasses;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.Persistence;
using CALNENIX.API.CertificationInfo;
using CALNENIX.API.CustomerInfo;
using CALNENIX.Enumerations;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    class GetCusCertificationDetails : IServiceOperationManager
    {
        /// <summary>
        /// Format arguments: {0} is the certification ID and {1} is the master customer ID.
        /// </summary>
        private const string CertificationNotFoundErrorMsg = "Cannot find certification #{0} of customer #{1}";

        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {
            // Throws InvalidCastException if the entity is not a GetCusCertificationDetailsInput.
            GetCusCertificationDetailsInput input = (GetCusCertificationDetailsInput)(entity);

            ICertificationCustomerCertification certification = GetCertification(input);

            CrtCusCertificationInfo output = BuildCertificationInfo(certification);

            // Requirements and their details are enumerated in the order the loaded collections
            // give them, and the output keeps that order.
            foreach (ICertificationCustomerRequirement requirement in certification.Requirements)
            {
                CrtCusRequirementInfo requirementInfo = BuildRequirementInfo(requirement);

                foreach (ICertificationCustomerRequirementDetail detail in requirement.Details)
                {
                    CrtCusRequirementDetailInfo detailInfo = BuildDetailInfo(detail);
                    // Details go into the requirement info before that requirement is added to the
                    // output, so each requirement is complete when it is appended.
                    requirementInfo.Details.Add(detailInfo);    
                }

                output.Requirements.Add(requirementInfo);
            }

            return output;
        }

        /// <summary>
        /// Finds the certification by master and sub customer and certification ID.
        /// </summary>
        private ICertificationCustomerCertification GetCertification(GetCusCertificationDetailsInput input)
        {
            // Get certification.
            ICertificationCustomerCertifications certifications = (ICertificationCustomerCertifications)CALNENIX.Global.GetCollection(
                ProductHelpers.OrgId,
                ProductHelpers.OrgUnitId,
                NamespaceEnum.Certification,
                "CertificationCustomerCertifications");
            // The generic CALNENIX collection is cast to the certification interface. Filters are
            // added before Fill so that they apply to the load.
            certifications.Filter.Add("MasterCustomerId", input.MasterCustomerId);
            // Filter values are passed as strings, so the IDs are converted with ToString.
            certifications.Filter.Add("SubCustomerId", input.SubCustomerId.ToString());
            certifications.Filter.Add("CertificationId", input.CertificationId.ToString());
            certifications.Fill();

            // Validate certification.
            if (certifications.Count != 1)
            {
                // The message shows input.CertificationId, which is one of the filter keys above.
                string errorMessage = string.Format(CertificationNotFoundErrorMsg, input.CertificationId, input.MasterCustomerId);
                // Both zero matches and several matches end here, so a caller never receives an
                // arbitrary pick among duplicates.
                throw ValidationHelpers.CreateException(errorMessage);
            }

            // This line is reached only when exactly one record was loaded, so index 0 is that
            // certification.
            return certifications[0];
        }

        /// <summary>
        /// Copies the certification header fields. The code description is read from
        /// CertificationInfo directly, while the status description is read only when
        /// CertificationStatusCode is set.
        /// </summary>
        private CrtCusCertificationInfo BuildCertificationInfo(ICertificationCustomerCertification certification)
        {
            CrtCusCertificationInfo output = new CrtCusCertificationInfo
                                                 {
                                                     CertificationId = certification.CertificationId,
                                                     ApplicationDate = certification.ApplicationDate,
                                                     CertificationCode = certification.CertificationCodeString,
                                                     CertificationCodeDescription = certification.CertificationInfo.Description,
                                                     CertificationStatusCode = certification.CertificationStatusCodeString,
                                                     ProcessExpirationDate = certification.ProcessExpirationDate,
                                                     CertificationCompletionDate = certification.CertificationCompletionDate,
                                                     CertificationExpirationDate = certification.CertificationExpirationDate
                                                 };
            // Without a status code object, CertificationStatusCodeDescription keeps its default
            // value, while CertificationStatusCode still receives the string form.
            if (certification.CertificationStatusCode != null)
            {
                output.CertificationStatusCodeDescription = certification.CertificationStatusCode.Description;
            }
            return output;
        }

        /// <summary>
        /// Copies only the requirement's own fields. DoProcess adds its details afterwards.
        /// </summary>
        private CrtCusRequirementInfo BuildRequirementInfo(ICertificationCustomerRequirement requirement)
        {
            CrtCusRequirementInfo output = new CrtCusRequirementInfo
                                               {                                                
                                                   RequirementId = requirement.RequirementIdString,
                                                   RequirementDescription = requirement.RequirementDescription,
                                                   NthWithinOption = requirement.NthWithinOption,
                                                   RequirementStatusCode = requirement.RequirementStatusCodeString,
                                                   RequirementSatisfiedDate = requirement.RequirementSatisfiedDate
                                               };
            return output;
        }

        /// <summary>
        /// Copies one requirement detail: option number, completion flag, completion date and
        /// description.
        /// </summary>
        private CrtCusRequirementDetailInfo BuildDetailInfo(ICertificationCustomerRequirementDetail detail)
        {
            CrtCusRequirementDetailInfo output = new CrtCusRequirementDetailInfo
                                                     {
                                                         OptionNumber = detail.OptionNumber,
                                                         CompletedFlag = detail.CompletedFlag,
                                                         CompletedDate = detail.CompletedDate,
                                                         Description = detail.Description
                                                     };
            return output;
        }
    }
}
