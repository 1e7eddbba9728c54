/*
 * Transfers an existing AR receipt from one order to another. The transfer is made line by line
 * when both line numbers are above zero, and order to order otherwise. The inputs are checked
 * first. The receipt is then loaded by number, stamped with the add/mod operator, and given
 * transfer properties on its first entry before the matching Create call performs the transfer.
 * Result.Result holds the transfer outcome, and its error message is cleared only on success.
 * operationResult is set true whenever no exception is thrown.
 */
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.DataServices.Common.Exceptions;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.Persistence;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    internal class TransferReceipt : IServiceOperationManager
    {
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            TransferReceiptInput Input = (TransferReceiptInput)o;
            TransferReceiptOutput Result = new TransferReceiptOutput();
            // The defaults describe failure, so a false return from the transfer call leaves this
            // message in place.
            Result.Result = false;
            Result.Message = "Error transferring receipt";

            // These checks throw validation exceptions before any data is loaded.
            if(Input.ReceiptNumber <= 0)
                throw ValidationHelpers.CreateException("Receipt number is empty");

            if(string.IsNullOrEmpty(Input.FromOrderNumber))
                throw ValidationHelpers.CreateException("From order number is empty");

            if(string.IsNullOrEmpty(Input.ToOrderNumber))
                throw ValidationHelpers.CreateException("To order number is empty");
            
            //Read the receipt for the given receipt number
            CALNENIX.API.AccountingInfo.IARReceipts receipts = (CALNENIX.API.AccountingInfo.IARReceipts)CALNENIX.Global.GetCollection(
                                                                ProductHelpers.OrgId, ProductHelpers.OrgUnitId,
                                                                CALNENIX.Enumerations.NamespaceEnum.AccountingInfo, "ARReceipts");

            // Only receipts[0] is used afterwards, even if Fill returns more than one receipt.
            receipts.Fill(Input.ReceiptNumber);

            if (receipts.Count > 0)
            {
                //Set the addModOper
                AddModOperHelper.SetAddModOper(receipts, Input);

                //Transfer the order
                //Check if orderline number is provided then do a line level transfer
                if (Input.FromOrderLineNumber > 0 && Input.ToOrderLineNumber > 0)
                {
                    // Reached only when both line numbers hold values above zero. A null on either
                    // side compares false and leads to the order-level transfer below.
                    receipts[0].XferTransferMode = "LINE";
                    receipts[0].XferOrderNumberFrom = Input.FromOrderNumber;
                    receipts[0].XferOrderLineNumberFrom = Input.FromOrderLineNumber.Value;
                    receipts[0].XferPopulateFromOrder = true;
                    receipts[0].XferOrderNumberTo = Input.FromOrderNumber;
                    receipts[0].XferOrderLineNumberTo = Input.ToOrderLineNumber.Value;
                    receipts[0].XferPopulateToOrder = true;

                    // The line-level transfer is called with an amount argument of 0M.
                    Result.Result = receipts[0].CreateReceiptTransferLineLevel(Input.FromOrderNumber, Input.FromOrderLineNumber.Value,
                                                                Input.ToOrderNumber, Input.ToOrderLineNumber.Value, 0M);

                }
                else
                {
                    // Order mode sets no line numbers on the receipt.
                    receipts[0].XferTransferMode = "ORDER";
                    receipts[0].XferOrderNumberFrom = Input.FromOrderNumber;
                    receipts[0].XferPopulateFromOrder = true;
                    receipts[0].XferOrderNumberTo = Input.FromOrderNumber;
                    receipts[0].XferPopulateToOrder = true;

                    Result.Result = receipts[0].CreateReceiptTransferOrderToOrder(Input.FromOrderNumber, Input.ToOrderNumber);
                }

                // A false return keeps the failure message, yet the method still ends normally.
                if (Result.Result == true)
                {
                    Result.Message = string.Empty;
                }
            }
            else
            {
                // A receipt number that matches nothing raises an exception rather than returning
                // a false Result.
                throw ValidationHelpers.CreateException("Invalid receipt number");
            }

            Result.operationResult = true;
            return Result;
        }
    }
}
