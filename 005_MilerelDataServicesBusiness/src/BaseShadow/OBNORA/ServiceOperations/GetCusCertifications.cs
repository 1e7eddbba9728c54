/*
 * Lists all certifications of one customer in summary form. DoProcess filters the certification
 * collection by master and sub customer ID, loads it, and maps each record with
 * BuildCertificationInfo. That method copies the header fields and counts the requirements not yet
 * satisfied. Unlike GetCusCertificationDetails, no match gives an empty list rather than an
 * exception, and requirement details are not returned.
 */
using System.Data.Objects.DataClasses;
using System.Linq;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.Persistence;
using CALNENIX.API.CertificationInfo;
using CALNENIX.Enumerations;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    class GetCusCertifications : IServiceOperationManager
    {
        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {
            GetCusCertificationsInput input = (GetCusCertificationsInput)(entity);

            // Get certifications.
            ICertificationCustomerCertifications certifications = (ICertificationCustomerCertifications)CALNENIX.Global.GetCollection(
                ProductHelpers.OrgId,
                ProductHelpers.OrgUnitId,
                NamespaceEnum.Certification,
                "CertificationCustomerCertifications");
            certifications.Filter.Add("MasterCustomerId", input.MasterCustomerId);
            // The sub customer ID is converted to a string for the filter; the master customer ID
            // is added as given.
            certifications.Filter.Add("SubCustomerId", input.SubCustomerId.ToString());
            certifications.Fill();

            // Build output.
            GetCusCertificationsOutput output = new GetCusCertificationsOutput();
            // Output order follows the order of the filled collection.
            foreach (ICertificationCustomerCertification certification in certifications)
            {
                CrtCusCertificationInfo certificationInfo = BuildCertificationInfo(certification);
                output.Certifications.Add(certificationInfo);
            }

            return output;
        }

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

            // The status description is set only when a status code object exists; otherwise it
            // keeps its default.
            if (certification.CertificationStatusCode != null)
            {
                output.CertificationStatusCodeDescription = certification.CertificationStatusCode.Description;
            }

            // A requirement counts as remaining when its RequirementSatisfiedDate equals
            // DateTime.MinValue, which this code treats as not yet satisfied. Example: three
            // requirements, one of them with a real satisfied date, give a count of 2.
            output.RemainingRequirementsCount = certification.Requirements.Cast<ICertificationCustomerRequirement>()
                .Count(r => r.RequirementSatisfiedDate == System.DateTime.MinValue);

            return output;
        }
    }
}
