/*
 * Builds a customer's audit answers from the first CustomerAuditDefaults record matching the
 * master and sub customer ids. These cover the industry, job function, job title, SIC and company
 * size codes, the personal info and the responder name. It also adds the personal information
 * question configured for the current organization unit, read from the cached application
 * organization units. The output object is returned even when no data is found, with any missing
 * parts left unset.
 */
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.Persistence;
using System.Collections.Generic;
using CALNENIX.API.CustomerInfo;
using CALNENIX.API.ApplicationInfo;
using CALNENIX.API.CachedApplicationData;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    /// <summary>
    /// Service operation to get the Customer Audit Info (Personal info and industry codes)
    /// </summary>
    internal class GetCustomerAuditInfo : IServiceOperationManager
    {
        internal static readonly Milerel.Logging.Logger _logger = Milerel.Logging.LogManager.GetCurrentClassLogger();

        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {
            // This is a direct cast rather than as, so any other entity type throws
            // InvalidCastException here.
            var inputEntity = (GetCustomerAuditInfoInput)entity;
            GetCustomerAuditInfoOutput outputEntity = null;

            // The collection is scoped to the org and unit from ProductHelpers, not to values from
            // the input.
            ICustomerAuditDefaults auditDefaultsBo =
                (ICustomerAuditDefaults)CALNENIX.Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, CALNENIX.Enumerations.NamespaceEnum.BusinessLogic, "CustomerAuditDefaults");
            auditDefaultsBo.Filter.Add("MasterCustomerId", inputEntity.MasterCustomerId);
            auditDefaultsBo.Filter.Add("SubCustomerId", inputEntity.SubCustomerId.ToString());
            auditDefaultsBo.Fill();

            _logger.Trace(string.Format("Trying getting the Customer Audit Defaults records for the provided master customer id {0} and subcustomer id {1}", inputEntity.MasterCustomerId,
                    inputEntity.SubCustomerId.GetValueOrDefault(0)));

            ICustomerAuditDefault customerAuditDefault = null;
            // When several audit records match, only the first is used. With no match, the code
            // fields stay unset.
            if (auditDefaultsBo.Count > 0)
            {
                customerAuditDefault = auditDefaultsBo[0];
            }

            // Created unconditionally, so callers get an object even for a customer with no audit
            // record.
            outputEntity = new GetCustomerAuditInfoOutput();
            if (customerAuditDefault != null)
            {
                outputEntity.IndustryCode = customerAuditDefault.IndustryCodeString;
                outputEntity.JobFunctionCode = customerAuditDefault.JobFunctionCodeString;
                outputEntity.JobTitleCode = customerAuditDefault.JobTitleCodeString;
                outputEntity.PersonalInfo = customerAuditDefault.PersonalInfo;
                outputEntity.SicCode = customerAuditDefault.SicCodeString;
                outputEntity.CompanySizeCode = customerAuditDefault.CompanySizeCodeString;
                outputEntity.ResponderName = customerAuditDefault.ResponderName;
            }

            IApplicationOrganizationUnits organizationUnits = null;
            organizationUnits = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_ApplicationOrganizationUnits(ProductHelpers.OrgId, ProductHelpers.OrgUnitId);
            // The question is taken from the first cached organization unit entry when one exists.
            if (organizationUnits.Count > 0 && organizationUnits[0] != null)
            {
                outputEntity.PersonalInfoQuestion = organizationUnits[0].SubAuditPersonalQuestion;
            }

            return outputEntity;
        }
    }
}
