/*
 * Reverses one accounts receivable receipt, found by receipt number, and reports the outcome in a
 * ReverseReceiptOutput. The receipt collection is filled, passed to AddModOperHelper and reversed
 * as of the server date. If the reversal reports a chargeback issue on a settled credit card
 * receipt, that issue is answered with Continue and the reversal is retried once. On failure, the
 * receipt's validation messages replace the default error message.
 */
using System.Linq;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;


namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    internal class ReverseReceipt : IServiceOperationManager
    {
        public BusinessEntity DoProcess(Milerel.Persistence.IBocStateProvider StateMgr, BusinessEntity o)
        {
            ReverseReceiptInput input = (ReverseReceiptInput)o;
            ReverseReceiptOutput output = new ReverseReceiptOutput();
            // The output starts as a failure with a generic message. That message stays when a
            // reversal fails without any validation issues.
            output.Result = false;
            output.Message = "Error reversing receipt";

            CALNENIX.API.AccountingInfo.IARReceipts receipt;

            receipt = (CALNENIX.API.AccountingInfo.IARReceipts)CALNENIX.Global.GetCollection(Helpers.ProductHelpers.OrgId,
                Helpers.ProductHelpers.OrgUnitId, CALNENIX.Enumerations.NamespaceEnum.AccountingInfo, "ARReceipts");
            receipt.Fill(input.ReceiptNumber);

            // An unknown receipt number throws instead of returning a failed output.
            if (receipt.Count > 0)
            {
                Helpers.AddModOperHelper.SetAddModOper(receipt, input);

                string results;
                results = receipt[0].ReverseReceiptAndSave(CALNENIX.Global.ServerDateTime.Date, "Reversal from webservice");

                // Any result other than the exact, case-sensitive string SUCCESS counts as
                // failure.
                if (string.IsNullOrEmpty(results) || results != "SUCCESS")
                {
                    if (receipt[0].ValidationIssues.Count > 0)
                    {
                        foreach (CALNENIX.API.Core.Validation.IIssue issue in receipt[0].ValidationIssues)
                        {
                            // Only the first chargeback issue found is answered with Continue; the
                            // reversal then runs once more and the loop stops. Other issue types
                            // are left unanswered.
                            if (issue is CALNENIX.API.Base.AccountingInfo.ChargeBackSettledCreditCardReceiptIssue)
                            {
                                issue.Responses.SelectedResponse = issue.Responses[CALNENIX.API.Core.Validation.StandardResponseEnum.Continue];
                                results = receipt[0].ReverseReceiptAndSave(CALNENIX.Global.ServerDateTime.Date, "Reversal from webservice");
                                break;
                            }
                        }
                    }

                }

                if (string.IsNullOrEmpty(results) || results != "SUCCESS")
                {
                    if (receipt[0].ValidationIssues.Count > 0)
                    {
                        output.Message = Helpers.ValidationHelpers.GetValidationMessage(receipt[0].ValidationIssues);
                    }
                }
                else
                {
                    output.Result = true;
                    output.Message = string.Empty;
                }
            }
            else
            {
                throw Helpers.ValidationHelpers.CreateException("Invalid receipt number");
            }
           
            // operationResult is true whenever this point is reached, including after a failed
            // reversal; Result carries whether the reversal succeeded.
            output.operationResult = true;
            return output;
        }
    }
}
