using System;
using System.Linq;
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
    /// <summary>
    /// Lists every certification held by one customer, each with a count of its requirements not
    /// yet satisfied.
    /// </summary>
    class GetCusCertifications : IServiceOperationManager
    {
        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {
            // Get the input parameters for the Service operation.
            var input = (GetCusCertificationsInput)entity;

            // The collection is filtered by master and sub customer only, so every certification
            // of that customer is returned; an empty result gives an empty list, not an error.
            var certifications = (ICertificationCustomerCertifications)CALNENIX.Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, NamespaceEnum.Certification, "CertificationCustomerCertifications");
            certifications.Filter.Add("MasterCustomerId", input.MasterCustomerId);
            certifications.Filter.Add("SubCustomerId", input.SubCustomerId.ToString());
            certifications.Fill();

            var output = new GetCusCertificationsOutput();

            foreach (ICertificationCustomerCertification certification in certifications)
            {
                var certInfo = BuildCertificationInfo(certification);

                output.Certifications.Add(certInfo);
            }

            return output;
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
            // Status code can be null, and then the status description is left unset instead of
            // throwing.
            if (code != null)
            {
                certInfo.CertificationStatusCodeDescription = code.Description;
            }

            // A requirement counts as remaining when its satisfied date is DateTime.MinValue, so
            // that value stands for "not satisfied"; e.g. three requirements with one dated gives
            // 2.
            certInfo.RemainingRequirementsCount = certification.Requirements.Cast<ICertificationCustomerRequirement>().Count(r => r.RequirementSatisfiedDate == DateTime.MinValue);

            return certInfo;
        }
    }
}
