/*
 * Commits a meeting registration to the web shopping cart and reports the outcome in a
 * MeetingRegistrationOutput. DoProcess validates the input and looks up the products related to
 * the first meeting product. It then deletes leftover cart rows with a raw SQL request and builds
 * a fresh cart collection through ReturnCartObject. That step saves edits to badges already on an
 * order and queues new products, sub-products and badges. IsCartItemSaveRequired next writes new
 * badges for existing order lines straight to order detail badges and decides whether the cart
 * itself must be saved. The only state shared across calls is the static logger; every collection
 * is fetched fresh on each call.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text;
using Milerel.DataServices.Common.Interfaces;
using Milerel.Persistence;
using CALNENIX.API.WebInfo;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Exceptions;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.DataServices.Serialization;
using CALNENIX.API.Core.Validation;
using CALNENIX.API.Core;
using CALNENIX.API.OrderInfo;
using CALNENIX.DataAccess;
using CALNENIX;
using CALNENIX.Enumerations;
using CALNENIX.Interfaces;
using Milerel.Logging;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    /// <summary>
    /// Stateless service operation: each DoProcess call builds its own collections, so instances
    /// can be reused, and the static logger is shared by every instance.
    /// </summary>
    internal class MeetingRegistration : IServiceOperationManager
    {

        /// <summary>
        /// Shared by all instances and used only for trace messages; no logic reads it.
        /// </summary>
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        /// <summary>
        /// Commits the meetings cart entries.
        /// </summary>
        /// <param name="StateMgr">
        /// The state manager.
        /// </param>
        /// <param name="o">
        /// The business entity.
        /// </param>
        /// <returns>
        /// Business Entity having whether output is success and product ids
        /// </returns>
        /// <exception cref="MilerelDataServicesException">
        /// Exception
        /// </exception>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            _logger.Trace("CommitMeetingRegistrationChangesToCart called");
            // The cast runs before the try block, so an input of another type throws
            // InvalidCastException directly instead of being wrapped by the catch below.
            MeetingRegistrationInput oInput = (MeetingRegistrationInput)o;
            MeetingRegistrationOutput oMeetingOutput = new MeetingRegistrationOutput();
            // Result starts false and stays false on every path that does not save the cart:
            // nothing dirty, or only badges for existing order lines were written.
            oMeetingOutput.Result = false;
            oMeetingOutput.Message = string.Empty;

            // Every exception raised in this block, including the validation exceptions thrown
            // just below, is rethrown as a new exception whose message carries the full text of
            // the original.
            try
            {
                // ThrowExceptions if needed
                ThrowExceptionsIfInputInvalid(oInput);

                // Stays null only when the product list is empty, and validation has already
                // thrown in that case, so past this block it normally holds the related product
                // ids.
                string memberProductIds = null;

                if (oInput.MtgProductList != null && oInput.MtgProductList.Count >= 1)
                {
                    /// Gets all the Product Relations from the given input
                    GetRelatedProductDetails gRelationsDetails = new GetRelatedProductDetails();
                    // Only the first product and its rate structure drive the lookup, with the
                    // base currency fixed to "USD". Both the request and the response round-trip
                    // through XML serialization to convert between business entity types. For
                    // example, related ids 101, 102 and 205 become "101,102,205". An empty
                    // relation list gives "", which sends the cleanup into its branch without a
                    // product filter.
                    ProductRelationsOutput output =
                        gRelationsDetails.DoProcess(StateMgr, new ProductRelationsInput()
                        {
                            BaseCurrency = "USD",
                            ProductId = oInput.MtgProductList.ElementAt(0).ProductId,
                            RateStructures = oInput.MtgProductList.ElementAt(0).RateStructure
                        }.ToSerializedXml().ToBusinessEntity<ProductRelationsInput>()).ToSerializedXml().ToBusinessEntity<ProductRelationsOutput>();

                    // Get all the Product Ids related to the MeetingId
                    memberProductIds = string.Join(",", output.RelatedProducts.Select(t => t.RelatedProductId));
                }

                // Remove lingering workflow entries from the cart
                // prior to getting into the DoProcess logic
                if (oInput.SubCustomerId.HasValue)
                {
                    // A missing CartItemId becomes 0, and the cleanup treats any id of 0 or below
                    // as nothing to delete.
                    CleanUpWorkFlowItemsFromCart(oInput.CartItemId.GetValueOrDefault(0), oInput.MasterCustomerId, (int)oInput.SubCustomerId, memberProductIds);
                }
                else
                {
                    // Without a sub-customer id the delete filters on sub-customer 0, the same
                    // default that AddRemainingItemsToCart writes on new cart items.
                    CleanUpWorkFlowItemsFromCart(oInput.CartItemId.GetValueOrDefault(0), oInput.MasterCustomerId, 0, memberProductIds);
                }
               
                // Call the CalneNix API Cart Library to save the changes

                IWebShoppingCartItems oRetCartItems = ReturnCartObject(oInput);

                // ReturnCartObject has already saved any edited badges on existing order lines by
                // this point, independently of the cart save below, and has queued all new cart
                // items without saving them.
                AddModOperHelper.SetAddModOper(oRetCartItems, oInput);
                //Need to check only if something is right in the cart
                if (oRetCartItems.IsDirty)
                {
                    // The dirty check only tells that items were queued; whether they must be
                    // saved as cart rows depends on each item's AddToOrderFlag.
                    _logger.Trace("In MeetingRegistration.DoProcess --> Before Checking if only a badge has been added");
                    // Side effect: new badges on items with AddToOrderFlag false are saved
                    // straight to order detail badges here. The call returns true only if at least
                    // one item has AddToOrderFlag true and that badge save did not fail; a failure
                    // message is placed on the output.
                    bool _returnStatus = IsCartItemSaveRequired(oRetCartItems, oMeetingOutput, oInput);

                    if (!_returnStatus)
                    {
                        // Only badge actions have been processed, hence cart save need not be made
                        oMeetingOutput.Result = false;
                    }
                    else
                    {
                        _logger.Trace("In MeetingRegistration.DoProcess --> Before WebShoppingCartItems Save");
                        // Perform the Cart Save now
                        oMeetingOutput.Result = oRetCartItems.Save();
                        _logger.Trace("In MeetingRegistration.DoProcess --> WebShoppingCartItems.Save() result: " + Convert.ToString(oMeetingOutput.Result));
                        // The issue text is only built when the save reported false and issues
                        // exist; every other outcome falls through to the else branch.
                        if (!oMeetingOutput.Result.GetValueOrDefault(false) && oRetCartItems.ValidationIssues.Count > 0)
                        {
                            // Each validation issue goes on its own line, prefixed once so the
                            // caller can tell the cart save failed, as opposed to the badge save
                            // whose text is stored without a prefix.
                            StringBuilder blderr = new StringBuilder();
                            foreach (IIssue issue in oRetCartItems.ValidationIssues)
                            {
                                blderr.AppendLine(issue.Message);
                            }
                            oMeetingOutput.Message = "WebShoppingCartItems.Validation Issues: " + blderr.ToString();
                            _logger.Trace("   --> " + oMeetingOutput.Message);
                        }
                        else
                        {
                            if (oRetCartItems.Count > 0)
                            {
                                // Index 0 is the first item ReturnCartObject added, a non-MBR
                                // product when there is one, because those are queued before MBR
                                // products. For example, a meeting with two sessions and one
                                // membership product returns the meeting's cart item id.
                                oMeetingOutput.ShoppingCartItemId = oRetCartItems[0].WebShoppingCartItemId;
                            }
                        }
                    }
                }
                else
                {
                    // This is not an issue
                    oMeetingOutput.Result = false;
                }
            }
            catch (Exception Ex)
            {
                // The whole exception text, stack trace included, is appended to the message, so
                // callers see one exception type whatever failed.
                throw Helpers.ValidationHelpers.CreateException("DoProcess -CommitMeetingRegistrationChangesToCart: Error encountered while adding list of products to cart." + Ex.ToString());
            }

            // A null input product list is not checked explicitly: it surfaces as a
            // NullReferenceException during validation, which the catch wraps as above.
            return oMeetingOutput;
        }



        /// <summary>
        /// Gets the maximum badge sequence from the shopping cart
        /// Multi-Day support
        /// </summary>
        /// <param name="input">Meeting registration input.</param>
        /// <param name="oShoppingCartItem">Shopping cart item</param>
        /// <returns>Returns the maximum badge sequence number of the matching product line.</returns>
        private static int GetMaxBadgeSeq(MeetingRegistrationInput input, IWebShoppingCartItem oShoppingCartItem)
        {
            // Matches the cart item to a top-level product by order line number, skipping products
            // with no line number. Max over nullable sequence numbers ignores nulls and gives null
            // for no badges, so GetValueOrDefault returns 0. For example, sequences 1, 2 and null
            // give 2.
            var mtgProd = input.MtgProductList.FirstOrDefault(o => o.OrderLineNumber == oShoppingCartItem.OrderLineNumber && o.OrderLineNumber != null);
            if (mtgProd != null)
                return (int)mtgProd.MeetingBadges.Max(o => o.BadgeSequenceNumber).GetValueOrDefault();

            // Falls back to sub-products: each product's first sub-product on the same order line
            // is taken, and the first product that has one wins. Its session badges supply the
            // maximum.
            var mtgSub = input.MtgProductList.Select(p => p.SubProducts.FirstOrDefault(o => o.OrderLineNumber == oShoppingCartItem.OrderLineNumber && o.OrderLineNumber != null)).FirstOrDefault(p => p != null);
            if (mtgSub != null)
                return (int)mtgSub.SessionBadges.Max(o => o.BadgeSequenceNumber).GetValueOrDefault();

            // No matching line means no known badges, so the caller starts numbering new badges at
            // 1.
            return 0;
        }

        // Check cartitem save is necessary in registration process.
        // This is required because incrementing the badge count was dirtying the 
        // cart save.
        private static bool IsCartItemSaveRequired(IWebShoppingCartItems oCartItems, MeetingRegistrationOutput output, MeetingRegistrationInput input)
        {
            // Becomes true only when some item is a new addition to an order, so a cart holding
            // only extra badges for existing lines is not saved by DoProcess.
            bool _returnStatus = false;
            IWebShoppingCartItem oItem = null;
            // One collection gathers the new badges of every existing-line item, so they are all
            // saved together in a single call after the loop.
            IOrderDetailBadges oBadges = (IOrderDetailBadges)CALNENIX.Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, NamespaceEnum.OrderDetails, "OrderDetailBadges");

            foreach (IWebShoppingCartItem oCartItem in oCartItems)
            {
                oItem = oCartItem;
                // Items flagged false were given an existing order line in
                // AddRemainingItemsToCart; their new badges become order detail badges here
                // instead of cart rows.
                if ((Convert.ToBoolean(oItem.AddToOrderFlag)) == false)
                {
                    //Get Start Number to Add Badges
                    int startnum = GetMaxBadgeSeq(input, oItem) + 1;
                    // The cart item only holds badges whose input sequence was 0 or missing, so
                    // each one gets the next free number. For example, with a maximum of 2, two
                    // new badges get sequences 3 and 4.
                    foreach (IWebShoppingCartItemBadge oShoppingCartBadge in oItem.ShoppingCartBadges)
                    {
                        IOrderDetailBadge orderDetailBadge = oBadges.AddNew();
                        orderDetailBadge.BadgeSeq = startnum++;
                        orderDetailBadge.OrderNumber = oItem.OrderNumber;
                        orderDetailBadge.OrderLineNumber = oItem.OrderLineNumber;
                        orderDetailBadge.BadgeTypeCode = oShoppingCartBadge.BadgeTypeCode;
                        orderDetailBadge.FirstName = oShoppingCartBadge.FirstName;
                        orderDetailBadge.LastName = oShoppingCartBadge.LastName;
                        orderDetailBadge.Nickname = oShoppingCartBadge.NickName;
                        orderDetailBadge.CompanyName = oShoppingCartBadge.CompanyName;
                        orderDetailBadge.FullName = oShoppingCartBadge.FullName;
                        orderDetailBadge.PrimaryJobTitle = oShoppingCartBadge.JobTitle;
                        orderDetailBadge.City = oShoppingCartBadge.City;
                        orderDetailBadge.State = oShoppingCartBadge.State;
                        // The country is written through the code of the badge's country code
                        // object, not assigned directly like the other fields.
                        orderDetailBadge.CountryCode.Code = oShoppingCartBadge.CountryCode;
                        orderDetailBadge.PostalCode = oShoppingCartBadge.PostalCode;
                        _logger.Trace(String.Format("New Badge Added To ExisingOrder No {0} and Line No {1}", oItem.OrderNumber, oItem.OrderLineNumber));
                    }
                }
                else
                {
                    // The loop goes on after this so that badges for later existing-line items are
                    // still collected.
                    _returnStatus = true;
                }
            }

            // save newly added badges;
            if (oBadges.Count > 0)
            {
                // A failed save or any error-level issue forces false even when new cart items
                // exist, so DoProcess skips the cart save and returns with this message.
                if (!oBadges.Save() || 
                    oBadges.ValidationIssues.ErrorCount() > 0 )
                {
                    _returnStatus = false;
                    StringBuilder blderr = new StringBuilder();
                    foreach (IIssue issue in oBadges.ValidationIssues)
                    {
                        blderr.AppendLine(issue.Message);
                    }
                    _logger.Trace("oBadges.ValidationIssues: " + blderr.ToString());
                    // The message has no prefix and is left as is by DoProcess, because the cart
                    // save branch is not taken.
                    output.Message = blderr.ToString();
                }
            }

            return _returnStatus;
        }

        /// <summary>
        /// Helper method to clean up lingering entries from the Shpping Cart, in the event that the workflow autostart fails
        /// </summary>
        /// <param name="cartItemId">The actual item which the workflow generated</param>
        /// <param name="MCID">The master customer id of the logged in user</param>
        /// <param name="SCID">The sub customer id of the logged in user</param>
        /// <param name="relatedProductIds">Product which might have been added by the WF</param>
        private void CleanUpWorkFlowItemsFromCart(long cartItemId, string MCID, int SCID, string relatedProductIds)
        {
            // An id of 0 or below skips the delete entirely; DoProcess passes 0 whenever the input
            // has no CartItemId.
            if (cartItemId > 0)
            {
                StringBuilder sbSqlQuery = new StringBuilder();
                _logger.Trace("CleanUpWorkFlowItemsFromCart executed");
                // Each single quote in the master customer id is doubled so the value stays inside
                // its quoted SQL literal; for example AB'C becomes AB''C.
                string safeMCID = MCID == null ? null : MCID.Replace("'", "''");

                if (!string.IsNullOrWhiteSpace(relatedProductIds))
                {
                    // Deletes this customer's rows whose own id or related-item id equals
                    // cartItemId, plus any row for one of the listed products. The id list is
                    // inserted unquoted into IN, so it must be the comma-separated numeric list
                    // built in DoProcess. For example, ids "101,102" give PRODUCT_ID IN (101,102).
                    sbSqlQuery.AppendFormat(@"DELETE CART FROM WEB_SHOPPING_CART_ITEM CART Where CART.MASTER_CUSTOMER_ID='{0}' and CART.SUB_CUSTOMER_ID = {1} AND ( 
                                 (WEB_SHOPPING_CART_ITEM_ID='{2}' OR RELATED_WEB_SHOPPING_CART_ITEM_ID='{2}') OR 
                                 (PRODUCT_ID IN ({3}) ) )", safeMCID, SCID, cartItemId, relatedProductIds);
                }
                else
                {
                    // Without related products, only the given cart item and the rows linked to it
                    // through RELATED_WEB_SHOPPING_CART_ITEM_ID are removed.
                    sbSqlQuery.AppendFormat(@"DELETE CART FROM WEB_SHOPPING_CART_ITEM CART Where CART.MASTER_CUSTOMER_ID='{0}' and CART.SUB_CUSTOMER_ID = {1} AND ( 
                                 (WEB_SHOPPING_CART_ITEM_ID='{2}' OR RELATED_WEB_SHOPPING_CART_ITEM_ID='{2}'))", safeMCID, SCID, cartItemId);
                }

                // The statement is sent as a single request inside a request set; the result of
                // GetData is not inspected, so a failed delete does not stop DoProcess.
                SimpleRequest r1 = new SimpleRequest("DELETE_CART", sbSqlQuery.ToString(), null);
                RequestSet rs = new RequestSet();
                rs.Add((IRequest)r1);
                CALNENIX.Global.App.GetData((IRequestSet)rs);
            }
        }

        /// <summary>
        /// Helper method to throw exceptions, if any, before operating on the producttypeEntities
        /// </summary>
        /// <param name="oinput">MeetingRegistrationInput param, which has the details of what has to be operated on</param>
        private void ThrowExceptionsIfInputInvalid(MeetingRegistrationInput oinput)
        {
            // Check if the input has the needed parameters
            if (oinput.MtgProductList.Count == 0)
                throw Helpers.ValidationHelpers.CreateException("Cannot Add to Cart. Product List is Empty");

            // Workflow ID present but Workflow name missing
            if (oinput.WorkflowName != null && oinput.WorkflowName.Length == 0 && oinput.WorkflowId.Length > 0)
                throw Helpers.ValidationHelpers.CreateException("Cannot Add to Cart. For workflows, both WorkflowName and WorkflowId are mandatory.");
        }

        /// <summary>
        /// Returns the Cart Entities for the Meetings to do the necessary operations on it
        /// </summary>
        /// <param name="oinput">MeetingRegistrationInput has all the necessary parameters</param>
        /// <returns>Cart ItemToUpdate as retrieved from the Cart and updated as specified in the MeetingRegistrationInput.MtgProductList</returns>
        private IWebShoppingCartItems ReturnCartObject(MeetingRegistrationInput oinput)
        {
            // The collection starts empty and is never filled from storage, so it holds only the
            // items this call adds and Save affects nothing else.
            IWebShoppingCartItems poShoppingCartItems = null;
            poShoppingCartItems = (IWebShoppingCartItems)Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId
                 , NamespaceEnum.OrderEntry, "WebShoppingCartItems");

            // Badges can only already exist on an order, so updates to existing badges are
            // attempted only when the input carries an order number.
            if (!string.IsNullOrEmpty(oinput.OrderNumber))
            {
                _logger.Trace("Entered ReturnCartObject first If with ordernumber: {0}", oinput.OrderNumber);
                {
                    {
                        _logger.Trace("Entered second if loop of ReturnCartObject");
                        foreach (CartItemProduct CartChangeItem in oinput.MtgProductList)
                        {
                            _logger.Trace("Entered CartChangeItem");
                            foreach (var CartBadgeItem in CartChangeItem.MeetingBadges)
                            {
                                _logger.Trace("Entered CartBadgeItem");
                                // Only badges with a positive line number and a positive sequence
                                // number are treated as existing order badges; badges with
                                // sequence 0 or none are added as new cart badges later by
                                // AddRemainingItemsToCart.
                                if (!string.IsNullOrEmpty(oinput.OrderNumber) && CartChangeItem.OrderLineNumber.HasValue && CartChangeItem.OrderLineNumber.Value > 0 && CartBadgeItem.BadgeSequenceNumber.HasValue && CartBadgeItem.BadgeSequenceNumber.Value > 0)
                                {
                                    _logger.Trace("Before find order detail badges for meeting badges");
                                    // Each badge gets its own filtered query by order, line and
                                    // sequence, so the number of queries grows with the number of
                                    // existing badges.
                                    IOrderDetailBadges polOdBadges = FindMeetingBadges(oinput.OrderNumber, CartChangeItem.OrderLineNumber, CartBadgeItem.BadgeSequenceNumber);
                                    _logger.Trace("After find order detail badges for meeting badges");
                                    // Exactly one match is required; no match or duplicate matches
                                    // leave the badge untouched without any message.
                                    if (polOdBadges.Count == 1)
                                    {
                                        IOrderDetailBadge polOdBadge = polOdBadges[0];
                                        UpdateMeetingBadge(polOdBadge, CartBadgeItem);
                                        // UpdateMeetingBadge only assigns fields that differ, so
                                        // IsDirty is true only when the input really changed
                                        // something, and unchanged badges cause no save.
                                        if (polOdBadge.IsDirty)
                                        {
                                            _logger.Trace("Before Badgeitem save");
                                            // Failures and validation issues are only traced; they
                                            // do not reach the output and do not stop the
                                            // remaining badges or the cart additions.
                                            bool plbReturn = polOdBadges.Save();
                                            if (!plbReturn)
                                                _logger.Trace("Meeting Badgeitem save failed");

                                            if (polOdBadges.ValidationIssues.Count > 0)
                                            {
                                                StringBuilder blderr = new StringBuilder();
                                                foreach (IIssue issue in polOdBadges.ValidationIssues)
                                                {
                                                    blderr.AppendLine(issue.Message);
                                                }
                                                _logger.Trace("   -->  Meeting Badges.Validation Issues: " + blderr.ToString());
                                            }
                                            else
                                                _logger.Trace("Meeting Badgeitem saved successfully");
                                        }
                                    }
                                }
                            }

                            // Session badges go through the same steps, keyed by the sub-product's
                            // own order line number instead of the parent's.
                            foreach (var Subproduct in CartChangeItem.SubProducts)
                            {
                                _logger.Trace("Entered Session Products for Badges");
                                foreach (var CartBadgeItem in Subproduct.SessionBadges)
                                {
                                    if (!string.IsNullOrEmpty(oinput.OrderNumber) && Subproduct.OrderLineNumber.HasValue && Subproduct.OrderLineNumber.Value > 0 && CartBadgeItem.BadgeSequenceNumber.HasValue && CartBadgeItem.BadgeSequenceNumber.Value > 0)
                                    {
                                        _logger.Trace("Before find order detail badges for session badges");
                                        IOrderDetailBadges polOdBadges = FindMeetingBadges(oinput.OrderNumber, Subproduct.OrderLineNumber, CartBadgeItem.BadgeSequenceNumber);
                                        _logger.Trace("After find order detail badges for session badges");
                                        if (polOdBadges.Count == 1)
                                        {
                                            IOrderDetailBadge polOdBadge = polOdBadges[0];
                                            _logger.Trace("Updating Session Badges");
                                            UpdateMeetingBadge(polOdBadge, CartBadgeItem);
                                            if (polOdBadge.IsDirty)
                                            {
                                                bool plbReturn = polOdBadges.Save();
                                                if (!plbReturn)
                                                    _logger.Trace("Meeting Badgeitem save failed");

                                                if (polOdBadges.ValidationIssues.Count > 0)
                                                {
                                                    StringBuilder blderr = new StringBuilder();
                                                    foreach (IIssue issue in polOdBadges.ValidationIssues)
                                                    {
                                                        blderr.AppendLine(issue.Message);
                                                    }
                                                    _logger.Trace("   -->  Session Badges.Validation Issues: " + blderr.ToString());
                                                }
                                                else
                                                    _logger.Trace("Session Badgeitem saved successfully");
                                            }
                                        }
                                    }
                                }
                            }
                        }
                    }
                }
            }

            _logger.Trace("Adding new non mbr products");
            // Non-MBR products are queued before MBR products, which fixes their order in the
            // collection and so which item DoProcess reads at index 0.
            List<CartItemProduct> nonMemberProductList = oinput.MtgProductList.Cast<CartItemProduct>().Where(CartItem => CartItem.Subsystem != "MBR").ToList();
            AddRemainingItemsToCart(poShoppingCartItems, nonMemberProductList, oinput);

            _logger.Trace("Adding new mbr products");
            List<CartItemProduct> MemberProductList = oinput.MtgProductList.Cast<CartItemProduct>().Where(CartItem => CartItem.Subsystem == "MBR").ToList();
            AddRemainingItemsToCart(poShoppingCartItems, MemberProductList, oinput);

            // Returned unsaved; DoProcess decides whether to call Save.
            return poShoppingCartItems;
        }



        /// <summary>
        /// Helper method to add the remaining items (which need to be newly added) to the Cart thru the TIM26 Cart Service
        /// </summary>
        /// <param name="pShoppingCartItems">IWebShoppingCartItems parameter which contains all the items</param>
        /// <param name="pProductList">Product List to be added to the cart as obtained from the input parameter</param>
        /// <param name="pinput">MeetingRegistrationInput param, containing all the necessary details</param>
        private void AddRemainingItemsToCart(IWebShoppingCartItems pShoppingCartItems, List<CartItemProduct> pProductList, MeetingRegistrationInput pinput)
        {
            // The item variable is reused for the parent and then for each of its sub-products, so
            // the parent's id is kept separately for linking.
            IWebShoppingCartItem oShoppingCartItem = null;
            IWebShoppingCartItemBadge oShoppingCartBadge = null;
            long ShoppingCartItemId = 0;
            _logger.Trace(String.Format("Begin AddRemaininItemsToCart. {0} items to be added", pProductList.Count));
            foreach (CartItemProduct lproduct in pProductList)
            {

                // Every input product gets a new cart item, including products already on an
                // order; AddToOrderFlag below tells the two apart.
                oShoppingCartItem = pShoppingCartItems.AddNew();

                if (!string.IsNullOrEmpty(pinput.OrderNumber))
                {
                    oShoppingCartItem.OrderNumber = pinput.OrderNumber;
                }
                // A null or non-positive line number leaves the item's line number unset.
                if ((lproduct.OrderLineNumber ?? 0) > 0)
                {
                    oShoppingCartItem.OrderLineNumber = lproduct.OrderLineNumber ?? 0;
                }
                // Read right after AddNew and copied into each sub-product item as
                // RelatedWebShoppingCartItemId, which ties the sub-product rows to their parent.
                ShoppingCartItemId = oShoppingCartItem.WebShoppingCartItemId;
                // No line number, or 0, marks a new line to add to the order (true); a line number
                // such as 3 marks an existing line (false), whose new badges
                // IsCartItemSaveRequired saves directly.
                oShoppingCartItem.AddToOrderFlag = (lproduct.OrderLineNumber ?? 0) == 0 ? true : false;
                oShoppingCartItem.MasterCustomerId = pinput.MasterCustomerId;
                // Without a sub-customer id, 0 is written, matching the default used by the
                // cleanup delete.
                if (pinput.SubCustomerId != null)
                {
                    oShoppingCartItem.SubCustomerId = pinput.SubCustomerId.Value;
                }
                else
                {
                    oShoppingCartItem.SubCustomerId = 0;
                }
                if (!string.IsNullOrEmpty(pinput.MarketCode))
                {
                    oShoppingCartItem.MarketCode = pinput.MarketCode;
                }


                if (!string.IsNullOrEmpty(pinput.WorkflowId))
                {
                    oShoppingCartItem.WorkflowId = pinput.WorkflowId;
                }

                // Traced whether or not a workflow id was set, so an empty value also appears in
                // the log.
                _logger.Trace("Added workflowid: {0}", pinput.WorkflowId);

                if (!string.IsNullOrEmpty(pinput.QuestionnaireWorkflowId))
                {
                    oShoppingCartItem.QuestionnaireWorkflowId = pinput.QuestionnaireWorkflowId;
                }

                _logger.Trace("Added QuestionnaireWorkflowId: {0}", pinput.QuestionnaireWorkflowId);

                if (!string.IsNullOrEmpty(pinput.WorkflowName))
                {
                    oShoppingCartItem.WorkflowName = pinput.WorkflowName;
                }

                _logger.Trace("Added WorkflowName: {0}", pinput.WorkflowName);

                if (!string.IsNullOrEmpty(pinput.PreferredCurrencyCode))
                {
                    oShoppingCartItem.PreferredCurrency = pinput.PreferredCurrencyCode;
                }

                oShoppingCartItem.ShipMasterCustomerId = lproduct.ShipMasterCustomerId;
                oShoppingCartItem.ShipSubCustomerId = lproduct.ShipSubCustomerId.GetValueOrDefault();
                oShoppingCartItem.ShipLabelName = lproduct.ShipLabelName;
                oShoppingCartItem.RateStructure = lproduct.RateStructure;
                oShoppingCartItem.RateCode = lproduct.RateCode;
                oShoppingCartItem.Subsystem = lproduct.Subsystem;
                // A missing AlwaysRenewFlag is stored as false.
                oShoppingCartItem.AlwaysRenewFlag = lproduct.AlwaysRenewFlag == null ? false : lproduct.AlwaysRenewFlag.Value;
                oShoppingCartItem.QualifiedRateStructures = lproduct.QualifiedRateStructures;
                // With no membership start date, DateTime.MinValue is written instead of leaving
                // the cart's default.
                oShoppingCartItem.StartDate = lproduct.MembershipStartDate == null ? DateTime.MinValue : lproduct.MembershipStartDate.Value;
                // An umbrella product id of 0 counts as absent and leaves the field unset.
                if (lproduct.UmbrellaProductId != null && lproduct.UmbrellaProductId.GetValueOrDefault() != 0 && lproduct.UmbrellaProductId != null)
                {
                    oShoppingCartItem.UmbrellaOptionProductId = lproduct.UmbrellaProductId.Value;
                }
                if ((lproduct.MembershipStartDate != null))
                {
                    oShoppingCartItem.StartDate = lproduct.MembershipStartDate.Value;
                }
                // With no end date, EndDate keeps whatever value the new cart item starts with.
                if ((lproduct.MembershipEndDate != null))
                {
                    oShoppingCartItem.EndDate = lproduct.MembershipEndDate.Value;
                }
                if (!string.IsNullOrEmpty(lproduct.DeliveryMethodCode))
                {
                    oShoppingCartItem.DeliveryMethodCode = lproduct.DeliveryMethodCode;
                }
                if ((lproduct.OptedOutFlag != null))
                {
                    oShoppingCartItem.OptedOutFlag = lproduct.OptedOutFlag.Value;
                }
                oShoppingCartItem.ProductId = lproduct.ProductId;
                // A missing or non-positive quantity leaves the cart item's own default quantity
                // in place.
                if (lproduct.Quantity != null && lproduct.Quantity.GetValueOrDefault() > 0 && lproduct.Quantity != null)
                {
                    oShoppingCartItem.Quantity = lproduct.Quantity.Value;
                }

                // The message depends only on whether the input names a registration order line,
                // not on this product's own line.
                if ((pinput.MeetingRegistrationOrderLineNumber != null))
                {
                    _logger.Trace("New sub Product # {0},{1} has being added to an existing order in shopping cart", oShoppingCartItem.ProductId, pinput.OrderNumber);
                }
                else
                {
                    _logger.Trace("New Product # {0},{1} has being added to the shopping cart", oShoppingCartItem.ProductId, pinput.OrderNumber);
                }

                // Add Meeting Badge Information - Only for parent Product
                foreach (var badgeinfo in lproduct.MeetingBadges)
                {
                    // Only for newly added Badges
                    if (badgeinfo.BadgeSequenceNumber.GetValueOrDefault(0) == 0)
                    {
                        // Only badges with sequence 0 or none become cart badges; badges with a
                        // positive sequence were handled in ReturnCartObject.
                        oShoppingCartBadge = oShoppingCartItem.ShoppingCartBadges.AddNew();
                        // Each badge is linked to its cart item through that item's id, which is
                        // read from the item at this point.
                        oShoppingCartBadge.WebShoppingCartItemId = oShoppingCartItem.WebShoppingCartItemId;

                        if (!string.IsNullOrEmpty(pinput.OrderNumber))
                            _logger.Trace("Adding meeting Badge info to existing order");
                        else
                            _logger.Trace("Adding meeting Badge info to new order");

                        // An input badge type code is used when given; otherwise the code the new
                        // badge starts with is kept.
                        if (!string.IsNullOrEmpty(badgeinfo.BadgeTypeCode)) oShoppingCartBadge.BadgeTypeCode.Code = badgeinfo.BadgeTypeCode;

                        // If the badge still has no type code, the first code in its allowed list
                        // is used; with an empty list the code stays empty.
                        if (string.IsNullOrEmpty(oShoppingCartBadge.BadgeTypeCode.Code) 
                            && (oShoppingCartBadge.BadgeTypeCode.List).Count > 0)
                        {
                            oShoppingCartBadge.BadgeTypeCode.Code = oShoppingCartBadge.BadgeTypeCode.List[0].Code;
                        }
                        // Only non-empty input values are copied, so blank fields keep the new
                        // badge's defaults, unlike UpdateMeetingBadge, which also copies empty
                        // values.
                        if (!string.IsNullOrEmpty(badgeinfo.FullName)) oShoppingCartBadge.FullName = badgeinfo.FullName;
                        if (!string.IsNullOrEmpty(badgeinfo.FirstName)) oShoppingCartBadge.FirstName = badgeinfo.FirstName;
                        if (!string.IsNullOrEmpty(badgeinfo.LastName)) oShoppingCartBadge.LastName = badgeinfo.LastName;
                        if (!string.IsNullOrEmpty(badgeinfo.NickName)) oShoppingCartBadge.NickName = badgeinfo.NickName;
                        if (!string.IsNullOrEmpty(badgeinfo.CompanyName)) oShoppingCartBadge.CompanyName = badgeinfo.CompanyName;
                        if (!string.IsNullOrEmpty(badgeinfo.JobTitle)) oShoppingCartBadge.JobTitle = badgeinfo.JobTitle;
                        if (!string.IsNullOrEmpty(badgeinfo.City)) oShoppingCartBadge.City = badgeinfo.City;
                        if (!string.IsNullOrEmpty(badgeinfo.State)) oShoppingCartBadge.State = badgeinfo.State;
                        if (!string.IsNullOrEmpty(badgeinfo.CountryCode)) oShoppingCartBadge.CountryCode = badgeinfo.CountryCode;
                        if (!string.IsNullOrEmpty(badgeinfo.PostalCode)) oShoppingCartBadge.PostalCode = badgeinfo.PostalCode;
                        if (!string.IsNullOrEmpty(badgeinfo.RateCodeDescription))
                            oShoppingCartBadge.RateCodeDescription = badgeinfo.RateCodeDescription;
                    }
                }


                // Now add the subproducts
                foreach (var SubProductInfo in lproduct.SubProducts)
                {
                    // From here the item variable points at the sub-product item, and the parent
                    // is reached only through the saved ShoppingCartItemId.
                    oShoppingCartItem = pShoppingCartItems.AddNew();
                    oShoppingCartItem.RelatedWebShoppingCartItemId = ShoppingCartItemId;


                    // Add the information that might be coming thru the input parameter
                    if (!string.IsNullOrEmpty(pinput.OrderNumber))
                    {
                        _logger.Trace("Adding meeting Badge info to existing order");
                        //Populate Order Number and OrderLine Number for Subproducts
                        oShoppingCartItem.OrderNumber = pinput.OrderNumber;
                        // Sub-product items on an existing order get the input's
                        // MeetingRegistrationOrderLineNumber, not their own OrderLineNumber;
                        // without it the line stays unset.
                        if (pinput.MeetingRegistrationOrderLineNumber != null)
                        {
                            oShoppingCartItem.OrderLineNumber = pinput.MeetingRegistrationOrderLineNumber.Value;
                        }
                    }
                    else
                    {
                        _logger.Trace("Adding meeting Badge info to new order");
                    }

                    oShoppingCartItem.AddToOrderFlag = (SubProductInfo.OrderLineNumber ?? 0) == 0 ? true : false;
                    oShoppingCartItem.MasterCustomerId = pinput.MasterCustomerId;
                    if (pinput.SubCustomerId != null)
                    {
                        oShoppingCartItem.SubCustomerId = pinput.SubCustomerId.Value;
                    }
                    else
                    {
                        oShoppingCartItem.SubCustomerId = 0;
                    }
                    if (!string.IsNullOrEmpty(pinput.MarketCode))
                    {
                        oShoppingCartItem.MarketCode = pinput.MarketCode;
                    }
                    if (!string.IsNullOrEmpty(pinput.WorkflowId))
                    {
                        oShoppingCartItem.WorkflowId = pinput.WorkflowId;
                    }
                    if (!string.IsNullOrEmpty(pinput.QuestionnaireWorkflowId))
                    {
                        oShoppingCartItem.QuestionnaireWorkflowId = pinput.QuestionnaireWorkflowId;
                    }
                    if (!string.IsNullOrEmpty(pinput.WorkflowName))
                    {
                        oShoppingCartItem.WorkflowName = pinput.WorkflowName;
                    }
                    if (!string.IsNullOrEmpty(pinput.PreferredCurrencyCode))
                    {
                        oShoppingCartItem.PreferredCurrency = pinput.PreferredCurrencyCode;
                    }

                    // Shipping details and qualified rate structures are inherited from the parent
                    // product, while the rate, subsystem and product below come from the
                    // sub-product itself.
                    oShoppingCartItem.ShipMasterCustomerId = lproduct.ShipMasterCustomerId;
                    oShoppingCartItem.ShipSubCustomerId = lproduct.ShipSubCustomerId.GetValueOrDefault();
                    oShoppingCartItem.QualifiedRateStructures = lproduct.QualifiedRateStructures;

                    // Add the information from the SubProductInfo entity
                    oShoppingCartItem.RateStructure = SubProductInfo.RateStructure;
                    // Quantity, dates, umbrella product and renewal settings are not set on
                    // sub-product items, so they keep the new item's defaults.
                    oShoppingCartItem.RateCode = SubProductInfo.RateCode;
                    oShoppingCartItem.Subsystem = SubProductInfo.Subsystem;

                    oShoppingCartItem.ProductId = SubProductInfo.ProductId;
                    if (!string.IsNullOrEmpty(SubProductInfo.DeliveryMethodCode)) oShoppingCartItem.DeliveryMethodCode = SubProductInfo.DeliveryMethodCode;
                    if ((SubProductInfo.OptedOutFlag != null)) oShoppingCartItem.OptedOutFlag = SubProductInfo.OptedOutFlag.Value;

                    // Session badges follow the same rules as meeting badges: only those with
                    // sequence 0 or none are added, and blank values are skipped.
                    foreach (var badgeinfo in SubProductInfo.SessionBadges)
                    {
                        // Only for newly added Badges
                        if (badgeinfo.BadgeSequenceNumber.GetValueOrDefault(0) == 0)
                        {
                            // The badge is linked to the sub-product's cart item, not to the
                            // parent meeting item.
                            oShoppingCartBadge = oShoppingCartItem.ShoppingCartBadges.AddNew();
                            oShoppingCartBadge.WebShoppingCartItemId = oShoppingCartItem.WebShoppingCartItemId;
                            _logger.Trace("Adding session Badge info");

                            // As with meeting badges, an explicit type code wins over the fallback
                            // below.
                            if (!string.IsNullOrEmpty(badgeinfo.BadgeTypeCode)) oShoppingCartBadge.BadgeTypeCode.Code = badgeinfo.BadgeTypeCode;

                            // With no type code, the first allowed code is taken when the list has
                            // any entries.
                            if (string.IsNullOrEmpty(oShoppingCartBadge.BadgeTypeCode.Code) &&
                                (oShoppingCartBadge.BadgeTypeCode.List).Count > 0)
                            {
                                oShoppingCartBadge.BadgeTypeCode.Code = oShoppingCartBadge.BadgeTypeCode.List[0].Code;
                            }


                            // Blank input fields are skipped, so the badge keeps its defaults for
                            // them.
                            if (!string.IsNullOrEmpty(badgeinfo.FullName)) oShoppingCartBadge.FullName = badgeinfo.FullName;
                            if (!string.IsNullOrEmpty(badgeinfo.FirstName)) oShoppingCartBadge.FirstName = badgeinfo.FirstName;
                            if (!string.IsNullOrEmpty(badgeinfo.LastName)) oShoppingCartBadge.LastName = badgeinfo.LastName;
                            if (!string.IsNullOrEmpty(badgeinfo.NickName)) oShoppingCartBadge.NickName = badgeinfo.NickName;
                            if (!string.IsNullOrEmpty(badgeinfo.CompanyName)) oShoppingCartBadge.CompanyName = badgeinfo.CompanyName;
                            if (!string.IsNullOrEmpty(badgeinfo.JobTitle)) oShoppingCartBadge.JobTitle = badgeinfo.JobTitle;
                            if (!string.IsNullOrEmpty(badgeinfo.City)) oShoppingCartBadge.City = badgeinfo.City;
                            if (!string.IsNullOrEmpty(badgeinfo.State)) oShoppingCartBadge.State = badgeinfo.State;
                            if (!string.IsNullOrEmpty(badgeinfo.CountryCode)) oShoppingCartBadge.CountryCode = badgeinfo.CountryCode;
                            if (!string.IsNullOrEmpty(badgeinfo.PostalCode)) oShoppingCartBadge.PostalCode = badgeinfo.PostalCode;
                            if (!string.IsNullOrEmpty(badgeinfo.RateCodeDescription))
                                oShoppingCartBadge.RateCodeDescription = badgeinfo.RateCodeDescription;

                            _logger.Trace("Added session Badge info");
                        }
                    }
                }
            }

            // Nothing is saved here; all added items and badges stay pending until DoProcess or
            // IsCartItemSaveRequired saves them.
            _logger.Trace("End AddRemaininItemsToCart.");
        }


        /// <summary>
        /// Helper to update a OrderDetailBadge object with the CartItemMeetingBadges entity
        /// </summary>
        /// <param name="APIBadge">OrderDetailBadge object to member badge object</param>
        /// <param name="CartBadgeItem">CartItemMeetingBadges CartItemMeetingBadges entity object</param>
        private void UpdateMeetingBadge(IOrderDetailBadge APIBadge, CartItemMeetingBadges CartBadgeItem)
        {
            // Each field is assigned only when it differs, so an unchanged badge stays clean and
            // ReturnCartObject skips saving it. Null or empty input values are copied too; for
            // example, an input FirstName of "" clears a stored first name.
            _logger.Trace(String.Format("Begin update meeting badge for order # {0} Line # {1}", APIBadge.OrderNumber, APIBadge.OrderLineNumber));
            if (APIBadge.FirstName != CartBadgeItem.FirstName)
            {
                APIBadge.FirstName = CartBadgeItem.FirstName;
            }
            if (APIBadge.LastName != CartBadgeItem.LastName)
            {
                APIBadge.LastName = CartBadgeItem.LastName;
            }
            if (APIBadge.Nickname != CartBadgeItem.NickName)
            {
                APIBadge.Nickname = CartBadgeItem.NickName;
            }
            if (APIBadge.CompanyName != CartBadgeItem.CompanyName)
            {
                APIBadge.CompanyName = CartBadgeItem.CompanyName;
            }
            if (APIBadge.FullName != CartBadgeItem.FullName)
            {
                APIBadge.FullName = CartBadgeItem.FullName;
            }
            if (APIBadge.PrimaryJobTitle != CartBadgeItem.JobTitle)
            {
                APIBadge.PrimaryJobTitle = CartBadgeItem.JobTitle;
            }
            if (APIBadge.City != CartBadgeItem.City)
            {
                APIBadge.City = CartBadgeItem.City;
            }
            if (APIBadge.State != CartBadgeItem.State)
            {
                APIBadge.State = CartBadgeItem.State;
            }
            // The country is compared and set through the code of the country code object rather
            // than the object itself.
            if (APIBadge.CountryCode.Code != CartBadgeItem.CountryCode)
            {
                APIBadge.CountryCode.Code = CartBadgeItem.CountryCode;
            }
            if (APIBadge.PostalCode != CartBadgeItem.PostalCode)
            {
                APIBadge.PostalCode = CartBadgeItem.PostalCode;
            }
            _logger.Trace(String.Format("End update meeting badge for order # {0} Line # {1}", APIBadge.OrderNumber, APIBadge.OrderLineNumber));
        }


        /// <summary>
        /// Helper function to find the meeting badges for the given order line number
        /// </summary>
        /// <param name="orderNumber">Order Number for which the badge information is to be obtained</param>
        /// <param name="orderLineNumber">Line Number for which the badges have to be obtained</param>
        /// <param name="badgeSequenceNumber">Badge SequenceNumber</param>
        /// <returns>The order detail badges matching the given order, line and badge sequence</returns>
        private IOrderDetailBadges FindMeetingBadges(string orderNumber, int? orderLineNumber, long? badgeSequenceNumber)
        {
            // Calling .Value throws if the line or sequence number is null; both callers check
            // HasValue and a positive value before calling.
            _logger.Trace(String.Format("Begin find meeting badge for Order # {0} Line # {1} Badge Sequence # {2} ", orderNumber, orderLineNumber.Value, badgeSequenceNumber.Value));
            IOrderDetailBadges oBadges = (IOrderDetailBadges)CALNENIX.Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId
                , NamespaceEnum.OrderDetails, "OrderDetailBadges");
            oBadges.Filter.Add("OrderNumber", orderNumber);
            oBadges.Filter.Add("OrderLineNumber", orderLineNumber.Value.ToString());
            oBadges.Filter.Add("BadgeSeq", badgeSequenceNumber.Value.ToString());
            oBadges.Fill();
            _logger.Trace(String.Format("End find meeting badge for Order # {0} Line # {1} Badge Sequence # {2} ", orderNumber, orderLineNumber.Value, badgeSequenceNumber.Value));
            // The filled collection is returned so the caller can save its single badge through
            // the same collection.
            return oBadges;
        }
    }
}
