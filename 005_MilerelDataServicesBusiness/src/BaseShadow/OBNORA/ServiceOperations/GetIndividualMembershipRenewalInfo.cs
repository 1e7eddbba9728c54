/*
 * Builds the renewal summary for an existing membership order: it loads the order, checks that it
 * can be renewed, works out the order totals, and lists the renewal choices for each primary
 * membership line. The order is read from session state when an OrderSessionKey is given and found
 * there. Otherwise it is read from the database by order number and then cached under that key.
 * DoProcess sets the shared currencyConverter field before calling the private helpers, and every
 * helper that converts or formats prices reads that field. Gift options come from a database
 * function called once per primary membership product. They are matched first against gift lines
 * already on the order, and the remaining gift products are then loaded from the product
 * catalogue.
 */
using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.Objects.DataClasses;
using System.Linq;
using CALNENIX;
using CALNENIX.API.CachedApplicationData;
using CALNENIX.API.Core;
using CALNENIX.API.MembershipInfo;
using CALNENIX.API.OrderInfo;
using CALNENIX.API.ProductInfo;
using CALNENIX.API.SubscriptionInfo;
using CALNENIX.Common;
using CALNENIX.DataAccess;
using CALNENIX.Enumerations;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    /// <summary>
    /// Service operation whose entry point is DoProcess; the private helpers fill the nested parts
    /// of the RenewalOutput that DoProcess returns.
    /// </summary>
    class GetIndividualMembershipRenewalInfo : IServiceOperationManager
    {
        /// <summary>
        /// Relation type that GetDeliveryMethod looks for on a subscription product, compared
        /// case-insensitively, before it reports the product as print-only or digital-only.
        /// </summary>
        private const string SUB_PRINT_DIGITAL_RELATION_TYPE_CODE = "SUB_PRINT_DIGITAL";
        private static Milerel.Logging.Logger _logger = Milerel.Logging.LogManager.GetCurrentClassLogger();

        /// <summary>
        /// Reassigned on every DoProcess call from the requested currency, and read by
        /// GetRatesForProduct, FindMembershipRates and each price-formatting call, so those helpers
        /// only work after DoProcess has set it.
        /// </summary>
        private Milerel.DataServices.Business.Base.Helpers.Helpers.WebCurrencyConversionHelper currencyConverter;
 

        /// <summary>
        /// Casts the input to RenewalInput, so any other entity type throws an invalid cast. The
        /// steps run in this order: load the order, validate it, set the currency, compute totals,
        /// and build the nested sections.
        /// </summary>
        public BusinessEntity DoProcess(Milerel.Persistence.IBocStateProvider StateMgr, BusinessEntity o)
        {
            var renewalInput = (RenewalInput)o;
            var renewalOutput = new RenewalOutput();

            IOrderMasters orderMasters = null;
            IOrderMaster orderMaster = null;
            IOrderDetails orderDetails = null;

            bool orderFoundInSession = false;
            // With a session key, the cached order is tried first; orderFoundInSession stays false
            // when nothing is stored under the key, and the code then falls through to the
            // database load.
            if (!string.IsNullOrEmpty(renewalInput.OrderSessionKey))
            {
                //get it from the session if any
                orderMasters = (IOrderMasters)Milerel.DataServices.Business.Base.Helpers.ShoppingCartHelper.getCollectionFromSessionStateDB(StateMgr, renewalInput.OrderSessionKey);
                orderFoundInSession = (orderMasters != null);
            }
            List<Milerel.DataServices.Business.Base.Helpers.Helpers.ExtendedOrderLineInfo> extendedOrderLinesInfo = null;
            // Database path: the order number must match exactly one order master, so both zero
            // and several matches throw a validation exception.
            if (!orderFoundInSession)
            {
                orderMasters = (IOrderMasters)Global.GetCollection(Milerel.DataServices.Business.Base.Helpers.ProductHelpers.OrgId
                    , Milerel.DataServices.Business.Base.Helpers.ProductHelpers.OrgUnitId
                    , NamespaceEnum.OrderMaster
                    , "OrderMasters");
                orderMasters.Filter.Add("OrderNumber", renewalInput.OrderNumber);
                orderMasters.Fill();
                if (orderMasters.Count == 0)
                    throw Milerel.DataServices.Business.Base.Helpers.ValidationHelpers.CreateException(string.Format("Could not find order for OrderNo = {0}", renewalInput.OrderNumber));
                if (orderMasters.Count > 1)
                    throw Milerel.DataServices.Business.Base.Helpers.ValidationHelpers.CreateException(string.Format("Found multiple orders for OrderNo = {0}", renewalInput.OrderNumber));

                // Caching the loaded collection under the session key lets a later call with the
                // same key take the session branch and reuse these in-memory objects instead of
                // reloading.
                if (!string.IsNullOrEmpty(renewalInput.OrderSessionKey))
                {
                    Milerel.DataServices.Business.Base.Helpers.ShoppingCartHelper.saveCollectionToSessionStateDB(StateMgr, orderMasters, renewalInput.OrderSessionKey);
                }

                orderMaster = orderMasters[0];
                extendedOrderLinesInfo = Milerel.DataServices.Business.Base.Helpers.Helpers.MembershipHelper.GetExtendedOrderLinesInformation(orderMaster.OrderNumber);
            }
            else
            {
                orderMaster = orderMasters[0];
                extendedOrderLinesInfo = Milerel.DataServices.Business.Base.Helpers.Helpers.MembershipHelper.GetExtendedOrderLinesInformation(orderMaster.Details);
            }

            // Only an order that carries an original order number is treated as a renewal; any
            // other order is rejected here before any pricing work starts.
            if (string.IsNullOrEmpty(orderMaster.OriginalOrderNumber))
                throw Milerel.DataServices.Business.Base.Helpers.ValidationHelpers.CreateException("Order should have original order number in order to be renewed");

            // When the requested currency differs from the order's currency (ignoring case), the
            // order's in-memory currency code is overwritten. For example, an order in USD with a
            // request for EUR ends up with code EUR, so the totals read later come from an order
            // carrying the requested code.
            currencyConverter = new Milerel.DataServices.Business.Base.Helpers.Helpers.WebCurrencyConversionHelper(renewalInput.CurrencyCode);
            if (string.Compare(currencyConverter.CurrencyCode, orderMaster.CurrencyCodeString, StringComparison.OrdinalIgnoreCase) != 0)
            {
                orderMaster.CurrencyCode.Code = currencyConverter.CurrencyCode;
            }

            orderDetails = orderMaster.Details;

            // Primary membership lines drive the national membership entries, the order number and
            // the gift lookup, so an order with none is rejected.
            IList<IOrderDetail> primaryMemberships = Milerel.DataServices.Business.Base.Helpers.Helpers.MembershipHelper.FindPrimaryMembershipOrderLines(orderMaster, extendedOrderLinesInfo);

            if (primaryMemberships.Count == 0)
                throw Milerel.DataServices.Business.Base.Helpers.ValidationHelpers.CreateException("There is no NATIONAL order line in the order");

            bool hasSchedule = false;

            // A single pass over all lines does two things: HasSchedules becomes true if any line
            // has at least one payment schedule, and the lines' ActualAdjustment values are
            // summed. For example, adjustments 5, -2 and 0 give a TotalAdjustment of 3.
            foreach (IOrderDetail orderDetail in orderMaster.Details)
            {
                if (!hasSchedule && ((IBusinessObjectCollection)orderDetail.PaymentSchedules).Count > 0)
                {
                    hasSchedule = true;
                }

                //Calculating the order level total adjustment
                if (renewalOutput.TotalAdjustment == null)
                {
                    renewalOutput.TotalAdjustment = 0;
                }

                renewalOutput.TotalAdjustment += (decimal?)orderDetail.ActualAdjustment;
            }

            //calculating dues
            renewalOutput.OrderNumber = primaryMemberships[0].OrderNumber;
            renewalOutput.HasSchedules = hasSchedule;
            // The total amount comes from the balance helper in renewal mode rather than from a
            // total field on the order master, unlike the discount, subtotal, tax and shipping
            // amounts below.
            renewalOutput.TotalAmount = Milerel.DataServices.Business.Base.Helpers.ShoppingCartHelper.GetOrderActualBalace(orderMaster, isRenewal: true);
            renewalOutput.TotalDiscount = orderMaster.TotalDiscountAmount;
            renewalOutput.SubTotalAmount = orderMaster.TotalUnitPrice;
            renewalOutput.TotalTaxAmount = orderMaster.TotalTaxAmount;
            renewalOutput.TotalShippingCharges = orderMaster.TotalShippingAmount;

            // Each formatted total uses the converter's currency. Calling .Value requires the
            // nullable amount to be set, so TotalAdjustment depends on the loop above having run
            // at least once.
            renewalOutput.TotalAmountFormatted = GetFormattedPrice(renewalOutput.TotalAmount.Value, currencyConverter.CurrencyCode, currencyConverter.CurrencySymbol, currencyConverter.CurrencyPrecision);
            renewalOutput.TotalDiscountFormatted = GetFormattedPrice(renewalOutput.TotalDiscount.Value, currencyConverter.CurrencyCode, currencyConverter.CurrencySymbol, currencyConverter.CurrencyPrecision);
            renewalOutput.SubTotalAmountFormatted = GetFormattedPrice(renewalOutput.SubTotalAmount.Value, currencyConverter.CurrencyCode, currencyConverter.CurrencySymbol, currencyConverter.CurrencyPrecision);
            renewalOutput.TotalTaxAmountFormatted = GetFormattedPrice(renewalOutput.TotalTaxAmount.Value, currencyConverter.CurrencyCode, currencyConverter.CurrencySymbol, currencyConverter.CurrencyPrecision);
            renewalOutput.TotalShippingChargesFormatted = GetFormattedPrice(renewalOutput.TotalShippingCharges.Value, currencyConverter.CurrencyCode, currencyConverter.CurrencySymbol, currencyConverter.CurrencyPrecision);
            renewalOutput.TotalAdjustmentFormatted = GetFormattedPrice(renewalOutput.TotalAdjustment.Value, currencyConverter.CurrencyCode, currencyConverter.CurrencySymbol, currencyConverter.CurrencyPrecision);

            // One RenewalNationalMembership is built for each primary line. Its benefits,
            // components and rates come from the helpers below, and the shipping details are
            // copied from the same line.
            foreach (var primaryMbrOrder in primaryMemberships)
            {
                var national = new RenewalNationalMembership { OrderLineNumber = primaryMbrOrder.OrderLineNumber, 
                    ProductCode = primaryMbrOrder.Product.ProductCode, 
                    ProductName = primaryMbrOrder.Product.ShortName, 
                    CycleBeginDate = primaryMbrOrder.CycleBeginDate,
                    CycleEndDate = primaryMbrOrder.CycleEndDate,
                    AdditionalBenefits = FindAdditionalBenefits(primaryMbrOrder),
                    Components = FindComponents(orderDetails, primaryMbrOrder, extendedOrderLinesInfo),
                    MembershipRates = FindMembershipRates(primaryMbrOrder),
                    AutoRenew = primaryMbrOrder.RenewToCCFlag,
                    ShipMasterCustomerId = primaryMbrOrder.ShipMasterCustomerId,
                    ShipSubCustomerId = primaryMbrOrder.ShipSubCustomerId,
                    ShipAddressId = primaryMbrOrder.ShipAddressId,
                    ShipCustomerLabelName = primaryMbrOrder.ShipCustomer.LabelName

                };
                renewalOutput.NationalMemberships.Add(national);
            }

            // Chapters and special interest groups are picked from all order lines, while gift
            // options are looked up from the primary lines' product ids.
            renewalOutput.Chapters = FindChapters(orderDetails, extendedOrderLinesInfo);
            renewalOutput.SpecialInterestGroups = FindSpecialInterestGroups(orderDetails);
            renewalOutput.Gifts = FindGifts(orderMaster, orderDetails, primaryMemberships.Select(primaryMembership => primaryMembership.ProductId).ToList());

            renewalOutput.BillMasterCustomerId = orderMaster.BillMasterCustomerId;
            renewalOutput.BillSubCustomerId = orderMaster.BillSubCustomerId;

            return renewalOutput;
        }

        /// <summary>
        /// Builds the query text with the product id and a quoted culture code formatted straight
        /// in, runs it as a simple request against the PRODUCT source, and unpacks the reply into a
        /// DataSet; the caller reads only its first table.
        /// </summary>
        private DataSet FindGiftsInner(long productId)
        {
            // Execute DataAccess script to find possible gifts information

            string textRequest = string.Format("SELECT * FROM udf_GetMembershipContributions({0}, {1})", productId, Functions.QuoteString("EN-US"));
            SimpleRequest simpleRequest = new SimpleRequest("PRODUCT", textRequest);
            var result = Global.App.GetData(simpleRequest);
            var data = result.Unpack();
            return data;

        }

        /// <summary>
        /// Combines the gift rows of every primary membership product into one list without
        /// duplicates. For example, if products 10 and 20 both return contribution 501, only the
        /// first 501 row seen is kept. Any exception is written to the log and replaced by a
        /// generic validation exception, so the original details appear only in the log.
        /// </summary>
        private List<PossibleGiftInfo> GetAllPossibleGiftsInformation(List<long> primaryMbrProductIds)
        {

            try
            {
                List<PossibleGiftInfo> possibleGifts = new List<PossibleGiftInfo>();

                List<long> idsAdded = new  List<long>();

                foreach (long productId in primaryMbrProductIds)
                {
                    // Execute DataAccess script to find possible gifts information

                    DataSet data = FindGiftsInner(productId);
                    
                    // Create PossibleGiftInfo objects from result DataSet

                    foreach (DataRow row in data.Tables[0].Rows)
                    {
                        // The contribution id is read as a decimal column value and narrowed to
                        // long for the duplicate check and for later product matching.
                        long contributionProductId = (long)((decimal?)row["CONTRIBUTION_PRODUCT_ID"]).Value;

                        // Only rows flagged as master products are kept, and only these add their
                        // id to idsAdded, so a non-master row never blocks a later master row with
                        // the same id.
                        if (!idsAdded.Contains(contributionProductId) && (row["MASTER_PRODUCT_FLAG"] as string) == "Y")
                        {
                            // The web short description is preferred; the long one is used when
                            // the short one is null or empty. The direct price update flag is true
                            // only for the exact value "Y".
                            PossibleGiftInfo possibleGift = new PossibleGiftInfo
                            {
                                ProductId = contributionProductId,
                                Name = row["SHORT_NAME"] as string,
                                Description = !string.IsNullOrEmpty(row["WEB_SHORT_DESCRIPTION"] as string) ? row["WEB_SHORT_DESCRIPTION"] as string : row["WEB_LONG_DESCRIPTION"] as string,
                                DirectPriceUpdateFlag = row["DIRECT_PRICE_UPDATE_FLAG"] as string == "Y"
                            };

                            idsAdded.Add(contributionProductId);
                            possibleGifts.Add(possibleGift);
                        }
                    }


                }

            
                return possibleGifts;
             }
            catch (Exception ex)
            {
                _logger.Error("Error – exception while retrieveing all possible gifts information from database. See log for details.", ex);
                throw Milerel.DataServices.Business.Base.Helpers.ValidationHelpers.CreateException("Cannot retrieve gifts information from database – see log for details");
            }
        }

        /// <summary>
        /// Gift options come from two sources. Gifts already on the order keep their line number,
        /// selected rate and current amount. Every other possible gift is loaded as a catalogue
        /// product and starts with no rate selected. For example, with possible gifts 501, 502 and
        /// 503 and an order line for 502, gift 502 comes from the order and 501 and 503 are loaded
        /// with the filter "501,503".
        /// </summary>
        private EntityCollection<RenewalGift> FindGifts(IOrderMaster orderMaster, IOrderDetails orderDetails, List<long> primaryMbrProductIds)
        {
            var outputGifts = new EntityCollection<RenewalGift>();

            List<PossibleGiftInfo> possibleGifts = GetAllPossibleGiftsInformation(primaryMbrProductIds);

            PopulateGiftsFromTheCurrentOrder(orderDetails, possibleGifts, outputGifts);

            // The product collection is created in every case but filled only when at least one
            // possible gift is missing from the order.
            IProducts fndProducts = (IProducts)Global.GetCollection(Milerel.DataServices.Business.Base.Helpers.ProductHelpers.OrgId, Milerel.DataServices.Business.Base.Helpers.ProductHelpers.OrgUnitId, NamespaceEnum.Product, "Products");
            List<long> additionalGiftProductsToLoad = new List<long>();
            foreach (PossibleGiftInfo possibleGift in possibleGifts)
            {
                if (outputGifts.FirstOrDefault(gift => gift.ProductId == possibleGift.ProductId) == null)
                {
                    additionalGiftProductsToLoad.Add(possibleGift.ProductId);
                }
            }

            if (additionalGiftProductsToLoad.Count > 0)
            {
                fndProducts.Filter.Add("ProductId", QueryOperatorEnum.IsIn, string.Join(",", additionalGiftProductsToLoad));
                fndProducts.Fill();
                foreach (IProduct giftProduct in fndProducts)
                {
                    // Each loaded product was requested from the possibleGifts ids, which is why
                    // its name, description and price flag can be taken from the matching possible
                    // gift.
                    PossibleGiftInfo possibleGift = possibleGifts.Find(gift => gift.ProductId == giftProduct.ProductId);
                    RenewalGift gift = new RenewalGift
                    {
                        Name = possibleGift.Name,
                        Description = possibleGift.Description,
                        ProductId = giftProduct.ProductId,
                        GiftRates = GetRatesForProduct(giftProduct),
                        AllowsDirectPriceUpdate = possibleGift.DirectPriceUpdateFlag
                    };
                    outputGifts.Add(gift);
                    // A gift that is not on the order has no current rate, so all its rates are
                    // marked as not selected.
                    SetSelectedGiftRateForNewlyAddedGiftProducts(gift, giftProduct);
                }
            }
            return outputGifts;
        }




        /// <summary>
        /// Every order line whose product id matches a possible gift becomes a gift entry, so a
        /// gift product on two lines yields two entries. Rates come from the line's product, and
        /// the selected rate and current amount come from the line's rate structure and rate code.
        /// </summary>
        private void PopulateGiftsFromTheCurrentOrder(IOrderDetails orderDetails, List<PossibleGiftInfo> possibleGifts, EntityCollection<RenewalGift> gifts)
        {
            foreach (IOrderDetail orderDetail in orderDetails)
            {
                PossibleGiftInfo possibleGift = possibleGifts.Find(gift => gift.ProductId == orderDetail.ProductId);
                if (possibleGift != null)
                {
                    RenewalGift gift = new RenewalGift
                    {
                        Name = possibleGift.Name,
                        Description = possibleGift.Description,
                        ProductId = possibleGift.ProductId,
                        GiftRates = GetRatesForProduct(orderDetail.Product),
                        AllowsDirectPriceUpdate = possibleGift.DirectPriceUpdateFlag,
                        OrderLineNumber = orderDetail.OrderLineNumber
                    };
                    gifts.Add(gift);
                    SetSelectedGiftRateForExistingProducts(gift, orderDetail.RateStructureString, orderDetail.RateCodeString);
                    SetCustomAmountIfApplicable(orderDetail, gift, orderDetail.RateStructureString, orderDetail.RateCodeString);
                }
            }
        }

        /// <summary>
        /// Copies the order line's display unit price, formatted in the converter's currency, onto
        /// the first rate whose structure and code match the line. The break stops at that first
        /// match; when no rate matches, nothing is set.
        /// </summary>
        private void SetCustomAmountIfApplicable(IOrderDetail giftOrderLine, RenewalGift renewalGift, string currentlySelectedRateStructure, string currentlySelectedRateCode)
        {
            foreach (RenewalGiftRate giftRate in renewalGift.GiftRates)
            {
                if (IsMatchedByRateStructureAndRateCode(giftRate, currentlySelectedRateStructure, currentlySelectedRateCode))
                {
                    giftRate.CurrentAmount = giftOrderLine.DisplayUnitPrice;
                    giftRate.CurrentAmountFormatted = GetFormattedPrice(giftOrderLine.DisplayUnitPrice, currencyConverter.CurrencyCode, currencyConverter.CurrencySymbol, currencyConverter.CurrencyPrecision);
                    break;
                }
            }

        }
        /// <summary>
        /// Clears IsSelected on every rate of a gift that has no order line yet.
        /// </summary>
        private void SetSelectedGiftRateForNewlyAddedGiftProducts(RenewalGift renewalGift, IProduct fndProduct)
        {
            foreach (RenewalGiftRate giftRate in renewalGift.GiftRates)
            {
                    giftRate.IsSelected = false;
            }
        }

        /// <summary>
        /// A rate matches only when both its rate structure and its rate code equal the given
        /// values, compared ordinally and ignoring case.
        /// </summary>
        private bool IsMatchedByRateStructureAndRateCode(RenewalGiftRate rate, string rateStructure, string rateCode)
        {
            return string.Compare(rate.RateStructure, rateStructure, StringComparison.OrdinalIgnoreCase) == 0 &&
                string.Compare(rate.RateCode, rateCode, StringComparison.OrdinalIgnoreCase) == 0;
        }

        /// <summary>
        /// Marks as selected exactly the rates that match the line's rate structure and code and
        /// clears all the others, so a fresh gift entry has at most the matching rates selected.
        /// </summary>
        private void SetSelectedGiftRateForExistingProducts(RenewalGift renewalGift, string currentlySelectedRateStructure, string currentlySelectedRateCode)
        {
            foreach (RenewalGiftRate giftRate in renewalGift.GiftRates)
            {
                if (IsMatchedByRateStructureAndRateCode(giftRate, currentlySelectedRateStructure, currentlySelectedRateCode))
                {
                    giftRate.IsSelected = true;
                }
                else
                {
                    giftRate.IsSelected = false;
                }
            }
        }

        /// <summary>
        /// Turns each eligible pricing entry for the product into a gift rate. The price is
        /// converted from the entry's own currency into the user's currency and formatted, and the
        /// sort order is taken from the product's rate code with the same code.
        /// </summary>
        private EntityCollection<RenewalGiftRate> GetRatesForProduct(IProduct product)
        {
            EntityCollection<RenewalGiftRate> rates = new EntityCollection<RenewalGiftRate>();

            var filteredProductRates = Milerel.DataServices.Business.Base.Helpers.Helpers.MembershipHelper.GetEligiblePricingListForProduct(product, currencyConverter);

            foreach (var productRate in filteredProductRates)
            {
                var productRateCode = Milerel.DataServices.Business.Base.Helpers.Helpers.MembershipHelper.FindRateCodeFromProductRateCodes(product, productRate.RateCodeString, "");
                var priceFromRate = currencyConverter.ConvertToUserCurrency(productRate.Price, productRate.CurrencyCodeString);

                RenewalGiftRate giftRate = new RenewalGiftRate
                {
                    PriceFromRateFormatted = GetFormattedPrice(priceFromRate, currencyConverter.CurrencyCode, currencyConverter.CurrencySymbol, currencyConverter.CurrencyPrecision),
                    PriceFromRate = priceFromRate,
                    RateCode = productRate.RateCodeString,
                    RateStructure = productRate.RateStructureString,
                    SortOrder = productRateCode.SortOrder
                };

                rates.Add(giftRate);
            }

            return rates;
        }

        /// <summary>
        /// Chooses benefits in one of three ways. If the line's rate is unchanged, it uses the
        /// subscriptions already on the line. If the rate changed and nothing is stored yet, it
        /// uses the new rate's default subscriptions and records them on the line. If the rate
        /// changed and entries are stored, it rebuilds the list from those entries.
        /// </summary>
        private EntityCollection<RenewalAdditionalBenefit> FindAdditionalBenefits(IOrderDetail primaryMbrOrderDetail)
        {
            EntityCollection<RenewalAdditionalBenefit> additionalBenefits = new EntityCollection<RenewalAdditionalBenefit>();

            // check if the rate changed on the order line

            bool isRateChanged = false;

            // The rate counts as changed only when the line is Dirty and its rate structure or
            // rate code differs from the original value, using a case-sensitive comparison. A
            // Dirty line whose rate stayed "1YR" while another field changed therefore counts as
            // unchanged.
            isRateChanged = (primaryMbrOrderDetail.ObjectState ==  BusinessObjectState.Dirty
                && !(primaryMbrOrderDetail.RateStructureString.Equals(primaryMbrOrderDetail.get_GetOriginalPropertyValue("RateStructure").ToString())
                    && primaryMbrOrderDetail.RateCodeString.Equals(primaryMbrOrderDetail.get_GetOriginalPropertyValue("RateCode").ToString())));

            // step 1 - let us get default benefits from order line
            if (!isRateChanged)
            {
                // Benefits taken from the line keep the line's own opt-out values and are flagged
                // PickedFromLine.
                foreach (IOrderMembershipSubscription msub in primaryMbrOrderDetail.MembershipSubscriptions)
                {
                    additionalBenefits.Add(new RenewalAdditionalBenefit
                    {
                        DeliveryMethod = GetDeliveryMethod(msub.Product), 
                        Name = msub.SubscriptionProductName,
                        OptedOut = (bool?)msub.OptedOut,
                        ProductId = msub.Product.ProductId,
                        PickedFromLine = true
                    });
                }
            }
            else
            // step 2 - if rate changed we need more work
            {

                // The first time a changed rate is seen, every default subscription is listed as
                // opted in. A tuple with the subscription product id and two false flags is also
                // added to the line's UpdateableBenefitsOnSave, so later calls on this same line
                // object take the else branch below.
                if (primaryMbrOrderDetail.UpdateableBenefitsOnSave.Count == 0)
                {
                    foreach (IMembershipRateSubscription rateSub in primaryMbrOrderDetail.RateCodeItem.MembershipRateSubscriptions)
                    {
                        additionalBenefits.Add(new RenewalAdditionalBenefit
                        {
                            DeliveryMethod = GetDeliveryMethod(rateSub.SubscriptionProduct), 
                            Name = rateSub.SubscriptionProduct.ShortName,
                            OptedOut = false,
                            ProductId = rateSub.SubProductId,
                            PickedFromLine = false
                        });

                        // populate the UpdateableBenefits collection with default subs

                        var tuple = Tuple.Create(rateSub.SubProductId, false, false);

                        primaryMbrOrderDetail.UpdateableBenefitsOnSave.Add(tuple);
                    }
                }
                else
                {

                    // adding updateable benefits to additional benefits for the renewal service
                    IMembershipRateSubscriptions memberRateSubscriptions = primaryMbrOrderDetail.RateCodeItem.MembershipRateSubscriptions;
                    
                    // Stored entries supply the opt-out value (Item2). An entry whose product is
                    // not among the current rate code's subscriptions is skipped rather than
                    // listed.
                    foreach (var updateableBenefit in primaryMbrOrderDetail.UpdateableBenefitsOnSave)

                    {
                        var rateSub = (IMembershipRateSubscription)memberRateSubscriptions.FindObject("SubProductId", updateableBenefit.Item1);

                        if (rateSub != null)
                        {
                            additionalBenefits.Add(new RenewalAdditionalBenefit
                            {
                                DeliveryMethod = GetDeliveryMethod(rateSub.SubscriptionProduct), 
                                Name = rateSub.SubscriptionProduct.ShortName,
                                OptedOut = updateableBenefit.Item2,
                                ProductId = rateSub.SubProductId,
                                PickedFromLine = false
                            });
                        }
                    }
                }
            }

            return additionalBenefits;
        }

        /// <summary>
        /// Returns "Print" or "Digital" only for a subscription product that has exactly one of the
        /// two edition flags and also has a SUB_PRINT_DIGITAL relation; every other case returns
        /// null. For example, print false and digital true with the relation present gives
        /// "Digital".
        /// </summary>
        private string GetDeliveryMethod(IProduct subscription)
        {

            ISubscriptionProduct sub = subscription.SubscriptionProduct;

            // is not a subscription
            if (sub == null)
            {
                return null;
            }

            // has both print and digital
            if (sub.PrintEditionFlag && sub.DigitalEditionFlag)
            {
                return null;
            }

            // has neither print and digital
            if (!sub.PrintEditionFlag && !sub.DigitalEditionFlag)
            {
                return null;
            }

            // Only the first relation with the matching type code is checked, and only to see
            // whether one exists; its other fields are not read.
            IProductRelation productRelation= subscription.Relations.Cast<IProductRelation>().
            Where(relation => string.Compare(relation.RelationTypeCodeString, SUB_PRINT_DIGITAL_RELATION_TYPE_CODE, StringComparison.OrdinalIgnoreCase) == 0).FirstOrDefault();

            //does not have subscription relation
            if (productRelation == null)
            {
                return null;
            }

            if (!sub.PrintEditionFlag)
            {
                return "Digital";
            }

            return "Print";
        }

        /// <summary>
        /// Lists the rates offered for the primary line's product within the line's current rate
        /// structure, each converted and formatted in the user's currency. The rate whose code
        /// matches the line's rate code, ignoring case, is flagged IsDefault.
        /// </summary>
        private EntityCollection<RenewalMembershipRate> FindMembershipRates(IOrderDetail primaryMbrOrderDetail)
        {
            EntityCollection<RenewalMembershipRate> membershipRates = new EntityCollection<RenewalMembershipRate>();

            // calculate price date
            Milerel.DataServices.Business.Base.Helpers.Helpers.MembershipHelper.OrderPriceDate = primaryMbrOrderDetail.Subsystem == "MBR" || primaryMbrOrderDetail.Subsystem=="SUB" ?
                primaryMbrOrderDetail.CycleBeginDate : primaryMbrOrderDetail.OrderDate;

            var filteredProductRates = Milerel.DataServices.Business.Base.Helpers.Helpers.MembershipHelper.GetEligiblePricingListForProduct(primaryMbrOrderDetail.Product, 
                                                                                                              currencyConverter, primaryMbrOrderDetail.RateStructure.Code);


            foreach (var productRate in filteredProductRates)
            {
                var productRateCode = Milerel.DataServices.Business.Base.Helpers.Helpers.MembershipHelper.FindRateCodeFromProductRateCodes(primaryMbrOrderDetail.Product, productRate.RateCodeString, "");
                var priceFromRate = currencyConverter.ConvertToUserCurrency(productRate.Price, productRate.CurrencyCodeString);

                // The description is the application code of type RATE for the line's subsystem
                // and this rate code, LengthInMonths is the rate code's number of units, and the
                // default benefits are that rate code's subscriptions that are in effect today.
                membershipRates.Add(new RenewalMembershipRate
                {
                    PriceFormatted = GetFormattedPrice(priceFromRate, currencyConverter.CurrencyCode, currencyConverter.CurrencySymbol, currencyConverter.CurrencyPrecision),
                    Price = priceFromRate,
                    RateCode = productRate.RateCodeString,
                    RateStructure = productRate.RateStructureString,
                    Description = ApplicationDataCache.get_ApplicationCode(primaryMbrOrderDetail.Subsystem, "RATE", productRate.RateCodeString).Description,
                    IsDefault = string.Compare (productRate.RateCodeString, primaryMbrOrderDetail.RateCodeString, StringComparison.OrdinalIgnoreCase) == 0,
                    LengthInMonths = productRateCode.NumberOfUnits,
                    RateDefaultBenefits = GetDefaultBenefitsFromSubscriptions(productRateCode.MembershipRateSubscriptions, primaryMbrOrderDetail),
                    SortOrder = productRateCode.SortOrder
                });
            }
            return membershipRates;
        }

        /// <summary>
        /// Keeps the subscriptions in effect on the server's current date: the begin date must be
        /// on or before today, and the end date must be on or after today or be DateTime.MinValue,
        /// which the code treats as having no end.
        /// </summary>
        private EntityCollection<RenewalRateDefaultBenefit> GetDefaultBenefitsFromSubscriptions(IMembershipRateSubscriptions membershipRateSubscriptions, IOrderDetail orderDetail)
        {
            EntityCollection<RenewalRateDefaultBenefit> defaultBenefits = new EntityCollection<RenewalRateDefaultBenefit>();
            foreach (IMembershipRateSubscription membershipRateSubscription in membershipRateSubscriptions)
            {
                if (membershipRateSubscription.EffectiveBeginDate <= Global.App.ServerDateTime.Date) 
                {
                    if (membershipRateSubscription.EffectiveEndDate >= Global.App.ServerDateTime.Date 
                        || membershipRateSubscription.EffectiveEndDate == DateTime.MinValue)
                    {
                        defaultBenefits.Add(new RenewalRateDefaultBenefit
                        {
                            SubscriptionProductName = membershipRateSubscription.SubscriptionProduct.ShortName
                        });
                    }
                }

            }
            return defaultBenefits;
        }

        /// <summary>
        /// A line counts as a special interest group when its subsystem is MBR and its product's
        /// membership group record type is SIG, both ignoring case. Each step of that chain is
        /// checked for null first, so lines without membership data are skipped rather than
        /// throwing.
        /// </summary>
        private EntityCollection<RenewalSpecialInterestGroup> FindSpecialInterestGroups(IOrderDetails orderDetails)
        {
            var specialInterestGroups = new EntityCollection<RenewalSpecialInterestGroup>();

            foreach (IOrderDetail orderDetail in orderDetails)
            {
                if (orderDetail.Subsystem.Equals("MBR", StringComparison.InvariantCultureIgnoreCase) && 
                    orderDetail.Product != null &&
                    orderDetail.Product.MembershipProduct != null &&
                    orderDetail.Product.MembershipProduct.MembershipGroupDetail != null &&
                    string.Equals(orderDetail.Product.MembershipProduct.MembershipGroupDetail.RecordTypeCodeString, "SIG", StringComparison.InvariantCultureIgnoreCase))
                {
                    var specialInterestGroup = new RenewalSpecialInterestGroup
                    {
                        ProductName = orderDetail.Product.ShortName,
                        Price = orderDetail.DisplayUnitPrice,
                        PriceFormatted = GetFormattedPrice(orderDetail.DisplayUnitPrice, currencyConverter.CurrencyCode, currencyConverter.CurrencySymbol, currencyConverter.CurrencyPrecision),
                        ProductId = orderDetail.ProductId,
                        OrderLineNumber = orderDetail.OrderLineNumber
                    };
                    specialInterestGroups.Add(specialInterestGroup);
                }
            }

            return specialInterestGroups;
        }

        /// <summary>
        /// Chapter lines come from the membership helper. Names and descriptions are taken from the
        /// first extended line info with the same product id, and First throws if that list has no
        /// entry for a chapter's product.
        /// </summary>
        private EntityCollection<RenewalChapter> FindChapters(IOrderDetails orderDetails, List<Milerel.DataServices.Business.Base.Helpers.Helpers.ExtendedOrderLineInfo> extendedOrderLinesInfo)
        {
            var chapters = new EntityCollection<RenewalChapter>();

            IList<IOrderDetail> chapterOrderLines = Milerel.DataServices.Business.Base.Helpers.Helpers.MembershipHelper.FindChapterOrderLines(orderDetails, extendedOrderLinesInfo);

            foreach (var orderDetail in chapterOrderLines)
            {
                var chapter = new RenewalChapter
                {
                    ProductName = extendedOrderLinesInfo.First(lineInfo => lineInfo.ProductId == orderDetail.ProductId).ProductName,
                    Price = orderDetail.DisplayUnitPrice,
                    PriceFormatted = GetFormattedPrice(orderDetail.DisplayUnitPrice, currencyConverter.CurrencyCode, currencyConverter.CurrencySymbol, currencyConverter.CurrencyPrecision),
                    OrderLineNumber = orderDetail.OrderLineNumber,
                    RelatedLineNumber = orderDetail.RelatedLineNumber,
                    Subsystem = orderDetail.Subsystem,
                    ShortDescription = extendedOrderLinesInfo.First(lineInfo => lineInfo.ProductId == orderDetail.ProductId).ShortDescription,
                    LongDescription = extendedOrderLinesInfo.First(lineInfo => lineInfo.ProductId == orderDetail.ProductId).LongDescription,
                    ChapterProductId = orderDetail.ProductId,
                    RateStructure = orderDetail.RateStructureString,
                    RateCode = orderDetail.RateCodeString,
                    CanBeRemoved = string.Equals(orderDetail.LineStatusCodeString, "P")
                };
                chapters.Add(chapter);
            }

            return chapters;
        }

        /// <summary>
        /// Components are the order lines whose related line number points to this primary line and
        /// whose product is an active component of the primary product. When ComponentQuantity is
        /// zero, an empty collection is returned without any lookup.
        /// </summary>
        private EntityCollection<RenewalComponent> FindComponents(IOrderDetails orderDetails, IOrderDetail primaryMbrOrderDetail, List<Milerel.DataServices.Business.Base.Helpers.Helpers.ExtendedOrderLineInfo> extendedOrderLinesInfo)
        {
            EntityCollection<RenewalComponent> components = new EntityCollection<RenewalComponent>();

            if (primaryMbrOrderDetail.ComponentQuantity == 0)
            {
                return components;
            }

            var componentProductIds = primaryMbrOrderDetail.Product.Components.Cast<IProductComponent>().Where(component => component.ActiveFlag).Select(component => component.ComponentProductId).ToList();

            var componentOrderLines = orderDetails.Cast<IOrderDetail>().Where(detail => detail.RelatedLineNumber == primaryMbrOrderDetail.OrderLineNumber && componentProductIds.Contains(detail.ProductId)).ToList();


            foreach (var orderDetail in componentOrderLines)
            {
                var component = new RenewalComponent
                {
                    ProductName = extendedOrderLinesInfo.First(lineInfo => lineInfo.ProductId == orderDetail.ProductId).ProductName,
                    Price = orderDetail.DisplayUnitPrice,
                    PriceFormatted = GetFormattedPrice(orderDetail.DisplayUnitPrice, currencyConverter.CurrencyCode, currencyConverter.CurrencySymbol, currencyConverter.CurrencyPrecision),
                    OrderLineNumber = orderDetail.OrderLineNumber,
                    RelatedLineNumber = orderDetail.RelatedLineNumber,
                    ProductId = orderDetail.ProductId,
                    
                };
                components.Add(component);
            }

            return components;
        }

        /// <summary>
        /// A "$" prefix is used only when the currency code is exactly "USD" (case-sensitive); any
        /// other code is appended after a space. Negative amounts are shown as their absolute value
        /// in parentheses. The "n" format with the given precision uses the current culture, so
        /// under en-US, -1234.5 in USD with precision 2 gives "($1,234.50)", and 1234.5 in EUR
        /// gives "1,234.50 EUR".
        /// </summary>
        private string GetFormattedPrice(decimal amountValue, string currencyCode, string currencySymbol, int precision)
        {
            string prefix = "";
            string suffix = "";
            if (currencyCode == "USD")
            {
                prefix = "$";
            }
            else
            {
                suffix = currencyCode;
            }
            var result = string.Empty;
            if (amountValue < 0)
            {
                result = string.Format("({0}{1})",
                      prefix,
                       (amountValue * -1).ToString(string.Format("n{0}", precision)));
            }
            else
            {
                result = string.Format("{0}{1}",
                      prefix,
                      (amountValue).ToString(string.Format("n{0}", precision)));
            }
            return result + (!string.IsNullOrEmpty(suffix) ? " " : string.Empty) + suffix;
        }
    }
}
