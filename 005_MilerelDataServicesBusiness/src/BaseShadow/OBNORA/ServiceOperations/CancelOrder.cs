/*
 * Cancels a whole order, or one line of it, and can issue a refund. DoProcess validates the input,
 * loads the order and sets the operator fields. It calls InvokeCancellation, then reloads the
 * order to confirm the cancelled status. A missing order number or an unknown order throws. A
 * cancellation that did not take effect returns Result false with a message.
 */
namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
	using System.Security.Cryptography;

	using CALNENIX = CALNENIX.Global;

	using Milerel.Logging;
	using Milerel.Core;
	using Milerel.Persistence;
	using Milerel.DataServices.Common.Interfaces;
	using Milerel.DataServices.Common.Helpers;
	using Milerel.DataServices.Business.Base;
	using Milerel.DataServices.EF.Model.OBNORA.DataModel;
	using Milerel.DataServices.Business.Base.Helpers;

	using CALNENIX.API.OrderInfo;
	using CALNENIX.API.Core;

	internal class CancelOrder : IServiceOperationManager
	{
		#region IServiceOperationManager Members

		public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
		{
			CancelOrderInput input = (CancelOrderInput)o;
			CancelOrderOutput result = new CancelOrderOutput();

			// Result stays false with this message unless a status check below confirms the
			// cancellation.
			result.Result = false;
			result.Message = "Error cancelling order";

			if (input.OrderNumber == null)
			{
				throw ValidationHelpers.CreateException("Order number is empty");
			}

			int iLineNumber = 0;
			bool bIssueRefund = false;

			// A missing or non-positive line number leaves 0, and 0 is what CancelOrder receives.
			if (input.OrderLineNumber > 0)
			{
				iLineNumber = input.OrderLineNumber.Value;
			}

			// A refund is issued only when IssueRefund is exactly true. Null and false both mean
			// no refund.
			if (input.IssueRefund == true)
			{
				bIssueRefund = input.IssueRefund.Value;
			}


			IOrderMasters orderMasters = (IOrderMasters)CALNENIX.GetCollection(ProductHelpers.OrgId,
															   ProductHelpers.OrgUnitId,
															   global::CALNENIX.Enumerations.NamespaceEnum.OrderInfo,
															   "OrderMasters");
			orderMasters.Fill(input.OrderNumber);

			if (orderMasters.Count > 0)
			{
				// Operator fields are set before cancelling so that the changes carry them.
				AddModOperHelper.SetAddModOper(orderMasters, input);

				InvokeCancellation(orderMasters[0], iLineNumber, bIssueRefund);

				// Validation issues raised while cancelling become the message, and Result stays
				// false.
				if (orderMasters[0].ValidationIssues.Count > 0)
				{
					result.Message = ValidationHelpers.GetValidationMessage(orderMasters[0].ValidationIssues);
				}
				else
				{
					// Reloads the order to read the status that the cancellation left.
					orderMasters.Refresh(false);

					// Status "C" on the whole order counts as success even when only one line was
					// requested.
					if (orderMasters[0].OrderStatusCodeString == "C")
					{
						result.Result = true;
						result.Message = string.Empty;
					}
					else if (iLineNumber > 0)
					{
						// For a line cancel, the details are reloaded and the requested line must
						// itself show status "C".
						orderMasters[0].Details.Refresh(false);

						IOrderDetail orderDetail = null;
						orderDetail = (IOrderDetail)orderMasters[0].Details.FindObject("OrderLineNUmber", iLineNumber);

						if (orderDetail != null)
						{
							if (orderDetail.LineStatusCodeString == "C")
							{
								result.Result = true;
								result.Message = string.Empty;
							}
						}
					}
				}
			}
			else
			{
				throw ValidationHelpers.CreateException("Invalid order number");
			}

			// operationResult is set on every path that returns, including cancellations that did
			// not succeed. Result tells whether the cancellation took effect.
			result.operationResult = true;

			return result;
		}

		/// <summary>
		/// AutoCancel and the refund flag must be set before CancelOrder runs, so that the call
		/// uses them.
		/// </summary>
		public void InvokeCancellation(IOrderMaster orderMaster, int lineNumber, bool issueRefund)
		{
			orderMaster.AutoCancel = true;
			orderMaster.IsAutoRefund = issueRefund;

			orderMaster.CancelOrder(lineNumber);
		}

		#endregion
	}
}
