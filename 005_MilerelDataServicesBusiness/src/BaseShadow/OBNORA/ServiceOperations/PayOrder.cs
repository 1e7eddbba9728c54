/*
 * Takes payment for one or more orders or, when a saved shopping-cart order has nothing left to
 * pay and the caller only wants the card stored, attaches credit card details to that order's
 * lines without charging. DoProcess first opens the eCommerce accounting batch, then loads the
 * order from session state, updates it and saves it. On the payment path it builds an AR receipt
 * whose lines come from AddLinesFromSingleOrder and AddLinesFromMultipleOrders through the shared
 * _receiptLines array. The receipt is filled with card, e-check or PayPal data, cash is applied
 * and the receipt is authorized. After a successful authorization, setAutoRenewalInfo reads
 * _receiptLines again to mark paid renewal lines for card auto-pay.
 */
using System;
using System.Collections.Generic;
using System.Data.Objects.DataClasses;
using System.Linq;
using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Exceptions;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.Persistence;
using CALNENIX;
using CALNENIX.API;
using CALNENIX.API.OrderInfo;
using CALNENIX.API.ProductInfo;
using CALNENIX.API.OperationsInfo;
using CALNENIX.API.AccountingInfo;
using CALNENIX.API.CachedApplicationData;
using CALNENIX.Enumerations;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
   internal class PayOrder : IServiceOperationManager
   {
      internal static readonly Logging.Logger _logger = Logging.LogManager.GetCurrentClassLogger();
      /// <summary>
      /// True only when a receipt type exists, is flagged for credit cards and accepts the given
      /// card number; a null receipt type yields false because &amp;&amp; stops at the first false
      /// test.
      /// </summary>
      private static bool IsValidCreditCardReceiptType(IARReceiptType receiptType, string creditCardNumber)
      {
         return receiptType != null &&
            receiptType.CreditCardReceiptFlag &&
            receiptType.IsCreditCardNumberValidForReceiptType(creditCardNumber);
      }
      /// <summary>
      /// Chooses a credit card receipt type for an order line from the detail rows of the current
      /// eCommerce batch, filtered to the line's organization and unit. The batch id is read from
      /// Global.FinancialBatches, so DoProcess must have opened the batch first. An empty currency
      /// code leaves the line unchanged.
      /// </summary>
      private static void SetReceiptType(IOrderDetailCCInfo lineCCInfo, string currencyCode, string creditCardNo)
      {
         IOrderDetail orderDetail = lineCCInfo.OrderDetail;
         IARBatchDetails batchDetails = Global.GetCollectionReadOnly(
            orderDetail.OrganizationId,
            orderDetail.OrganizationUnitId,
            NamespaceEnum.API_AccountingInfo,
            "ARBatchDetails") as IARBatchDetails;
         batchDetails.Filter.Add("OrganizationId", orderDetail.OrganizationId);
         batchDetails.Filter.Add("OrganizationUnitId", orderDetail.OrganizationUnitId);
         batchDetails.Filter.Add("Batch", Global.FinancialBatches[ProductHelpers.OrgId, ProductHelpers.OrgUnitId].BatchId);
         batchDetails.Fill();
         // Get the receipttype of the selected currency code
         if (!string.IsNullOrEmpty(currencyCode))
         {
            // First pass takes the first batch row in the requested currency whose receipt type
            // accepts this card.
            foreach (IARBatchDetail batchDetail in batchDetails)
            {
               if (batchDetail.CurrencyCodeString == currencyCode && IsValidCreditCardReceiptType(batchDetail.ReceiptTypeInfo, creditCardNo))
               {
                  lineCCInfo.ReceiptTypeCodeString = batchDetail.ReceiptTypeCodeString;
                  break;
               }
            }

            // The second pass runs only when the line still has no receipt type, and takes the
            // first card-accepting row in any other currency. A receipt type already on the line
            // before this call, which DoProcess sets from the input, is kept when the first pass
            // finds no match.
            if (string.IsNullOrWhiteSpace(lineCCInfo.ReceiptTypeCodeString))
            {
               foreach (IARBatchDetail batchDetail in batchDetails)
               {
                  if (batchDetail.CurrencyCodeString != currencyCode && IsValidCreditCardReceiptType(batchDetail.ReceiptTypeInfo, creditCardNo))
                  {
                     lineCCInfo.ReceiptTypeCodeString = batchDetail.ReceiptTypeCodeString;
                     break;
                  }
               }
            }
         }
      }

      /// <summary>
      /// Marks paid order lines for credit card auto-renewal after a receipt is authorized. It acts
      /// only for card receipts that have batch detail info, whose payment handler does not skip
      /// authorization, and only when order masters are present. It returns true when nothing
      /// needed saving, otherwise the result of saving the order masters.
      /// </summary>
      private bool setAutoRenewalInfo(CALNENIX.API.OrderInfo.IOrderMasters oMasters, CALNENIX.API.AccountingInfo.IARReceipt receipt, bool? useCreditCardOnFile, long ccProfile)
      {
         bool retVal = true;

         bool needsSave = false;
         _logger.Trace("receipt authorized. create order detail cc info, if receipt is paid using credit card and opted for auto renewal");
         if (receipt.IsCreditCardReceipt &&
            receipt.BatchDetailInfo != null &&
            !ShoppingCartHelper.skipAuthorization(receipt.BatchDetailInfo.PaymentHandlerString) &&
            oMasters.Count > 0)
         {
            // Only the first order master is examined.
            IEnumerable<IOrderDetail> orderDetails = oMasters[0].Details.Cast<IOrderDetail>();
            foreach (IOrderDetail orderLine in orderDetails.Where(dtl => dtl.RenewToCCFlag && (_receiptLines.Contains(new Tuple<string, int>(dtl.OrderNumber, dtl.OrderLineNumber)) || _receiptLines.Contains(new Tuple<string, int>(dtl.OrderNumber, 0)))).ToList())
            {
               _logger.Trace("setting RenewToCCFlag & AutoPayMethodCodeString for line {0}", orderLine.OrderLineNumber.ToString());
               orderLine.RenewToCCFlag = true;
               orderLine.AutoPayMethodCodeString = "CC";
               needsSave = true;

               // An existing CCInfo is kept as it is; only lines without one get a new record.
               if (orderLine.CCInfo == null)
               {
                  IOrderDetailCCInfo lineCCInfo = (IOrderDetailCCInfo)orderLine.Children["CCInfo"].AddNew();
                  if (lineCCInfo != null)
                  {
                     // With the card on file, the record is loaded from the stored profile and the
                     // receipt's type. Otherwise the card fields are copied from the receipt and
                     // the CVV2 is left blank.
                     if (useCreditCardOnFile != null && (bool)useCreditCardOnFile)
                     {
                        _logger.Debug("receipt is using cc of record, hence invoking RetrieveCreditCardOfRecord method of ccInfo");
                        lineCCInfo.RetrieveCreditCardOfRecord(ccProfile, receipt.ReceiptTypeCodeString, null);
                     }
                     else
                     {
                        _logger.Debug("setting credit card properties on ccInfo");
                        lineCCInfo.ReceiptTypeCodeString = receipt.ReceiptTypeCodeString;
                        lineCCInfo.CCReferenceDecrypted = receipt.CCReferenceDecrypted;
                        lineCCInfo.CCExpirationDate = receipt.CCExpirationDate;
                        lineCCInfo.Cvv2Number = string.Empty;
                        lineCCInfo.CCName = receipt.CCName;
                        lineCCInfo.CCAddress1 = receipt.CCAddress1;
                        lineCCInfo.CCCity = receipt.CCCity;
                        lineCCInfo.CCState = receipt.CCState;
                        lineCCInfo.CCPostalCode = receipt.CCPostalCode;
                        lineCCInfo.CCCountryCode = receipt.CCCountryCode;
                     }
                  }
               }
            }

            // A save happens only when at least one line changed, so a receipt that matches no
            // renewal line returns true without saving.
            if (needsSave)
            {
               _logger.Trace("saving order with customer credit card information and making the order available for auto renewal");
               retVal = oMasters.Save();
            }
         }

         return retVal;
      }
      /// <summary>
      /// Order of work matters here: the batch is opened first, then the session order is updated
      /// and saved, and only if that save succeeded and pOrder is still true is a receipt built and
      /// authorized. A missing batch or an empty set of payable lines throws. Save or payment
      /// failures return Success false with an ErrorMessage.
      /// </summary>
      public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
      {
         PayOrderInput Input = (PayOrderInput)o;
         IARReceipts receipts;
         IARReceipt receipt;
         IOrderMasters oMasters = null;
         string blines = string.Empty;
         string sessionId = null;
         // pOrder stays true on the payment path and becomes false only when the session order
         // should receive card details without a charge.
         bool pOrder = true;

         if (!string.IsNullOrEmpty(Input.OrderSessionStateKey))
         {
            sessionId = Input.OrderSessionStateKey;
         }

         _logger.Trace("opening eCommerce batch");
         Business.Base.Helpers.Helpers.AccountingBatchHelper accountingBatchHelper = new Business.Base.Helpers.Helpers.AccountingBatchHelper();
         // Opening the batch fills Global.FinancialBatches for the product organization. An empty
         // batch id afterwards aborts through ThrowException, which always throws.
         accountingBatchHelper.GetECommerceBatch(ProductHelpers.OrgId, ProductHelpers.OrgUnitId);
         if (string.IsNullOrEmpty(Global.FinancialBatches[ProductHelpers.OrgId, ProductHelpers.OrgUnitId].BatchId))
         {
            ThrowException("Cannot open an eCommerce batch");
         }

         PayOrderOutput output = new PayOrderOutput();
         output.Success = true;

         if (!string.IsNullOrEmpty(sessionId))
         {
            // The session value is used only when it is a non-empty IOrderMasters; otherwise
            // oMasters stays null.
            object results = ShoppingCartHelper.getCollectionFromSessionStateDB(StateMgr, sessionId);
            if (results != null && results is IOrderMasters && ((IOrderMasters)results).Count > 0)
            {
               oMasters = (IOrderMasters)results;
            }

            // Balance of the first order master, or 0 when no order came from session state.
            decimal _sessionBalance = oMasters == null ? 0 : ShoppingCartHelper.GetOrderActualBalace(oMasters[0], true);
            // Example: a session order with balance 0 and AddCCToOrderLine true skips payment. The
            // same order with balance 25, or without the flag, goes on to the receipt path.
            if (oMasters != null && Input.AddCCToOrderLine == true && _sessionBalance == 0)
            {
               pOrder = false;
            }

            if (oMasters != null)
            {
               // The removed-lines list from the input is attached before the save below,
               // whichever path follows.
               oMasters[0].LinesRemovedDuringRenewal = Input.RemovedOrderLines;
               for (int i = 0; i < oMasters[0].Details.Count; i++)
               {
                  IOrderDetail oDetail = oMasters[0].Details[i];
                  if (oDetail != null)
                  {
                     if (oDetail.IsNewObjectFlag)
                     {
                        blines += oDetail.OrderLineNumber.ToString() + ",";
                     }
                     // On the no-charge path every line is switched to card auto-pay and given
                     // card details that match the input.
                     if (!pOrder)
                     {
                        IOrderDetailCCInfo lineCCInfo = oDetail.CCInfo;
                        oDetail.AutoPayMethodCodeString = "CC";
                        if (lineCCInfo != null)
                        {
                           // An existing card record is removed when its profile id or receipt
                           // type differs from the input. CCInfo is then read again, so the code
                           // below creates a replacement.
                           if (lineCCInfo.CustomerCreditCardProfileId != Input.CustomerCreditCardProfileId || 
                              lineCCInfo.ReceiptTypeCodeString != Input.ReceiptType)
                           {
                              oDetail.Children["CCInfo"].Remove(lineCCInfo);
                              lineCCInfo = oDetail.CCInfo;
                           }
                        }
                        if (lineCCInfo == null)
                        {
                           // The new record is read back through oDetail.CCInfo rather than taken
                           // from the result of AddNew.
                           oDetail.Children["CCInfo"].AddNew();
                           lineCCInfo = oDetail.CCInfo;
                           if (lineCCInfo != null)
                           {
                           if (Input.UseCreditCardOnFile != null && (bool)Input.UseCreditCardOnFile)
                           {
                              _logger.Debug("receipt is using cc of record, hence invoking RetrieveCreditCardOfRecord method of ccInfo_PayOrder");
                              // A null profile id is passed as 0, and the current eCommerce batch
                              // id is passed along.
                              lineCCInfo.RetrieveCreditCardOfRecord((Input.CustomerCreditCardProfileId == null ? 0 : (long)Input.CustomerCreditCardProfileId),
                                 Input.ReceiptType, CALNENIX.Global.FinancialBatches[ProductHelpers.OrgId, ProductHelpers.OrgUnitId].BatchId);
                           }
                           else
                           {
                              _logger.Debug("setting credit card properties on ccInfo_payOrder");
                              lineCCInfo.ReceiptTypeCodeString = Input.ReceiptType;
                              lineCCInfo.CCReferenceDecrypted = Input.CreditCardNumber;
                              lineCCInfo.Cvv2Number = string.Empty;
                              lineCCInfo.CCName = Input.NameOnCard;
                              // Expiration is set to the last day of the given month: month 2 of a
                              // leap year gives day 29, and month 4 gives day 30.
                              lineCCInfo.CCExpirationDate = new
                                 DateTime((int)(Input.ExpirationYear == null ? 0 : (short)Input.ExpirationYear),
                                 (int)(Input.ExpirationMonth == null ? 0 : (short)Input.ExpirationMonth),
                                 DateTime.DaysInMonth((int)(Input.ExpirationYear == null ? 0 : (short)Input.ExpirationYear),
                                 (int)(Input.ExpirationMonth == null ? 0 : (short)Input.ExpirationMonth)));
                              // Billing address fields are written only when the input value is
                              // non-empty, so blank input keeps whatever the new record already
                              // holds.
                              if (!string.IsNullOrEmpty(Input.BillingAddressStreet))
                              {
                                 lineCCInfo.CCAddress1 = Input.BillingAddressStreet;
                              }
                              if (!string.IsNullOrEmpty(Input.BillingAddressCity))
                              {
                                 lineCCInfo.CCCity = Input.BillingAddressCity;
                              }
                              if (!string.IsNullOrEmpty(Input.BillingAddressState))
                              {
                                 lineCCInfo.CCState = Input.BillingAddressState;
                              }
                              if (!string.IsNullOrEmpty(Input.BillingAddressPostalCode))
                              {
                                 lineCCInfo.CCPostalCode = Input.BillingAddressPostalCode;
                              }
                              if (!string.IsNullOrEmpty(Input.BillingAddressCountryCode))
                              {
                                 lineCCInfo.CCCountryCode = Input.BillingAddressCountryCode;
                              }
                              if (lineCCInfo != null && !string.IsNullOrEmpty(Input.CreditCardNumber))
                              {
                                 // May replace the receipt type with one from the batch that
                                 // matches the input currency and card; see SetReceiptType.
                                 SetReceiptType(lineCCInfo, Input.CurrencyCode, Input.CreditCardNumber);
                              }
                           }
                        }
                        }
                     }
                  }
               }
            }

            // The session order is saved on both paths before any receipt is made. If the save
            // fails and the first order master has validation issues, each collection-level issue
            // that requires a response gets its default response and the save is retried once. A
            // second failure, or a failure with no such issues, sets Success false with the
            // validation text.
            if (oMasters != null && !oMasters.Save())
            {
               if (oMasters[0].ValidationIssues.Count > 0)
               {
                  for (int i = 0; i < oMasters.ValidationIssues.Count; i++)
                  {
                     if (oMasters.ValidationIssues[i].ResponseRequired)
                     {
                        oMasters.ValidationIssues[i].Responses.SelectedResponse = oMasters.ValidationIssues[i].Responses.DefaultResponse;
                     }
                  }
                  if (!oMasters.Save())
                  {
                     output.ErrorMessage = ValidationHelpers.GetValidationMessage(oMasters.ValidationIssues);
                     output.Success = false;
                  }
               }
               else
               {
                  output.ErrorMessage = ValidationHelpers.GetValidationMessage(oMasters.ValidationIssues);
                  output.Success = false;
               }
            }
         }

         // Skipped on the no-charge path and when the session save failed.
         if (pOrder)
         {
            if (output.Success == true)
            {
               // Success is reset here and set again only from the authorization result below.
               output.Success = false;
               receipts = (IARReceipts)Global.GetCollectionReadOnly(ProductHelpers.OrgId,
                  ProductHelpers.OrgUnitId,
                  NamespaceEnum.API_AccountingInfo,
                  "ARReceipts");
               receipt = receipts.AddNew();
               // A null AddCCToOrderLine counts as false.
               receipt.AddCCToOrderLine = (bool)(Input.AddCCToOrderLine == null ? false : Input.AddCCToOrderLine);
               if (!string.IsNullOrEmpty(Input.IPAddress))
               {
                  receipt.IPAddress = Input.IPAddress;
               }

               // Call order matters: single-order lines take the front of _receiptLines, then
               // multi-order lines fill the rest.
               AddLinesFromSingleOrder(receipt, Input.OrderNumber, Input.OrderLineNumbers, Input.ApplyPaymentToOrderLines);
               AddLinesFromMultipleOrders(receipt, Input.ApplyPaymentToOrderLines);

               // Neither source produced any lines, so the operation aborts with an exception.
               if (_receiptLines == null || _receiptLines.Length == 0)
               {
                  _logger.Error("no valid orders found to pay");
                  ThrowException("No valid orders found to pay");
               }
               receipt.AddOrderLineToPayWithReceipt(_receiptLines);

               string outputMasterCustomerId = string.Empty;
               int? outputSubCustomerId = null;

               // The bill-to customer is the bill master id when one is given, otherwise the
               // ordering customer. The ordering customer is still passed separately below.
               if (!string.IsNullOrWhiteSpace(Input.BillMasterCustomerId))
               {
                  outputMasterCustomerId = Input.BillMasterCustomerId;
                  outputSubCustomerId = (int?)Input.BillSubCustomerId;
               }
               else
               {
                  outputMasterCustomerId = Input.MasterCustomerId;
                  outputSubCustomerId = (int?)Input.SubCustomerId;
               }

               bool authorized = false;
               // A missing card profile id becomes 0.
               long ccProfile = 0;
               if (Input.CustomerCreditCardProfileId == null)
               {
                  ccProfile = 0;
               }
               else
               {
                  ccProfile = (long) Input.CustomerCreditCardProfileId;
               }

               if (!string.IsNullOrEmpty(Input.CreditCardNumber))
               {
                  // The receipt type is chosen from the card number in the input currency, which
                  // defaults to the base currency when none is given.
                  string currencyCodeForReceipt = ProductHelpers.BaseCurrency;

                  if (!string.IsNullOrEmpty(Input.CurrencyCode))
                  {
                     currencyCodeForReceipt = Input.CurrencyCode;
                  }
                  ShoppingCartHelper.SetReceiptTypeByCard(receipt, Input.CreditCardNumber, currencyCodeForReceipt);
               }

               // Payment details are set, cash applied and authorization tried only when the
               // generic receipt data is accepted. Otherwise authorized stays false and the
               // receipt's validation issues become the error message.
               if (ShoppingCartHelper.setGenericReceipInfo(receipt, Input.MasterCustomerId, (int?)Input.SubCustomerId, outputMasterCustomerId, outputSubCustomerId, Input.ReceiptType, Input.CurrencyCode, Input.UseCreditCardOnFile, Input.Cvv2, ccProfile))
               {
                  // Payment method precedence is card number first, then a bank routing number for
                  // an e-check, then PayPal. Input with none of these gets only the generic data.
                  if (!string.IsNullOrEmpty(Input.CreditCardNumber))
                  {
                     ShoppingCartHelper.setCreditCardReceipInfo(receipt, Input.CreditCardNumber, Input.Cvv2, Input.ExpirationMonth, Input.ExpirationYear, Input.NameOnCard,
                        Input.BillingAddressStreet, Input.BillingAddressCity, Input.BillingAddressState, Input.BillingAddressPostalCode, Input.BillingAddressCountryCode,
                        Input.EmailAddress, Input.PhoneNumber, Input.IPAddress);
                  }
                  else if (!string.IsNullOrEmpty(Input.BankRoutingNumber))
                  {
                     ShoppingCartHelper.setEcheckReceipInfo(receipt, Input.BankRoutingNumber, Input.BankAccountNumber, Input.PersonalIDType, Input.DriversLicenseNumber, Input.DriversLicenseState,
                        Input.FederalTaxId, Input.DateOfBirth, Input.CheckType, Input.CheckNumber, Input.NameOnCard, Input.BillingAddressStreet, Input.BillingAddressCity,
                        Input.BillingAddressState, Input.BillingAddressPostalCode, Input.BillingAddressCountryCode, Input.EmailAddress, Input.PhoneNumber, Input.IPAddress);
                  }
                  else if (Input.PaypalSelected == true)
                  {
                     ShoppingCartHelper.setPayPalReceipInfo(receipt, Input.PaypalToken, Input.PaypalPayerId, Input.PaypalTransactionId, Input.NameOnCard,
                        Input.BillingAddressStreet, Input.BillingAddressCity, Input.BillingAddressState, Input.BillingAddressPostalCode, Input.BillingAddressCountryCode,
                        Input.EmailAddress, Input.PhoneNumber, Input.IPAddress);
                  }

                  // A partial payment applies only when it is allowed, positive and smaller than
                  // the receipt amount. Example: ActualAmount 100 with Amount 40 lowers
                  // ActualAmount to 40 and applies 40, while Amount 150, 0 or null applies the
                  // full 100.
                  if (Input.AcceptPartialPayment == true && Input.AcceptPartialPayment != null && Input.Amount != null && Input.Amount > 0 && Input.Amount.GetValueOrDefault() < receipt.ActualAmount)
                  {
                     receipt.ActualAmount = (decimal)Input.Amount;
                     receipt.ApplyCash((decimal)Input.Amount, null, 0, false);
                  }
                  else
                  {
                     receipt.ApplyCash(receipt.ActualAmount, null, 0, false);
                     _logger.Trace("setting ActualAmount on receipt to {0}", receipt.ActualAmount.ToString());
                  }

                  _logger.Trace("Removing UnpaidRows from receipt");
                  // Called after cash is applied, so it sees the amounts applied above.
                  receipt.RemoveUnpaidRows();

                  AddModOperHelper.SetAddModOper(receipts, Input);
                  // Remember-card is passed as true only when RememberCard is exactly true; null
                  // counts as false.
                  authorized = ShoppingCartHelper.authorizeReceipt(receipts, true, Input.RememberCard == true && Input.RememberCard != null, null);
               }
               output.Success = authorized;
               if (!authorized)
               {
                  output.ErrorMessage = ValidationHelpers.GetValidationMessage(receipt.ValidationIssues);
               }
               else
               {
                  output.ReceiptNumber = receipt.ReceiptNumber;
                  output.AuthorizationNumber = receipt.CCAuthorization;
                  // Auto-renewal setup needs a non-empty authorization number and a session order;
                  // its return value does not change output.Success.
                  if (receipt.CCAuthorization.Length > 0 && oMasters != null)
                  {
                     setAutoRenewalInfo(oMasters, receipt, Input.UseCreditCardOnFile, ccProfile);
                  }

                  if (!string.IsNullOrEmpty(sessionId))
                  {
                     // Once payment goes through, the session order is cleared by storing null
                     // under the same key.
                     ShoppingCartHelper.saveCollectionToSessionStateDB(StateMgr, null, sessionId);
                  }
               }
            }
         }

         // operationResult is true on every return that reaches this point, including declined
         // payments; callers read Success and ErrorMessage for the outcome.
         output.operationResult = true;

         return output;

      }
      /// <summary>
      /// Order and line pairs paid by the current receipt, where line number 0 stands for the whole
      /// order. The AddLines methods build it in DoProcess, and setAutoRenewalInfo reads it after
      /// authorization. initArray sizes it once to hold both sources.
      /// </summary>
      private Tuple<string,int>[] _receiptLines;

      /// <summary>
      /// Adds entries for the input order number and returns how many were added. Nothing is added
      /// when there is no order number.
      /// </summary>
      private int AddLinesFromSingleOrder(CALNENIX.API.AccountingInfo.IARReceipt receipt, string orderNumber, string lineNumbers, EntityCollection<OrderLine> multilines)
      {
         int counter = 0;
         if (!string.IsNullOrEmpty(orderNumber))
         {
           if (string.IsNullOrEmpty(lineNumbers) || lineNumbers == "0")
           {
              if (_receiptLines == null)
              {
                 initArray(1, multilines);
              }
              _receiptLines[0] = new Tuple<string, int>(orderNumber, 0);
              counter++;
              _logger.Trace("added order {0} for payment", orderNumber);
           }
           else
           {
              // The line list is split on commas with empty parts dropped: "1,,3" gives (order,1)
              // and (order,3), and the array is sized for these plus all multi-order lines. A part
              // that does not parse as a short, such as "x", throws.
              string[] _lines = lineNumbers.Split(",".ToCharArray(), StringSplitOptions.RemoveEmptyEntries);
              short bline;
              foreach (string l in _lines)
              {
                 if (!short.TryParse(l, out bline))
                 {
                    ThrowException("Invalid order line number");
                 }
                 else
                 {
                    if (_receiptLines == null)
                    {
                       initArray(_lines.Length, multilines);
                    }
                    _receiptLines[counter] = new Tuple<string, int>(orderNumber, (int)bline);
                    counter++;
                    _logger.Trace("added order {0} and line {1}for payment",orderNumber, bline.ToString());
                  }
              }
           }
         }

        return counter;
      }

      /// <summary>
      /// Writes each multi-order line into the slots after the single-order entries and returns the
      /// count. Example: 2 single-order lines and 3 multi lines give an array of 5, with the multi
      /// lines at indexes 2, 3 and 4. With no single order, initArray(0, ...) sizes the array to 3
      /// and filling starts at index 0.
      /// </summary>
      private int AddLinesFromMultipleOrders(CALNENIX.API.AccountingInfo.IARReceipt receipt, EntityCollection<OrderLine> multilines)
      {
         int counter = 0;

         if (multilines == null)
         {
            _logger.Trace("multilines is NULL");
         }
         else
         {
            _logger.Trace("multilines has {0} lines", multilines.Count.ToString());
         }

         if (multilines != null && multilines.Count > 0)
         {
            if (_receiptLines == null)
            {
               initArray(0, multilines);
            }

            foreach (OrderLine line in multilines)
            {
               // The index counts back from the end of the array, so multi lines always take the
               // last multilines.Count slots.
               _receiptLines[_receiptLines.Length - multilines.Count + counter] = new Tuple<string, int>(line.OrderNumber, (int)line.OrderLineNumber);
               counter++;
               _logger.Trace("added order {0} and line {1}for payment", line.OrderNumber, line.OrderLineNumber.ToString());
            }
         }

         return counter;
      }

      /// <summary>
      /// Allocates _receiptLines with room for the single-order lines plus every multi line; a null
      /// collection counts as 0.
      /// </summary>
      private void initArray(int linesFromSingleOrder, EntityCollection<OrderLine> multilines)
      {
         int multiLinesCount = 0;
         if (multilines != null)
         {
            multiLinesCount = multilines.Count;
         }
        _receiptLines = new Tuple<string,int>[linesFromSingleOrder + multiLinesCount];
      }
      /// <summary>
      /// Always throws an exception built from the prefixed message, so code after a call to this
      /// method does not run.
      /// </summary>
      public void ThrowException(string errorMessage)
      {
         throw ValidationHelpers.CreateException("Failed to pay order. " + errorMessage);
      }
   }
}
