/*
 * Reads a customer's audit defaults, such as industry, job function, job title, SIC code, company
 * size, personal info and responder name, into a GetCustomerAuditInfoOutput. It also adds the
 * personal question label configured for the organisation unit. The organisation and unit come
 * from ProductHelpers, not from the input. An output object is returned even when no audit record
 * or unit data is found.
 */
namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    using Milerel.DataServices.EF.Model.OBNORA.DataModel;
    using Milerel.Persistence;
    using Milerel.Logging;
    using Milerel.DataServices.Common.Interfaces;
    using Milerel.DataServices.Business.Base.Helpers;
    using CALNENIX.API.ApplicationInfo;
    using CALNENIX.Enumerations;
    using CALNENIX.API.CustomerInfo;
    using CALNENIX.Common;
    using CALNENIX.API.CustomerAddress;
    using System.Collections.Generic;
    using CALNENIX.Configuration;
    using CALNENIX.API;
    using CALNENIX.API.CachedApplicationData;
    
    /// <summary>
    /// This class is used to get customer audit information.
    /// </summary>
    internal class GetCustomerAuditInfo : IServiceOperationManager
    {
        /// <summary>
        /// Logger variable.
        /// </summary>
        internal static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        #region Execute

        /// <summary>
        /// Business Logic which is to be executed for GetCustomerAuditInfo method.
        /// </summary>
        /// <param name="provider"></param>
        /// <param name="entity"></param>
        /// <returns>Returns Output object of the class type GetCustomerAuditInfoOutput</returns>
        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {
            // This is a direct cast, so a wrong entity type throws before any lookup runs.
            GetCustomerAuditInfoInput _input =  (GetCustomerAuditInfoInput)entity;
            GetCustomerAuditInfoOutput _output = null;

            // Getting an instance of Customer Audit Defaults Collection to read the Customer's audit information.
            ICustomerAuditDefaults customerAuditDefaults = (ICustomerAuditDefaults)CALNENIX.Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId,
                                                                   NamespaceEnum.CustomerInfo, CustomerInfoApIStrings.APIString_CustomerAuditDefaults);
            customerAuditDefaults.Filter.Add(CustomerAuditFields.MasterCustomerId, _input.MasterCustomerId);
            // A null SubCustomerId becomes an empty string through Nullable.ToString. The trace
            // below logs the same case as 0 because it uses GetValueOrDefault(0).
            customerAuditDefaults.Filter.Add(CustomerAuditFields.SubCustomerId, _input.SubCustomerId.ToString());
            customerAuditDefaults.Fill();
            _logger.Trace(string.Format("Trying getting the Customer Audit Defaults records for the provided master customer id {0} and subcustomer id {1}", _input.MasterCustomerId, _input.SubCustomerId.GetValueOrDefault(0)));
            
            ICustomerAuditDefault customerAuditDefault = null;

            // When several audit records match, only the first one is used.
            if (customerAuditDefaults.Count > 0)
            {
                customerAuditDefault = customerAuditDefaults[0];
            }
            
            // Created before the audit check, so the caller always receives an object. Its fields
            // are left at their defaults when no audit record exists.
            _output = new Milerel.DataServices.EF.Model.OBNORA.DataModel.GetCustomerAuditInfoOutput();

            if (customerAuditDefault != null)
            {
                _output.IndustryCode = customerAuditDefault.IndustryCodeString;
                _output.JobFunctionCode = customerAuditDefault.JobFunctionCodeString;
                _output.JobTitleCode = customerAuditDefault.JobTitleCodeString;
                _output.PersonalInfo = customerAuditDefault.PersonalInfo;
                _output.SicCode = customerAuditDefault.SicCodeString;
                _output.CompanySizeCode = customerAuditDefault.CompanySizeCodeString;
                _output.ResponderName = customerAuditDefault.ResponderName;
            }

            // Reading the application organization units to get the label for Personal Question Info.
            IApplicationOrganizationUnits applicationOrganizations = null;
            // The units come from the application data cache rather than a fresh query.
            applicationOrganizations = ApplicationDataCache.get_ApplicationOrganizationUnits(ProductHelpers.OrgId, ProductHelpers.OrgUnitId);
            if (applicationOrganizations.Count > 0)
            {
                // The label is taken from the first unit only, and only when that entry is not
                // null.
                if (applicationOrganizations[0] != null)
                {
                    _output.PersonalInfoQuestion = applicationOrganizations[0].SubAuditPersonalQuestion;
                }
            }

            return _output;
        }
        #endregion
    }
}
