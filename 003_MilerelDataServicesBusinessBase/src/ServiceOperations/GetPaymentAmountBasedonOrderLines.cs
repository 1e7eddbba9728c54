/*
 * Works out how much must be paid for a set of order lines, and in which currency, by letting the
 * accounting API price a new receipt. DoProcess adds a receipt to a read-only ARReceipts
 * collection and has AddLinesFromMultipleOrders copy each order and line number into the
 * _receiptLines array sized by initArray. It then passes that array to
 * AddOrderLineToPayWithReceipt and reads ActualAmount and CurrencyCode back from the receipt. The
 * array is instance state, so sizing must come before filling, and filling before pricing.
 */
using System;
using Milerel.DataServices.Common.Interfaces;
using Milerel.Persistence;
using Milerel.DataServices.EF.Model.Base.DataModel;
using CALNENIX.API.AccountingInfo;
using Milerel.DataServices.Business.Base.Helpers;
using static CALNENIX.Global;
using Milerel.Logging;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    class GetPaymentAmountBasedonOrderLines : IServiceOperationManager
    {

        internal static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        /// <summary>
        /// Order number and line number pairs for the receipt; stays null until initArray runs and
        /// is not reset between DoProcess calls on the same instance.
        /// </summary>
        private Tuple<string, int>[] _receiptLines = null; 

        #region IServiceOperationManager Members

        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            var opn = (OrderNumberParam)o;
            var output = new GetPaymentAmountOutput();
            output.Success = true;

            // Nothing to price: the result is zero in the base currency and is still marked
            // successful.
            if (opn.MultipleOrders == null || opn.MultipleOrders.Count == 0)
            {
                output.PaymentAmount = 0;
                output.CurrencyCode = ProductHelpers.BaseCurrency; // default base currency
                output.operationResult = true;
                return output;
            }

            // create new receipt
            IARReceipts receipts = (IARReceipts)CALNENIX.Global.GetCollectionReadOnly(
                ProductHelpers.OrgId, ProductHelpers.OrgUnitId, CALNENIX.Enumerations.NamespaceEnum.AccountingInfo,
                "ARReceipts");
            var receipt = receipts.AddNew();

            // add lines
            AddLinesFromMultipleOrders(receipt, opn.MultipleOrders);

            // add order lines to receipt
            if (_receiptLines == null || _receiptLines.Length == 0)
            {
                _logger.Error("no valid orders found to pay");
                output.PaymentAmount = 0;
                output.CurrencyCode = ProductHelpers.BaseCurrency; // default base currency
            }
            else
            {
                receipt.AddOrderLineToPayWithReceipt(_receiptLines);

                output.PaymentAmount = receipt.ActualAmount;
                output.CurrencyCode = receipt.CurrencyCode;
            }

            output.operationResult = true;

            return output;
        }

        private int AddLinesFromMultipleOrders(IARReceipt receipt, System.Data.Objects.DataClasses.EntityCollection<OrderLine> multilines)
        {
            int linesfrommulti = 0;

            if(multilines == null) _logger.Trace("multilines is NULL");
            else _logger.Trace("multilines has {0} lines", multilines.Count.ToString());

            if (multilines != null && multilines.Count > 0)
            {
                if (_receiptLines == null)
                {
                    initArray(0, multilines);
                }
                foreach (var item in multilines)
                {
                    // Lines are written into the tail of the array at Length minus the line count
                    // plus the position. After initArray(0, lines) with 3 lines, Length is 3 and
                    // the items land at 0, 1 and 2.
                    _receiptLines[_receiptLines.Length - multilines.Count + linesfrommulti] = new Tuple<string, int>(item.OrderNumber, (int)item.OrderLineNumber);
                    linesfrommulti++;

                    _logger.Trace("added order {0} and line {1}for payment", item.OrderNumber, item.OrderLineNumber.ToString());
                }
            }

            return linesfrommulti;
        }

        /// <summary>
        /// Sizes the array as linesFromSingleOrder plus the number of multilines. With 2 and 3 the
        /// array has 5 slots, and the fill loop writes slots 2 to 4, leaving the first 2 unset.
        /// </summary>
        private void initArray(int linesFromSingleOrder, System.Data.Objects.DataClasses.EntityCollection<OrderLine> multilines)
        {
            int linesfrommulti = 0;
            if (multilines != null)
            {
                linesfrommulti = multilines.Count;
            }

            _receiptLines = new Tuple<string, int>[linesFromSingleOrder + linesfrommulti];
        }

        public void ThrowException(string errorMessage)
        {
            throw ValidationHelpers.CreateException("GetPaymentAmountBasedonOrderLines. " + errorMessage);
        }
        #endregion
    }
}
