/*
 * Creates or updates the customer audit defaults for one master and sub customer pair. The
 * collection is filtered on both ids and filled, and the first match is used; if there is none, a
 * new record is added with those ids. Seven audit fields are then overwritten from the input. The
 * record takes the qualification batch id and date from the open eCommerce financial batch when
 * one exists. The save result is returned as ReturnValue without throwing, so a failed save shows
 * up as false.
 */
using CALNENIX;
using CALNENIX.API.Core;
using CALNENIX.API.CustomerInfo;
using CALNENIX.Enumerations;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Core.Provider;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Business.Base.Helpers.Helpers;
using Milerel.DataServices.EF.Model.OBNORA;
using DataModel = Milerel.DataServices.EF.Model.OBNORA.DataModel;
using CALNENIX.API.CustomerInfo;
using Milerel.Logging;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
	// Service Code
	////////////////////////////////////////////////////////////////
	// OperationName: SaveCustomerSubAuditInfo
	
	using Input = DataModel.SaveCustomerSubAuditInfoInput;
    using Output = DataModel.GeneralBooleanOutput;
	
	internal class SaveCustomerSubAuditInfo : IServiceOperationManager
	{
        /// <summary>
        /// A single logger is shared by all instances of this class.
        /// </summary>
        internal static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        public BusinessEntity DoProcess(Persistence.IBocStateProvider provider, BusinessEntity entity)
		{
			Input input = (Input)entity;
            Output output = null;
			
            var custAuditDefaults = (ICustomerAuditDefaults)CALNENIX.Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, CALNENIX.Enumerations.NamespaceEnum.CustomerInfo, "CustomerAuditDefaults");
            custAuditDefaults.Filter.Add("MasterCustomerId", input.MasterCustomerId);
            // A null SubCustomerId is looked up as 0, the same value a new record gets,
            // so a repeat call with null finds the record it created.
            custAuditDefaults.Filter.Add("SubCustomerId", (input.SubCustomerId ?? 0).ToString());
            custAuditDefaults.Fill();
            _logger.Trace("Trying getting the Customer Audit Defaults records for the provided master customer id {0} and subcustomer id {1}"
                , input.MasterCustomerId, input.SubCustomerId ?? 0);
            ICustomerAuditDefault custAudit = null;
            // If several records match the pair, only the first one is updated.
            if(custAuditDefaults.Count > 0)
            {
                custAudit = custAuditDefaults[0];
            }
            if (custAudit == null)
            {
                _logger.Trace("Creating new CustomerAuditDefault record");
                custAudit = custAuditDefaults.AddNew();
                custAudit.MasterCustomerId = input.MasterCustomerId;
                custAudit.SubCustomerId = input.SubCustomerId ?? 0;
            }

            // These assignments don't check for null, so an omitted input field clears the stored
            // value.
            custAudit.IndustryCodeString = input.IndustryCode;
            custAudit.JobFunctionCodeString = input.JobFunctionCode;
            custAudit.JobTitleCodeString = input.JobTitleCode;
            custAudit.PersonalInfo = input.PersonalInfo;
            custAudit.SicCodeString = input.SicCode;
            custAudit.CompanySizeCodeString = input.CompanySizeCode;
            custAudit.ResponderName = input.ResponderName;
            
            _logger.Trace("opening eCommerce batch");
            AccountingBatchHelper eCommerceBatchHelper = new AccountingBatchHelper();
            // The helper's return value is not used; the open batch is read back afterwards from
            // Global.FinancialBatches for the same organization pair.
            eCommerceBatchHelper.GetECommerceBatch(ProductHelpers.OrgId, ProductHelpers.OrgUnitId);

            OpenBatchInformation openBatchInfo = CALNENIX.Global.FinancialBatches[ProductHelpers.OrgId, ProductHelpers.OrgUnitId];
            // With no open batch, or one with an empty id, the qualification batch and date keep
            // their previous values.
            if (openBatchInfo != null && !string.IsNullOrEmpty(openBatchInfo.BatchId))
            {
                custAudit.QualificationBatch = openBatchInfo.BatchId;
                custAudit.QualificationDate = openBatchInfo.BatchDate;
            }

            // ReturnValue is the save's own result, while operationResult is set to true either
            // way.
            output = new Output
            {
                ReturnValue = custAuditDefaults.Save()
            };

            output.operationResult = true;
			return output;
		}
		
	}
}
