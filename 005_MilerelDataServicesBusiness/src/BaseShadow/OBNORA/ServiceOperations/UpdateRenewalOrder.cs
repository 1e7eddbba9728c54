/*
 * Applies a caller's edits to a renewal order, taking it either from the session-state collection
 * named by the input's session key or, failing that, from the stored order found by order number.
 * DoProcess checks that the order is a renewal, then runs fixed steps in order: rates, auto-renew
 * flags, ship-to address with chapter resync, additional benefits, gifts, SIGs, chapters and
 * questionnaire answers. All steps edit the same in-memory order master and its detail lines, and
 * the gift, SIG and chapter steps share a currency converter built at the start of DoProcess. A
 * session order is written back to the session. A stored order is saved, and if that save fails it
 * is retried once after new gift lines are moved to the ship-to customer's primary address.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Data;
using System.Data.Objects.DataClasses;
using System.Linq;

using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Business.Base.Helpers.Helpers;
using Milerel.Logging;
using Milerel.DataServices.Common.Exceptions;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;

using CALNENIX;
using Enums = CALNENIX.Enumerations;
using CALNENIX.Shared;
using CALNENIX.API.CustomerInfo;
using CALNENIX.API.OrderInfo;
using CALNENIX.API.ProductInfo;
using CALNENIX.API.ApplicationInfo;
using CALNENIX.API.MembershipInfo;
using CALNENIX.API.Core;



namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    /// <summary>
    /// Service operation that edits one renewal order per DoProcess call. Callers must go through
    /// DoProcess, because the private steps depend on the currencyConverter field that DoProcess
    /// sets.
    /// </summary>
    internal class UpdateRenewalOrder : IServiceOperationManager
    {
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        /// <summary>
        /// Instance state replaced on each DoProcess call from the input currency code.
        /// UpdateGifts, UpdateSIGs and UpdateChapters use it to turn caller amounts into
        /// base-currency unit prices, so those steps must not run before it is set.
        /// </summary>
        private WebCurrencyConversionHelper currencyConverter;

        /// <summary>
        /// Applies the requested changes (rates, auto renewal, ship-to address, additional benefits, gifts,
        /// SIGs, chapters, questionnaire) to a renewal order: the copy kept in the session under
        /// OrderSessionKey, else the stored order, which is then saved.
        /// </summary>
        public BusinessEntity DoProcess(Milerel.Persistence.IBocStateProvider StateMgr, BusinessEntity o)
        {
            // The operation accepts only an UpdateRenewalOrderInput; any other entity type fails
            // this cast with an InvalidCastException.
            var input = (UpdateRenewalOrderInput)o;
            IOrderMasters orderMasters = null;
            // The session store is consulted only when a key is supplied. A key that finds nothing
            // falls back to the stored order, just as if no key had been given.
            if (!string.IsNullOrEmpty(input.OrderSessionKey))
            {
                orderMasters = (IOrderMasters)ShoppingCartHelper.getCollectionFromSessionStateDB(StateMgr, input.OrderSessionKey);
            }
            // This flag later selects how extended line info is built and whether the result is
            // written to the session or saved to storage.
            bool orderFoundInSession = (orderMasters != null);
            if (!orderFoundInSession)
            {
                // Loads from storage, filtered to the single order number in the input.
                orderMasters = (IOrderMasters)Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, Enums.NamespaceEnum.OrderMaster, "OrderMasters");
                orderMasters.Filter.Add("OrderNumber", input.OrderNumber);
                orderMasters.Fill();
                // An unknown order number ends the call here, before any change is made.
                if (orderMasters.Count == 0)
                {
                    throw ValidationHelpers.CreateException(string.Format("Could not find order for OrderNo = {0}", input.OrderNumber));
                }
            }
            // Only the first order in the collection is edited. Both sources are expected to hold
            // this one order at index 0.
            IOrderMaster orderMaster = orderMasters[0];
            // A non-renewal order is rejected before the converter is built or any line is
            // touched.
            CheckRenewalOrder(orderMaster);
            currencyConverter = new WebCurrencyConversionHelper(input.CurrencyCode);
            IOrderDetails orderDetails = orderMaster.Details;
            // A session order may hold unsaved lines, so its extended info is built from the
            // in-memory details. A stored order is looked up by its order number.
            List<ExtendedOrderLineInfo> extOrderdetails = orderFoundInSession
                ? MembershipHelper.GetExtendedOrderLinesInformation(orderDetails)
                : MembershipHelper.GetExtendedOrderLinesInformation(orderMaster.OrderNumber);
            // These primary membership lines are what the auto-renew and ship-to steps act on.
            // Each of those steps throws if the list is empty, but only when its own input is
            // present.
            IList<IOrderDetail> nationalMemberships = MembershipHelper.FindPrimaryMembershipOrderLines(orderMaster, extOrderdetails);

            // Rates are applied before additional benefits on purpose: a changed rate nulls
            // input.AdditionalBenefits, so UpdateAdditionalBenefits then skips the caller's
            // benefit edits for this call.
            UpdateMembershipRate(input, orderDetails);
            UpdateAutoRenewFlag(input, orderMaster, nationalMemberships, extOrderdetails);
            UpdateShipToAddress(input, orderMaster, orderDetails, extOrderdetails, nationalMemberships);
            UpdateAdditionalBenefits(input, orderDetails);
            // Gifts, SIGs and chapters are optional. A null list leaves those lines untouched,
            // while an empty list simply loops zero times.
            if (input.Gifts != null)
            {
                UpdateGifts(input, orderDetails);
            }
            if (input.SIGs != null)
            {
                UpdateSIGs(input, orderMaster);
            }
            if (input.Chapters != null)
            {
                UpdateChapters(input, orderMaster);
            }
            // Runs last and returns at once when no questionnaire items are given.
            AddUpdateQuestionnaire(input, orderMaster);

            // The session path writes the whole collection back under the same key without
            // validating it. The stored path saves once. On failure it calls
            // ProcessBadAddressForGiftsIssue and saves again only if that call changed a gift
            // line. If the save fails and nothing changed, or the second save also fails, the
            // collection's validation issues are thrown as a BusinessException.
            if (orderFoundInSession)
            {
                ShoppingCartHelper.saveCollectionToSessionStateDB(StateMgr, orderMasters, input.OrderSessionKey);
            }
            else if (!ValidationHelpers.SaveBusinessObjectCollection(orderMasters)
                     && !(ProcessBadAddressForGiftsIssue(input, orderDetails, orderMaster) && ValidationHelpers.SaveBusinessObjectCollection(orderMasters)))
            {
                throw new BusinessException(orderMasters.ValidationIssues);
            }
            // HasSchedules is true when at least one detail line has one or more payment schedules
            // after the edits. For example, a line with two schedules makes it true even if every
            // other line has none.
            return new UpdateRenewalOrderOutput
            {
                HasSchedules = orderDetails.Cast<IOrderDetail>().Any(detail => ((IBusinessObjectCollection)detail.PaymentSchedules).Count > 0),
                operationResult = true
            };
        }

        /// <summary>
        /// Check if order anyhow related to national membership
        /// </summary>
        /// <param name="nationalMemberships"></param>
        /// <returns></returns>
        private bool CheckNationalMembershipProducts(IList<IOrderDetail> nationalMemberships)
        {
            // Returns true or throws; it never returns false. The bool result is ignored at both
            // call sites, which use it only as a guard.
            if (nationalMemberships.Count == 0)
            {
                throw new BusinessException(@"There is no NATIONAL order line in the order");
            }

            return true;
        }

        /// <summary>
        /// An order counts as a renewal only when OriginalOrderNumber is non-empty. Both null and
        /// "" are rejected with a BusinessException.
        /// </summary>
        private void CheckRenewalOrder(IOrderMaster orderMaster)
        {
            if (String.IsNullOrEmpty(orderMaster.OriginalOrderNumber))
            {
                throw new BusinessException(@"Order should have original order number in order to be renewed");
            }
        }

        /// <summary>
        /// Recovery step used only after a failed save of a stored order. It points newly added
        /// gift lines at the ship-to customer's primary address and reports whether any line
        /// changed, which decides whether DoProcess retries the save.
        /// </summary>
        private bool ProcessBadAddressForGiftsIssue(UpdateRenewalOrderInput input, IOrderDetails orderDetails, IOrderMaster orderMaster)
        {
            // With no gifts in the input there is nothing to repair, so false tells DoProcess not
            // to retry.
            if (input.Gifts == null || input.Gifts.Count == 0)
            {
                return false;
            }

            long? primaryShipTo = null;
            bool changed = false;

            foreach (var gift in input.Gifts)
            {
                IOrderDetail giftLine = null;
                // The inner loop does not break, so when several lines share the gift's product
                // id, the last one in the collection is chosen.
                foreach (IOrderDetail detail in orderDetails)
                {
                    if (detail.ProductId == gift.ProductId && gift.ProductId.HasValue)
                    {
                        giftLine = detail;
                    }
                }

                // Only lines still marked as new are repointed. Gift lines already on the order
                // keep their address.
                if ((giftLine != null) && (giftLine.IsNewObjectFlag))
                {
                    // The primary address is loaded at most once per call and reused for every
                    // later new gift line.
                    if (!primaryShipTo.HasValue)
                    {
                        primaryShipTo = LoadPrimaryCustomerAddress(orderMaster.ShipMasterCustomerId,
                                                                   orderMaster.ShipSubCustomerId);

                        if (!primaryShipTo.HasValue)
                        {
                            //there's nothing we can do more about the chain of events
                            break;
                        }
                    }

                    // Replaces the gift line's ship address with the customer's primary address
                    // id.
                    giftLine.ShipAddressId = primaryShipTo.Value;
                    changed = true;
                }
            }

            // True means at least one new gift line was repointed. If the customer had no address,
            // the loop stopped early and changed may still be false.
            return changed;
        }

        /// <summary>
        /// Fills the Customers collection for the given master and sub id. Returns null when no
        /// customer comes back, otherwise the id of the first customer's primary address.
        /// </summary>
        private long? LoadPrimaryCustomerAddress(string shipMasterCustomerId, int shipSubCustomerId)
        {
            ICustomers customers = (ICustomers)Global.GetCollection(ProductHelpers.OrgId,
                                                                    ProductHelpers.OrgUnitId,
                                                                    Enums.NamespaceEnum.Customer,
                                                                    @"Customers");

            customers.Fill(shipMasterCustomerId, shipSubCustomerId);

            // Both checks are needed because index 0 may exist but hold null. Either case yields
            // null rather than an exception.
            if (customers.Count > 0 && customers[0] != null)
            {
                return customers[0].PrimaryAddress.CustomerAddressId;
            }

            return null;
        }

        /// <summary>
        /// A line qualifies when it already carries the new address for the same ship-to customer
        /// (master id compared case-insensitively), or when it still carries the old address for
        /// any customer. Example: Old=10, New=20; a line at 10 qualifies, a line at 20 with
        /// matching ids qualifies, a line at 30 does not.
        /// </summary>
        private bool ShouldChangeShipAddressForOrderDetail(IOrderDetail orderDetail, UpdateRenewalOrderInput input)
        {
            bool shipToMatch = ((string.Compare(orderDetail.ShipMasterCustomerId, input.ShipMasterCustomerId, StringComparison.OrdinalIgnoreCase) == 0) &&
                                (input.ShipSubCustomerId == orderDetail.ShipSubCustomerId) &&
                                (input.ShipAddressIdNew == orderDetail.ShipAddressId));

            //assumption was done based on the fact that old ship to is always passed
            return (shipToMatch || (input.ShipAddressIdOld == orderDetail.ShipAddressId));
        }

        /// <summary>
        /// Same test as for detail lines, applied to the order master's ShipAddressId.
        /// </summary>
        private bool ShouldChangeShipAddressForOrderMaster(IOrderMaster orderMaster, UpdateRenewalOrderInput input)
        {
            bool shipToMatch = ((string.Compare(orderMaster.ShipMasterCustomerId, input.ShipMasterCustomerId, StringComparison.OrdinalIgnoreCase) == 0) &&
                                (input.ShipSubCustomerId == orderMaster.ShipSubCustomerId) &&
                                (input.ShipAddressIdNew == orderMaster.ShipAddressId));

            //assumption was done based on the fact that old ship to is always passed
            return (shipToMatch || (input.ShipAddressIdOld == orderMaster.ShipAddressId));
        }

        /// <summary>
        /// Uses the master's ship-to customer ids but compares the input's new and old ids against
        /// BillAddressId. The bill address therefore follows only when it equals the old id, or
        /// equals the new id for the same ship-to customer.
        /// </summary>
        private bool ShouldChangeBillAddressForOrderMaster(IOrderMaster orderMaster, UpdateRenewalOrderInput input)
        {
            bool shipToMatch = ((string.Compare(orderMaster.ShipMasterCustomerId, input.ShipMasterCustomerId, StringComparison.OrdinalIgnoreCase) == 0) &&
                                (input.ShipSubCustomerId == orderMaster.ShipSubCustomerId) &&
                                (input.ShipAddressIdNew == orderMaster.BillAddressId));

            //assumption was done based on the fact that old ship to is always passed
            return (shipToMatch || (input.ShipAddressIdOld == orderMaster.BillAddressId));
        }

        /// <summary>
        /// A chapter line with AlwaysRenewFlag set is kept and readdressed during a ship-to change
        /// instead of being deleted and rebuilt from zip links. UpdateChapters sets this flag on
        /// the chapters it adds.
        /// </summary>
        private bool IgnoreZipLinksRecalculation(IOrderDetail orderDetail)
        {
            return orderDetail.AlwaysRenewFlag;
        }
        /// <summary>
        /// Moves qualifying lines from the old address to the new one. Auto-linked chapter lines
        /// are deleted and recreated from the zip-linked chapters for the new ship-to customer, and
        /// the master's ship and bill addresses are then updated.
        /// </summary>
        private void UpdateShipToAddress(UpdateRenewalOrderInput input,
                                         IOrderMaster orderMaster,
                                         IOrderDetails orderDetails,
                                         List<ExtendedOrderLineInfo> extOrderdetails,
                                         IList<IOrderDetail> nationalMemberships)
        {
            // All four inputs are required. If any one is missing, the whole ship-to change is
            // skipped silently.
            if ((input.ShipAddressIdNew == null) ||
                (input.ShipAddressIdOld == null) ||
                string.IsNullOrEmpty(input.ShipMasterCustomerId) ||
                (input.ShipSubCustomerId == null))
            {
                return;
            }

            // A ship-to change on an order with no national membership line throws here.
            CheckNationalMembershipProducts(nationalMemberships);
            var removeChapters = new List<int>();

            // The chapter list is taken before any deletion, so it still contains lines that are
            // removed below.
            IList<IOrderDetail> chapters = MembershipHelper.FindChapterOrderLines(orderDetails, extOrderdetails);

            //products with changed shipto
            var shipTo = nationalMemberships.Where(membership => ShouldChangeShipAddressForOrderDetail(membership, input)).ToList();
            // Covers every detail line, not only memberships. The separate shipTo list holds only
            // the national lines that drive chapter recreation.
            var linesWithShipTo = orderMaster.Details.Cast<IOrderDetail>().Where(detail => ShouldChangeShipAddressForOrderDetail(detail, input)).ToList();

            var linesWithoutChapters= new List<IOrderDetail>();

            // Sorts each qualifying line into one of two groups: lines to readdress (non-chapters,
            // or chapters with AlwaysRenewFlag) and chapter lines to delete, recorded by line
            // number.
            foreach (var detail in linesWithShipTo)
            {
                //are there chapters following a product
                if (!Contains(chapters, detail))
                {
                    //No, there isn't. Regular scenario
                    linesWithoutChapters.Add(detail);
                    continue;
                }

                // A chapter added through UpdateChapters has AlwaysRenewFlag set. It survives the
                // address change and only has its address updated.
                if (IgnoreZipLinksRecalculation(detail))
                {
                    //chapter can be deleted and auto-created by authority of
                    //this function. we shouldn't do this in case if chapter was added by user
                    linesWithoutChapters.Add(detail);
                    continue;
                }

                //yes, there are. Dropping them all and honor the cycle
                removeChapters.Add(detail.OrderLineNumber);
            }

            //where line with shipto isn't chapter - can update immediately
            foreach (var line in linesWithoutChapters)
            {
                // Value is safe here because the guard above returned when ShipAddressIdNew was
                // null.
                line.ShipAddressId = input.ShipAddressIdNew.Value;
            }


            //now dropping chapters. We do it in two part as drop
            //may happen in the middle of the order
            for (int i = 0; i < removeChapters.Count; i++)
            {
                // Deletion is done by line number after the loops that read the collection. If a
                // delete fails, the exception carries the validation issues of that exact line,
                // found again by its line number.
                if (!orderMaster.Delete(removeChapters[i]))
                {
                    _logger.Debug("Validation issues occured while deleting old chapters from order.");
                    // A failed delete throws at once, so chapters with later line numbers in the
                    // list are not deleted.
                    throw new BusinessException(orderMaster.Details.FindObject("OrderLineNumber", removeChapters[i])
                                                                  .ValidationIssues);
                }
            }

            //now load zip linked chapters and syncronize membership orderdetails with zip linked chapters
            for (int i = 0; i < shipTo.Count; i++)
            {
                //Which chapters do we need to add?
                IOrderDetail orderDetail = shipTo[i];

                // Asks the zip-link helper which chapter products apply to the new ship-to
                // customer for this membership product.
                var chaptersZipped = ZipLinkedProductsHelper.PopulateZipLinkedChapters(new Milerel.DataServices.EF.Model.Base.DataModel.GetZipLinkedChaptersInput
                {
                    MasterCustomerId = input.ShipMasterCustomerId,
                    SubCustomerId = input.ShipSubCustomerId,
                    MembershipProductId = orderDetail.ProductId
                }).ProductList.ToList();


                // Entries with no ChapterProductId are skipped.
                foreach (var zipLinkedProduct in chaptersZipped)
                {
                    //should we add this chapter?
                    if (!zipLinkedProduct.ChapterProductId.HasValue)
                    {
                        continue;
                    }
                    
                    // A chapter is added only when this membership has no surviving chapter line
                    // for that product. Lines that were just deleted do not count, so a deleted
                    // auto-chapter that the zip link still lists is added again as a new
                    // component.
                    if (chapters.FirstOrDefault(x => x.ProductId == zipLinkedProduct.ChapterProductId.Value
                                            && x.RelatedLineNumber == orderDetail.OrderLineNumber
                                            && !removeChapters.Contains(x.OrderLineNumber)) == null)
                    {
                        // The new chapter is attached as a component related to the membership's
                        // order line number.
                        orderMaster.AddComponent(zipLinkedProduct.ChapterProductId.Value, orderDetail.OrderLineNumber);
                    }
                }
            }

            //honor ShipTo in order master
            if (ShouldChangeShipAddressForOrderMaster(orderMaster, input))
            {
                // The master's ship address changes only when it passes the same old/new test
                // applied to the lines.
                orderMaster.ShipAddressId = input.ShipAddressIdNew.Value;
            }

            //honor BillTo in order master
            if (ShouldChangeBillAddressForOrderMaster(orderMaster, input))
            {
                // The bill address is moved to the new ship-to address id under the rule in
                // ShouldChangeBillAddressForOrderMaster.
                orderMaster.BillAddressId = input.ShipAddressIdNew.Value;
            }
        }

        /// <summary>
        /// Membership test by OrderLineNumber alone, not by object identity. It returns false for
        /// an empty collection.
        /// </summary>
        private bool Contains(IEnumerable<IOrderDetail> orderDetailCollection, IOrderDetail orderDetail)
        {
            bool contains = false;
            foreach (var item in orderDetailCollection)
            {
                contains = (orderDetail.OrderLineNumber == item.OrderLineNumber);
                if (contains) break;
            }
            return contains;
        }
        /// <summary>
        /// Reads the CUS/PRIMARY_ADDR_PROPAGATION application parameter and returns true when its
        /// value is AUTO in any letter case. Index 0 is read without a count check, so at least one
        /// row must come back.
        /// </summary>
        private bool IsAutoAddressPropogationLogic()
        {
            var applicationParameters = (IApplicationParameters)Global.GetCollection(ProductHelpers.OrgId,
                                                                          ProductHelpers.OrgUnitId,
                                                                          Enums.NamespaceEnum.Application,
                                                                          "ApplicationParameters");
            applicationParameters.Fill("CUS","PRIMARY_ADDR_PROPAGATION");
            return string.Compare(applicationParameters[0].ParameterValue, @"AUTO", StringComparison.OrdinalIgnoreCase) == 0;
        }

        /// <summary>
        /// For each national membership entry carrying both a rate structure and a rate code, sets
        /// those codes on the line with the given line number. When either code actually changes,
        /// the line's benefit state is reset.
        /// </summary>
        private void UpdateMembershipRate(UpdateRenewalOrderInput input,IOrderDetails orderDetails)
        {
            if (input.NationalMemberships != null && input.NationalMemberships.Count > 0)
            {
                IOrderDetail existingMembership;
                bool shouldReloadAdditionalBenefits;
                foreach (UpdateRenewalNationalMembership membership in input.NationalMemberships)
                {
                    // An entry missing either code is ignored, so a partial rate change is not
                    // applied.
                    if (!String.IsNullOrEmpty(membership.RateStructure) && !String.IsNullOrEmpty(membership.RateCode))
                    {
                        // The lookup matches any detail line by number; it does not check that the
                        // line is a primary membership.
                        existingMembership = FindPrimaryMembership(orderDetails, membership.OrderLineNumber);

                        if (existingMembership == null)
                        {
                            throw ValidationHelpers.CreateException(String.Format("Cannot find PRIMARY membership based on passed order line number = {0}. Please specify valid order line number", membership.OrderLineNumber));
                        }
                        else
                        {
                            shouldReloadAdditionalBenefits = false;
                            // Each code is written only if it differs, and the plain string
                            // comparison here is case-sensitive. If neither differs, benefits are
                            // left alone.
                            if (existingMembership.RateStructureString != membership.RateStructure)
                            {
                                existingMembership.RateStructure.Code = membership.RateStructure;
                                shouldReloadAdditionalBenefits = true;
                            }
                            if (existingMembership.RateCodeString != membership.RateCode)
                            {
                                existingMembership.RateCode.Code = membership.RateCode;
                                shouldReloadAdditionalBenefits = true;
                            }

                            if (shouldReloadAdditionalBenefits)
                            {
                                input.AdditionalBenefits = null; //dispose it just it case if it was typed by user

                                // After a rate change the line's membership subscriptions are
                                // reloaded and its pending benefit overrides are dropped, so
                                // benefits follow the new rate.
                                existingMembership.MembershipSubscriptions.Fill(true, true, false);
                                existingMembership.UpdateableBenefitsOnSave.Clear();
                            }
                        }

                    }
                }
            }
        }

        /// <summary>
        /// Linear scan returning the first line whose OrderLineNumber equals the given nullable
        /// number. It returns null when nothing matches, including when the number is null.
        /// </summary>
        private IOrderDetail FindPrimaryMembership(IOrderDetails orderDetails, int? orderLineNumber)
        {
            IOrderDetail result = null;
            
            foreach (IOrderDetail orderDetail in orderDetails)
            {
                if (orderDetail.OrderLineNumber == orderLineNumber)
                {
                    result = orderDetail;
                    break;
                }
            }

            return result;
        }

        /// <summary>
        /// Sets RenewToCCFlag to the input value on every national membership line, on their active
        /// component lines, on every chapter line and on every SIG line. It does nothing when
        /// AutoRenew is null.
        /// </summary>
        private void UpdateAutoRenewFlag(UpdateRenewalOrderInput input,
                                         IOrderMaster orderMaster,
                                         IList<IOrderDetail> nationalMemberships,
                                         List<ExtendedOrderLineInfo> extOrderdetails)
        {

            if (input.AutoRenew != null)
            {
                // Repeats the renewal check from DoProcess. It also rejects an order with no
                // national lines, but only when an auto-renew value was supplied.
                CheckRenewalOrder(orderMaster);
                CheckNationalMembershipProducts(nationalMemberships);

                var orderDetails = orderMaster.Details;

                foreach (IOrderDetail orderDetail in nationalMemberships)
                {
                    orderDetail.RenewToCCFlag = (bool)input.AutoRenew;

                    // Component product ids come from the product definition. Components with
                    // ActiveFlag cleared are left out, so their order lines keep their current
                    // flag.
                    var componentProductIds = orderDetail.Product.Components.Cast<IProductComponent>()
                                                                             .Where(component => component.ActiveFlag)
                                                                             .Select(component => component.ComponentProductId)
                                                                             .ToList();

                    if (componentProductIds.Count == 0)
                    {
                        continue;
                    }

                    // A component line is one whose related line is this membership and whose
                    // product is an active component. Component products sitting under another
                    // line are not touched.
                    List<IOrderDetail> orderDetailComponents = orderDetails.Cast<IOrderDetail>()
                                                                           .Where(detail =>
                                                                                   (detail.RelatedLineNumber == orderDetail.OrderLineNumber)
                                                                                    && componentProductIds.Contains(detail.ProductId))
                                                                           .ToList();

                    if (orderDetailComponents.Count != 0)
                    {
                        foreach (IOrderDetail detail in orderDetailComponents)
                        {
                            detail.RenewToCCFlag = (bool)input.AutoRenew;
                        }
                    }
                }

                // Chapter and SIG lines are updated as whole sets, not limited to those related to
                // a particular membership.
                IList<IOrderDetail> chapters = MembershipHelper.FindChapterOrderLines(orderDetails, extOrderdetails);
                foreach (IOrderDetail chapter in chapters)
                {
                    chapter.RenewToCCFlag = (bool)input.AutoRenew;
                }

                IList<IOrderDetail> special = MembershipHelper.FindSpecialInterestGroupOrderLines(orderDetails,
                                                                                                     extOrderdetails);
                foreach (IOrderDetail orderDetail in special)
                {
                    orderDetail.RenewToCCFlag = (bool)input.AutoRenew;
                }
            }
        }

        /// <summary>
        /// For each requested gift: null ProductId throws; a missing line is added unless removal
        /// is requested; an existing line is removed, re-rated or re-priced; and a supplied Amount
        /// always sets the final base unit price.
        /// </summary>
        private void UpdateGifts(UpdateRenewalOrderInput input, IOrderDetails orderDetails)
        {
            foreach (var gift in input.Gifts)
            {
                // The product id is the only key used to match a gift to a line, so a null id is
                // refused.
                if (gift.ProductId == null)
                {
                    throw ValidationHelpers.CreateException(String.Format("You passed NULL ProductId for gift with RateStructure={0} and RateCode={1}, which is not allowed. Make sure you pass not nullable ProductId", gift.RateStructure, gift.RateCode));
                }

                // Matches the first line with the same product id, whatever its subsystem or
                // level.
                IOrderDetail existingGift =
                    orderDetails.Cast<IOrderDetail>().Where(dtl => dtl.ProductId == gift.ProductId && gift.ProductId.HasValue).FirstOrDefault();

                if (existingGift == null)
                {
                    // Removing a gift that is not on the order does nothing. Control falls through
                    // to the removal check below, which skips to the next gift.
                    if ((gift.RemoveDonation != null) && (bool)gift.RemoveDonation)
                    {
                        //continue
                    }
                    else
                    {
                        // A new gift line is added directly to the detail collection. UpdateSIGs
                        // and UpdateChapters add theirs through the order master instead.
                        IOrderDetail orderDetail = orderDetails.AddNew();
                        orderDetail.ProductId = (long)gift.ProductId;

                        // A quantity below 1 on the new line is raised to 1.
                        if (orderDetail.OrderQuantity < 1)
                        {
                            orderDetail.OrderQuantity = 1;
                        }

                        if (orderDetail.RateStructureString != gift.RateStructure)
                        {
                            orderDetail.RateStructure.Code = gift.RateStructure;
                        }
                        if (orderDetail.RateCodeString != gift.RateCode)
                        {
                            orderDetail.RateCode.Code = gift.RateCode;
                        }

                        if (gift.Amount != null)
                        {
                            // Amount is taken to be in the input currency and stored converted to
                            // base currency. For example, 25 entered in the caller's currency
                            // becomes the equivalent base-currency unit price.
                            orderDetail.BaseUnitPrice = currencyConverter.ConvertToBaseCurrency((decimal)gift.Amount, currencyConverter.CurrencyCode);
                        }

                        continue;
                    }
                }

                // Removal takes the existing line out of the detail collection, and no pricing is
                // applied to it.
                if (existingGift != null)
                {
                    if ((gift.RemoveDonation != null) && (bool)gift.RemoveDonation)
                    {
                        orderDetails.Remove(existingGift);
                        continue;
                    }
                }

                // Only reached when no line existed and removal was requested, so there is nothing
                // more to do for this gift.
                if ((gift.RemoveDonation != null) && (bool)gift.RemoveDonation)
                {
                    //remove processed
                    continue;
                }

                // This comparison ignores case. Example: existing "ABC" vs requested "abc" counts
                // as equal and goes to the price branch. Each assignment below, though, uses a
                // case-sensitive check.
                if ((string.Compare(existingGift.RateStructure.Code, gift.RateStructure, StringComparison.OrdinalIgnoreCase) != 0)
                    || (string.Compare(existingGift.RateCode.Code, gift.RateCode, StringComparison.OrdinalIgnoreCase) != 0))
                {
                    if (existingGift.RateStructureString != gift.RateStructure)
                    {
                        existingGift.RateStructure.Code = gift.RateStructure;
                    }
                    if (existingGift.RateCodeString != gift.RateCode)
                    {
                        existingGift.RateCode.Code = gift.RateCode;
                    }
                }
                else
                {
                    if (gift.Amount == null)
                    {
                        // The pricing date is the cycle begin date for MBR or SUB lines and the
                        // order date for all others. It is set on MembershipHelper itself, where
                        // the price lookup below reads it.
                        MembershipHelper.OrderPriceDate = (existingGift.Subsystem == "MBR" || existingGift.Subsystem == "SUB")
                                                          ? existingGift.CycleBeginDate : 
                                                          existingGift.OrderDate;

                        // With the rate codes unchanged and no Amount given, the price is
                        // refreshed from the product's eligible price list for the requested rate
                        // structure.
                        List<IProductPricing> priceList = MembershipHelper.GetEligiblePricingListForProduct(existingGift.Product, currencyConverter, gift.RateStructure);
                        decimal price = -1;

                        // There is no break, so if several price entries share the rate code, the
                        // last one wins.
                        foreach (IProductPricing item in priceList)
                        {
                            if (item.RateCodeString == gift.RateCode)
                            {
                                price = item.Price;
                            }
                        }

                        // -1 marks that no entry matched. A found price of exactly -1 would be
                        // handled the same way.
                        if (price == -1)
                        {
                            throw ValidationHelpers.CreateException(String.Format("Cannot find Rate({0},{1}) for gift product {2}",
                                                                                  gift.RateStructure,
                                                                                  gift.RateCode,
                                                                                  existingGift.Product.ShortName));
                        }
                        else
                        {
                            //The BaseUnitPrice is the price in the base currency. No need to convert
                            existingGift.BaseUnitPrice = price;
                        }
                    }
                }

                // A caller amount overrides any price set above, including a price just taken from
                // the price list.
                if (gift.Amount != null)
                {
                    existingGift.BaseUnitPrice = currencyConverter.ConvertToBaseCurrency((decimal)gift.Amount, currencyConverter.CurrencyCode);
                }
            }
        }

        /// <summary>
        /// Applies caller benefit settings to primary membership lines. The first item's
        /// UpdateInOrderBenefit chooses one of two modes for the whole list: edit the line's
        /// existing subscriptions directly, or queue per-subscription overrides in
        /// UpdateableBenefitsOnSave.
        /// </summary>
        private void UpdateAdditionalBenefits(UpdateRenewalOrderInput input, IOrderDetails orderdetails)
        {
            if (input.AdditionalBenefits != null && input.AdditionalBenefits.Count > 0)
            {
                bool updateInOrder = true;

                // Only the first item decides the mode, with null treated as true. Values on the
                // other items are ignored.
                updateInOrder = input.AdditionalBenefits.ToList()[0].UpdateInOrderBenefit ?? true;

                IOrderDetail existingMembership;
                // Direct mode. Each benefit must name an existing line and a subscription on it,
                // or the call throws.
                if (updateInOrder)
                {
                    foreach (UpdateRenewalAdditionalBenefit inputBenefit in input.AdditionalBenefits)
                    {
                        existingMembership = FindPrimaryMembership(orderdetails,
                                                                   inputBenefit.OrderLineNumber);

                        if (existingMembership == null)
                        {
                            throw ValidationHelpers.CreateException(String.Format("Cannot find PRIMARY membership based on passed order line number = {0}. Please specify valid order line number", inputBenefit.OrderLineNumber));
                        }

                        // Clearing the queued overrides here means direct edits replace any
                        // pending queued settings for this line.
                        existingMembership.UpdateableBenefitsOnSave.Clear();

                        // The subscription is matched by its product's id against the benefit's
                        // ProductId.
                        IOrderMembershipSubscription existingBenefit = existingMembership.MembershipSubscriptions
                                                                                          .Cast<IOrderMembershipSubscription>()
                                                                                          .Where(benefit =>
                                                                                                 benefit.Product.ProductId == inputBenefit.ProductId)
                                                                                          .FirstOrDefault();

                        if (existingBenefit == null)
                        {
                            throw ValidationHelpers.CreateException(String.Format("Membership subscription (additional benefit) with product id = {0} does not exist for the primary membership order", inputBenefit.ProductId));
                        }

                        if (inputBenefit.OptedOut != null)
                        {
                            existingBenefit.OptedOut = (bool)inputBenefit.OptedOut;
                        }

                        // The transfer runs only when TransferDeliveryMethod is true. On success
                        // the transferred, unfulfilled subscription is deleted; on failure the
                        // subscription's validation issues are thrown.
                        if (inputBenefit.TransferDeliveryMethod != null && (bool)inputBenefit.TransferDeliveryMethod)
                        {
                            bool transferSuccessfull = existingBenefit.TransferToAlternateEdition();

                            if (transferSuccessfull)
                            {
                                existingMembership.MembershipSubscriptions.DeleteTransferedUnfulfilledSubscription();
                            }
                            else
                            {
                                _logger.Debug("existingBenefit.TransferToAlternateEdition() was not successful for order# {0}, benefit product# {1}. throwing exception.", input.OrderNumber, inputBenefit.ProductId);
                                throw new BusinessException(existingBenefit.ValidationIssues);
                            }
                        }

                    }
                }
                else
                {
                    // Queue mode. Each distinct line number is handled once, however many benefits
                    // name it.
                    foreach (int? orderLine in input.AdditionalBenefits.Select(t => t.OrderLineNumber).Distinct())
                    {
                        existingMembership = FindPrimaryMembership(orderdetails, orderLine);

                        if (existingMembership == null)
                        {
                            throw ValidationHelpers.CreateException(String.Format("Cannot find PRIMARY membership based on passed order line number = {0}. Please specify valid order line number", orderLine));
                        }
                        else
                        {
                            // If nothing is queued yet, one tuple is built for every subscription
                            // of the line's rate: the caller's settings when exactly one benefit
                            // names that sub product, otherwise (id, false, false).
                            if (existingMembership.UpdateableBenefitsOnSave.Count == 0)
                            {
                                // Example: the rate lists sub products 5 and 7 and the caller
                                // sends only 5 with OptedOut=true. The queue becomes
                                // (5,true,false) and (7,false,false).
                                foreach (IMembershipRateSubscription subscription in existingMembership.RateCodeItem.MembershipRateSubscriptions)
                                {
                                    List<UpdateRenewalAdditionalBenefit> inputBenefits =
                                        input.AdditionalBenefits.Where(t => ((t.ProductId ?? 0) == (subscription.SubProductId))).ToList();

                                    //if user specified benefit and benefit isn't transfered, let's populate benefit settings user provided

                                    if (inputBenefits.Count == 1) //existing user benefit
                                    {
                                        // Caller nulls become defaults: id 0, not opted out, no
                                        // transfer.
                                        existingMembership.UpdateableBenefitsOnSave.Add(Tuple.Create(inputBenefits[0].ProductId ?? 0,
                                                                             inputBenefits[0].OptedOut ?? false,
                                                                             inputBenefits[0].TransferDeliveryMethod ?? false));
                                        continue;
                                    }
                                    
                                    // Sub products the caller did not name, or named more than
                                    // once, get default settings.
                                    existingMembership.UpdateableBenefitsOnSave.Add(Tuple.Create(subscription.SubProductId,
                                                                     false,
                                                                     false));
                                }
                            }
                            else //user already overridden ZipLinked chapters settings, need to perform the match properly
                            {
                                // If the queue is already filled, only entries already present are
                                // replaced by the caller's settings. A named sub product with no
                                // queued tuple is not added.
                                foreach (IMembershipRateSubscription subscription in existingMembership.RateCodeItem.MembershipRateSubscriptions)
                                {
                                    List<UpdateRenewalAdditionalBenefit> inputBenefits =
                                        input.AdditionalBenefits.Where(t => ((t.ProductId ?? 0) == (subscription.SubProductId))).ToList();

                                    //if user specified benefit and benefit isn't transfered, let's populate benefit settings user provided

                                    if (inputBenefits.Count == 1) //existing user benefit
                                    {
                                        var tuple = Tuple.Create(inputBenefits[0].ProductId ?? 0,
                                            inputBenefits[0].OptedOut ?? false,
                                            inputBenefits[0].TransferDeliveryMethod ?? false);

                                        // Matches the queued tuple by product id. The old tuple is
                                        // removed and the new one added, so the entry moves to the
                                        // end of the list.
                                        var removalTuple = existingMembership.UpdateableBenefitsOnSave.FirstOrDefault(t => t.Item1 == inputBenefits[0].ProductId);
                                        if (removalTuple != null)
                                        {
                                            existingMembership.UpdateableBenefitsOnSave.Remove(removalTuple);
                                            existingMembership.UpdateableBenefitsOnSave.Add(tuple);
                                        }
                                    }
                                }
                            }
                                
                            
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Writes questionnaire answers onto the order's membership line, updating a matching
        /// answer or adding a new one for each input item.
        /// </summary>
        private void AddUpdateQuestionnaire(UpdateRenewalOrderInput input, IOrderMaster orderMaster)
        {
            IApplicationQuestionAnswer existingQA = null;

            if (input.OrderQuestionnaires == null || input.OrderQuestionnaires.Count == 0)
            {
                return;
            }

            // The target is the first detail that is top level, in subsystem MBR and related to
            // itself. Every answer is stored on that line.
            var membershipOrder = orderMaster.Details.Cast<IOrderDetail>().Where(od => od.LineLevel == 1
                && od.Subsystem == "MBR"
                && od.OrderLineNumber == od.RelatedLineNumber).FirstOrDefault();

            foreach (OrderQuestionnaireItem qa in input.OrderQuestionnaires)
            {
                // Matches by product, order number, order line and question. Null input ids are
                // compared as 0. The input's own order number and line number must equal the
                // membership line's values, which are written below, or a new answer is added.
                existingQA = membershipOrder.OrderQuestions.Cast<IApplicationQuestionAnswer>().Where(orderQA =>
                        orderQA.ProductId == qa.ProductId.GetValueOrDefault() &&
                        orderQA.OrderNumber == qa.OrderNumber &&
                        orderQA.OrderLineNumber == qa.OrderLineNumber.GetValueOrDefault() &&
                        orderQA.ApplicationQuestionId == qa.ApplicationQuestionId.GetValueOrDefault()
                    ).FirstOrDefault();

                if (existingQA == null)
                {
                    // A new answer is created on the membership line's question collection.
                    existingQA = membershipOrder.OrderQuestions.AddNew();
                }

                existingQA.QuestionText = qa.QuestionText;
                // Every field is overwritten from the input. Null dates become DateTime.MinValue
                // and null numeric ids become 0.
                existingQA.AnswerDate = qa.AnswerDate == null ? DateTime.MinValue : (DateTime)qa.AnswerDate;
                existingQA.AnswerSubcode = qa.AnswerSubcode;
                existingQA.AnswerText = qa.AnswerText;
                // Order number, line and customer ids come from the membership line, not from the
                // input item.
                existingQA.OrderNumber = membershipOrder.OrderNumber;
                existingQA.OrderLineNumber = membershipOrder.OrderLineNumber;
                existingQA.ProductId = qa.ProductId == null ? 0 : (long)qa.ProductId;
                existingQA.ApplicationQuestionId = qa.ApplicationQuestionId == null ? 0 : (long)qa.ApplicationQuestionId;
                existingQA.CustomerResponseDate = qa.CustomerResponseDate == null ? DateTime.MinValue : (DateTime)qa.CustomerResponseDate;
                existingQA.MasterCustomerId = membershipOrder.ShipMasterCustomerId;
                existingQA.SubCustomerId = membershipOrder.ShipSubCustomerId;
                existingQA.ProductUniqueId = qa.UniqueId == null ? 0 : (long)qa.UniqueId;
                existingQA.QuestionResponseSeq = qa.QuestionResponseSeq == null ? 0 : (long)qa.QuestionResponseSeq;
            }
        }

        /// <summary>
        /// Same flow as UpdateGifts for SIG lines, except that new SIGs are added as sub-products
        /// under the membership line and removal deletes by line number through the order master.
        /// </summary>
        private void UpdateSIGs(UpdateRenewalOrderInput input, IOrderMaster orderMaster)
        {
            IOrderDetails orderDetails = orderMaster.Details;

            // Finds the line number of the top-level, self-related MBR line. If no such line
            // exists, FirstOrDefault returns null and reading OrderLineNumber throws a
            // NullReferenceException.
            int membershipOrderLine = orderMaster.Details.Cast<IOrderDetail>().Where(od => od.LineLevel == 1
                && od.Subsystem == "MBR"
                && od.OrderLineNumber == od.RelatedLineNumber).FirstOrDefault().OrderLineNumber;

            foreach (var sig in input.SIGs)
            {

                if (sig.ProductId == null)
                {
                    throw ValidationHelpers.CreateException(String.Format("You passed NULL ProductId for sig with RateStructure={0} and RateCode={1}, which is not allowed. Make sure you pass not nullable ProductId", sig.RateStructure, sig.RateCode));
                }

                IOrderDetail existingSig =
                    orderDetails.Cast<IOrderDetail>().Where(dtl => dtl.ProductId == sig.ProductId && sig.ProductId.HasValue).FirstOrDefault();

                if (existingSig == null)
                {
                    if ((sig.RemoveFlag != null) && (bool)sig.RemoveFlag)
                    {
                        //continue
                    }
                    else
                    {
                        // AddSubProduct returning false throws, so a SIG that could not be added
                        // stops the whole operation.
                        if (orderMaster.AddSubProduct((long)sig.ProductId, membershipOrderLine))
                        {
                            // The new SIG line is taken to be the last detail in the collection
                            // after the add.
                            IOrderDetail orderDetail = orderMaster.Details[orderMaster.Details.Count - 1];

                            if (orderDetail.OrderQuantity < 1)
                            {
                                orderDetail.OrderQuantity = 1;
                            }

                            if (orderDetail.RateStructureString != sig.RateStructure)
                            {
                                orderDetail.RateStructure.Code = sig.RateStructure;
                            }
                            if (orderDetail.RateCodeString != sig.RateCode)
                            {
                                orderDetail.RateCode.Code = sig.RateCode;
                            }

                            if (sig.Amount != null)
                            {
                                orderDetail.BaseUnitPrice = currencyConverter.ConvertToBaseCurrency((decimal)sig.Amount, currencyConverter.CurrencyCode);
                            }

                            continue;
                        }
                        else
                        {
                            throw ValidationHelpers.CreateException(String.Format("Unable to create new SIG order line for ProductId={0}.", sig.ProductId));
                        }
                    }
                }

                if (existingSig != null)
                {
                    if ((sig.RemoveFlag != null) && (bool)sig.RemoveFlag)
                    {
                        // The result of Delete is not checked here.
                        orderMaster.Delete(existingSig.OrderLineNumber);
                        continue;
                    }
                }

                if ((sig.RemoveFlag != null) && (bool)sig.RemoveFlag)
                {
                    //remove processed
                    continue;
                }

                // The same case-insensitive test as for gifts decides between re-rating and
                // re-pricing.
                if ((string.Compare(existingSig.RateStructure.Code, sig.RateStructure, StringComparison.OrdinalIgnoreCase) != 0)
                    || (string.Compare(existingSig.RateCode.Code, sig.RateCode, StringComparison.OrdinalIgnoreCase) != 0))
                {
                    if (existingSig.RateStructureString != sig.RateStructure)
                    {
                        existingSig.RateStructure.Code = sig.RateStructure;
                    }
                    if (existingSig.RateCodeString != sig.RateCode)
                    {
                        existingSig.RateCode.Code = sig.RateCode;
                    }
                }
                else
                {
                    if (sig.Amount == null)
                    {
                        // SIG pricing always uses the cycle begin date, with no check of
                        // subsystem.
                        MembershipHelper.OrderPriceDate = existingSig.CycleBeginDate;

                        List<IProductPricing> priceList = MembershipHelper.GetEligiblePricingListForProduct(existingSig.Product, currencyConverter, sig.RateStructure);
                        decimal price = -1;

                        foreach (IProductPricing item in priceList)
                        {
                            if (item.RateCodeString == sig.RateCode)
                            {
                                price = item.Price;
                            }
                        }

                        if (price == -1)
                        {
                            throw ValidationHelpers.CreateException(String.Format("Cannot find Rate({0},{1}) for gift product {2}",
                                                                                  sig.RateStructure,
                                                                                  sig.RateCode,
                                                                                  existingSig.Product.ShortName));
                        }
                        else
                        {
                            //The BaseUnitPrice is the price in the base currency. No need to convert
                            existingSig.BaseUnitPrice = price;
                        }
                    }
                }

                if (sig.Amount != null)
                {
                    existingSig.BaseUnitPrice = currencyConverter.ConvertToBaseCurrency((decimal)sig.Amount, currencyConverter.CurrencyCode);
                }
            }
        }

        /// <summary>
        /// Same flow as UpdateSIGs for chapter lines, plus two differences: new chapters are marked
        /// AlwaysRenewFlag, and removal skips a line that is no longer in the details.
        /// </summary>
        private void UpdateChapters(UpdateRenewalOrderInput input, IOrderMaster orderMaster)
        {
            IOrderDetails orderDetails = orderMaster.Details;

            int membershipOrderLine = orderMaster.Details.Cast<IOrderDetail>().Where(od => od.LineLevel == 1
                && od.Subsystem == "MBR"
                && od.OrderLineNumber == od.RelatedLineNumber).FirstOrDefault().OrderLineNumber;

            foreach (var chapter in input.Chapters)
            {
                if (chapter.ProductId==null)
                {
                    throw ValidationHelpers.CreateException(String.Format("You passed NULL ProductId for Chapter with RateStructure={0} and RateCode={1}, which is not allowed. Make sure you pass not nullable ProductId", chapter.RateStructure, chapter.RateCode));
                }

                IOrderDetail existingChapter =
                    orderDetails.Cast<IOrderDetail>().Where(dtl => dtl.ProductId == chapter.ProductId && chapter.ProductId.HasValue).FirstOrDefault();

                if (existingChapter == null)
                {
                    if ((chapter.RemoveFlag != null) && (bool)chapter.RemoveFlag)
                    {
                        //continue
                    }
                    else
                    {
                        if (orderMaster.AddSubProduct((long)chapter.ProductId, membershipOrderLine))
                        {
                            IOrderDetail orderDetail = orderMaster.Details[orderMaster.Details.Count - 1];

                            // AlwaysRenewFlag may be read-only on insert, so that setting is
                            // saved, cleared while the flag is set to true, and then restored.
                            bool alwaysRenewSetting = orderDetail.Schema["AlwaysRenewFlag"].IsReadOnly.OnInsert;

                            // Setting AlwaysRenewFlag is what lets UpdateShipToAddress keep this
                            // chapter instead of replacing it from zip links.
                            orderDetail.Schema["AlwaysRenewFlag"].IsReadOnly.OnInsert = false;
                            orderDetail.AlwaysRenewFlag = true;
                            orderDetail.Schema["AlwaysRenewFlag"].IsReadOnly.OnInsert = alwaysRenewSetting;

                            if (orderDetail.OrderQuantity < 1)
                            {
                                orderDetail.OrderQuantity = 1;
                            }

                            if (orderDetail.RateStructureString != chapter.RateStructure)
                            {
                                orderDetail.RateStructure.Code = chapter.RateStructure;
                            }
                            if (orderDetail.RateCodeString != chapter.RateCode)
                            {
                                orderDetail.RateCode.Code = chapter.RateCode;
                            }

                            if (chapter.Amount != null)
                            {
                                orderDetail.BaseUnitPrice = currencyConverter.ConvertToBaseCurrency((decimal)chapter.Amount, currencyConverter.CurrencyCode);
                            }

                            continue;
                        }
                        else
                        {
                            throw ValidationHelpers.CreateException(String.Format("Unable to create new chapter order line for ProductId={0}.", chapter.ProductId));
                        }
                    }
                }

                if (existingChapter != null)
                {
                    if ((chapter.RemoveFlag != null) && (bool)chapter.RemoveFlag)
                    {
                        // The chapter may already be gone from the details, for example deleted
                        // during the ship-to resync earlier in the same call. In that case no
                        // second delete is attempted.
                        if (orderMaster.Details.FindObject("OrderLineNumber", existingChapter.OrderLineNumber) == null)
                        {
                            //no need to delete deleted chapter
                            continue;
                        }

                        orderMaster.Delete(existingChapter.OrderLineNumber);
                        continue;
                    }
                }

                if ((chapter.RemoveFlag != null) && (bool)chapter.RemoveFlag)
                {
                    //remove processed
                    continue;
                }

                if ((string.Compare(existingChapter.RateStructure.Code, chapter.RateStructure, StringComparison.OrdinalIgnoreCase) != 0)
                    || (string.Compare(existingChapter.RateCode.Code, chapter.RateCode, StringComparison.OrdinalIgnoreCase) != 0))
                {
                    if (existingChapter.RateStructureString != chapter.RateStructure)
                    {
                        existingChapter.RateStructure.Code = chapter.RateStructure;
                    }
                    if (existingChapter.RateCodeString != chapter.RateCode)
                    {
                        existingChapter.RateCode.Code = chapter.RateCode;
                    }
                }
                else
                {
                    if (chapter.Amount == null)
                    {
                        // Chapter pricing, like SIG pricing, uses the line's cycle begin date.
                        MembershipHelper.OrderPriceDate = existingChapter.CycleBeginDate;

                        List<IProductPricing> priceList = MembershipHelper.GetEligiblePricingListForProduct(existingChapter.Product, currencyConverter, chapter.RateStructure);
                        decimal price = -1;

                        foreach (IProductPricing item in priceList)
                        {
                            if (item.RateCodeString == chapter.RateCode)
                            {
                                price = item.Price;
                            }
                        }

                        if (price == -1)
                        {
                            throw ValidationHelpers.CreateException(String.Format("Cannot find Rate({0},{1}) for gift product {2}",
                                                                                  chapter.RateStructure,
                                                                                  chapter.RateCode,
                                                                                  existingChapter.Product.ShortName));
                        }
                        else
                        {
                            //The BaseUnitPrice is the price in the base currency. No need to convert
                            existingChapter.BaseUnitPrice = price;
                        }
                    }
                }

                // A supplied amount is converted from the input currency and becomes the chapter's
                // final base unit price.
                if (chapter.Amount != null)
                {
                    existingChapter.BaseUnitPrice = currencyConverter.ConvertToBaseCurrency((decimal)chapter.Amount, currencyConverter.CurrencyCode);
                }
            }
        }
    }
}
