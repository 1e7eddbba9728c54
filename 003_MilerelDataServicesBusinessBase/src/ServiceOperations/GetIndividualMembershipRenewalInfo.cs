/*
 * Builds the renewal view of one membership order as a RenewalOutput: header totals, one entry per
 * primary membership line, and order-wide chapters, special interest groups and gifts. The order
 * comes from session-state storage when a key is given and a copy is stored there; otherwise it
 * comes from an OrderNumber query through the order API, and that result is saved under the key.
 * The order must carry an original order number, and its currency code is overwritten when it
 * differs from the requested one. DoProcess assigns the currencyConverter field before calling any
 * helper, and every helper that converts or formats a price reads that field. Gift candidates come
 * from a database function queried once per primary membership product, and are merged with gift
 * lines already on the order.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Web;
using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Business.Base;
using Milerel.DataServices.Business.Base.Helpers;

using CALNENIX.API.Core;
using CALNENIX.Enumerations;
using System.Data;
using Milerel.Persistence;
using Milerel.DataServices.Business.Base.Helpers.Helpers;
using CALNENIX;
using CALNENIX.DataAccess;
using CALNENIX.Interfaces;
using CALNENIX.API.ProductInfo;
using CALNENIX.API.OrderInfo;
using CALNENIX.API.MembershipInfo;
using CALNENIX.API.SubscriptionInfo;
using CALNENIX.API.CachedApplicationData;
using Milerel.DataServices.EF.Model.Base.DataModel;

using Milerel.Logging;
using System.Data.Objects.DataClasses;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    /// <summary>
    /// Service operation that turns a RenewalInput into a RenewalOutput; the only per-call state is
    /// currencyConverter, which DoProcess replaces on each call.
    /// </summary>
    class GetIndividualMembershipRenewalInfo : IServiceOperationManager
    {
        /// <summary>
        /// Shared by all instances; written to only when reading gift information fails.
        /// </summary>
        private static Logger _logger = LogManager.GetCurrentClassLogger();
        /// <summary>
        /// Null until DoProcess assigns it from the request currency. The helper methods read its
        /// CurrencyCode, CurrencySymbol and CurrencyPrecision, and call ConvertToUserCurrency on
        /// it, so they only work after that assignment.
        /// </summary>
        private WebCurrencyConversionHelper currencyConverter = null;

        /// <summary>
        /// Relation type GetDeliveryMethod looks for, compared ordinal and case-insensitive, before
        /// it reports a single print or digital edition.
        /// </summary>
        private const string SUB_PRINT_DIGITAL_RELATION_TYPE_CODE = "SUB_PRINT_DIGITAL";

        /// <summary>
        /// The cast throws InvalidCastException unless o is a RenewalInput, and any validation
        /// failure below is thrown rather than returned in the output.
        /// </summary>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            RenewalInput input = (RenewalInput)o;

            RenewalOutput output = new RenewalOutput();

            IOrderMasters orderMasters = null;
            IOrderMaster orderMaster = null;
            IOrderDetails orderDetails = null;
            // Records whether a session-state copy was found. This decides how the order master is
            // taken and which overload builds the extended line information.
            bool orderMasterFetchedFromSessionState = false;

            // A key whose lookup returns null leaves the flag false, so the code falls back to the
            // API query and then fills that key.
            if (!string.IsNullOrEmpty(input.OrderSessionKey))
            {
                orderMasters = (IOrderMasters) ShoppingCartHelper.getCollectionFromSessionStateDB(StateMgr, input.OrderSessionKey);
                orderMasterFetchedFromSessionState = orderMasters != null;
            }

            List<ExtendedOrderLineInfo> extendedOrdersLinesInfo = null;

            // Query path: exactly one order with the requested number must exist.
            if (!orderMasterFetchedFromSessionState)
            {
                //get the order
                orderMasters = (IOrderMasters)CALNENIX.Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, NamespaceEnum.OrderApi, "OrderMasters");
                // The filter is on OrderNumber only; zero matches and more than one match each
                // raise a validation exception before anything is cached.
                orderMasters.Filter.Add("OrderNumber", input.OrderNumber);
                orderMasters.Fill();
                if (orderMasters.Count == 0)
                    throw ValidationHelpers.CreateException(String.Format("Could not find order for OrderNo = {0}", input.OrderNumber));
                if (orderMasters.Count > 1)
                    throw ValidationHelpers.CreateException(String.Format("Found multiple orders for OrderNo = {0}", input.OrderNumber));

                // The collection is saved only after the count checks pass, so a later call with
                // the same key skips the query and takes the else branch.
                if (!string.IsNullOrEmpty(input.OrderSessionKey))
                {
                    //store the ordermasters in session state db
                    ShoppingCartHelper.saveCollectionToSessionStateDB(StateMgr, orderMasters, input.OrderSessionKey);
                }

                orderMaster = orderMasters[0];                

                // On the query path, extended line information is looked up by order number. The
                // session path instead passes the in-memory Details collection.
                extendedOrdersLinesInfo = MembershipHelper.GetExtendedOrderLinesInformation(orderMaster.OrderNumber);
            }
            else
            {
                // The session copy's first master is used as is, with no count check.
                orderMaster = orderMasters[0];
                extendedOrdersLinesInfo = MembershipHelper.GetExtendedOrderLinesInformation(orderMaster.Details);
            }

            // Orders without an original order number are rejected as not renewable.
            if (string.IsNullOrEmpty(orderMaster.OriginalOrderNumber))
            {
                throw ValidationHelpers.CreateException("Order should have original order number in order to be renewed");
            }

            //convert the order. if currency code is null, it will use default.
            currencyConverter = new WebCurrencyConversionHelper(input.CurrencyCode);

            // Comparison is ordinal and case-insensitive, so "usd" against "USD" changes nothing.
            // On a real mismatch, the master's currency code object is modified in place; that
            // master may be the session-state copy.
            if (string.Compare(currencyConverter.CurrencyCode, orderMaster.CurrencyCodeString, StringComparison.OrdinalIgnoreCase) != 0)
            {
                orderMaster.CurrencyCode.Code = currencyConverter.CurrencyCode;
            }

            orderDetails = orderMaster.Details;

            // Every primary line gets its own membership entry, and the header order number comes
            // from the first one, so an empty result is rejected.
            IList<IOrderDetail> primaryMembershipOrderLines = MembershipHelper.FindPrimaryMembershipOrderLines(orderMaster, extendedOrdersLinesInfo);

            if (primaryMembershipOrderLines.Count == 0)
                throw ValidationHelpers.CreateException("There is no NATIONAL order line in the order");

            // Becomes true once any line has at least one payment schedule; after that the Count
            // check is skipped through short-circuit evaluation.
            bool hasSchedules = false;

            foreach (IOrderDetail orderLine in orderMaster.Details)
            {
                if (!hasSchedules && orderLine.PaymentSchedules.Count > 0)
                {
                    hasSchedules = true;
                }

                // TotalAdjustment starts as null and is set to 0 before the first addition so the
                // sum is not null; lines with adjustments 5 and -2 give 3.
                output.TotalAdjustment = output.TotalAdjustment ?? 0;

                output.TotalAdjustment = output.TotalAdjustment + orderLine.ActualAdjustment;
            }
            
            
            // Set Header
            output.OrderNumber = primaryMembershipOrderLines[0].OrderNumber;
            output.HasSchedules = hasSchedules;
            // The total is the order's actual balance computed by the shopping cart helper with
            // its flag set to true; the other totals are copied from the master's own aggregates.
            output.TotalAmount = ShoppingCartHelper.GetOrderActualBalace(orderMaster, true);
            output.TotalDiscount = orderMaster.TotalDiscountAmount;
            output.SubTotalAmount = orderMaster.TotalUnitPrice;
            output.TotalTaxAmount = orderMaster.TotalTaxAmount;
            output.TotalShippingCharges = orderMaster.TotalShippingAmount;

            // These calls only format the stored amounts with the converter's code and precision.
            // No currency conversion happens in this header block.
            output.TotalAmountFormatted = GetFormattedPrice(output.TotalAmount.Value, currencyConverter.CurrencyCode, currencyConverter.CurrencySymbol, currencyConverter.CurrencyPrecision);
            output.TotalDiscountFormatted = GetFormattedPrice(output.TotalDiscount.Value, currencyConverter.CurrencyCode, currencyConverter.CurrencySymbol, currencyConverter.CurrencyPrecision);
            output.SubTotalAmountFormatted = GetFormattedPrice(output.SubTotalAmount.Value, currencyConverter.CurrencyCode, currencyConverter.CurrencySymbol, currencyConverter.CurrencyPrecision);
            output.TotalTaxAmountFormatted = GetFormattedPrice(output.TotalTaxAmount.Value, currencyConverter.CurrencyCode, currencyConverter.CurrencySymbol, currencyConverter.CurrencyPrecision);
            output.TotalShippingChargesFormatted = GetFormattedPrice(output.TotalShippingCharges.Value, currencyConverter.CurrencyCode, currencyConverter.CurrencySymbol, currencyConverter.CurrencyPrecision);
            output.TotalAdjustmentFormatted = GetFormattedPrice(output.TotalAdjustment.Value, currencyConverter.CurrencyCode, currencyConverter.CurrencySymbol, currencyConverter.CurrencyPrecision);
            
            // Builds one national membership per primary line, in the order the helper returned
            // them. Benefits, components and rates are computed separately for each line.
            foreach (var orderLine in primaryMembershipOrderLines)
            {
                // FindMembershipRates also assigns MembershipHelper.OrderPriceDate for this line
                // while the initializer runs.
                var membership = new RenewalNationalMembership
                {
                    OrderLineNumber = orderLine.OrderLineNumber,
                    ProductCode = orderLine.Product.ProductCode,
                    ProductName = orderLine.Product.ShortName,
                    CycleBeginDate = orderLine.CycleBeginDate,
                    CycleEndDate = orderLine.CycleEndDate,
                    AdditionalBenefits = FindAdditionalBenefits(orderLine),
                    Components = FindComponents(orderDetails, orderLine, extendedOrdersLinesInfo),
                    MembershipRates = FindMembershipRates(orderLine),
                    AutoRenew = orderLine.RenewToCCFlag,
                    ShipMasterCustomerId = orderLine.ShipMasterCustomerId,
                    ShipSubCustomerId = orderLine.ShipSubCustomerId,
                    ShipAddressId = orderLine.ShipAddressId,
                    ShipCustomerLabelName = orderLine.ShipCustomer.LabelName
                };

                output.NationalMemberships.Add(membership);
            }

            // Chapters, special interest groups and gifts are collected once for the whole order,
            // not per primary line.
            output.Chapters = FindChapters(orderDetails, extendedOrdersLinesInfo);

            output.SpecialInterestGroups = FindSpecialInterestGroups(orderDetails);
            // Gift candidates are looked up for every primary line's product id; repeated ids only
            // cause repeated queries, because gift ids are deduplicated later.
            output.Gifts = FindGifts(orderMaster, orderDetails, primaryMembershipOrderLines.Select(primaryMembership => primaryMembership.ProductId).ToList());
            // Bill-to identifiers come from the order master, not from any line.
            output.BillMasterCustomerId = orderMaster.BillMasterCustomerId;
            output.BillSubCustomerId = orderMaster.BillSubCustomerId;

            return output;
        }

        /// <summary>
        /// Runs the contributions function for one product with a fixed language argument, and
        /// returns the unpacked result set; callers read only its first table.
        /// </summary>
        DataSet FindGiftsInner(long productId)
        {
            // The product id is formatted into the SQL text as a number. The language argument is
            // quoted by the CALNENIX helper.
            string query = string.Format("SELECT * FROM udf_GetMembershipContributions({0}, {1})", productId, CALNENIX.Common.Functions.QuoteString("EN-US"));

            // The request is built with the "PRODUCT" argument and the query text, then sent
            // through the application's GetData.
            SimpleRequest srequest = new SimpleRequest("PRODUCT", query);

            IResultSet results = CALNENIX.Global.App.GetData(srequest);

            DataSet records = results.Unpack();

            return records;
        }

        /// <summary>
        /// Merges the gift candidates of all primary products into one list with no repeated
        /// product id, keeping the first row seen. For example, if products 10 and 20 both return
        /// contribution 500, the entry comes from product 10's row.
        /// </summary>
        private List<PossibleGiftInfo> GetAllPossibleGiftsInformation(List<long> primaryMbrProductIds)
        {
            try
            {
                List<PossibleGiftInfo> gifts = new List<PossibleGiftInfo>();

                List<long> includedGiftIds = new List<long>();

                PossibleGiftInfo giftInfo;

                long giftProductId;

                DataSet records;

                foreach (var productId in primaryMbrProductIds)
                {
                    records = FindGiftsInner(productId);

                    foreach (DataRow giftRecord in records.Tables[0].Rows)
                    {
                        // The id column is read as a nullable decimal and truncated to long; a
                        // DBNull or non-decimal value makes .Value throw, which the catch below
                        // turns into a validation exception.
                        giftProductId = (long)(giftRecord["CONTRIBUTION_PRODUCT_ID"] as decimal?).Value;

                        // Only an exact, case-sensitive "Y" counts; any other text or DBNull makes
                        // the row a non-gift, and the row is skipped.
                        bool isGift = giftRecord["MASTER_PRODUCT_FLAG"] as string == "Y";

                        // The duplicate check runs before the flag check is used, and both lead to
                        // the same skip.
                        bool alreadyIncluded = includedGiftIds.Contains(giftProductId);

                        if (alreadyIncluded || !isGift)
                            continue;

                        // The description uses the short web description unless it is null or
                        // empty, and otherwise falls back to the long one.
                        giftInfo = new PossibleGiftInfo
                        {
                            ProductId = giftProductId,
                            Name = giftRecord["SHORT_NAME"] as string,
                            Description = !String.IsNullOrEmpty(giftRecord["WEB_SHORT_DESCRIPTION"] as string) ? giftRecord["WEB_SHORT_DESCRIPTION"] as string : giftRecord["WEB_LONG_DESCRIPTION"] as string,
                            DirectPriceUpdateFlag = giftRecord["DIRECT_PRICE_UPDATE_FLAG"] as string == "Y"
                        };

                        includedGiftIds.Add(giftProductId);
                        gifts.Add(giftInfo);
                    }
                }

                return gifts;

            }
            catch (Exception ex)
            {
                // Any failure while querying or reading rows is logged with the original
                // exception, then replaced by a validation exception with a generic message.
                _logger.Error("Error – exception while retrieveing all possible gifts information from database. See log for details.", ex);

                throw ValidationHelpers.CreateException("Cannot retrieve gifts information from database – see log for details");
            }
        }

        /// <summary>
        /// Returns the gifts already on the order first, each with its OrderLineNumber. After them
        /// come the remaining candidates, each with a null OrderLineNumber and no rate selected.
        /// </summary>
        private EntityCollection<RenewalGift> FindGifts(IOrderMaster orderMaster, IOrderDetails orderDetails, List<long> primaryMbrProductIds)
        {
            EntityCollection<RenewalGift> gifts = new EntityCollection<RenewalGift>();

            List<PossibleGiftInfo> possibleGifts = GetAllPossibleGiftsInformation(primaryMbrProductIds);

            // Step 1: Fill in gifts from the current order if any
            PopulateGiftsFromTheCurrentOrder(orderDetails, possibleGifts, gifts);            

            // Step 2: populate from possible gifts the previously un-added gifts to order
            IProducts giftProducts = (IProducts)CALNENIX.Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, CALNENIX.Enumerations.NamespaceEnum.ProductApi, "Products");

            // Holds the candidate ids that no gift from step 1 matched, in candidate order.
            List<long> unAddedGiftProductIds = new List<long>();
            
            foreach (var possibleGiftInfo in possibleGifts)
            {
                // A linear search over the gifts built so far, run once per candidate.
                if (gifts.FirstOrDefault(gift => gift.ProductId == possibleGiftInfo.ProductId) == null) // this gift was not previously added
                {
                    unAddedGiftProductIds.Add(possibleGiftInfo.ProductId);
                }
            }

            // The Products collection is filled only when at least one candidate is left. Ids 501
            // and 502 become the filter value "501,502" with the Contains operator.
            if (unAddedGiftProductIds.Count > 0)
            {
                // Important: read operation on Products
                giftProducts.Filter.Add("ProductId", QueryOperatorEnum.Contains, string.Join(",", unAddedGiftProductIds));
                giftProducts.Fill();
                PossibleGiftInfo possibleGift;

                foreach (IProduct giftProduct in giftProducts)
                {
                    // Each fetched product is matched back to its candidate by id to get the name,
                    // description and price-update flag.
                    possibleGift = possibleGifts.Find(gift => gift.ProductId == giftProduct.ProductId);

                    var renewalGift = new RenewalGift
                    {
                        Name = possibleGift.Name,
                        Description = possibleGift.Description,
                        ProductId = giftProduct.ProductId,
                        GiftRates = GetRatesForProduct(giftProduct),
                        AllowsDirectPriceUpdate = possibleGift.DirectPriceUpdateFlag,
                        OrderLineNumber = null
                    };

                    gifts.Add(renewalGift);

                    // Clears every rate's selection so a gift not yet on the order has nothing
                    // preselected.
                    SetSelectedGiftRateForNewlyAddedGiftProducts(renewalGift, giftProduct);
                }
            }

            return gifts;
        }

        /// <summary>
        /// Each order line whose product id matches a candidate becomes a gift; two lines with the
        /// same product give two gifts.
        /// </summary>
        private void PopulateGiftsFromTheCurrentOrder(IOrderDetails orderDetails, List<PossibleGiftInfo> possibleGifts, EntityCollection<RenewalGift> gifts)
        {
            PossibleGiftInfo possibleGift;

            RenewalGift renewalGift;

            foreach (IOrderDetail orderDetail in orderDetails)
            {
                possibleGift = possibleGifts.Find(gift => gift.ProductId == orderDetail.ProductId);

                if (possibleGift != null)
                {
                    // current line is recognized as gift
                    renewalGift = new RenewalGift
                    {
                        Name = possibleGift.Name,
                        Description = possibleGift.Description,
                        ProductId = possibleGift.ProductId,
                        GiftRates = GetRatesForProduct(orderDetail.Product),
                        AllowsDirectPriceUpdate = possibleGift.DirectPriceUpdateFlag,
                        OrderLineNumber = orderDetail.OrderLineNumber
                    };

                    gifts.Add(renewalGift);

                    // Marks the rate whose structure and code match the line as selected and
                    // clears all others.
                    SetSelectedGiftRateForExistingProducts(renewalGift, orderDetail.RateStructureString, orderDetail.RateCodeString);

                    // The same matching rate also receives the line's display unit price as its
                    // current amount.
                    SetCustomAmountIfApplicable(orderDetail, renewalGift, orderDetail.RateStructureString, orderDetail.RateCodeString);
                }
            }
        }

        /// <summary>
        /// Only the first rate matching the line's structure and code receives the amount, because
        /// of the break; when no rate matches, nothing is set.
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
        /// Leaves every rate of a newly offered gift unselected; the product's direct-price flag
        /// does not change the outcome.
        /// </summary>
        private void SetSelectedGiftRateForNewlyAddedGiftProducts(RenewalGift renewalGift, IProduct fndProduct)
        {
            foreach (RenewalGiftRate giftRate in renewalGift.GiftRates)
            {
                giftRate.IsSelected = false;
            }

            if (fndProduct.DirectPriceUpdateFlag)
            {
                // ignore direct price update logic
            }
        }

        /// <summary>
        /// Both fields are compared ordinal and case-insensitive; string.Compare treats two nulls
        /// as equal, so a null code matches a null code.
        /// </summary>
        private bool IsMatchedByRateStructureAndRateCode(RenewalGiftRate rate, string rateStructure, string rateCode)
        {
            return string.Compare(rate.RateStructure, rateStructure, StringComparison.OrdinalIgnoreCase) == 0 &&
                   string.Compare(rate.RateCode, rateCode, StringComparison.OrdinalIgnoreCase) == 0;
        }

        /// <summary>
        /// Sets IsSelected on every rate, so exactly the matching rates end up selected, and none
        /// when nothing matches.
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
        /// Builds one gift rate per eligible pricing of the product. Each price is converted from
        /// the pricing's own currency to the user's currency before formatting.
        /// </summary>
        private EntityCollection<RenewalGiftRate> GetRatesForProduct(IProduct product)
        {
            var rates = new EntityCollection<RenewalGiftRate>();

            List<IProductPricing> eligiblePricingList = MembershipHelper.GetEligiblePricingListForProduct(product, currencyConverter);

            IProductRateCode productRateCode;

            decimal convertedPrice;

            RenewalGiftRate renewalGiftRate;

            foreach (IProductPricing pricing in eligiblePricingList)
            {
                // The product rate code is found by the pricing's rate code and supplies the sort
                // order.
                productRateCode = MembershipHelper.FindRateCodeFromProductRateCodes(product, pricing.RateCodeString);

                convertedPrice = currencyConverter.ConvertToUserCurrency(pricing.Price, pricing.CurrencyCodeString);

                renewalGiftRate = new RenewalGiftRate
                {
                    PriceFromRateFormatted = GetFormattedPrice(convertedPrice, currencyConverter.CurrencyCode, currencyConverter.CurrencySymbol, currencyConverter.CurrencyPrecision),
                    PriceFromRate = convertedPrice,
                    RateCode = pricing.RateCodeString,
                    RateStructure = pricing.RateStructureString,
                    SortOrder = productRateCode.SortOrder
                };

                rates.Add(renewalGiftRate);
            }

            return rates;
        }

        /// <summary>
        /// Chooses the benefit source from the line's state. An unchanged rate lists the line's own
        /// subscriptions. A changed rate lists the new rate's subscriptions, or the pending benefit
        /// list when it already has entries.
        /// </summary>
        private EntityCollection<RenewalAdditionalBenefit> FindAdditionalBenefits(IOrderDetail primaryMbrOrderDetail)
        {
            EntityCollection<RenewalAdditionalBenefit> benefits = new EntityCollection<RenewalAdditionalBenefit>();
            // take benefits from membership rate to show them for update

            bool benefitsChanged = false;
            // True only for a line in Update state whose rate structure or rate code differs from
            // its original value; the comparison is case-sensitive.
            benefitsChanged = primaryMbrOrderDetail.ObjectState == BusinessObjectState.Update
                              && (
                                    !primaryMbrOrderDetail.RateStructureString.Equals(primaryMbrOrderDetail.get_GetOriginalPropertyValue("RateStructure").ToString())
                                    || !primaryMbrOrderDetail.RateCodeString.Equals(primaryMbrOrderDetail.get_GetOriginalPropertyValue("RateCode").ToString())
                                  );


            // Unchanged rate: the line's own subscriptions are listed, keeping each one's opt-out
            // value, and are marked PickedFromLine.
            if (!benefitsChanged)
            {
                // picking up from order line

                foreach (IOrderMembershipSubscription subscription in primaryMbrOrderDetail.MembershipSubscriptions)
                {
                    benefits.Add(new RenewalAdditionalBenefit
                    {
                        DeliveryMethod = GetDeliveryMethod(subscription.Product),
                        Name = subscription.SubscriptionProductName,
                        OptedOut = subscription.OptedOut,
                        ProductId = subscription.Product.ProductId,
                        PickedFromLine = true
                    });
                }
            }
            else
            {
                // With an empty pending list, benefits come from the current rate code's
                // subscriptions, and none of them is opted out.
                if (primaryMbrOrderDetail.UpdateableBenefitsOnSave.Count == 0)
                {
                    foreach (IMembershipRateSubscription membershipRateSubscription in primaryMbrOrderDetail.RateCodeItem.MembershipRateSubscriptions)
                    {
                        benefits.Add(new RenewalAdditionalBenefit
                        {
                            DeliveryMethod = GetDeliveryMethod(membershipRateSubscription.SubscriptionProduct),
                            Name = membershipRateSubscription.SubscriptionProduct.ShortName,
                            OptedOut = false,
                            ProductId = membershipRateSubscription.SubProductId,
                            PickedFromLine = false
                        });

                        // syncronizing with property "UpdateableBenefitsOnSave"
                        var updateableBenefit = Tuple.Create<long, bool, bool>(membershipRateSubscription.SubProductId, false, false);
                        // Adds the tuple (SubProductId, false, false) to the order line, so a
                        // later call on the same line object takes the else branch below.
                        primaryMbrOrderDetail.UpdateableBenefitsOnSave.Add(updateableBenefit);
                    }
                }
                else
                {
                    // Each pending entry is looked up by SubProductId among the current rate's
                    // subscriptions; entries without a match are skipped, and Item2 gives the
                    // opt-out value.
                    var membershipRateSubscriptions = primaryMbrOrderDetail.RateCodeItem.MembershipRateSubscriptions;

                    foreach (var updateableBenefit in primaryMbrOrderDetail.UpdateableBenefitsOnSave)
                    {
                        IMembershipRateSubscription membershipRateSubscription = (IMembershipRateSubscription) membershipRateSubscriptions.FindObject("SubProductId", updateableBenefit.Item1);
                        if (membershipRateSubscription != null)
                        {
                            benefits.Add(new RenewalAdditionalBenefit
                            {
                                DeliveryMethod = GetDeliveryMethod(membershipRateSubscription.SubscriptionProduct),
                                Name = membershipRateSubscription.SubscriptionProduct.ShortName,
                                OptedOut = updateableBenefit.Item2,
                                ProductId = membershipRateSubscription.SubProductId,
                                PickedFromLine = false
                            });
                        }
                    }
                }
            }

            return benefits;
        }

        /// <summary>
        /// Returns "Print" or "Digital" only when exactly one edition flag is set and the product
        /// has a relation of the print/digital type. Otherwise it returns null, including when
        /// there is no subscription product. Print on, digital off, with the relation, gives
        /// "Print".
        /// </summary>
        private string GetDeliveryMethod(IProduct subscription)
        {
            ISubscriptionProduct subProduct = subscription.SubscriptionProduct;

            if (subProduct == null)
                return null;

            // Both flags set and neither flag set each give null, before relations are examined.
            if (subProduct.PrintEditionFlag && subProduct.DigitalEditionFlag)
                return null; // bouth selected
            else if (!subProduct.PrintEditionFlag && !subProduct.DigitalEditionFlag)
                return null; // both not selected

            // only one of both is selected – need to find a relation to send it
            IProductRelation printDigitalRelation = subscription.Relations.Cast<IProductRelation>()
                                                                          .Where(
                                                                              relation =>
                                                                              string.Compare(relation.RelationTypeCodeString,
                                                                                             SUB_PRINT_DIGITAL_RELATION_TYPE_CODE,
                                                                                             StringComparison.OrdinalIgnoreCase)
                                                                              == 0)
                                                                          .FirstOrDefault();
            // Without a relation of the print/digital type, the single edition is not reported.
            if (printDigitalRelation == null)
                return null;

            return subProduct.PrintEditionFlag ? "Print" : "Digital";
        }

        /// <summary>
        /// Lists the eligible rates of the primary line's product, limited to the line's current
        /// rate structure, with prices converted to the user's currency.
        /// </summary>
        private EntityCollection<RenewalMembershipRate> FindMembershipRates(IOrderDetail primaryMbrOrderDetail)
        {
            var rates = new EntityCollection<RenewalMembershipRate>();

            // The date is assigned before the pricing lookup. Subsystems "MBR" and "SUB" (exact
            // case) use the line's cycle begin date; any other subsystem uses the order date.
            MembershipHelper.OrderPriceDate = (primaryMbrOrderDetail.Subsystem == "MBR" || primaryMbrOrderDetail.Subsystem == "SUB") ?
                                                    primaryMbrOrderDetail.CycleBeginDate : primaryMbrOrderDetail.OrderDate;

            // Passing the line's rate structure code narrows the pricing list to that structure.
            List<IProductPricing> eligiblePricingList = MembershipHelper.GetEligiblePricingListForProduct(primaryMbrOrderDetail.Product,
                                                                       currencyConverter,
                                                                       primaryMbrOrderDetail.RateStructure.Code);

            IProductRateCode productRateCode;

            decimal convertedPrice;

            RenewalMembershipRate renewalMembershipRate;

            foreach (IProductPricing pricing in eligiblePricingList)
            {
                productRateCode = MembershipHelper.FindRateCodeFromProductRateCodes(primaryMbrOrderDetail.Product, pricing.RateCodeString);

                convertedPrice = currencyConverter.ConvertToUserCurrency(pricing.Price, pricing.CurrencyCodeString);

                // Description comes from the application code cache for the line's subsystem under
                // "RATE". IsDefault marks the pricing whose rate code equals the line's,
                // case-insensitively. Length and default benefits come from the product rate code.
                renewalMembershipRate = new RenewalMembershipRate
                {
                    PriceFormatted = GetFormattedPrice(convertedPrice, currencyConverter.CurrencyCode, currencyConverter.CurrencySymbol, currencyConverter.CurrencyPrecision),
                    Price = convertedPrice,
                    RateCode = pricing.RateCodeString,
                    RateStructure = pricing.RateStructureString,
                    Description = ApplicationDataCache.get_ApplicationCode(primaryMbrOrderDetail.Subsystem, "RATE", pricing.RateCodeString).Description,
                    IsDefault = string.Compare(pricing.RateCodeString, primaryMbrOrderDetail.RateCodeString, StringComparison.OrdinalIgnoreCase) == 0,
                    LengthInMonths = productRateCode.NumberOfUnits,
                    RateDefaultBenefits = GetDefaultBenefitsFromSubscriptions(productRateCode.MembershipRateSubscriptions, primaryMbrOrderDetail),
                    SortOrder = productRateCode.SortOrder
                };

                rates.Add(renewalMembershipRate);
            }

            return rates;
        }

        /// <summary>
        /// Keeps only the subscriptions in effect on the server's current date. The begin date must
        /// be on or before today, and the end date on or after today or equal to DateTime.MinValue,
        /// which is treated as having no end.
        /// </summary>
        private EntityCollection<RenewalRateDefaultBenefit> GetDefaultBenefitsFromSubscriptions(IMembershipRateSubscriptions membershipRateSubscriptions, IOrderDetail orderDetail)
        {
            var benefits = new EntityCollection<RenewalRateDefaultBenefit>();

            foreach (IMembershipRateSubscription membershipRateSubscription in membershipRateSubscriptions)
            {
                if (membershipRateSubscription.EffectiveBeginDate <= CALNENIX.Global.App.ServerDateTime.Date &&
                    (
                        membershipRateSubscription.EffectiveEndDate >= CALNENIX.Global.App.ServerDateTime.Date ||
                        membershipRateSubscription.EffectiveEndDate == DateTime.MinValue
                    )
                )

                    benefits.Add(new RenewalRateDefaultBenefit
                    {
                        SubscriptionProductName = membershipRateSubscription.SubscriptionProduct.ShortName
                    });
            }

            return benefits;
        }

        /// <summary>
        /// Lists every "MBR" line whose product's membership group detail has record type "SIG",
        /// both compared case-insensitively. The null checks run left to right and stop at the
        /// first missing object.
        /// </summary>
        private EntityCollection<RenewalSpecialInterestGroup> FindSpecialInterestGroups(IOrderDetails orderDetails)
        {
            var groups = new EntityCollection<RenewalSpecialInterestGroup>();

            foreach (IOrderDetail orderDetail in orderDetails)
            {
                if (orderDetail.Subsystem.Equals("MBR", StringComparison.InvariantCultureIgnoreCase) &&
                    orderDetail.Product != null &&
                    orderDetail.Product.MembershipProduct != null &&
                    orderDetail.Product.MembershipProduct.MembershipGroupDetail != null &&
                    string.Equals(orderDetail.Product.MembershipProduct.MembershipGroupDetail.RecordTypeCodeString, "SIG",
                                  StringComparison.InvariantCultureIgnoreCase))
                {
                    // Prices are the line's display unit price, formatted but not converted.
                    groups.Add(new RenewalSpecialInterestGroup
                        {
                            ProductName = orderDetail.Product.ShortName,
                            Price = orderDetail.DisplayUnitPrice,
                            PriceFormatted = GetFormattedPrice(orderDetail.DisplayUnitPrice, currencyConverter.CurrencyCode, currencyConverter.CurrencySymbol, currencyConverter.CurrencyPrecision),
                            ProductId = orderDetail.ProductId,
                            OrderLineNumber = orderDetail.OrderLineNumber
                        }
                    );
                }
            }

            return groups;
        }

        /// <summary>
        /// Chapter lines are chosen by the helper. Name and descriptions come from the first
        /// extended entry with the same product id; First throws InvalidOperationException when no
        /// entry exists.
        /// </summary>
        private EntityCollection<RenewalChapter> FindChapters(IOrderDetails orderDetails, List<ExtendedOrderLineInfo> extendedOrderLinesInfo)
        {
            var chapters = new EntityCollection<RenewalChapter>();

            IList<IOrderDetail> chapterOrderDetails = MembershipHelper.FindChapterOrderLines(orderDetails, extendedOrderLinesInfo);

            foreach (var orderDetail in chapterOrderDetails)
            {
                // CanBeRemoved is true only when the line status code is exactly "P", compared
                // ordinal and case-sensitive.
                chapters.Add(
                    new RenewalChapter
                    {
                        ProductName = extendedOrderLinesInfo.First(lineInfo => lineInfo.ProductId == orderDetail.ProductId).ProductName,
                        Price = orderDetail.DisplayUnitPrice,
                        PriceFormatted = GetFormattedPrice(orderDetail.DisplayUnitPrice, currencyConverter.CurrencyCode, currencyConverter.CurrencySymbol, currencyConverter.CurrencyPrecision),
                        OrderLineNumber = orderDetail.OrderLineNumber,
                        RelatedLineNumber = orderDetail.RelatedLineNumber,
                        Subsystem = orderDetail.Subsystem,
                        ShortDescription =
                            extendedOrderLinesInfo.First(lineInfo => lineInfo.ProductId == orderDetail.ProductId).ShortDescription,
                        LongDescription =
                            extendedOrderLinesInfo.First(lineInfo => lineInfo.ProductId == orderDetail.ProductId).LongDescription,
                        ChapterProductId = orderDetail.ProductId,
                        RateStructure = orderDetail.RateStructureString,
                        RateCode = orderDetail.RateCodeString,
                        CanBeRemoved = string.Equals(orderDetail.LineStatusCodeString, "P") // we can remove only proposed lines
                    });
            }

            return chapters;
        }

        /// <summary>
        /// Returns no components when the primary line's ComponentQuantity is 0. Otherwise it lists
        /// lines related to the primary line whose product is an active component of the primary
        /// product.
        /// </summary>
        private EntityCollection<RenewalComponent> FindComponents(IOrderDetails orderDetails, IOrderDetail primaryMbrOrderDetail, List<ExtendedOrderLineInfo> extendedOrderLinesInfo)
        {
            EntityCollection<RenewalComponent> components = new EntityCollection<RenewalComponent>();

            if (primaryMbrOrderDetail.ComponentQuantity == 0)
                return components;

            // Only components with ActiveFlag set contribute their product ids.
            List<long> componentProductIds = primaryMbrOrderDetail.Product.Components.Cast<IProductComponent>()
                                                                  .Where(component => component.ActiveFlag == true)
                                                                  .Select(component => component.ComponentProductId)
                                                                  .ToList();

            // A line qualifies when its RelatedLineNumber equals the primary line's
            // OrderLineNumber and its product is an active component.
            List<IOrderDetail> componentOrderLines = orderDetails.Cast<IOrderDetail>()
                                                                 .Where(
                                                                     detail =>
                                                                     detail.RelatedLineNumber == primaryMbrOrderDetail.OrderLineNumber &&
                                                                     componentProductIds.Contains(detail.ProductId)
                                                                 ).ToList();

            RenewalComponent renewalComponent;

            foreach (var orderDetail in componentOrderLines)
            {
                renewalComponent = new RenewalComponent
                {
                    ProductName = extendedOrderLinesInfo.First(lineInfo => lineInfo.ProductId == orderDetail.ProductId).ProductName,
                    Price = orderDetail.DisplayUnitPrice,
                    PriceFormatted = GetFormattedPrice(orderDetail.DisplayUnitPrice, currencyConverter.CurrencyCode, currencyConverter.CurrencySymbol, currencyConverter.CurrencyPrecision),
                    OrderLineNumber = orderDetail.OrderLineNumber,
                    RelatedLineNumber = orderDetail.RelatedLineNumber,
                    ProductId = orderDetail.ProductId
                };

                components.Add(renewalComponent);
            }

            return components;
        }

        /// <summary>
        /// "USD" gets a "$" prefix and no suffix; any other code is appended after a space;
        /// negatives are wrapped in parentheses. With the "n" format, 1234.5 in "USD" at precision
        /// 2 gives "$1,234.50" under comma grouping, and -20 in "EUR" gives "(20.00) EUR".
        /// </summary>
        private string GetFormattedPrice(decimal amountValue, string currencyCode, string currencySymbol, int precision)
        {
            string currencySymbolOut = "";
            string currencyCodeOut = "";

            // The match is exact and case-sensitive; a null or empty code gives neither a symbol
            // nor a suffix.
            if (currencyCode == "USD")
            {
                currencySymbolOut = "$";
            }
            else
            {
                currencyCodeOut = currencyCode;
            }

            string strAmountValue;

            if (amountValue < 0)
            {
                // The amount is negated before formatting so that the parentheses replace the
                // minus sign.
                strAmountValue = string.Format("({0}{1})", currencySymbolOut, (amountValue * -1).ToString(string.Format("n{0}", precision)));
            }
            else
            {
                strAmountValue = string.Format("{0}{1}", currencySymbolOut, amountValue.ToString(string.Format("n{0}", precision)));
            }

            // The space is added only when a code suffix exists, so "USD" results end without
            // trailing text.
            return strAmountValue + (!string.IsNullOrEmpty(currencyCodeOut) ? " " : string.Empty) + currencyCodeOut;
        }
    }
}
