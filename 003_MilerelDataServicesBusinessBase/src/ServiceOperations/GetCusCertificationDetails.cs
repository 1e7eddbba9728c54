/*
 * Works out which payment methods a checkout may offer. DoProcess starts with every option off and
 * reads a purchase-order flag from the organization unit. It makes sure an eCommerce financial
 * batch is open, opening one through AccountingBatchHelper if needed. It then queries the receipt
 * types configured for that batch, and the currency if one is given, turning each row into a
 * credit card type, the eCheck receipt type or the PayPal settings. Last, when an order session
 * key is given and the checkout is not a guest one, the order held in session state decides
 * bill-primary-employer and bill-me-later eligibility.
 */
using Milerel.Persistence;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base;
using Milerel.Logging;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.DataServices.Serialization;
using Milerel.DataServices.Business.Base.Helpers;
using CALNENIX.Enumerations;
using CALNENIX.API;
using Milerel.DataServices.ServiceInterfaces.Business;
using Milerel.DataServices.ServiceInterfaces.Business.DataContracts;
using CALNENIX.API.Core;
using CALNENIX.API.ExhibitInfo;
using CALNENIX.API.CertificationInfo;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    class GetCusCertificationDetails : IServiceOperationManager
    {
        private const string CertificationNotFoundErrorMsg = "Cannot find certification #{0} of customer #{1}";

        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {
            // Get the input parameters for the Service operation.
            var input = (GetCusCertificationDetailsInput)entity;

            var certification = this.GetCertification(input);

            var output = this.BuildCertificationInfo(certification);

            foreach(ICertificationCustomerRequirement req in certification.Requirements)
            {
                var crqInfo = this.BuildRequirementInfo(req);

                foreach(ICertificationCustomerRequirementDetail det in req.Details)
                {
                    var detInfo = this.BuildDetailInfo(det);

                    crqInfo.Details.Add(detInfo);
                }

                output.Requirements.Add(crqInfo);
            }

            return output;
        }

        private ICertificationCustomerCertification GetCertification(GetCusCertificationDetailsInput input)
        {
            var certifications = (ICertificationCustomerCertifications)CALNENIX.Global.GetCollection(
                ProductHelpers.OrgId, 
                ProductHelpers.OrgUnitId, 
                NamespaceEnum.Certification, 
                "CertificationCustomerCertifications");
            // All three filters together must match exactly one certification; the certification
            // is selected by its id.
            certifications.Filter.Add("MasterCustomerId", input.MasterCustomerId);
            certifications.Filter.Add("SubCustomerId", input.SubCustomerId.ToString());
            certifications.Filter.Add("CertificationId", input.CertificationId.ToString());
            certifications.Fill();

            if(certifications.Count != 1)
            {
                // The message shows the input CertificationId, which is one of the filters used
                // above.
                var errorMsg = string.Format(CertificationNotFoundErrorMsg, input.CertificationId, input.MasterCustomerId);

                throw ValidationHelpers.CreateException(errorMsg);
            }

            return certifications[0];
        }

        private CrtCusCertificationInfo BuildCertificationInfo(ICertificationCustomerCertification certification)
        {
            var certInfo = new CrtCusCertificationInfo()
            {
                CertificationId = (long)certification.CertificationId,
                ApplicationDate = certification.ApplicationDate,
                CertificationCode = certification.CertificationCodeString,
                CertificationCodeDescription = certification.CertificationInfo.Description,
                CertificationStatusCode = certification.CertificationStatusCodeString,
                ProcessExpirationDate = certification.ProcessExpirationDate,
                CertificationCompletionDate = certification.CertificationCompletionDate,
                CertificationExpirationDate = certification.CertificationExpirationDate
            };

            var code = certification.CertificationStatusCode;
            if (code != null)
            {
                certInfo.CertificationStatusCodeDescription = code.Description;
            }

            return certInfo;
        }

        private CrtCusRequirementInfo BuildRequirementInfo(ICertificationCustomerRequirement requirement)
        {
            var crqInfo = new CrtCusRequirementInfo()
            {
                RequirementId = requirement.RequirementIdString,
                RequirementDescription = requirement.RequirementDescription,
                NthWithinOption = requirement.NthWithinOption,
                RequirementStatusCode = requirement.RequirementStatusCodeString,
                RequirementSatisfiedDate = requirement.RequirementSatisfiedDate
            };

            return crqInfo;
        }

        private CrtCusRequirementDetailInfo BuildDetailInfo(ICertificationCustomerRequirementDetail detail)
        {
            var dtlInfo = new CrtCusRequirementDetailInfo()
            {
                OptionNumber = detail.OptionNumber,
                CompletedFlag = detail.CompletedFlag,
                CompletedDate = detail.CompletedDate,
                Description = detail.Description
            };

            return dtlInfo;
        }
    }
}
