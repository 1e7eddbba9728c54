/*
 * Creates or updates the audit defaults record of one customer, identified by master id and sub
 * id, from the request fields. The record is stamped with the current eCommerce batch when one is
 * open and then saved. The save result comes back in a boolean output.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Business.Base.Helpers.Helpers;
using Milerel.DataServices.Common.BusinessServices;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Logging;
using CALNENIX;
using CALNENIX.Enumerations;
using Milerel.Persistence;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    internal class SaveCustomerSubAuditInfo : IServiceOperationManager
    {
        internal static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        #region IServiceOperationManager

        /// <summary>
        /// The entity must be a SaveCustomerSubAuditInfoInput; a null SubCustomerId is treated as
        /// 0, both in the filter and on a new record.
        /// </summary>
        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {
            var input = (SaveCustomerSubAuditInfoInput)entity;
            var result = (GeneralBooleanOutput)null;

            var customerAuditDefaults = (CALNENIX.API.CustomerInfo.ICustomerAuditDefaults)Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, NamespaceEnum.CustomerInfo, "CustomerAuditDefaults");
            customerAuditDefaults.Filter.Add("MasterCustomerId", input.MasterCustomerId);
            customerAuditDefaults.Filter.Add("SubCustomerId", input.SubCustomerId.GetValueOrDefault(0).ToString());
            customerAuditDefaults.Fill();

            _logger.Trace($"Trying getting the Customer Audit Defaults records for the provided master customer id {input.MasterCustomerId} and subcustomer id {input.SubCustomerId.GetValueOrDefault(0)}");
            CALNENIX.API.CustomerInfo.ICustomerAuditDefault customerAuditDefault = null;
            // Only the first matching record is updated; if there are none, a new one is added to
            // the same collection so that Save persists it.
            if (customerAuditDefaults.Count > 0)
            {
                customerAuditDefault = customerAuditDefaults[0];
            }

            if (customerAuditDefault == null)
            {
                _logger.Trace("Creating new CustomerAuditDefault record");
                customerAuditDefault = customerAuditDefaults.AddNew();
                customerAuditDefault.MasterCustomerId = input.MasterCustomerId;
                customerAuditDefault.SubCustomerId = input.SubCustomerId.GetValueOrDefault(0);
            }

            // Every audit field is overwritten from the input, including with null or empty
            // values, whether the record is new or existing.
            customerAuditDefault.IndustryCodeString = input.IndustryCode;
            customerAuditDefault.JobFunctionCodeString = input.JobFunctionCode;
            customerAuditDefault.JobTitleCodeString = input.JobTitleCode;
            customerAuditDefault.PersonalInfo = input.PersonalInfo;
            customerAuditDefault.SicCodeString = input.SicCode;
            customerAuditDefault.CompanySizeCodeString = input.CompanySizeCode;
            customerAuditDefault.ResponderName = input.ResponderName;

            _logger.Trace("opening eCommerce batch");

            var accountingBatchHelper = new AccountingBatchHelper();
            // The batch is opened through the helper before it is read from
            // Global.FinancialBatches; the record is stamped only when a batch with a non-empty id
            // is found.
            accountingBatchHelper.GetECommerceBatch(ProductHelpers.OrgId, ProductHelpers.OrgUnitId);
            var batchInfo = Global.FinancialBatches[ProductHelpers.OrgId, ProductHelpers.OrgUnitId];

            if (batchInfo != null && !string.IsNullOrEmpty(batchInfo.BatchId))
            {
                customerAuditDefault.QualificationBatch = batchInfo.BatchId;
                customerAuditDefault.QualificationDate = batchInfo.BatchDate;
            }

            // ReturnValue holds the outcome of Save, while operationResult is always true, so
            // callers must check ReturnValue to detect a failed save.
            result = new GeneralBooleanOutput { ReturnValue = customerAuditDefaults.Save() };
            result.operationResult = true;
            return result;
        }

        #endregion IServiceOperationManager

    }
}
