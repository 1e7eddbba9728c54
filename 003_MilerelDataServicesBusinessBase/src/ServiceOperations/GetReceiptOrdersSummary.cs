/*
 * Builds an order summary for a payment receipt. The receipt is loaded by number, the order lines
 * its transactions point at are found, and those lines are converted into a
 * ShoppingCartOrderSummaryOutput. DoProcess runs GetReceipt, GetOrderDetails and BuildOutput in
 * that order, raising a validation exception when the receipt is missing or no order line matches
 * its transactions. BuildOutput converts each line, sums adjustments and gathers validation
 * issues, then SetAddressInfo and SetReceiptInfo add billing, shipping and payment fields. Every
 * exception, including the two raised here, is caught at the end and rethrown as a new validation
 * exception carrying the original message.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Logging;
using System;
using System.Collections.Generic;
using System.Linq;
using CALNENIX;
using CALNENIX.Enumerations;
using CALNENIX.API.AccountingInfo;
using CALNENIX.API.Core;
using CALNENIX.API.OrderInfo;
using Milerel.Persistence;
using System.Data.Objects.DataClasses;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    internal class GetReceiptOrdersSummary : IServiceOperationManager
    {
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        /// <summary>
        /// For get receipt orders summary, prefill the output
        /// </summary>
        public BusinessEntity DoProcess(Milerel.Persistence.IBocStateProvider provider, BusinessEntity entity)
        {
            GetReceiptOrdersSummaryInput input = (GetReceiptOrdersSummaryInput)entity;
            try
            {
                IARReceipt receipt = GetReceipt(input.ReceiptNumber);
                if (null == receipt)
                {
                    var msg = string.Format("Receipt #{0} not found", input.ReceiptNumber);
                    _logger.Error(msg);
                    throw ValidationHelpers.CreateException(msg);
                }
                List<IOrderDetail> orderDetails = GetOrderDetails(receipt);
                // This check guarantees that SetAddressInfo can read orderDetails[0].
                if (orderDetails.Count == 0)
                {
                    var msg = string.Format("Cannot find orders for receipt #{0}", input.ReceiptNumber);
                    _logger.Error(msg);
                    throw ValidationHelpers.CreateException(msg);
                }
                return BuildOutput(orderDetails, receipt);
            }
            catch (Exception e)
            {
                _logger.ErrorException("Error encountered while getting receipts orders summary.", e);
                // The two "not found" exceptions above also pass through here, so the caller sees
                // this prefix followed by their message.
                throw ValidationHelpers.CreateException("Error encountered while getting receipt orders summary. " + e.Message);
            }
        }

        /// <summary>
        /// Fills a read-only receipt collection by receipt number and returns its first entry, or
        /// null when nothing matched.
        /// </summary>
        private IARReceipt GetReceipt(long receiptNumber)
        {
            IARReceipts receipts = (IARReceipts)CALNENIX.Global.GetCollectionReadOnly(ProductHelpers.OrgId, ProductHelpers.OrgUnitId
            , NamespaceEnum.AccountingInfo, "ARReceipts");

            receipts.Fill(receiptNumber);
            return receipts.Count > 0 ? receipts[0] : null;
        }
        private List<IOrderDetail> GetOrderDetails(IARReceipt receipt)
        {
            IOrderMasters orderMasters = (IOrderMasters)CALNENIX.Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId,
            NamespaceEnum.OrderInfo, "OrderMasters");
            List<IARTransaction> transactions = receipt.Transactions.Cast<IARTransaction>().ToList();
            // Order numbers are de-duplicated, so a receipt with two transactions on order A and
            // one on order B adds the parameters A and B once each to the same search.
            var orderNumbers = transactions.Select(t => t.OrderNumber).Distinct();
            var source = new SearchObject(ProductHelpers.OrgId, ProductHelpers.OrgUnitId) { Target = orderMasters };
            foreach (var num in orderNumbers)
            {
                source.Parameters.Add("OrderNumber", num);
            }
            source.Search();
            orderMasters.Fill(source);
            List<IOrderDetail> orderDetails = orderMasters.Cast<IOrderMaster>()
            .SelectMany(order => order.Details.Cast<IOrderDetail>(), (order, orderDetail) => new { order, orderDetail })
            .Where(a => transactions.Any(t => t.OrderNumber == a.orderDetail.OrderNumber && t.OrderLineNumber == a.orderDetail.OrderLineNumber))
            .Select(a => a.orderDetail).ToList();

            return orderDetails;
        }
        private ShoppingCartOrderSummaryOutput BuildOutput(List<IOrderDetail> orderDetails, IARReceipt receipt)
        {
            // Totals start at zero because the same result object is handed to ConvertOrderDetail
            // for every line.
            ShoppingCartOrderSummaryOutput result = new ShoppingCartOrderSummaryOutput()
            {
                TaxAmount = 0,
                ShippingAmount = 0,
                TotalAmount = 0,
                HasShippableItems = false,
                BalanceAmount = 0,
                BillMeLaterAmount = 0,
                CurrentDueAmount = 0,
                MemberSavingsAmount = 0,
                CouponSavings = new System.Data.Objects.DataClasses.EntityCollection<CouponDetail>(),
                TotalAdjustment = 0
            };

            List<string> orderNumbers = new List<string>();
            EntityCollection<ShoppingCartOrderDetail> details = new EntityCollection<ShoppingCartOrderDetail>();
            EntityCollection<ValidationIssue> orderVIs = new EntityCollection<ValidationIssue>();
            foreach (var orderDetail in orderDetails)
            {
                ShoppingCartOrderDetail detail = ShoppingCartHelper.ConvertOrderDetail(result, orderDetail, false, true, false, false);
                orderNumbers.Add(orderDetail.OrderNumber);
                ValidationHelpers.TransformValidationIssuesToEntitySet(orderDetail.ValidationIssuesForMe, orderVIs, "Order");
                details.Add(detail);
                // TotalAdjustment is summed here from each line's ActualAdjustment.
                result.TotalAdjustment = result.TotalAdjustment + orderDetail.ActualAdjustment;
            }
            // Lines from orders A, A and B give the OrderNumber text "A, B"; repeated numbers
            // appear once, in first-seen order.
            result.OrderNumber = string.Join(", ", orderNumbers.Distinct().ToList());
            result.Details = details;
            result.ShoppingCartOrderSummaryVI = orderVIs;
            SetAddressInfo(result, orderDetails);
            SetReceiptInfo(result, receipt);

            return result;
        }

        /// <summary>
        /// Billing and shipping data come only from the order master of the first line, so with
        /// several orders the other orders' addresses are not reported. Names and address labels
        /// are set only when their source objects are non-null; otherwise those fields keep their
        /// defaults.
        /// </summary>
        private void SetAddressInfo(ShoppingCartOrderSummaryOutput output, List<IOrderDetail> orderDetails)
        {
            // billing info
            IOrderMaster order = orderDetails[0].OrderMaster;
            output.BillMasterCustomerID = order.BillMasterCustomerId;
            output.BillSubCustomerID = (short)order.BillSubCustomerId;
            output.BillAddressID = order.BillAddressId;
            output.BillAddressTypeCode = order.BillAddressTypeCodeString;
            if (null != order.BillToCustomer)
            {
                output.BillCustomerName = order.BillToCustomer.LastFirstName;
            }
            if (null != order.BillAddressDetailInfo)
            {
                output.BillAddress = order.BillAddressDetailInfo.AddressLabelWithoutAddressTypeCode;
            }
            // ship info
            output.ShipMasterCustomerID = order.ShipMasterCustomerId;
            output.ShipSubCustomerID = (short)order.ShipSubCustomerId;
            output.ShipAddressID = order.ShipAddressId;
            output.ShipAddressTypeCode = order.ShipAddressTypeCodeString;
            if (null != order.ShipToCustomer)
            {
                output.ShipCustomerName = order.ShipToCustomer.LastFirstName;
            }
            if (null != order.ShipAddressDetailInfo)
            {
                output.ShipAddress = order.ShipAddressDetailInfo.AddressLabelWithoutAddressTypeCode;
            }
        }
        /// <summary>
        /// Copies date, type description, amount and currency from the receipt. The card and bank
        /// account numbers are passed through ShoppingCartHelper.getPartialNumber, and PayPalFlag
        /// is true whenever a PayPal transaction ID is present.
        /// </summary>
        private void SetReceiptInfo(ShoppingCartOrderSummaryOutput output, IARReceipt receipt)
        {
            output.ReceiptDate = receipt.ReceiptDate;
            output.ReceiptType = receipt.ReceiptTypeInfo.WebDescription;
            output.ReceiptAmount = receipt.ActualAmount;
            output.ReceiptCurrency = receipt.CurrencyCode;
            output.PartialCrediCardNumber = ShoppingCartHelper.getPartialNumber(receipt.PartialCCAccountNumber);
            output.PartialBankAccountNumber = ShoppingCartHelper.getPartialNumber(receipt.BankAccountNumber);
            output.PayPalFlag = !string.IsNullOrEmpty(receipt.PaypalTransactionId);
        }
    }
}
