/*
 * Builds an order summary for a payment receipt: it loads the receipt by number, finds the order
 * lines that receipt paid, and maps them into a ShoppingCartOrderSummaryOutput. DoProcess drives
 * the chain GetReceipt, GetOrderDetails and BuildOutput. BuildOutput fills the totals and lines
 * before SetAddressInfo and SetReceiptInfo add the header data. A missing receipt, or a receipt
 * with no matching order lines, raises a validation exception. The catch block wraps every
 * failure, including those two, so callers see the generic summary message with the inner message
 * appended.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Common;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.Logging;
using Milerel.Persistence;
using CALNENIX;
using CALNENIX.API.AccountingInfo;
using CALNENIX.API.Core;
using CALNENIX.API.OrderInfo;
using CALNENIX.Enumerations;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    internal class GetReceiptOrdersSummary : IServiceOperationManager
    {
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {
            var input = (GetReceiptOrdersSummaryInput) entity;

            try
            {
                IARReceipt receipt = GetReceipt(input.ReceiptNumber);

                if (receipt == null)
                {
                    var errorMsg = string.Format("Receipt #{0} not found", input.ReceiptNumber);
                    _logger.Error(errorMsg);
                    throw ValidationHelpers.CreateException(errorMsg);
                }

                List<IOrderDetail> orderDetails = GetOrderDetails(receipt);

                // Reached when none of the loaded order details matches a transaction line on the
                // receipt. BuildOutput needs at least one detail because SetAddressInfo reads
                // orderDetails[0].
                if (orderDetails.Count == 0)
                {
                    string errorMsg = string.Format("Cannot find orders for receipt #{0}", input.ReceiptNumber);
                    _logger.Error(errorMsg);
                    throw ValidationHelpers.CreateException(errorMsg);
                }

                return BuildOutput(orderDetails, receipt);
            }
            catch (Exception ex)
            {
                _logger.ErrorException("Error encountered while getting receipts orders summary.", ex);
                // Only ex.Message is appended to the rethrown text; the full exception, with its
                // stack, is written to the log just before.
                throw ValidationHelpers.CreateException("Error encountered while getting receipt orders summary. " + ex.Message);
            }
        }

        /// <summary>
        /// Fills a read-only AR receipts collection by receipt number and returns its first entry,
        /// or null when the fill yields nothing.
        /// </summary>
        private IARReceipt GetReceipt(long receiptNumber)
        {
            IARReceipts receipts =(IARReceipts) Global.GetCollectionReadOnly(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, NamespaceEnum.Accounting, "ARReceipts");
            receipts.Fill(receiptNumber);
            return receipts.Count > 0 ? receipts[0] : null;
        }

        private List<IOrderDetail> GetOrderDetails(IARReceipt receipt)
        {
            var orderMasters = (IOrderMasters) Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, NamespaceEnum.Orders, "OrderMasters");
            // The list is scanned once per candidate detail by the Any in the final query.
            var transactions = receipt.Transactions.Cast<IARTransaction>().ToList();

            IEnumerable<string> orderNumbers = (from t in transactions
                                                 select t.OrderNumber).Distinct();

            var searchObject = new SearchObject(ProductHelpers.OrgId, ProductHelpers.OrgUnitId) {Target = orderMasters};

            foreach (var orderNumber in orderNumbers)
            {
                searchObject.Parameters.Add("OrderNumber", orderNumber);
            }

            searchObject.Search();

            orderMasters.Fill(searchObject);

            return (from order in orderMasters.Cast<IOrderMaster>()
                    from orderDetail in order.Details.Cast<IOrderDetail>()
                    select new {order, orderDetail} into a
                    where transactions.Any(t => t.OrderNumber == a.orderDetail.OrderNumber && t.OrderLineNumber == a.orderDetail.OrderLineNumber)
                    select a.orderDetail).ToList();
        }

        /// <summary>
        /// Starts from an output with every amount zeroed and an empty coupon collection. It then
        /// converts each detail and sums ActualAdjustment into TotalAdjustment. Validation issues
        /// from all details collect in one entity set tagged "Order".
        /// </summary>
        private ShoppingCartOrderSummaryOutput BuildOutput(List<IOrderDetail> orderDetails, IARReceipt receipt)
        {
            var output = new ShoppingCartOrderSummaryOutput()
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

            var orderNumbers = new List<string>();

            var shoppingCartOrderDetailEntityCollection = new System.Data.Objects.DataClasses.EntityCollection<ShoppingCartOrderDetail>();

            var entitySet = new System.Data.Objects.DataClasses.EntityCollection<ValidationIssue>();

            foreach (IOrderDetail orderDetail in orderDetails)
            {
                // ConvertOrderDetail works on the Base-model view of the output. The output is
                // viewed as that type for each detail and read back afterwards, so whatever the
                // helper writes to it carries across iterations.
                var baseOutput = output.As<Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderSummaryOutput>(); // 003's helper works on the Base model's entity
                ShoppingCartOrderDetail convertOrderDetail = ShoppingCartHelper.ConvertOrderDetail(baseOutput,
                                                                                                   orderDetail,
                                                                                                   false,
                                                                                                   true,
                                                                                                   false,
                                                                                                   false).As<ShoppingCartOrderDetail>();
                output = baseOutput.As<ShoppingCartOrderSummaryOutput>();
                orderNumbers.Add(orderDetail.OrderNumber);

                ValidationHelpers.TransformValidationIssuesToEntitySet(orderDetail.ValidationIssuesForMe, entitySet, "Order");

                shoppingCartOrderDetailEntityCollection.Add(convertOrderDetail);

                output.TotalAdjustment = output.TotalAdjustment + orderDetail.ActualAdjustment;
            }


            // Several lines from one order repeat its number, so duplicates are removed before
            // joining; lines from orders A, A and B give "A, B".
            output.OrderNumber = string.Join(", ", orderNumbers.Distinct().ToList());
            output.Details = shoppingCartOrderDetailEntityCollection;
            output.ShoppingCartOrderSummaryVI = entitySet;

            SetAddressInfo(output, orderDetails);
            SetReceiptInfo(output, receipt);

            return output;
        }

        /// <summary>
        /// Billing and shipping data come from the first detail's order master only, so when a
        /// receipt covers several orders the addresses are those of the first one returned.
        /// </summary>
        private void SetAddressInfo(ShoppingCartOrderSummaryOutput output, List<IOrderDetail> orderDetails)
        {
            IOrderMaster order = orderDetails[0].OrderMaster;
            //Copy over billing address details
            output.BillMasterCustomerID = order.BillMasterCustomerId;
            // The sub-customer ids are narrowed to short by an explicit cast.
            output.BillSubCustomerID = (short)order.BillSubCustomerId;
            output.BillAddressID = order.BillAddressId;
            output.BillAddressTypeCode = order.BillAddressTypeCodeString;

            // Customer name and address label are copied only when the related objects exist;
            // otherwise those output fields keep their defaults.
            if (order.BillToCustomer != null)
            {
                output.BillCustomerName = order.BillToCustomer.LastFirstName;
            }

            if (order.BillAddressDetailInfo != null)
            {
                output.BillAddress = order.BillAddressDetailInfo.AddressLabelWithoutAddressTypeCode;
            }

            output.ShipMasterCustomerID = order.ShipMasterCustomerId;
            output.ShipSubCustomerID = (short)order.ShipSubCustomerId;
            output.ShipAddressID = order.ShipAddressId;
            output.ShipAddressTypeCode = order.ShipAddressTypeCodeString;

            if (order.ShipToCustomer != null)
            {
                output.ShipCustomerName = order.ShipToCustomer.LastFirstName;
            }

            if (order.ShipAddressDetailInfo != null)
            {
                output.ShipAddress = order.ShipAddressDetailInfo.AddressLabelWithoutAddressTypeCode;
            }
        }

        private void SetReceiptInfo(ShoppingCartOrderSummaryOutput output, IARReceipt receipt)
        {
            output.ReceiptDate = receipt.ReceiptDate;
            output.ReceiptType = receipt.ReceiptTypeInfo.WebDescription;
            output.ReceiptAmount = receipt.ActualAmount;
            output.ReceiptCurrency = receipt.CurrencyCode;
            output.PartialCrediCardNumber = ShoppingCartHelper.getPartialNumber(receipt.PartialCCAccountNumber);
            output.PartialBankAccountNumber = ShoppingCartHelper.getPartialNumber(receipt.BankAccountNumber);
            // PayPal is flagged solely by the receipt carrying a non-empty PayPal transaction id.
            output.PayPalFlag = !string.IsNullOrEmpty(receipt.PaypalTransactionId);
        }
    }
}
