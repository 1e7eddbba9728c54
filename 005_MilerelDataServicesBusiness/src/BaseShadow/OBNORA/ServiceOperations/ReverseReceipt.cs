/*
 * Reverses one accounts-receivable receipt, looked up by its receipt number, and reports the
 * outcome in Result and Message. The receipt collection is filled by number, stamped with the
 * input's add/mod operator data, and then ReverseReceiptAndSave is called with the server date. If
 * that call does not return "SUCCESS", the code looks for a charge-back issue on a settled credit
 * card receipt, answers it with the ReverseReceipt response and retries once. Result is true only
 * when the final message is "SUCCESS". On failure, Message holds the validation text, or the
 * default error text when there are no issues.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Core.Provider;
using Milerel.DataServices.EF.Model.OBNORA;
using DataModel = Milerel.DataServices.EF.Model.OBNORA.DataModel;
using CALNENIX;
using CALNENIX.API.Core.Validation;
using CALNENIX.Enumerations;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    #region Input/Output Entity Classes
    using Input = DataModel.ReverseReceiptInput;
    using Output = DataModel.ReverseReceiptOutput;
    #endregion

    internal class ReverseReceipt : IServiceOperationManager
    {
        /// <summary>
        /// Reverse Receipt
        /// </summary>
        /// <param name="StateMgr"></param>
        /// <param name="o"></param>
        /// <returns></returns>
        public BusinessEntity DoProcess(Persistence.IBocStateProvider StateMgr, BusinessEntity o)
        {
            #region Data Initialization
            Input input = (Input)o;

            long num = (long)input.ReceiptNumber;

            // Initializing output, w/ default return value
            Output output = new Output()
            {
                Result = false,
                Message = "Error reversing receipt"
            };

            #endregion Data Initialization

            #region Businesss Metadata

            #endregion 

            #region Start of Business Logic

            var rcpts = (CALNENIX.API.AccountingInfo.IARReceipts)
                            CALNENIX.Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, NamespaceEnum.AccountingInfo, "ARReceipts");
            rcpts.Fill(num);
            // A fill that matches nothing throws before any reversal is attempted, so the code
            // below can read index 0 without a further check.
            if (rcpts.Count <= 0)
                throw ValidationHelpers.CreateException("Invalid receipt number");
            AddModOperHelper.SetAddModOper(rcpts, input);
            string msg = rcpts[0].ReverseReceiptAndSave(Global.ServerDateTime.Date, "Reversal from webservice");
               
            // Only the exact text "SUCCESS" counts; null, empty or any other message leads to the
            // retry check below.
            if (string.IsNullOrEmpty(msg) || msg != "SUCCESS")
            {
                if (rcpts[0].ValidationIssues.Count > 0)
                {
                    foreach (IIssue issue in rcpts[0].ValidationIssues)
                    {
                        // Answering the first charge-back issue found lets the second save go
                        // ahead; the break means the reversal is retried at most once.
                        if (issue is CALNENIX.API.Base.AccountingInfo.ChargeBackSettledCreditCardReceiptIssue)
                        {
                            issue.Responses.SelectedResponse = issue.Responses[StandardResponseEnum.ReverseReceipt];
                            msg = rcpts[0].ReverseReceiptAndSave(Global.ServerDateTime.Date, "Reversal from webservice");
                            break;
                        }
                    }
                }                              
            }

            // This checks the latest message, which is either the first attempt's or the retry's.
            if (string.IsNullOrEmpty(msg) || msg != "SUCCESS")
            {
                // If the reversal failed but left no validation issues, Message keeps the default
                // error text.
                if (rcpts[0].ValidationIssues.Count > 0)
                {
                    output.Message = ValidationHelpers.GetValidationMessage(rcpts[0].ValidationIssues);
                }
            }
            else
            {
                 output.Result = true;
                 output.Message = string.Empty;
            }
            // operationResult is true even when Result is false, so a failed reversal reaches the
            // caller as data, not as an operation failure.
            output.operationResult = true;
            return output;
            #endregion 
        }
    }
}
