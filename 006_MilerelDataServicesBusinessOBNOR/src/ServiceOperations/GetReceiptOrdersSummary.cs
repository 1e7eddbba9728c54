/*
 * Looks up a receivable receipt by number and builds a shopping-cart style order summary from the
 * order lines its transactions point to. The lines can be narrowed to one invoice. DoProcess runs
 * GetReceipt, then GetOrderDetails, then BuildOutput. BuildOutput fills the detail lines,
 * validation issues and adjustment total, then copies bill and ship data from the first line's
 * order master and payment data from the receipt. A missing receipt or an empty line list raises a
 * validation exception. Every exception raised inside the try block is logged and rethrown as a
 * validation exception with a generic prefix plus the original message.
 */
using Milerel.DataServices.EF.Model.OBNORA.ComplexTypes;
using System;
using System.Collections.Generic;
using System.Data.Objects.DataClasses;
using System.Linq;
using Milerel.DataServices.Business.OBNORA.Helpers;
using Milerel.DataServices.Common.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.Logging;
using CALNENIX.API.AccountingInfo;
using CALNENIX.API.Core;
using CALNENIX.API.OrderInfo;

namespace Milerel.DataServices.Business.OBNORA.ServiceOperations
{
    internal class GetReceiptOrdersSummary : IServiceOperationManager
    {
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        public BusinessEntity DoProcess(Milerel.Persistence.IBocStateProvider provider, BusinessEntity entity)
        {
            // This is a hard cast before the try block, so a wrong entity type throws
            // InvalidCastException unwrapped and unlogged by the handler below.
            var input = (GetReceiptOrdersSummaryInput)entity;
            try
            {
                var receipt = GetReceipt(input.ReceiptNumber);
                if (receipt == null)
                {
                    var message = $"Receipt #{input.ReceiptNumber} not found";
                    _logger.Error(message);
                    // This exception is raised inside the try block, so the catch below logs it
                    // again and rethrows it with the generic prefix in front of its message.
                    throw ValidationHelpers.CreateException(message);
                }

                var orderDetails = GetOrderDetails(receipt, input.InvoiceNo);

                if (orderDetails.Count == 0)
                {
                    var message = $"Cannot find orders for receipt #{input.ReceiptNumber}";
                    _logger.Error(message);
                    throw ValidationHelpers.CreateException(message);
                }

                // BuildOutput can rely on orderDetails having at least one element because of the
                // check above; SetAddressInfo reads index 0.
                return BuildOutput(orderDetails, receipt);
            }
            catch (Exception ex)
            {
                _logger.ErrorException("Error encountered while getting receipts orders summary.", ex);
                throw ValidationHelpers.CreateException("Error encountered while getting receipt orders summary. " + ex.Message);
            }
        }

        private IARReceipt GetReceipt(long receiptNumber)
        {
            // The collection is read-only and filled by receipt number; the first match is
            // returned, or null when the fill finds nothing.
            var receipts = (IARReceipts)CALNENIX.Global.GetCollectionReadOnly(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, CALNENIX.Enumerations.NamespaceEnum.Accounting, "ARReceipts");
            receipts.Fill(receiptNumber);
            return receipts.Count > 0 ? receipts[0] : null;
        }

        private List<IOrderDetail> GetOrderDetails(IARReceipt receipt, string invoiceNo)
        {
            var orders = (IOrderMasters)CALNENIX.Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, CALNENIX.Enumerations.NamespaceEnum.Order, "OrderMasters");
            // The transactions are materialised once because the Where predicate below scans them
            // again for every candidate order line.
            var transactions = receipt.Transactions.Cast<IARTransaction>().ToList();
            // Distinct keeps each order number to a single search parameter even when several
            // transactions share it.
            var orderNumbers = transactions.Select(t => t.OrderNumber).Distinct();

            var search = new SearchObject(ProductHelpers.OrgId, ProductHelpers.OrgUnitId)
            {
                Target = orders
            };
            foreach (var orderNumber in orderNumbers)
            {
                search.Parameters.Add("OrderNumber", orderNumber);
            }
            // Search runs first and Fill then loads its results into orders, the collection set as
            // Target.
            search.Search();
            orders.Fill(search);

            var orderDetails = orders.Cast<IOrderMaster>()
                .SelectMany(order => order.Details.Cast<IOrderDetail>(), (order, orderDetail) => new { order, orderDetail })
                .Where(a => transactions.Any(t => t.OrderNumber == a.orderDetail.OrderNumber && t.OrderLineNumber == a.orderDetail.OrderLineNumber
                                                && (string.IsNullOrEmpty(invoiceNo) || t.InvoiceNumber == invoiceNo)))
                .Select(a => a.orderDetail)
                .ToList();

            return orderDetails;
        }

        private ShoppingCartOrderSummaryOutput BuildOutput(List<IOrderDetail> orderDetails, IARReceipt receipt)
        {
            var output = new ShoppingCartOrderSummaryOutput
            {
                TaxAmount = 0,
                ShippingAmount = 0,
                TotalAmount = 0,
                HasShippableItems = false,
                BalanceAmount = 0,
                BillMeLaterAmount = 0,
                CurrentDueAmount = 0,
                MemberSavingsAmount = 0,
                CouponSavings = new EntityCollection<CouponDetail>(),
                TotalAdjustment = 0
            };

            // One order number is collected per line and the list is de-duplicated when joined, so
            // lines from A, A and B give "A, B".
            var orderNumbers = new List<string>();
            var details = new EntityCollection<ShoppingCartOrderDetail>();
            var validationIssues = new EntityCollection<ValidationIssue>();

            foreach (var orderDetail in orderDetails)
            {
                var orderDetailRecord = ShoppingCartHelper.ConvertOrderDetail(output, orderDetail, false, true, false, false);

                orderNumbers.Add(orderDetail.OrderNumber);

                // Each line's validation issues are added to one shared set under the "Order"
                // label.
                ValidationHelpers.TransformValidationIssuesToEntitySet(orderDetail.ValidationIssuesForMe, validationIssues, "Order");

                details.Add(orderDetailRecord);

                // TotalAdjustment is summed across all lines, e.g. adjustments of -5 and -2.50
                // give -7.50.
                output.TotalAdjustment += orderDetail.ActualAdjustment;
            }

            output.OrderNumber = string.Join(", ", orderNumbers.Distinct().ToList());
            output.Details = details;
            output.ShoppingCartOrderSummaryVI = validationIssues;

            SetAddressInfo(output, orderDetails);
            SetReceiptInfo(output, receipt);

            return output;
        }

        private void SetAddressInfo(ShoppingCartOrderSummaryOutput output, List<IOrderDetail> orderDetails)
        {
            // Only the first line's order master is read, so when the lines come from several
            // orders the bill and ship data reflect just that first order.
            var orderMaster = orderDetails[0].OrderMaster;
            output.BillMasterCustomerID = orderMaster.BillMasterCustomerId;
            output.BillSubCustomerID = (short?)orderMaster.BillSubCustomerId;
            output.BillAddressID = orderMaster.BillAddressId;
            output.BillAddressTypeCode = orderMaster.BillAddressTypeCodeString;
            // The customer name and address labels are set only when the related object exists;
            // otherwise those output fields keep their initial values.
            if (orderMaster.BillToCustomer != null)
            {
                output.BillCustomerName = orderMaster.BillToCustomer.LastFirstName;
            }
            if (orderMaster.BillAddressDetailInfo != null)
            {
                output.BillAddress = orderMaster.BillAddressDetailInfo.AddressLabelWithoutAddressTypeCode;
            }

            output.ShipMasterCustomerID = orderMaster.ShipMasterCustomerId;
            output.ShipSubCustomerID = (short?)orderMaster.ShipSubCustomerId;
            output.ShipAddressID = orderMaster.ShipAddressId;
            output.ShipAddressTypeCode = orderMaster.ShipAddressTypeCodeString;
            if (orderMaster.ShipToCustomer != null)
            {
                output.ShipCustomerName = orderMaster.ShipToCustomer.LastFirstName;

            }
            if (orderMaster.ShipAddressDetailInfo != null)
            {
                output.ShipAddress = orderMaster.ShipAddressDetailInfo.AddressLabelWithoutAddressTypeCode;
            }
        }

        private void SetReceiptInfo(ShoppingCartOrderSummaryOutput output, IARReceipt receipt)
        {
            output.ReceiptDate = receipt.ReceiptDate;
            output.ReceiptType = receipt.ReceiptTypeInfo.WebDescription;
            output.ReceiptAmount = receipt.ActualAmount;
            output.ReceiptCurrency = receipt.CurrencyCode;
            output.OBNORAComment = receipt.Comments;
            // Both the card and bank account numbers go through
            // ShoppingCartHelper.getPartialNumber before being stored on the output.
            output.PartialCrediCardNumber = ShoppingCartHelper.getPartialNumber(receipt.PartialCCAccountNumber);
            output.PartialBankAccountNumber = ShoppingCartHelper.getPartialNumber(receipt.BankAccountNumber);
            // PayPalFlag is true whenever the receipt carries a non-empty PayPal transaction id.
            output.PayPalFlag = !string.IsNullOrEmpty(receipt.PaypalTransactionId);
        }

    }
}
