/*
 * Cancels a whole order or a single line of it. DoProcess loads the order by number, sets the
 * add/modify operator, and has the order master cancel with auto-cancel on and refund optional. It
 * then refreshes the order to confirm the status. Result is true only when the order, or the
 * requested line, has status "C". Otherwise Message carries the validation text or the default
 * error text. A null or unknown order number throws instead.
 */
using Milerel.Persistence;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.DataServices.Common.Interfaces;
using CALNENIX.API.Core;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    internal class CancelOrder : IServiceOperationManager
    {
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            CancelOrderInput input = (CancelOrderInput)o;
            CancelOrderOutput cancelOrderOutput = new CancelOrderOutput();
            cancelOrderOutput.Result = false;
            cancelOrderOutput.Message = "Error cancelling order";

            // Only null is rejected here. An empty string reaches Fill and, if nothing loads,
            // gives "Invalid order number".
            if (input.OrderNumber == null) throw ValidationHelpers.CreateException("Order number is empty");

            int orderLineNumber = 0;

            bool issueRefund = false;
            // A missing or non-positive line number stays 0, and 0 is passed to CancelOrder.
            if (input.OrderLineNumber > 0)
            {
                orderLineNumber = input.OrderLineNumber.Value;
            }
            // A refund is requested only when IssueRefund is explicitly true. Null counts as
            // false.
            if (input.IssueRefund == true)
            {
                issueRefund = input.IssueRefund.Value;
            }


            CALNENIX.API.OrderInfo.IOrderMasters orderMasters = (CALNENIX.API.OrderInfo.IOrderMasters)CALNENIX.Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, CALNENIX.Enumerations.NamespaceEnum.NSOrder, "OrderMasters");
            orderMasters.Fill(input.OrderNumber);

            if (orderMasters.Count > 0)
            {
                AddModOperHelper.SetAddModOper(orderMasters, input);
                InvokeCancellation(orderMasters[0], orderLineNumber, issueRefund);
                // When the cancel call raised issues, Result stays false and Message lists them
                // through GetValidationMessage.
                if (orderMasters[0].ValidationIssues.Count > 0)
                {
                    cancelOrderOutput.Message = ValidationHelpers.GetValidationMessage(orderMasters[0].ValidationIssues);
                }
                else
                {
                    // The status check runs after Refresh(false) rather than on the state held
                    // before cancellation.
                    orderMasters.Refresh(false);
                    if (orderMasters[0].OrderStatusCodeString == "C")
                    {
                        cancelOrderOutput.Result = true;
                        cancelOrderOutput.Message = string.Empty;
                    }
                    else if (orderLineNumber > 0)
                    {
                        orderMasters[0].Details.Refresh(false);
                        CALNENIX.API.OrderInfo.IOrderDetail line = null;
                        line = (CALNENIX.API.OrderInfo.IOrderDetail)orderMasters[0].Details.FindObject("OrderLineNUmber", orderLineNumber);
                        
                        if(line != null && line.LineStatusCodeString == "C")
                        {
                            cancelOrderOutput.Result = true;
                            cancelOrderOutput.Message = string.Empty;
                        }
                    }

                }
            }
            else
            {
                throw ValidationHelpers.CreateException("Invalid order number");
            }
            
            // operationResult is set whenever no exception was thrown, even when Result is false.
            cancelOrderOutput.operationResult = true;
            return cancelOrderOutput;
        }

        /// <summary>
        /// Both flags are set on the order master before CancelOrder is called with the line
        /// number.
        /// </summary>
        public void InvokeCancellation(CALNENIX.API.OrderInfo.IOrderMaster orderMaster, int lineNumber, bool issueRefund)
        {
            orderMaster.AutoCancel = true;
            orderMaster.IsAutoRefund = issueRefund;
            orderMaster.CancelOrder(lineNumber);
        }
    }
}
