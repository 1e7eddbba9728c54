/*
 * Applies a renewal-order update to an order that is already loaded, through private steps of a
 * partial class. The steps check that the order has an original order number and at least one
 * national membership line. They move ship-to and bill-to addresses from an old address id to a
 * new one, deleting chapter lines and re-adding zip-linked chapter lines. They also set auto-renew
 * flags, change membership rates and additional benefits, fill in questionnaire answers, and add,
 * remove or reprice gift, SIG and chapter lines. Pricing steps share the currencyConverter field
 * and the static MembershipHelper.OrderPriceDate. Order of calls matters: a rate change in
 * UpdateMembershipRate nulls input.AdditionalBenefits, so a later UpdateAdditionalBenefits call
 * has nothing to apply.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Business.Base.Helpers.Helpers;
using Milerel.DataServices.Common.Exceptions;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Logging;
using CALNENIX;
using CALNENIX.API.ApplicationInfo;
using CALNENIX.API.Core;
using CALNENIX.API.CustomerInfo;
using CALNENIX.API.MembershipInfo;
using CALNENIX.API.OrderInfo;
using CALNENIX.API.ProductInfo;
using CALNENIX.Enumerations;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    partial class UpdateRenewalOrder : IServiceOperationManager
    {
        #region Fields

        // Create a logger for use in this class
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        /// <summary>
        /// Starts null. UpdateGifts, UpdateSIGs and UpdateChapters use it to convert input amounts
        /// into base currency with its own CurrencyCode, and pass it to the eligible-pricing
        /// lookup. It must hold a converter before any of those paths runs.
        /// </summary>
        private Helpers.Helpers.WebCurrencyConversionHelper currencyConverter = null;

        #endregion

        #region Private methods

        /// <summary>
        /// Never returns false: it either throws or returns true, so callers use it only as a
        /// guard.
        /// </summary>
        private bool CheckNationalMembershipProducts(IList<IOrderDetail> nationalMemberships)
        {
            // An empty list is the only failure case; the list comes from the caller and is not
            // filtered again here.
            if (nationalMemberships.Count == 0)
                throw new BusinessException("There is no NATIONAL order line in the order");

            return true;
        }

        /// <summary>
        /// Guard for operations that only make sense on a renewal: a null or empty
        /// OriginalOrderNumber throws before anything is changed.
        /// </summary>
        private void CheckRenewalOrder(IOrderMaster orderMaster)
        {
            if (string.IsNullOrEmpty(orderMaster.OriginalOrderNumber))
            {
                throw new BusinessException("Order should have original order number in order to be renewed");
            }
        }

        /// <summary>
        /// This function processes bad address for gifts issue
        /// </summary>
        /// <param name="input">update renewal order action input</param>
        /// <param name="orderDetails">order details</param>
        /// <param name="orderMaster">order master</param>
        /// <returns>is original order changed</returns>
        private bool ProcessBadAddressForGiftsIssue(UpdateRenewalOrderInput input, IOrderDetails orderDetails, IOrderMaster orderMaster)
        {
            // A null or empty gift list returns false without touching the customer lookup.
            if (input.Gifts == null || input.Gifts.Count == 0)
                return false;

            // Cached across all gifts, so the primary address is loaded at most once per call, and
            // only when a new gift line is actually found.
            long? primaryCustomerAddressId = null;
            // Set only when at least one line's ShipAddressId is overwritten; the caller uses it
            // to learn whether the order changed.
            bool isChanged = false;

            // Each gift is matched against the order lines by product id.
            foreach (var gift in input.Gifts)
            {
                IOrderDetail orderDetail = null;

                // search for product in order details
                foreach (IOrderDetail od in orderDetails)
                {
                    // The loop has no break, so when two lines share a product id the later one
                    // wins.
                    if (od.ProductId == gift.ProductId)
                    {
                        orderDetail = od;
                    }
                }

                // check if product is added in the UpdateRenewalOrder action
                if (orderDetail != null && orderDetail.IsNewObjectFlag)
                {
                    // The lookup uses the order's ship-to customer, not anything from the gift
                    // input.
                    if (!primaryCustomerAddressId.HasValue)
                        primaryCustomerAddressId = primaryCustomerAddressId = LoadPrimaryCustomerAddress(orderMaster.ShipMasterCustomerId, orderMaster.ShipSubCustomerId);

                    // A customer with no rows yields null, and the loop stops. Lines re-pointed on
                    // earlier gifts keep their new address, and later gifts are skipped.
                    if (!primaryCustomerAddressId.HasValue)
                        break;

                    // Only lines flagged as new objects get the primary address; gift lines that
                    // already existed keep their address.
                    orderDetail.ShipAddressId = primaryCustomerAddressId.Value;
                    isChanged = true;
                }
            }

            // False when no gift matched a new line, or when the first lookup found no customer.
            return isChanged;
        }

        /// <summary>
        /// This function loads primary address of given customer
        /// </summary>
        /// <param name="shipMasterCustomerId">master customer id</param>
        /// <param name="shipSubCustomerId">sub customer id</param>
        private Int64? LoadPrimaryCustomerAddress(string shipMasterCustomerId, Int32 shipSubCustomerId)
        {
            // Fills a Customers collection scoped to ProductHelpers' organisation and unit for the
            // given master and sub customer id pair.
            var customers = (ICustomers) Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId,
                NamespaceEnum.CustomerInfo, "Customers");
            customers.Fill(shipMasterCustomerId, shipSubCustomerId);

            // An empty result or a null first entry gives null, which
            // ProcessBadAddressForGiftsIssue treats as a reason to stop. Otherwise the first row's
            // primary address id is returned.
            if (customers.Count > 0 && customers[0] != null)
                return customers[0].PrimaryAddress.CustomerAddressId;
            return null;
        }

        /// <summary>
        /// True in two cases. The line already points at the new address and ships to the input
        /// customer, with the master id compared case-insensitively and the sub id compared
        /// exactly. Or the line points at the old address, whatever its customer. Example: old=10,
        /// new=20, customer "A"/0. A line at 10 matches, a line at 20 shipping to "a"/0 matches,
        /// and a line at 20 shipping to "B"/0 does not.
        /// </summary>
        private bool ShouldChangeShipAddressForOrderDetail(IOrderDetail orderDetail, UpdateRenewalOrderInput input)
        {
            return
                (string.Compare(orderDetail.ShipMasterCustomerId, input.ShipMasterCustomerId,
                    StringComparison.OrdinalIgnoreCase) == 0 &&
                  input.ShipSubCustomerId == orderDetail.ShipSubCustomerId &&
                  input.ShipAddressIdNew == orderDetail.ShipAddressId)
                || input.ShipAddressIdOld == orderDetail.ShipAddressId;
        }

        /// <summary>
        /// Same two-case test as for a detail line, applied to the order header's ship-to customer
        /// and ShipAddressId.
        /// </summary>
        private bool ShouldChangeShipAddressForOrderMaster(IOrderMaster orderMaster, UpdateRenewalOrderInput input)
        {
            return (String.Compare(orderMaster.ShipMasterCustomerId, input.ShipMasterCustomerId, StringComparison.OrdinalIgnoreCase) == 0
                    && input.ShipSubCustomerId == orderMaster.ShipSubCustomerId
                    && input.ShipAddressIdNew == orderMaster.ShipAddressId)
                || input.ShipAddressIdOld == orderMaster.ShipAddressId;
        }

        /// <summary>
        /// Matching uses the header's ship-to customer ids, while BillAddressId is compared against
        /// both the new and the old address id.
        /// </summary>
        private bool ShouldChangeBillAddressForOrderMaster(IOrderMaster orderMaster, UpdateRenewalOrderInput input)
        {
            return (String.Compare(orderMaster.ShipMasterCustomerId, input.ShipMasterCustomerId, StringComparison.OrdinalIgnoreCase) == 0
                    && input.ShipSubCustomerId == orderMaster.ShipSubCustomerId
                    && input.ShipAddressIdNew == orderMaster.BillAddressId)
                || input.ShipAddressIdOld == orderMaster.BillAddressId;
        }

        /// <summary>
        /// Chapter lines flagged always-renew are re-pointed in UpdateShipToAddress instead of
        /// being deleted and re-derived from the zip-linked lookup.
        /// </summary>
        private bool IgnoreZipLinksRecalculation(IOrderDetail orderDetail)
        {
            return orderDetail.AlwaysRenewFlag == true;
        }

        /// <summary>
        /// This function updates ship to address of old order based on input
        /// </summary>
        /// <param name="input">update renewal order action input</param>
        private void UpdateShipToAddress(UpdateRenewalOrderInput input, IOrderMaster orderMaster, IOrderDetails orderDetails,
            List<ExtendedOrderLineInfo> extOrderdetails, IList<IOrderDetail> nationalMemberships)
        {
            // The address move is optional. If the new id, the old id, the master customer id or
            // the sub customer id is missing, nothing is checked or changed.
            if (!input.ShipAddressIdNew.HasValue || !input.ShipAddressIdOld.HasValue ||
                string.IsNullOrEmpty(input.ShipMasterCustomerId) || !input.ShipSubCustomerId.HasValue)
                return;

            // Throws when the order has no national membership line, but only once all four
            // address inputs are present.
            CheckNationalMembershipProducts(nationalMemberships);

            // Line numbers of chapter lines that will be removed and possibly re-added from the
            // zip-linked lookup.
            List<int> chaptersToDelete = new List<int>();
            // Taken once, before any line is deleted or added. The add filter below relies on this
            // snapshot of the order's chapters.
            var chapters = Helpers.Helpers.MembershipHelper.FindChapterOrderLines(orderDetails, extOrderdetails);

            // Holds the national membership lines whose address matches the move. Each one drives
            // its own zip-linked chapter lookup further down.
            var chaptersTargetingOldShipAddress = nationalMemberships.Where(membership => this.ShouldChangeShipAddressForOrderDetail(membership,
                            input)).ToList();

            // Scans every line in the order, not only the membership lines. ToList fixes the
            // selection before any ShipAddressId is changed.
            var orderDetailsTargetingOldShipAddress = orderMaster.Details.Cast<IOrderDetail>().Where(detail => this.ShouldChangeShipAddressForOrderDetail(detail,
                            input)).ToList();

            // Lines that keep their place in the order and only get the new address.
            var detailsChangedPostZipLinkRecalc = new List<IOrderDetail>();

            // Splits the targeted lines. Non-chapter lines and always-renew chapters are
            // re-pointed. Every other chapter line is queued for deletion, so its chapter can be
            // re-derived for the new address.
            foreach (var detail in orderDetailsTargetingOldShipAddress)
            {
                // Membership is decided by order line number alone, through Contains.
                if (!Contains(chapters, detail))
                {
                    detailsChangedPostZipLinkRecalc.Add(detail);
                    continue;
                }
                if (IgnoreZipLinksRecalculation(detail))
                {
                    detailsChangedPostZipLinkRecalc.Add(detail);
                    continue;
                }

                // Deleted later, after the re-pointing, so that this loop never works on a
                // collection that is shrinking.
                chaptersToDelete.Add(@detail.OrderLineNumber);
            }

            // The selection lists were already materialised, so changing ShipAddressId here does
            // not alter which lines were picked.
            foreach (var detail in detailsChangedPostZipLinkRecalc)
            {
                detail.ShipAddressId = input.ShipAddressIdNew.Value;
            }

            // Deletes queued chapter lines one by one. On the first failure it logs, then throws
            // with that line's validation issues; lines deleted earlier in this loop stay deleted
            // in memory.
            for (int i = 0; i < chaptersToDelete.Count; i++)
            {
                if (orderMaster.Delete(chaptersToDelete[i]) == false)
                {
                    _logger.Debug("Validation issues occured while deleting old chapters from order.");
                    throw new BusinessException(orderMaster.Details.FindObject("OrderLineNumber", chaptersToDelete[i]).ValidationIssues);
                }
            }

            // For each targeted national membership line, asks which chapters are zip-linked to
            // the input ship-to customer for that membership product.
            for (int i = 0; i < chaptersTargetingOldShipAddress.Count; i++)
            {
                var orderDetail = chaptersTargetingOldShipAddress[i];

                // The lookup is keyed by the input customer and the membership's product id, not
                // by the order line, so two membership lines with the same product get the same
                // chapter list.
                var zipLinkedProducts = Helpers.Helpers.ZipLinkedProductsHelper.PopulateZipLinkedChapters(new GetZipLinkedChaptersInput
                {
                    MasterCustomerId = input.ShipMasterCustomerId,
                    SubCustomerId = input.ShipSubCustomerId,
                    MembershipProductId = orderDetail.ProductId
                }).ProductList.ToList();

                foreach (var zipLinkedProduct in zipLinkedProducts)
                {
                    // Adds only chapters that have a product id and are not already in the chapter
                    // list collected at the start under this membership line and not deleted above,
                    // such as an always-renew chapter kept above.
                    if (zipLinkedProduct.ChapterProductId.HasValue &&
                        chapters.FirstOrDefault(x => x.ProductId == zipLinkedProduct.ChapterProductId &&
                                                     x.RelatedLineNumber == orderDetail.OrderLineNumber &&
                                                     !chaptersToDelete.Contains(x.OrderLineNumber)) == null)
                    {
                        orderMaster.AddComponent(zipLinkedProduct.ChapterProductId.Value, orderDetail.OrderLineNumber);
                    }
                }
            }

            // The header addresses are updated last, using the same match rules as the detail
            // lines.
            if (ShouldChangeShipAddressForOrderMaster(orderMaster, input))
            {
                orderMaster.ShipAddressId = input.ShipAddressIdNew.Value;
            }

            // The bill-to address is moved to the new ship-to address id whenever
            // ShouldChangeBillAddressForOrderMaster matches.
            if (ShouldChangeBillAddressForOrderMaster(orderMaster, input))
            {
                orderMaster.BillAddressId = input.ShipAddressIdNew.Value;
            }
        }

        /// <summary>
        /// Linear search by OrderLineNumber. An empty collection returns false.
        /// </summary>
        private bool Contains(IEnumerable<IOrderDetail> orderDetailCollection, IOrderDetail orderDetail)
        {
            bool isFound = false;
            foreach (var detail in orderDetailCollection)
            {
                // The assignment inside the condition stores each comparison result, so isFound is
                // true exactly when the loop stopped on a match.
                if (isFound = (orderDetail.OrderLineNumber == detail.OrderLineNumber))
                    break;
            }

            return isFound;
        }

        /// <summary>
        /// Check if the app parameter is set to Auto
        /// </summary>
        private bool IsAutoAddressPropogationLogic()
        {
            // Reads the CUS / PRIMARY_ADDR_PROPAGATION application parameter within
            // ProductHelpers' organisation and unit.
            var applicationParameter = (IApplicationParameters)Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId,
                NamespaceEnum.ApplicationInfo, "ApplicationParameters");

            applicationParameter.Fill("CUS", "PRIMARY_ADDR_PROPAGATION");

            // Looks only at the first row, and compares it case-insensitively, so "auto" and
            // "Auto" both count as AUTO.
            return (string.Compare(applicationParameter[0].ParameterValue, "AUTO", StringComparison.OrdinalIgnoreCase) == 0);
        }

        /// <summary>
        /// This function updates rate structures and rate codes in national memberships
        /// </summary>
        private void UpdateMembershipRate(UpdateRenewalOrderInput input, IOrderDetails orderDetails)
        {
            // A null or empty list of national memberships leaves rates untouched.
            if (input.NationalMemberships != null && input.NationalMemberships.Count > 0)
            {
                foreach (var renewableMembership in input.NationalMemberships)
                {
                    // Entries that leave out either the rate structure or the rate code are
                    // skipped silently, not rejected.
                    if (!string.IsNullOrEmpty(renewableMembership.RateStructure) && !string.IsNullOrEmpty(renewableMembership.RateCode))
                    {
                        // Found by order line number only. A line number that matches no order
                        // line throws a validation exception.
                        var existingMembership = FindPrimaryMembership(orderDetails,renewableMembership.OrderLineNumber);

                        if (existingMembership == null)
                            throw ValidationHelpers.CreateException(string.Format("Cannot find PRIMARY membership based on passed order line number = {0}. Please specify valid order line number", renewableMembership.OrderLineNumber));

                        bool isRateChanged = false;

                        // Each code is assigned only when its string differs (exact comparison),
                        // so a change to one code does not rewrite the other.
                        if (existingMembership.RateStructureString != renewableMembership.RateStructure)
                        {
                            existingMembership.RateStructure.Code = renewableMembership.RateStructure;
                            isRateChanged = true;
                        }

                        if (existingMembership.RateCodeString != renewableMembership.RateCode)
                        {
                            existingMembership.RateCode.Code = renewableMembership.RateCode;
                            isRateChanged = true;
                        }

                        // A changed rate invalidates the benefits. The input's additional benefits
                        // are dropped, so UpdateAdditionalBenefits then does nothing; the
                        // membership subscriptions are refilled and any queued benefit updates are
                        // cleared.
                        if (isRateChanged)
                        {
                            input.AdditionalBenefits = null;
                            existingMembership.MembershipSubscriptions.Fill(true, true, false);
                            existingMembership.UpdateableBenefitsOnSave.Clear();
                        }
                    }
                }
            }
        }

        /// <summary>
        /// This function finds PRIMARY membership in order details by order line number
        /// </summary>
        /// <param name="orderDetails">order details</param>
        /// <param name="orderLineNumber">order line number</param>
        private IOrderDetail FindPrimaryMembership(IOrderDetails orderDetails, int? orderLineNumber)
        {
            // Returns the first line whose number equals the argument, without checking level or
            // subsystem. A null argument matches no line, so the result is null.
            IOrderDetail membership = null;

            foreach (IOrderDetail od in orderDetails)
            {
                if (od.OrderLineNumber == orderLineNumber)
                {
                    membership = od;
                    break;
                }
            }
            
            return membership;
        }

        /// <summary>
        /// This function updates auto renew flag in national membership and relted orders
        /// </summary>
        private void UpdateAutoRenewFlag(UpdateRenewalOrderInput input, IOrderMaster orderMaster, IList<IOrderDetail> nationalMemberships,
            List<ExtendedOrderLineInfo> extOrderdetails)
        {
            // With AutoRenew absent the whole method does nothing, not even the checks.
            if (input.AutoRenew.HasValue)
            {
                // Both checks run before any flag is written, so a failing order is left
                // unchanged.
                CheckRenewalOrder(orderMaster);
                CheckNationalMembershipProducts(nationalMemberships);

                var orderDetails = orderMaster.Details;

                foreach (var membership in nationalMemberships)
                {
                    // Every national membership line gets the same value, true or false.
                    membership.RenewToCCFlag = input.AutoRenew.Value;

                    // renewable national membership add ons
                    var componentProductIds =
                        membership.Product.Components.Cast<IProductComponent>().Where(component => component.ActiveFlag)
                            .Select(component => component.ComponentProductId).ToList<long>();

                    // A membership whose product has no active component has no add-on lines to
                    // update.
                    if (componentProductIds.Count == 0)
                        continue;

                    // Add-on lines are those related to this membership's line number whose
                    // product is one of those active components.
                    var renewableDetails =
                        orderDetails.Cast<IOrderDetail>()
                            .Where(detail => detail.RelatedLineNumber == membership.OrderLineNumber &&
                                             componentProductIds.Contains(detail.ProductId))
                            .ToList<IOrderDetail>();

                    if (renewableDetails.Count == 0)
                        continue;

                    foreach (var renewableDetail in renewableDetails)
                    {
                        renewableDetail.RenewToCCFlag = input.AutoRenew.Value;
                    }
                }

                // renewable chapter lines
                var chapters = Helpers.Helpers.MembershipHelper.FindChapterOrderLines(orderDetails, extOrderdetails);

                foreach (var ch in chapters)
                {
                    // Explicit conversion of the helper's element to IOrderDetail so the flag can
                    // be written.
                    IOrderDetail chapter = ch;
                    chapter.RenewToCCFlag = input.AutoRenew.Value;
                }

                // renewable sigs
                var sigs = Helpers.Helpers.MembershipHelper.FindSpecialInterestGroupOrderLines(orderDetails, extOrderdetails);

                foreach (var s in sigs)
                {
                    IOrderDetail sig = s;
                    sig.RenewToCCFlag = input.AutoRenew.Value;
                }
            }
        }

        private void UpdateGifts(UpdateRenewalOrderInput input, IOrderDetails orderDetails)
        {
            // input.Gifts is enumerated without a null check, so it must be non-null when this
            // runs.
            foreach (var gift in input.Gifts)
            {
                // Every gift must carry a product id, even one that is only being removed.
                if (!gift.ProductId.HasValue)
                    throw ValidationHelpers.CreateException(string.Format("You passed NULL ProductId for gift with RateStructure={0} and RateCode={1}, which is not allowed. Make sure you pass not nullable ProductId", gift.RateStructure, gift.RateCode));

                // The first order line with the gift's product id; any later duplicates are
                // ignored.
                var orderDetail = orderDetails.Cast<IOrderDetail>().Where(dtl => dtl.ProductId == gift.ProductId).FirstOrDefault();

                // Three cases. No line and no remove request adds a line. A line plus a remove
                // request removes it. A line without a remove request updates it. A remove request
                // for a product not in the order does nothing.
                if (orderDetail == null && (!gift.RemoveDonation.HasValue || !gift.RemoveDonation.Value))
                {
                    // add new order line for gift
                    IOrderDetail orderLine = orderDetails.AddNew();
                    // The new line is created through AddNew on the detail collection, not through
                    // the order master's add methods.
                    orderLine.ProductId = gift.ProductId.Value;

                    // A default quantity below 1 is raised to 1.
                    if (orderLine.OrderQuantity < 1)
                    {
                        orderLine.OrderQuantity = 1;
                    }

                    // The rate structure and rate code are set only when they differ from the
                    // defaults on the new line.
                    if (orderLine.RateStructureString != gift.RateStructure)
                    {
                        orderLine.RateStructure.Code = gift.RateStructure;
                    }

                    if (orderLine.RateCodeString != gift.RateCode)
                    {
                        orderLine.RateCode.Code = gift.RateCode;
                    }

                    // An explicit amount is converted into base currency and overrides the price
                    // that comes from the rate.
                    if (gift.Amount.HasValue)
                        orderLine.BaseUnitPrice = currencyConverter.ConvertToBaseCurrency(gift.Amount.Value, currencyConverter.CurrencyCode);
                }
                else if (orderDetail != null && gift.RemoveDonation.HasValue && gift.RemoveDonation.Value)
                {
                    // remove order line for gift
                    orderDetails.Remove(orderDetail);
                }
                else if (!gift.RemoveDonation.HasValue || !gift.RemoveDonation.Value)
                {
                    // update gift order line
                    if (String.Compare(orderDetail.RateStructure.Code, gift.RateStructure, StringComparison.OrdinalIgnoreCase)!=0
                        || String.Compare(orderDetail.RateCode.Code, gift.RateCode, StringComparison.OrdinalIgnoreCase)!=0)
                    {
                        // Reached when either code differs, compared case-insensitively. Each code
                        // is then assigned only if its string differs exactly, and the system then
                        // derives the price from the new rate.
                        if (orderDetail.RateStructureString != gift.RateStructure)
                        {
                            orderDetail.RateStructure.Code = gift.RateStructure;
                        }

                        if (orderDetail.RateCodeString != gift.RateCode)
                        {
                            orderDetail.RateCode.Code = gift.RateCode;
                        }
                    }
                    else
                    {
                        // With the codes unchanged and no amount given, the price is looked up
                        // again instead of being left as it was.
                        if (!gift.Amount.HasValue)
                        {
                            // simulate rate code change, so DS core calcualtes updated price
                            Helpers.Helpers.MembershipHelper.OrderPriceDate =
                                (orderDetail.Subsystem == "MBR" || orderDetail.Subsystem == "SUB")
                                    ? orderDetail.CycleBeginDate
                                    : orderDetail.OrderDate;

                            // The price date set above is MBR or SUB line: CycleBeginDate; any
                            // other subsystem: OrderDate. It is then used to list the prices valid
                            // for the gift's rate structure.
                            var eligiblePricings =
                                MembershipHelper.GetEligiblePricingListForProduct(orderDetail.Product, currencyConverter,
                                    gift.RateStructure);

                            // -1 marks "no price found"; a real rate priced at exactly -1 would be
                            // read the same way.
                            Decimal newPrice = -1;

                            // The last pricing whose code matches wins. Example: prices (A,25) and
                            // (B,40) with gift code B give 40.
                            foreach (var pricing in eligiblePricings)
                            {
                                if (pricing.RateCodeString == gift.RateCode)
                                    newPrice = pricing.Price;
                            }

                            // No matching rate code in the eligible list stops the whole update
                            // with a validation exception.
                            if (newPrice == -1)
                                throw
                                    ValidationHelpers.CreateException(
                                        string.Format("Cannot find Rate({0},{1}) for gift product {2}", gift.RateStructure,
                                            gift.RateCode, orderDetail.Product.ShortName));

                            // Written as the base unit price, with no currency conversion, because
                            // the pricing list was built with the converter.
                            orderDetail.BaseUnitPrice = newPrice;
                        }
                    }

                    // if amount is specified, then just overwite price with specified amount
                    if (gift.Amount.HasValue)
                        orderDetail.BaseUnitPrice = currencyConverter.ConvertToBaseCurrency(gift.Amount.Value, currencyConverter.CurrencyCode);
                }
            }
        }

        /// <summary>
        /// This function updates additional membership benefits
        /// In fact it simulates situation when user goes through UI, removes/includes optional benefits for national membership, 
        /// this way system recalculates sales tax for national memberships
        /// </summary>
        private void UpdateAdditionalBenefits(UpdateRenewalOrderInput input, IOrderDetails orderdetails)
        {
            // A null or empty benefit list leaves memberships untouched, as does a list nulled
            // earlier by a rate change.
            if (input.AdditionalBenefits != null && input.AdditionalBenefits.Count > 0)
            {
                // in case when input has complete list of additional behefits we can updtae them in the order
                bool updateInOrder = true;
                // The mode comes from the first benefit only and defaults to true when unset; the
                // initial value is always overwritten.
                updateInOrder = input.AdditionalBenefits.ToList()[0].UpdateInOrderBenefit.GetValueOrDefault(true);

                if (updateInOrder)
                {
                    // Direct mode: each benefit entry is applied at once to its membership's
                    // subscription.
                    foreach (var inputBenefit in input.AdditionalBenefits)
                    {
                        // Looked up by order line number only; a number that matches no order line
                        // throws a validation exception.
                        var existingMembership = FindPrimaryMembership(orderdetails, inputBenefit.OrderLineNumber);

                        if (existingMembership == null)
                            throw ValidationHelpers.CreateException(string.Format("Cannot find PRIMARY membership based on passed order line number = {0}. Please specify valid order line number", inputBenefit.OrderLineNumber));

                        // Clears queued benefit tuples for that membership, so direct edits
                        // replace any deferred ones.
                        existingMembership.UpdateableBenefitsOnSave.Clear();

                        // Matches the first subscription whose product has the benefit's product
                        // id; no match throws.
                        var benefit = existingMembership.MembershipSubscriptions.Cast<IOrderMembershipSubscription>().Where(ob => ob.Product.ProductId == inputBenefit.ProductId).FirstOrDefault();

                        if (benefit == null)
                            throw ValidationHelpers.CreateException(string.Format("Membership subscription (additional benefit) with product id = {0} does not exist for the primary membership order", inputBenefit.ProductId));

                        // copy OptedOut if it is specified
                        if (inputBenefit.OptedOut.HasValue)
                            benefit.OptedOut = inputBenefit.OptedOut.Value;

                        // switch hand off fulfillment if it is requested
                        if (inputBenefit.TransferDeliveryMethod.HasValue && inputBenefit.TransferDeliveryMethod.Value)
                        {
                            // On success the helper's DeleteTransferedUnfulfilledSubscription is
                            // called on the membership's subscriptions; on failure the benefit's
                            // validation issues are thrown.
                            var result = benefit.TransferToAlternateEdition();
                            if (result)
                            {
                                existingMembership.MembershipSubscriptions.DeleteTransferedUnfulfilledSubscription();
                            }
                            else
                            {
                                _logger.Debug("existingBenefit.TransferToAlternateEdition() was not successful for order# {0}, benefit product# {1}. throwing exception.", input.OrderNumber, inputBenefit.ProductId);
                                throw new BusinessException(benefit.ValidationIssues);
                            }
                        }
                    }
                }
                else
                {
                    // Deferred mode: each distinct membership line number is handled once, and
                    // tuples are queued for the save instead of editing subscriptions.
                    foreach (int? orderLineNumber in input.AdditionalBenefits.Select(t => t.OrderLineNumber).Distinct())
                    {
                        // An unknown line number throws a validation exception, as it does in
                        // direct mode.
                        var existingMembership = FindPrimaryMembership(orderdetails, orderLineNumber);

                        if (existingMembership == null)
                            throw ValidationHelpers.CreateException(string.Format("Cannot find PRIMARY membership based on passed order line number = {0}. Please specify valid order line number", orderLineNumber));

                        // With nothing queued yet, one tuple (product id, opted out, transfer) is
                        // built for every subscription of the rate code.
                        if (existingMembership.UpdateableBenefitsOnSave.Count == 0)
                        {
                            foreach (IMembershipRateSubscription subscription in existingMembership.RateCodeItem.MembershipRateSubscriptions)
                            {
                                // Input is matched by product id only, not by line number, so an
                                // entry also applies to any other membership line that has the
                                // same subscription product.
                                var inputBenefits = input.AdditionalBenefits.Where(t => t.ProductId.GetValueOrDefault(0) == subscription.SubProductId).ToList<UpdateRenewalAdditionalBenefit>();
                                // Exactly one matching entry supplies the values, with missing
                                // flags read as false. Zero or several entries give (SubProductId,
                                // false, false). Example: subscriptions 101 and 102 with input 101
                                // opted out give (101,true,false) and (102,false,false).
                                if (inputBenefits.Count == 1)
                                {
                                    var callTuple = Tuple.Create<Int64, Boolean, Boolean>(
                                        inputBenefits[0].ProductId.GetValueOrDefault(0),
                                        inputBenefits[0].OptedOut.GetValueOrDefault(false),
                                        inputBenefits[0].TransferDeliveryMethod.GetValueOrDefault(false));
                                    existingMembership.UpdateableBenefitsOnSave.Add(callTuple);
                                }
                                else
                                {
                                    var callTuple = Tuple.Create<Int64, Boolean, Boolean>(subscription.SubProductId, false, false);
                                    existingMembership.UpdateableBenefitsOnSave.Add(callTuple);
                                }
                            }
                        }
                        else
                        {
                            // With tuples already queued, only tuples that already exist are
                            // replaced; a product without a queued tuple gets none added.
                            foreach (IMembershipRateSubscription subscription in existingMembership.RateCodeItem.MembershipRateSubscriptions)
                            {
                                var inputBenefits = input.AdditionalBenefits.Where(t => t.ProductId.GetValueOrDefault(0) == subscription.SubProductId).ToList<UpdateRenewalAdditionalBenefit>();
                                if (inputBenefits.Count == 1)
                                {                                   
                                    var callTuple = Tuple.Create<Int64, Boolean, Boolean>(
                                        inputBenefits[0].ProductId.GetValueOrDefault(0),
                                        inputBenefits[0].OptedOut.GetValueOrDefault(false),
                                        inputBenefits[0].TransferDeliveryMethod.GetValueOrDefault(false));

                                    // Compares the tuple's product id with the input's nullable
                                    // id, so a null id finds no tuple and nothing is replaced.
                                    var existingTuple = existingMembership.UpdateableBenefitsOnSave.FirstOrDefault(t => t.Item1 == inputBenefits[0].ProductId);
                                    if (existingTuple != null)
                                    {
                                        existingMembership.UpdateableBenefitsOnSave.Remove(existingTuple);
                                        existingMembership.UpdateableBenefitsOnSave.Add(callTuple);
                                    }
                                }
                            }
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Add update questionnaire
        /// ***Note***: Only works when order contains single national membership
        /// </summary>
        private void AddUpdateQuestionnaire(UpdateRenewalOrderInput input, IOrderMaster orderMaster)
        {
            IApplicationQuestionAnswer orderQA = null;

            // A null or empty questionnaire list changes nothing.
            if (input.OrderQuestionnaires == null || input.OrderQuestionnaires.Count == 0)
            {
                return;
            }

            //Update the questionnaire within the national membership record
            var orderDetail = orderMaster.Details.Cast<IOrderDetail>().Where(od => od.LineLevel == 1 && od.Subsystem == "MBR" && od.OrderLineNumber == od.RelatedLineNumber).FirstOrDefault();

            // Answers go on the first top-level MBR line that is related to itself; each one is
            // matched on product, order number, line number and question id, with missing ids read
            // as 0.
            foreach (OrderQuestionnaireItem qa in input.OrderQuestionnaires)
            {
                //Works with update 
                orderQA = orderDetail.OrderQuestions.Cast<IApplicationQuestionAnswer>().Where(answer =>
                            answer.ProductId == qa.ProductId.GetValueOrDefault()
                            && answer.OrderNumber == qa.OrderNumber
                            && answer.OrderLineNumber == qa.OrderLineNumber.GetValueOrDefault()
                            && answer.ApplicationQuestionId == qa.ApplicationQuestionId.GetValueOrDefault()).FirstOrDefault();

                // No existing answer with those keys means a new answer row is added to that line.
                if (orderQA == null)
                {
                    //Works with add new
                    orderQA = orderDetail.OrderQuestions.AddNew();
                }
                // Text, date, subcode and answer are overwritten from the input; a missing date
                // becomes DateTime's default.
                orderQA.QuestionText = qa.QuestionText;
                orderQA.AnswerDate = qa.AnswerDate.GetValueOrDefault();
                orderQA.AnswerSubcode = qa.AnswerSubcode;
                orderQA.AnswerText = qa.AnswerText;

                // The keys are rewritten from the membership line, not from the input, so the
                // answer always belongs to that line; the line number is stored as a decimal.
                orderQA.OrderNumber = orderDetail.OrderNumber;
                orderQA.OrderLineNumber = (Decimal)orderDetail.OrderLineNumber;
                orderQA.ProductId = qa.ProductId.GetValueOrDefault();
                orderQA.ApplicationQuestionId = qa.ApplicationQuestionId.GetValueOrDefault();
                orderQA.CustomerResponseDate = qa.CustomerResponseDate.GetValueOrDefault();

                // The answer's customer is the line's ship-to customer.
                orderQA.MasterCustomerId = orderDetail.ShipMasterCustomerId;
                orderQA.SubCustomerId = orderDetail.ShipSubCustomerId;
                orderQA.ProductUniqueId = qa.UniqueId.GetValueOrDefault();
                orderQA.QuestionResponseSeq = qa.QuestionResponseSeq.GetValueOrDefault();
            }
        }

        /// <summary>
        /// This function updates special interest groups
        /// </summary>
        private void UpdateSIGs(UpdateRenewalOrderInput input, IOrderMaster orderMaster)
        {
            // SIG lines are read from and added to the order master's own detail collection.
            var orderDetails = orderMaster.Details;

            // Same selection as the questionnaire: the first line at level 1 in subsystem MBR
            // whose line number equals its related line number.
            var nationalMembership =
                orderMaster.Details.Cast<IOrderDetail>()
                    .Where(od => od.LineLevel == 1 && od.Subsystem == "MBR" && od.OrderLineNumber == od.RelatedLineNumber)
                    .FirstOrDefault();

            // New SIG lines are attached under this membership line.
            var parentOrderLineNumber = nationalMembership.OrderLineNumber;

            // input.SIGs is enumerated without a null check, so it must be non-null when this
            // runs.
            foreach (var sig in input.SIGs)
            {
                // A missing product id throws even for a removal request.
                if (!sig.ProductId.HasValue)
                    throw ValidationHelpers.CreateException(string.Format("You passed NULL ProductId for sig with RateStructure={0} and RateCode={1}, which is not allowed. Make sure you pass not nullable ProductId", sig.RateStructure, sig.RateCode));

                // The first order line with the SIG's product id, in any subsystem.
                var orderDetail = orderDetails.Cast<IOrderDetail>().Where(dtl => dtl.ProductId == sig.ProductId).FirstOrDefault();

                // Same three cases as for gifts: a line is added through AddSubProduct, removed
                // through orderMaster.Delete, or updated; a removal request for a missing product
                // does nothing.
                if (orderDetail == null && (!sig.RemoveFlag.HasValue || !sig.RemoveFlag.Value))
                {
                    // add new order line for sig
                    if (orderMaster.AddSubProduct(sig.ProductId.Value, parentOrderLineNumber))
                    {
                        // After a successful AddSubProduct the new line is taken to be the last
                        // entry in Details.
                        var orderLine = orderMaster.Details[orderMaster.Details.Count - 1] as IOrderDetail;

                        if (orderLine.OrderQuantity < 1)
                        {
                            orderLine.OrderQuantity = 1;
                        }

                        if (orderLine.RateStructureString != sig.RateStructure)
                        {
                            orderLine.RateStructure.Code = sig.RateStructure;
                        }

                        if (orderLine.RateCodeString != sig.RateCode)
                        {
                            orderLine.RateCode.Code = sig.RateCode;
                        }

                        if (sig.Amount.HasValue)
                            orderLine.BaseUnitPrice = currencyConverter.ConvertToBaseCurrency(sig.Amount.Value, currencyConverter.CurrencyCode);
                    }
                    else
                    {
                        // A failed AddSubProduct throws instead of leaving the SIG out quietly.
                        throw ValidationHelpers.CreateException(string.Format("Unable to create new SIG order line for ProductId={0}.", sig.ProductId));
                    }
                }
                else if (orderDetail != null && sig.RemoveFlag.HasValue && sig.RemoveFlag.Value)
                {
                    // remove order line for sig
                    orderMaster.Delete(orderDetail.OrderLineNumber);
                }
                else if (!sig.RemoveFlag.HasValue || !sig.RemoveFlag.Value)
                {
                    // update sig order line
                    if (String.Compare(orderDetail.RateStructure.Code, sig.RateStructure, StringComparison.OrdinalIgnoreCase) != 0
                        || String.Compare(orderDetail.RateCode.Code, sig.RateCode, StringComparison.OrdinalIgnoreCase) != 0)
                    {
                        if (orderDetail.RateStructureString != sig.RateStructure)
                        {
                            orderDetail.RateStructure.Code = sig.RateStructure;
                        }

                        if (orderDetail.RateCodeString != sig.RateCode)
                        {
                            orderDetail.RateCode.Code = sig.RateCode;
                        }
                    }
                    else
                    {
                        // Unchanged codes and no amount mean the price is looked up again; the
                        // price date is always CycleBeginDate here, whatever the subsystem.
                        if (!sig.Amount.HasValue)
                        {
                            // simulate rate code change, so DS core calcualtes updated price
                            Helpers.Helpers.MembershipHelper.OrderPriceDate = orderDetail.CycleBeginDate;

                            var eligiblePricings =
                                MembershipHelper.GetEligiblePricingListForProduct(orderDetail.Product, currencyConverter,
                                    sig.RateStructure);

                            // -1 is the "not found" marker, and the last matching pricing wins, as
                            // for gifts.
                            Decimal newPrice = -1;

                            foreach (var pricing in eligiblePricings)
                            {
                                if (pricing.RateCodeString == sig.RateCode)
                                    newPrice = pricing.Price;
                            }

                            // The message still reads "gift product" but reports the SIG's rate
                            // and product.
                            if (newPrice == -1)
                                throw
                                    ValidationHelpers.CreateException(
                                        string.Format("Cannot find Rate({0},{1}) for gift product {2}", sig.RateStructure,
                                            sig.RateCode, orderDetail.Product.ShortName));

                            orderDetail.BaseUnitPrice = newPrice;
                        }
                    }

                    // if amount is specified, then just overwite price with specified amount
                    if (sig.Amount.HasValue)
                        orderDetail.BaseUnitPrice = currencyConverter.ConvertToBaseCurrency(sig.Amount.Value, currencyConverter.CurrencyCode);
                }
            }
        }

        /// <summary>
        /// This function updates chapters
        /// </summary>
        private void UpdateChapters(UpdateRenewalOrderInput input, IOrderMaster orderMaster)
        {
            // Chapter lines are read from and added to the order master's detail collection.
            var orderDetails = orderMaster.Details;

            var nationalMembership =
                orderMaster.Details.Cast<IOrderDetail>()
                    .Where(od => od.LineLevel == 1 && od.Subsystem == "MBR" && od.OrderLineNumber == od.RelatedLineNumber)
                    .FirstOrDefault();

            // New chapter lines are attached under the first top-level, self-related MBR line.
            var parentOrderLineNumber = nationalMembership.OrderLineNumber;

            // input.Chapters is enumerated without a null check, so it must be non-null when this
            // runs.
            foreach (var chapter in input.Chapters)
            {
                if (!chapter.ProductId.HasValue)
                    throw ValidationHelpers.CreateException(string.Format("You passed NULL ProductId for Chapter with RateStructure={0} and RateCode={1}, which is not allowed. Make sure you pass not nullable ProductId", chapter.RateStructure, chapter.RateCode));

                // The first order line with the chapter's product id decides between adding,
                // removing and updating.
                var orderDetail = orderDetails.Cast<IOrderDetail>().Where(dtl => dtl.ProductId == chapter.ProductId).FirstOrDefault();

                // Same three cases as for SIGs; a removal request for a product that is not in the
                // order does nothing.
                if (orderDetail == null && (!chapter.RemoveFlag.HasValue || !chapter.RemoveFlag.Value))
                {
                    // add new order line for chapter
                    if (orderMaster.AddSubProduct(chapter.ProductId.Value, parentOrderLineNumber))
                    {
                        // After a successful AddSubProduct the new line is taken to be the last
                        // entry in Details.
                        var orderLine = orderMaster.Details[orderMaster.Details.Count - 1] as IOrderDetail;

                        // AlwaysRenewFlag is read-only on insert, so that setting is saved, turned
                        // off, the flag set, and the saved setting restored. Chapters added here
                        // are always-renew, which is why UpdateShipToAddress later keeps and
                        // re-points them instead of deleting them.
                        var schema = (IPropertyInfoList)orderLine.Schema;
                        bool isReadOnlyOnInsert = schema["AlwaysRenewFlag"].IsReadOnly.OnInsert;
                        schema["AlwaysRenewFlag"].IsReadOnly.OnInsert = false;
                        orderLine.AlwaysRenewFlag = true;
                        schema["AlwaysRenewFlag"].IsReadOnly.OnInsert = isReadOnlyOnInsert;

                        // A default quantity below 1 is raised to 1.
                        if (orderLine.OrderQuantity < 1)
                        {
                            orderLine.OrderQuantity = 1;
                        }

                        // Rate codes are set only when they differ from the defaults on the new
                        // line.
                        if (orderLine.RateStructureString != chapter.RateStructure)
                        {
                            orderLine.RateStructure.Code = chapter.RateStructure;
                        }

                        if (orderLine.RateCodeString != chapter.RateCode)
                        {
                            orderLine.RateCode.Code = chapter.RateCode;
                        }

                        // An explicit amount, converted into base currency, replaces the default
                        // price.
                        if (chapter.Amount.HasValue)
                            orderLine.BaseUnitPrice = currencyConverter.ConvertToBaseCurrency(chapter.Amount.Value, currencyConverter.CurrencyCode);
                    }
                    else
                    {
                        // A failed AddSubProduct throws instead of leaving the chapter out
                        // quietly.
                        throw ValidationHelpers.CreateException(string.Format("Unable to create new chapter order line for ProductId={0}.", chapter.ProductId));
                    }
                }
                else if (orderDetail != null &&  chapter.RemoveFlag.HasValue && chapter.RemoveFlag.Value)
                {
                    // Deletes only while Details still has a line with that number.
                    if (orderMaster.Details.FindObject("OrderLineNumber",orderDetail.OrderLineNumber) != null)
                        orderMaster.Delete(orderDetail.OrderLineNumber);
                }
                else if (!chapter.RemoveFlag.HasValue || !chapter.RemoveFlag.Value)
                {
                    // update chapter order line
                    if (String.Compare(orderDetail.RateStructure.Code, chapter.RateStructure, StringComparison.OrdinalIgnoreCase) != 0 
                        || String.Compare(orderDetail.RateCode.Code, chapter.RateCode, StringComparison.OrdinalIgnoreCase)!=0)
                    {
                        // Reached when either code differs case-insensitively; each code is
                        // assigned only on an exact mismatch.
                        if (orderDetail.RateStructureString != chapter.RateStructure)
                        {
                            orderDetail.RateStructure.Code = chapter.RateStructure;
                        }

                        if (orderDetail.RateCodeString != chapter.RateCode)
                        {
                            orderDetail.RateCode.Code = chapter.RateCode;
                        }
                    }
                    else
                    {
                        // Unchanged codes and no amount mean the price is looked up again, dated
                        // by CycleBeginDate.
                        if (!chapter.Amount.HasValue)
                        {
                            // simulate rate code change, so DS core calcualtes updated price
                            Helpers.Helpers.MembershipHelper.OrderPriceDate = orderDetail.CycleBeginDate;

                            var eligiblePricings =
                                MembershipHelper.GetEligiblePricingListForProduct(orderDetail.Product, currencyConverter,
                                    chapter.RateStructure);

                            // -1 marks "no price"; the last matching rate code wins.
                            Decimal newPrice = -1;

                            foreach (var pricing in eligiblePricings)
                            {
                                if (pricing.RateCodeString == chapter.RateCode)
                                    newPrice = pricing.Price;
                            }

                            // No eligible price for the code throws; the message wording is the
                            // same as for gifts.
                            if (newPrice == -1)
                                throw
                                    ValidationHelpers.CreateException(
                                        string.Format("Cannot find Rate({0},{1}) for gift product {2}",
                                            chapter.RateStructure,
                                            chapter.RateCode, orderDetail.Product.ShortName));

                            // The looked-up price is written unconverted, and a given amount
                            // replaces it right after.
                            orderDetail.BaseUnitPrice = newPrice;
                        }
                    }

                    // if amount is specified, then just overwite price with specified amount
                    if (chapter.Amount.HasValue)
                        orderDetail.BaseUnitPrice = currencyConverter.ConvertToBaseCurrency(chapter.Amount.Value, currencyConverter.CurrencyCode);
                }
            }
        }

        #endregion


    }
}
