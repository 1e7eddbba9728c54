/*
 * Works out the amount to pay for a list of order lines without taking a payment. A new receipt is
 * created from a read-only ARReceipts collection, and each order line is turned into an order
 * number and line number pair. Those pairs are handed to the receipt, and the receipt's
 * ActualAmount and CurrencyCode are returned. The pairs are held in the instance field
 * _receiptLines, which initArray sizes and AddLinesFromMultipleOrders fills before DoProcess reads
 * it. An empty list, or no pairs at all, yields zero in the base currency.
 */
using System;
using Milerel.DataServices.Business.Base;
using Milerel.Persistence;
using Milerel.DataServices.Common.Interfaces;
using CALNENIX.API.Interfaces;
using CALNENIX.Enumerations;
using CALNENIX.API.AccountingInfo;
using CALNENIX;
using System.Data.Services;
using Milerel.Logging;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    /// <summary>
    /// serviceOperation GetPaymentAmountBasedonOrderLines
    /// </summary> 
    internal class GetPaymentAmountBasedonOrderLines : IServiceOperationManager
    {
		internal static readonly Logger _logger = LogManager.GetCurrentClassLogger();
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
			OrderNumberParam input = (OrderNumberParam)o;

            GetPaymentAmountOutput paymentamount = new GetPaymentAmountOutput();
            // Success and operationResult are set to true on every return path of this method.
            paymentamount.Success = true;
        
            // With no order lines no receipt is created at all; the answer is zero in the base
            // currency.
            if ((input.MultipleOrders == null ) || (input.MultipleOrders.Count  == 0)  )
            {
                paymentamount.PaymentAmount = (decimal)0;
                paymentamount.CurrencyCode = Milerel.DataServices.Business.Base.Helpers.ProductHelpers.BaseCurrency;
                paymentamount.operationResult = true;
                return paymentamount;
            }

            // The collection is opened read-only and the new receipt is only used to compute an
            // amount from the added lines.
            IARReceipts ARReceipts = (IARReceipts)CALNENIX.Global.GetCollectionReadOnly(Milerel.DataServices.Business.Base.Helpers.ProductHelpers.OrgId,Milerel.DataServices.Business.Base.Helpers.ProductHelpers.OrgUnitId, NamespaceEnum.BusinessObject, "ARReceipts");
            IARReceipt receipt = ARReceipts.AddNew();

            AddLinesFromMultipleOrders (receipt , input.MultipleOrders); 

            // If no pairs were collected, the amount is zero in the base currency and an error is
            // logged, but the result still reports success.
            if (_receiptLines == null  || _receiptLines.Length ==0 )
            {
                _logger.Error("no valid orders found to pay");
                paymentamount.PaymentAmount = (decimal)0;
                paymentamount.CurrencyCode = Milerel.DataServices.Business.Base.Helpers.ProductHelpers.BaseCurrency;
            }
            else
            {
					// The receipt prices the given lines, and the amount and currency are read
					// from it only after this call.
					receipt.AddOrderLineToPayWithReceipt(_receiptLines);
                    paymentamount.PaymentAmount = receipt.ActualAmount;
                    paymentamount.CurrencyCode = receipt.CurrencyCode;
            }
                    paymentamount.operationResult = true;
            return paymentamount;
        }

		/// <summary>
		/// adds lines from multiple orders to the receipt, and put them into the receiptLines array for further payment
		/// </summary>
		private int AddLinesFromMultipleOrders(IARReceipt receipt , System.Data.Objects.DataClasses.EntityCollection<OrderLine> multilines)
		{
			int linesAddedFromMultipleOrders = 0;  
		
			// The null and count checks here only choose what gets traced; the array work below
			// runs only for a non-empty collection.
			if (multilines == null )
			{
				_logger.Trace ("multilines is NULL"); 
			}
			else
            {
				_logger.Trace("multilines has {0} lines", multilines.Count.ToString()); 
			}

			if (multilines != null && multilines.Count > 0)
			{

				if(_receiptLines  == null)
				{
					// The array is sized only while the field is still null, using zero single
					// order lines plus the collection's count.
					initArray(0, multilines);
				}

				foreach (OrderLine ol in multilines)
				{
					// With an array sized to the collection, the index reduces to the running
					// counter; for three lines it is Length 3 minus 3 plus 0, 1 and 2, filling
					// slots 0 to 2 in collection order.
					_receiptLines[_receiptLines.Length - multilines.Count + linesAddedFromMultipleOrders ] = new Tuple<string, int>(ol.OrderNumber,(int) ol.OrderLineNumber);
					linesAddedFromMultipleOrders ++;
					_logger.Trace("added order {0} and line {1}for payment",  ol.OrderNumber, ol.OrderLineNumber.ToString());
				}
			}
            return linesAddedFromMultipleOrders;
		}

		/// <summary>
		/// construct the array for receipt to pay
		/// </summary>
		private void initArray(int linesFromSingleOrder, System.Data.Objects.DataClasses.EntityCollection<OrderLine> multilines)
		{
			int linesFromMultipleOrders =0;
			if (multilines != null)
			{
				linesFromMultipleOrders = multilines.Count;
			}
			// The length is the sum of both counts; a null collection contributes zero.
			_receiptLines = new Tuple<string, int>[linesFromSingleOrder + linesFromMultipleOrders];
		}

        /// <summary>
        /// Holds the order number and line number pairs passed to AddOrderLineToPayWithReceipt; it
        /// is null until initArray first runs.
        /// </summary>
        private Tuple<string, int>[] _receiptLines;

        public void ThrowException(string errorMessage)
        {
            // Prefixes the message with the operation name before ValidationHelpers builds the
            // exception that is thrown.
            throw ValidationHelpers.CreateException("GetPaymentAmountBasedonOrderLines. " + errorMessage);
        }
    }
}
