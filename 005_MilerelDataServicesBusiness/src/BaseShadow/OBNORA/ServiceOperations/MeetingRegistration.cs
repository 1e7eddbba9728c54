/*
 * Commits a meeting registration to the web shopping cart and, where an order already exists, to
 * that order's badges. DoProcess validates the input, looks up products related to the first
 * meeting product and deletes earlier workflow cart rows for the customer. It then builds the
 * cart: ReturnCartObject edits existing order badges in place, and AddRemainingItemsToCart appends
 * non-MBR products before MBR ones, each followed by its session sub-items. IsCartItemSaveRequired
 * writes new badges for lines already on an order straight to order detail badges, and the cart
 * collection itself is saved only when some item is a new order line.
 */
using System;
using System.Collections.Generic;
using CALNENIX;
using CALNENIX.API.Core;
using CALNENIX.API.WebInfo;
using CALNENIX.DataAccess;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.DataServices.Serialization;
using Milerel.Persistence;
using Milerel.Logging;
using CALNENIX.API.Core.Validation;
using CALNENIX.API.OrderInfo;
using System.Text;
using System.Linq;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    /// <summary>
    /// Implements IServiceOperationManager and holds no instance state, so each DoProcess call
    /// works only from its input, the state provider and the collections it fetches.
    /// </summary>
    internal class MeetingRegistration : IServiceOperationManager
    {
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();
        /// <summary>
        /// Expects o to be a MeetingRegistrationInput; the cast runs before the try block, so
        /// another type fails with a plain cast exception rather than the wrapped one. Returns an
        /// output whose Result is false unless a badge save or the cart save succeeds.
        /// </summary>
        public Milerel.DataServices.Common.Interfaces.BusinessEntity DoProcess(IBocStateProvider StateMgr, Milerel.DataServices.Common.Interfaces.BusinessEntity o)
        {

                _logger.Trace("CommitMeetingRegistrationChangesToCart called");
                MeetingRegistrationInput input = (MeetingRegistrationInput)o;
                Milerel.DataServices.EF.Model.OBNORA.DataModel.MeetingRegistrationOutput output = new Milerel.DataServices.EF.Model.OBNORA.DataModel.MeetingRegistrationOutput();
                // Result and Message start as false and empty so that every return path has a
                // defined state; later steps only overwrite them.
                output.Result = false;
                output.Message = string.Empty;
                try
                {
                    // Runs before any lookup or delete, so an empty product list fails without
                    // touching the cart; the exception it throws is wrapped again by the catch
                    // below.
                    ThrowExceptionsIfInputInvalid(input);
                    // Comma-joined related product ids, or null; passed to the cart cleanup as an
                    // extra delete filter.
                    string sRelatedProductList = null;
                    if (input.MtgProductList != null && input.MtgProductList.Count() >= 1)
                    {
                        GetRelatedProductDetails GetProdRelations = new GetRelatedProductDetails();
                        // Related products are looked up for the first product in the list only,
                        // with that product's rate structure and a fixed base currency of USD.
                        ProductRelationsInput inpobj = new ProductRelationsInput() { BaseCurrency = "USD", ProductId = input.MtgProductList.ElementAt(0).ProductId, RateStructures = input.MtgProductList.ElementAt(0).RateStructure };
                        // The request is serialized to XML and read back as a business entity
                        // before GetRelatedProductDetails.DoProcess runs, and the returned entity
                        // is read as ProductRelationsOutput.
                        var productRelations = GetProdRelations.DoProcess(StateMgr, inpobj.ToSerializedXml().ToBusinessEntity<ProductRelationsInput>(SourceFormatEnum.XML)).As<ProductRelationsOutput>();
                        // Joins the ids with commas, so two related products give "id1,id2", which
                        // the cleanup places inside its SQL IN clause; an empty RelatedProducts
                        // list yields an empty string, which the cleanup treats the same as null.
                        sRelatedProductList = string.Join(",", productRelations.RelatedProducts.Select(t => t.RelatedProductId));
                    }
                    // For an existing order, this method cleans up the order of the existing item if the member remarket after ordering the items.  This handles a case where an upsell is on the registration
                    // Until users are created you cannot store the cart item id in a package, so it has to happen here.
                    if (input.SubCustomerId.HasValue)
                        CleanUpWorkFlowItemsFromCart(input.CartItemId ?? 0, input.MasterCustomerId, input.SubCustomerId.Value, sRelatedProductList);
                    else
                        CleanUpWorkFlowItemsFromCart(input.CartItemId ?? 0, input.MasterCustomerId, 0, sRelatedProductList);
                    // The cart is built only after the cleanup, so rows deleted for the earlier
                    // cart item are gone before this registration's items are appended;
                    // ReturnCartObject may already save edits to existing order badges here,
                    // whatever happens to the cart later.
                    IWebShoppingCartItems oCartItems = ReturnCartObject(input);

                    // Runs on the fully built cart, before its dirty state is tested below.
                    AddModOperHelper.SetAddModOper(oCartItems, input);

                    // When nothing in the cart collection is dirty, nothing is saved and the
                    // result is false.
                    if (oCartItems.IsDirty)
                    {
                        _logger.Trace("In MeetingRegistration.DoProcess --> Before Checking if only a badge has been added");
                        //If only a badge is added to a existing order, then there is no need to call WebShoppingCartItems.Save() but just oDetailBadges.Save()
                        bool bSaveCartItemFlag = IsCartItemSaveRequired(oCartItems, output, input);

                        // A false flag means either every item sits on an existing order line, so
                        // only their badges needed saving, or the badge save failed; in both cases
                        // the cart itself is not saved.
                        if (!bSaveCartItemFlag)
                        {
                            // Keeps the value IsCartItemSaveRequired left: true after a successful
                            // badge save, otherwise false.
                            output.Result = output.Result ?? false;
                        }
                        else
                        {
                            {
                                _logger.Trace("In MeetingRegistration.DoProcess --> Before WebShoppingCartItems Save");
                                // The cart save's outcome becomes the result and replaces any true
                                // set by a badge save earlier in this call.
                                output.Result = oCartItems.Save();

                                _logger.Trace("In MeetingRegistration.DoProcess --> WebShoppingCartItems.Save() result: " + output.Result.ToString());
                                // Validation messages are collected only when the save returned
                                // false and issues exist, one message per line behind a fixed
                                // prefix.
                                if (!(output.Result ?? false) && oCartItems.ValidationIssues.Count > 0)
                                {
                                    StringBuilder _sbValOutput = new StringBuilder();
                                    foreach (CALNENIX.API.Core.Validation.IIssue issue in oCartItems.ValidationIssues)
                                        _sbValOutput.AppendLine(issue.Message);
                                    output.Message = "WebShoppingCartItems.Validation Issues: " + _sbValOutput.ToString();
                                    _logger.Trace("   --> " + output.Message.ToString());
                                }
                                else if (oCartItems.Count > 0)
                                {
                                    // Reports the id of the first cart item; because non-MBR
                                    // products are added first, this is the first non-MBR product
                                    // when there is one, otherwise the first MBR product.
                                    output.ShoppingCartItemId = oCartItems[0].WebShoppingCartItemId;
                                }

                            }
                        }

                    }
                    else
                    {
                        output.Result = false;
                    }

                    return output;
                }
                catch (Exception ex)
                {
                    // Every exception raised in the try block, including the validation and
                    // badge-save exceptions thrown by the helper methods, is rethrown as one new
                    // exception whose message carries the full text of the original.
                    throw ValidationHelpers.CreateException("DoProcess -CommitMeetingRegistrationChangesToCart: Error encountered while adding list of products to cart." + ex.ToString());
                }

        }
        /// <summary>
        /// This method is used to get the MaxBadgeSequence for the given query item.  In an order this value is 0, any item added to an existing order may
        /// require a new badge.  This find the max badge sequence number which can be incremented and assigned to the badge
        /// </summary>
        /// <param name="input"></param>
        /// <param name="oShoppingCartItem"></param>
        /// <returns></returns>
        private static int GetMaxBadgeSeq(MeetingRegistrationInput input, IWebShoppingCartItem oShoppingCartItem)
        {
            // First looks for a top-level product with the same order line number as the cart
            // item; products without an order line number never match.
            var cartProd = input.MtgProductList.FirstOrDefault(o => o.OrderLineNumber == oShoppingCartItem.OrderLineNumber && o.OrderLineNumber.HasValue);
            // Max over an empty badge list, or one whose sequence numbers are all null, gives
            // null, which GetValueOrDefault turns into 0; badges numbered 1 and 3 give 3.
            if (cartProd != null)
                return (int)cartProd.MeetingBadges.Max(o => o.BadgeSequenceNumber).GetValueOrDefault(0);
            else
            {
                // Falls back to scanning every product's session sub-products, returning for the
                // first one whose order line number matches and reading its session badges the
                // same way.
                foreach (var prod in input.MtgProductList)
                {
                    var subProd = prod.SubProducts.FirstOrDefault(o => o.OrderLineNumber == oShoppingCartItem.OrderLineNumber && o.OrderLineNumber.HasValue);
                    if (subProd != null)
                        return (int)subProd.SessionBadges.Max(o => o.BadgeSequenceNumber).GetValueOrDefault(0);
                }
                // No match anywhere gives 0, so the first new badge on that line is numbered 1.
                return 0;
            }

        }
        /// <summary>
        /// This method saves badges added to existing order lines and returns true if the cart items still have to be saved.  
        /// </summary>
        /// <param name="oCartItems"></param>
        /// <param name="output"></param>
        /// <param name="input"></param>
        /// <returns></returns>
        private static bool IsCartItemSaveRequired(IWebShoppingCartItems oCartItems, Milerel.DataServices.EF.Model.OBNORA.DataModel.MeetingRegistrationOutput output, MeetingRegistrationInput input)
        {

            // Starts false and becomes true once any cart item is marked as a new order line; a
            // failed badge save resets it to false.
            bool _bSaveCartItemFlag = false;
            IWebShoppingCartItem oShoppingCartItem = null;

            // One OrderDetailBadges collection gathers the new badges for all items across the
            // loop, so they are saved in a single call afterward.
            IOrderDetailBadges _oBadges = (IOrderDetailBadges)Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, CALNENIX.Enumerations.NamespaceEnum.OrderInfo, "OrderDetailBadges");

            // Items whose AddToOrderFlag is false have their badges written here but stay in
            // oCartItems, so they are still saved with the cart whenever another item in the same
            // call requires a cart save.
            foreach (var oiCartItem in oCartItems)
            {
                oShoppingCartItem = (IWebShoppingCartItem)oiCartItem;
                //If only the AddToOrderFlag is true--meaning badge is added to a existig order line
                // This is for a badge under a event.
                if (!Convert.ToBoolean(oShoppingCartItem.AddToOrderFlag))
                {
                    // Numbering continues from the highest badge sequence in the input for this
                    // order line: with a maximum of 3 and two new badges, they get 4 and 5.
                    var nextBadgeSeq = GetMaxBadgeSeq(input, oShoppingCartItem) + 1;
                    foreach (IWebShoppingCartItemBadge oBadge in oShoppingCartItem.ShoppingCartBadges)
                    {
                        // Each cart badge becomes a new order detail badge tied to the item's
                        // order number and line, copying the badge type and the name, company, job
                        // and address fields.
                        IOrderDetailBadge oDetailBadge = (IOrderDetailBadge)_oBadges.AddNew();
                        oDetailBadge.BadgeSeq = nextBadgeSeq++;
                        oDetailBadge.OrderNumber = oShoppingCartItem.OrderNumber;
                        oDetailBadge.OrderLineNumber = oShoppingCartItem.OrderLineNumber;
                        oDetailBadge.BadgeTypeCode = oBadge.BadgeTypeCode;
                        oDetailBadge.FirstName = oBadge.FirstName;
                        oDetailBadge.LastName = oBadge.LastName;
                        oDetailBadge.Nickname = oBadge.NickName;
                        oDetailBadge.CompanyName = oBadge.CompanyName;
                        oDetailBadge.FullName = oBadge.FullName;
                        oDetailBadge.PrimaryJobTitle = oBadge.JobTitle;
                        oDetailBadge.City = oBadge.City;
                        oDetailBadge.State = oBadge.State;
                        oDetailBadge.CountryCode.Code = oBadge.CountryCode;
                        oDetailBadge.PostalCode = oBadge.PostalCode;
                        _logger.Trace(string.Format("New Badge Added To ExisingOrder No {0} and Line No {1}", oShoppingCartItem.OrderNumber, oShoppingCartItem.OrderLineNumber));
                    }

                }
                else _bSaveCartItemFlag = true;

            }
            // The save runs only when at least one new badge was queued; otherwise Result is left
            // untouched and the flag reflects the loop alone.
            if (_oBadges.Count > 0)
            {

                // Save writes all queued badges at once; both its boolean result and the
                // collection's issues are checked.
                bool _bOrderDetailBadgeFlag = _oBadges.Save();

                // A false save or any error-level issue cancels the cart save and puts the issue
                // messages, one per line, into the output; with a successful save and only
                // non-error issues, the badges count as saved.
                if (!_bOrderDetailBadgeFlag || _oBadges.ValidationIssues.ErrorCount() > 0)
                {
                    _bSaveCartItemFlag = false;

                    StringBuilder _sbValOutput = new StringBuilder();

                    foreach (CALNENIX.API.Core.Validation.IIssue issue in _oBadges.ValidationIssues)
                        _sbValOutput.AppendLine(issue.Message);

                    _logger.Trace("oBadges.ValidationIssues: " + _sbValOutput.ToString());
                    output.Message = _sbValOutput.ToString();
                }
                else
                    output.Result = true;
                
            }
            return _bSaveCartItemFlag;

        }

        /// <summary>
        /// This method is used to check and clean up any workflow only items.  If a member remarket, as in after buying second seminar, then we need to remove the woorkflow productenty for the first.
        /// </summary>
        /// <param name="cartItemId"></param>
        private void CleanUpWorkFlowItemsFromCart(long cartItemId, string MCID, int SCID, string relatedProductIds)
        {
            // A cart item id of 0, which DoProcess passes when the input has none, skips the
            // delete entirely.
            if (cartItemId > 0)
            {
                StringBuilder SQL = new StringBuilder();
                // Single quotes in the master customer id are doubled so the value stays inside
                // its SQL string literal, so AB'C becomes AB''C; a null id becomes an empty
                // string.
                string safeMCID = (MCID ?? string.Empty).Replace("'", "''");
                _logger.Trace("CleanUpWorkFlowItemsFromCart executed");
                // With related products, this customer's rows are removed when they are the given
                // cart item, are linked to it as related items, or carry any of the related
                // product ids; without them, only the first two conditions apply. Sub customer id
                // 0 is used when the input has none.
                if (!string.IsNullOrWhiteSpace(relatedProductIds))
                {
                    SQL.AppendFormat(@"DELETE CART FROM WEB_SHOPPING_CART_ITEM CART Where CART.MASTER_CUSTOMER_ID='{0}' and CART.SUB_CUSTOMER_ID = {1} AND ( 
                                 (WEB_SHOPPING_CART_ITEM_ID='{2}' OR RELATED_WEB_SHOPPING_CART_ITEM_ID='{2}') OR 
                                 (PRODUCT_ID IN ({3}) ) )", safeMCID, SCID, cartItemId, relatedProductIds);
                }
                else
                {
                    SQL.AppendFormat(@"DELETE CART FROM WEB_SHOPPING_CART_ITEM CART Where CART.MASTER_CUSTOMER_ID='{0}' and CART.SUB_CUSTOMER_ID = {1} AND ( 
                                 (WEB_SHOPPING_CART_ITEM_ID='{2}' OR RELATED_WEB_SHOPPING_CART_ITEM_ID='{2}'))", safeMCID, SCID, cartItemId);
                }
                // The delete is sent as a single SimpleRequest inside a RequestSet through
                // Global.App.GetData, and no result is read back.
                var req = new SimpleRequest("DELETE_CART", SQL.ToString(), null);
                var reqSet = new RequestSet();
                reqSet.Add(req);
                Global.App.GetData(reqSet);
            }
        }

        /// <summary>
        /// This method throws exceptions if the input is invalid
        /// </summary>
        /// <param name="oinput"></param>
        private void ThrowExceptionsIfInputInvalid(Milerel.DataServices.EF.Model.OBNORA.DataModel.MeetingRegistrationInput oinput)
        {
            // Ensure if there are any product to be added
            if (oinput.MtgProductList.Count == 0)
                throw ValidationHelpers.CreateException("Cannot Add to Cart. Product List is Empty");

            // Ensure input has workflow name and id
            if ((oinput.WorkflowName != null && oinput.WorkflowName.Length == 0 && oinput.WorkflowId.Length > 0))
                throw ValidationHelpers.CreateException("Cannot Add to Cart. For workflows, both WorkflowName and WorkflowId are mandatory.");
        }

        /// <summary>
        /// This method creates a WebShoppingCart object based on the input coming in.  If the order number is not there
        /// </summary>
        /// <param name="oinput"></param>
        /// <returns></returns>
        private IWebShoppingCartItems ReturnCartObject(MeetingRegistrationInput oinput)
        {
            // Create an IWebShoppingCartItems object to represents the retrieved cart.
            IWebShoppingCartItems oShoppingCartItems = null;
            // A WebShoppingCartItems collection for the configured organization and unit; nothing
            // is filled into it here, and items are only appended to it.
            oShoppingCartItems = (CALNENIX.API.WebInfo.IWebShoppingCartItems)Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, CALNENIX.Enumerations.NamespaceEnum.WebInfo, "WebShoppingCartItems");

            // If the OrderNumber is not empty, this is a new event badge (from the meeting badge maintenance form)
            if (!String.IsNullOrEmpty(oinput.OrderNumber))
            {

                // The badge update pass runs only when the input names an existing order; new
                // orders go straight to adding items.
                _logger.Trace("Entered ReturnCartObject first If with ordernumber: {0}", oinput.OrderNumber);

                _logger.Trace("Entered second if loop of ReturnCartObject");
                foreach (Milerel.DataServices.EF.Model.OBNORA.DataModel.CartItemProduct CartChangeItem in oinput.MtgProductList)
                {
                    _logger.Trace("Entered CartChangeItem");
                    foreach (Milerel.DataServices.EF.Model.OBNORA.DataModel.CartItemMeetingBadges CartBadgeItem in CartChangeItem.MeetingBadges)
                    {
                        _logger.Trace("Entered CartBadgeItem");
                        // Only badges already on the order are updated here, identified by a
                        // positive order line and a positive badge sequence; badges with sequence
                        // 0 or none are left for AddRemainingItemsToCart to add.
                        if (!string.IsNullOrEmpty(oinput.OrderNumber) && CartChangeItem.OrderLineNumber.HasValue == true && CartChangeItem.OrderLineNumber.Value > 0 && CartBadgeItem.BadgeSequenceNumber.HasValue == true && CartBadgeItem.BadgeSequenceNumber.Value > 0)
                        {
                            _logger.Trace("Before find order detail badges for meeting badges");
                            IOrderDetailBadges oBadges = FindMeetingBadges(oinput.OrderNumber, CartChangeItem.OrderLineNumber, CartBadgeItem.BadgeSequenceNumber);
                            _logger.Trace("After find order detail badges for meeting badges");
                            // The update applies only when exactly one badge matches; zero or
                            // several matches are skipped without any message.
                            if (oBadges.Count == 1)
                            {
                                IOrderDetailBadge APIBadge = oBadges[0];
                                UpdateMeetingBadge(APIBadge, CartBadgeItem);
                                // Saves only when the update changed something.
                                if (APIBadge.IsDirty)
                                {
                                    _logger.Trace("Before Badgeitem save");
                                    bool result = oBadges.Save();
                                    if (!result)
                                        _logger.Trace("Meeting Badgeitem save failed");
                                    // Issue messages are logged whenever any exist, but the
                                    // exception is thrown only if the save failed or an issue is
                                    // an error, so non-error issues alone let processing continue.
                                    if (oBadges.ValidationIssues.Count > 0)
                                    {
                                        StringBuilder _sbValOutput = new StringBuilder();
                                        foreach (CALNENIX.API.Core.Validation.IIssue issue in oBadges.ValidationIssues)
                                            _sbValOutput.AppendLine(issue.Message);
                                        _logger.Trace("   -->  Meeting Badges.Validation Issues: " + _sbValOutput.ToString());
                                        if (!result || oBadges.ValidationIssues.ErrorCount() > 0)
                                            throw ValidationHelpers.CreateException("Meeting Badges.Validation Issues: " + _sbValOutput.ToString());
                                    }
                                    else if (!result)
                                    {
                                        // A failed save with no issues still throws, which aborts
                                        // the whole registration through the catch in DoProcess.
                                        throw ValidationHelpers.CreateException("Meeting Badgeitem save failed");
                                    }
                                    else
                                    {
                                        _logger.Trace("Meeting Badgeitem saved successfully");
                                    }
                                }
                            }
                        }

                    }
                    // Check if there are badges to be updated for sesssion prods
                    foreach (CartItemSubProducts SubItem in CartChangeItem.SubProducts)
                    {
                        // Session sub-products get the same update pass, keyed on the
                        // sub-product's own order line number rather than the parent's.
                        _logger.Trace("Entered Session Products for Badges");
                        foreach (Milerel.DataServices.EF.Model.OBNORA.DataModel.CartItemMeetingBadges CartBadgeItem in SubItem.SessionBadges)
                        {
                            if (!string.IsNullOrEmpty(oinput.OrderNumber) && SubItem.OrderLineNumber.HasValue && SubItem.OrderLineNumber.Value > 0 && CartBadgeItem.BadgeSequenceNumber.HasValue && CartBadgeItem.BadgeSequenceNumber.Value > 0)
                            {
                                _logger.Trace("Before find order detail badges for session badges");
                                // find the badge to be updated
                                IOrderDetailBadges oBadges = FindMeetingBadges(oinput.OrderNumber, SubItem.OrderLineNumber, CartBadgeItem.BadgeSequenceNumber);
                                _logger.Trace("After find order detail badges for session badges");
                                if (oBadges.Count == 1)
                                {
                                    IOrderDetailBadge APIBadge = oBadges[0];
                                    // Update the badge
                                    _logger.Trace("Updating Session Badges");
                                    UpdateMeetingBadge(APIBadge, CartBadgeItem);
                                    if (APIBadge.IsDirty)
                                    {
                                        bool result = oBadges.Save();
                                        if (!result)
                                            _logger.Trace("Meeting Badgeitem save failed");
                                        if (oBadges.ValidationIssues.Count > 0)
                                        {
                                            StringBuilder _sbValOutput = new StringBuilder();
                                            foreach (CALNENIX.API.Core.Validation.IIssue issue in oBadges.ValidationIssues)
                                                _sbValOutput.AppendLine(issue.Message);
                                            _logger.Trace("   -->  Session Badges.Validation Issues: " + _sbValOutput.ToString());
                                            // Same rule as for meeting badges: errors or a failed
                                            // save throw, while non-error issues are only logged.
                                            if (!result || oBadges.ValidationIssues.ErrorCount() > 0)
                                                throw ValidationHelpers.CreateException("Session Badges.Validation Issues: " + _sbValOutput.ToString());
                                        }
                                        else if (!result)
                                        {
                                            throw ValidationHelpers.CreateException("Session Badgeitem save failed");
                                        }
                                        else
                                        {
                                            _logger.Trace("Session Badgeitem saved successfully");
                                        }
                                    }
                                }
                            }
                        }
                    }
                }
            }
            // Add the new items to the cart
            _logger.Trace("Adding new non mbr products");
            // Non-MBR products are appended first and MBR products second, keeping input order
            // within each group; the comparison is exact and case-sensitive, and a null Subsystem
            // lands in the non-MBR group.
            List<CartItemProduct> nonMbrProdList = oinput.MtgProductList.Cast<CartItemProduct>().Where(CartItem => CartItem.Subsystem != "MBR").ToList();
            AddRemainingItemsToCart(oShoppingCartItems, nonMbrProdList, oinput);

            _logger.Trace("Adding new mbr products");
            List<CartItemProduct> mbrProdList = oinput.MtgProductList.Cast<CartItemProduct>().Where(CartItem => CartItem.Subsystem == "MBR").ToList();
            AddRemainingItemsToCart(oShoppingCartItems, mbrProdList, oinput);

            // The returned collection holds only newly appended items; badge edits on an existing
            // order were saved above and are not part of it.
            return oShoppingCartItems;

        }
        /// <summary>
        /// This method adds the remaining products to the cart.  Do not need to know if there is an addon, etc.  Adds mbr and non mbr products
        /// </summary>
        /// <param name="pShoppingCartItems"></param>
        /// <param name="pProductList"></param>
        /// <param name="pinput"></param>
        private void AddRemainingItemsToCart(IWebShoppingCartItems pShoppingCartItems, List<CartItemProduct> pProductList, MeetingRegistrationInput pinput)
        {
            // loop through the rest of the Product Array
            IWebShoppingCartItem oShoppingCartItem = null;
            IWebShoppingCartItemBadge oShoppingCartItemBadge = null;
            // Holds the id of the latest top-level item so that the session items added after it
            // can point back to it through RelatedWebShoppingCartItemId.
            long _tempId = 0;
            _logger.Trace(string.Format("Begin AddRemaininItemsToCart. {0} items to be added", pProductList.Count));
            foreach (Milerel.DataServices.EF.Model.OBNORA.DataModel.CartItemProduct CartItem in pProductList)
            {
 
                    // Each product becomes one new cart item, and its session sub-products become
                    // further items added right after it.
                    oShoppingCartItem = pShoppingCartItems.AddNew();
                    if (!string.IsNullOrEmpty(pinput.OrderNumber))
                        oShoppingCartItem.OrderNumber = pinput.OrderNumber;
                    if (CartItem.OrderLineNumber.GetValueOrDefault(0) > 0)
                        oShoppingCartItem.OrderLineNumber = CartItem.OrderLineNumber.GetValueOrDefault(0);
                    _tempId = oShoppingCartItem.WebShoppingCartItemId;
                    // A product with no order line number, or 0, is flagged as a new order line; a
                    // positive line number clears the flag, and that decides whether
                    // IsCartItemSaveRequired writes its badges directly or leaves it for the cart
                    // save.
                    oShoppingCartItem.AddToOrderFlag = CartItem.OrderLineNumber.GetValueOrDefault(0) == 0;
                    oShoppingCartItem.MasterCustomerId = pinput.MasterCustomerId;
                    // A missing sub customer id is stored as 0, the same value the cleanup uses.
                    if (pinput.SubCustomerId != null)
                        oShoppingCartItem.SubCustomerId = pinput.SubCustomerId.Value;
                    else
                        oShoppingCartItem.SubCustomerId = 0;

                    // Input-level values such as the market code, workflow ids and name, and
                    // preferred currency are copied only when non-empty, so an empty input value
                    // leaves the new item's default in place.
                    if (!string.IsNullOrEmpty(pinput.MarketCode))
                        oShoppingCartItem.MarketCode = pinput.MarketCode;
                    if (!string.IsNullOrEmpty(pinput.WorkflowId))
                        oShoppingCartItem.WorkflowId = pinput.WorkflowId;
                    _logger.Trace("Added workflowid: {0}", pinput.WorkflowId);
                    if (!string.IsNullOrEmpty(pinput.QuestionnaireWorkflowId))
                        oShoppingCartItem.QuestionnaireWorkflowId = pinput.QuestionnaireWorkflowId;
                    _logger.Trace("Added QuestionnaireWorkflowId: {0}", pinput.QuestionnaireWorkflowId);
                    if (!string.IsNullOrEmpty(pinput.WorkflowName))
                        oShoppingCartItem.WorkflowName = pinput.WorkflowName;
                    _logger.Trace("Added WorkflowName: {0}", pinput.WorkflowName);
                    if (!string.IsNullOrEmpty(pinput.PreferredCurrencyCode))
                        oShoppingCartItem.PreferredCurrency = pinput.PreferredCurrencyCode;

                    oShoppingCartItem.ShipMasterCustomerId = CartItem.ShipMasterCustomerId;
                    oShoppingCartItem.ShipSubCustomerId = CartItem.ShipSubCustomerId.GetValueOrDefault();
                    oShoppingCartItem.ShipLabelName = CartItem.ShipLabelName;
                    oShoppingCartItem.RateStructure = CartItem.RateStructure;
                    oShoppingCartItem.RateCode = CartItem.RateCode;
                    oShoppingCartItem.Subsystem = CartItem.Subsystem;
                    // A null AlwaysRenewFlag is stored as false.
                    oShoppingCartItem.AlwaysRenewFlag = CartItem.AlwaysRenewFlag == null ? false : CartItem.AlwaysRenewFlag.Value;
                    oShoppingCartItem.QualifiedRateStructures = CartItem.QualifiedRateStructures;
                    // Without a membership start date, the start date is DateTime.MinValue; with
                    // one, it is the given date.
                    oShoppingCartItem.StartDate = (CartItem.MembershipStartDate == null ? DateTime.MinValue : CartItem.MembershipStartDate.Value);
                    if (CartItem.UmbrellaProductId != null && (CartItem.UmbrellaProductId.Value != 0 || CartItem.UmbrellaProductId == null))
                        oShoppingCartItem.UmbrellaOptionProductId = CartItem.UmbrellaProductId.Value;
                    if (CartItem.MembershipStartDate != null)
                        oShoppingCartItem.StartDate = CartItem.MembershipStartDate.Value;
                    // End date, delivery method and opted-out flag are set only when supplied.
                    if (CartItem.MembershipEndDate != null)
                        oShoppingCartItem.EndDate = CartItem.MembershipEndDate.Value;
                    if (!string.IsNullOrEmpty(CartItem.DeliveryMethodCode))
                        oShoppingCartItem.DeliveryMethodCode = CartItem.DeliveryMethodCode;
                    if (CartItem.OptedOutFlag != null)
                        oShoppingCartItem.OptedOutFlag = CartItem.OptedOutFlag.Value;
                    oShoppingCartItem.ProductId = CartItem.ProductId;
                    // Quantity is set only for positive values; null, zero or negative leaves the
                    // item's default.
                    if (CartItem.Quantity != null && CartItem.Quantity > 0)
                        oShoppingCartItem.Quantity = CartItem.Quantity.Value;
                    // Only the log text depends on MeetingRegistrationOrderLineNumber here; the
                    // item's fields are the same either way.
                    if (pinput.MeetingRegistrationOrderLineNumber != null)
                        _logger.Trace("New sub Product # {0},{1} has being added to an existing order in shopping cart", oShoppingCartItem.ProductId, pinput.OrderNumber);
                    else
                        _logger.Trace("New Product # {0},{1} has being added to the shopping cart", oShoppingCartItem.ProductId, pinput.OrderNumber);

                    // add the shopping cart badges
                    foreach (Milerel.DataServices.EF.Model.OBNORA.DataModel.CartItemMeetingBadges CartBadgeItem in CartItem.MeetingBadges)
                    {
                        // Don't add the badge if it already existed previously
                        if (CartBadgeItem.BadgeSequenceNumber.GetValueOrDefault(0) == 0)
                        {
                            // add the badge information
                            oShoppingCartItemBadge = oShoppingCartItem.ShoppingCartBadges.AddNew();
                            // Each new badge is linked to its parent item through the item's
                            // WebShoppingCartItemId as read when the badge is added.
                            oShoppingCartItemBadge.WebShoppingCartItemId = oShoppingCartItem.WebShoppingCartItemId;
                            if (!string.IsNullOrEmpty(pinput.OrderNumber))
                                _logger.Trace("Adding meeting Badge info to existing order");
                            else
                                _logger.Trace("Adding meeting Badge info to new order");

                            if (!string.IsNullOrEmpty(CartBadgeItem.BadgeTypeCode))
                                oShoppingCartItemBadge.BadgeTypeCode.Code = CartBadgeItem.BadgeTypeCode;
                            // When no badge type was supplied, the first entry of the badge type
                            // code list becomes the default; with an empty list, the code stays
                            // empty.
                            if (string.IsNullOrEmpty(oShoppingCartItemBadge.BadgeTypeCode.Code) && oShoppingCartItemBadge.BadgeTypeCode.List.Count > 0)
                                oShoppingCartItemBadge.BadgeTypeCode.Code = oShoppingCartItemBadge.BadgeTypeCode.List[0].Code;
                            // Badge text fields are copied only when non-empty, so blanks in the
                            // input never overwrite a new badge's defaults; UpdateMeetingBadge, by
                            // contrast, copies blanks and nulls onto existing badges.
                            if (!string.IsNullOrEmpty(CartBadgeItem.FullName))
                                oShoppingCartItemBadge.FullName = CartBadgeItem.FullName;
                            if (!string.IsNullOrEmpty(CartBadgeItem.FirstName))
                                oShoppingCartItemBadge.FirstName = CartBadgeItem.FirstName;
                            if (!string.IsNullOrEmpty(CartBadgeItem.LastName))
                                oShoppingCartItemBadge.LastName = CartBadgeItem.LastName;
                            if (!string.IsNullOrEmpty(CartBadgeItem.NickName))
                                oShoppingCartItemBadge.NickName = CartBadgeItem.NickName;
                            if (!string.IsNullOrEmpty(CartBadgeItem.CompanyName))
                                oShoppingCartItemBadge.CompanyName = CartBadgeItem.CompanyName;
                            if (!string.IsNullOrEmpty(CartBadgeItem.JobTitle))
                                oShoppingCartItemBadge.JobTitle = CartBadgeItem.JobTitle;
                            if (!string.IsNullOrEmpty(CartBadgeItem.City))
                                oShoppingCartItemBadge.City = CartBadgeItem.City;
                            if (!string.IsNullOrEmpty(CartBadgeItem.State))
                                oShoppingCartItemBadge.State = CartBadgeItem.State;
                            if (!string.IsNullOrEmpty(CartBadgeItem.CountryCode))
                                oShoppingCartItemBadge.CountryCode = CartBadgeItem.CountryCode;
                            if (!string.IsNullOrEmpty(CartBadgeItem.PostalCode))
                                oShoppingCartItemBadge.PostalCode = CartBadgeItem.PostalCode;
                            if (!string.IsNullOrEmpty(CartBadgeItem.RateCodeDescription))
                                oShoppingCartItemBadge.RateCodeDescription = CartBadgeItem.RateCodeDescription;

                        }

                    }
                    // Add all the session products
                    foreach (Milerel.DataServices.EF.Model.OBNORA.DataModel.CartItemSubProducts SubItem in CartItem.SubProducts)
                    {
                        // Each session sub-product becomes its own cart item, linked to its parent
                        // product's item through the id saved in _tempId.
                        oShoppingCartItem = pShoppingCartItems.AddNew();
                        oShoppingCartItem.RelatedWebShoppingCartItemId = _tempId;
                        if (!string.IsNullOrEmpty(pinput.OrderNumber))
                        {
                            _logger.Trace("Adding meeting Badge info to existing order");
                            oShoppingCartItem.OrderNumber = pinput.OrderNumber;
                            // On an existing order, a session item takes the meeting
                            // registration's order line rather than its own, while its
                            // AddToOrderFlag below comes from the sub-product's own line number.
                            if (pinput.MeetingRegistrationOrderLineNumber != null)
                                oShoppingCartItem.OrderLineNumber = pinput.MeetingRegistrationOrderLineNumber.Value;
                        }
                        else
                            _logger.Trace("Adding meeting Badge info to new order");

                        oShoppingCartItem.AddToOrderFlag = SubItem.OrderLineNumber.GetValueOrDefault(0) == 0;
                        oShoppingCartItem.MasterCustomerId = pinput.MasterCustomerId;
                        if (pinput.SubCustomerId != null)
                            oShoppingCartItem.SubCustomerId = pinput.SubCustomerId.Value;
                        else
                            oShoppingCartItem.SubCustomerId = 0;

                        if (!string.IsNullOrEmpty(pinput.MarketCode))
                            oShoppingCartItem.MarketCode = pinput.MarketCode;
                        if (!string.IsNullOrEmpty(pinput.WorkflowId))
                            oShoppingCartItem.WorkflowId = pinput.WorkflowId;
                        if (!string.IsNullOrEmpty(pinput.QuestionnaireWorkflowId))
                            oShoppingCartItem.QuestionnaireWorkflowId = pinput.QuestionnaireWorkflowId;
                        if (!string.IsNullOrEmpty(pinput.WorkflowName))
                            oShoppingCartItem.WorkflowName = pinput.WorkflowName;
                        if (!string.IsNullOrEmpty(pinput.PreferredCurrencyCode))
                            oShoppingCartItem.PreferredCurrency = pinput.PreferredCurrencyCode;

                        // Shipping details and qualified rate structures come from the parent
                        // product; rate structure, rate code, subsystem, product id, delivery
                        // method and opted-out flag come from the sub-product.
                        oShoppingCartItem.ShipMasterCustomerId = CartItem.ShipMasterCustomerId;
                        oShoppingCartItem.ShipSubCustomerId = CartItem.ShipSubCustomerId.GetValueOrDefault();
                        oShoppingCartItem.QualifiedRateStructures = CartItem.QualifiedRateStructures;
                        oShoppingCartItem.RateStructure = SubItem.RateStructure;
                        oShoppingCartItem.RateCode = SubItem.RateCode;
                        oShoppingCartItem.Subsystem = SubItem.Subsystem;
                        oShoppingCartItem.ProductId = SubItem.ProductId;
                        if (!string.IsNullOrEmpty(SubItem.DeliveryMethodCode))
                            oShoppingCartItem.DeliveryMethodCode = SubItem.DeliveryMethodCode;
                        if (SubItem.OptedOutFlag != null)
                            oShoppingCartItem.OptedOutFlag = SubItem.OptedOutFlag.Value;

                        // add the shopping cart badges
                        foreach (Milerel.DataServices.EF.Model.OBNORA.DataModel.CartItemMeetingBadges CartBadgeItem in SubItem.SessionBadges)
                        {
                            // Same rule as for meeting badges: only session badges with sequence 0
                            // or none are added, with the same badge type default and the same
                            // copying of non-empty fields.
                            if (CartBadgeItem.BadgeSequenceNumber.GetValueOrDefault(0) == 0)
                            {
                                // add the badge information
                                oShoppingCartItemBadge = oShoppingCartItem.ShoppingCartBadges.AddNew();
                                oShoppingCartItemBadge.WebShoppingCartItemId = oShoppingCartItem.WebShoppingCartItemId;
                                _logger.Trace("Adding session Badge info");
                                if (!string.IsNullOrEmpty(CartBadgeItem.BadgeTypeCode))
                                    oShoppingCartItemBadge.BadgeTypeCode.Code = CartBadgeItem.BadgeTypeCode;
                                if (string.IsNullOrEmpty(oShoppingCartItemBadge.BadgeTypeCode.Code) && oShoppingCartItemBadge.BadgeTypeCode.List.Count > 0)
                                    oShoppingCartItemBadge.BadgeTypeCode.Code = oShoppingCartItemBadge.BadgeTypeCode.List[0].Code;
                                if (!string.IsNullOrEmpty(CartBadgeItem.FullName))
                                    oShoppingCartItemBadge.FullName = CartBadgeItem.FullName;
                                if (!string.IsNullOrEmpty(CartBadgeItem.FirstName))
                                    oShoppingCartItemBadge.FirstName = CartBadgeItem.FirstName;
                                if (!string.IsNullOrEmpty(CartBadgeItem.LastName))
                                    oShoppingCartItemBadge.LastName = CartBadgeItem.LastName;
                                if (!string.IsNullOrEmpty(CartBadgeItem.NickName))
                                    oShoppingCartItemBadge.NickName = CartBadgeItem.NickName;
                                if (!string.IsNullOrEmpty(CartBadgeItem.CompanyName))
                                    oShoppingCartItemBadge.CompanyName = CartBadgeItem.CompanyName;
                                if (!string.IsNullOrEmpty(CartBadgeItem.JobTitle))
                                    oShoppingCartItemBadge.JobTitle = CartBadgeItem.JobTitle;
                                if (!string.IsNullOrEmpty(CartBadgeItem.City))
                                    oShoppingCartItemBadge.City = CartBadgeItem.City;
                                if (!string.IsNullOrEmpty(CartBadgeItem.State))
                                    oShoppingCartItemBadge.State = CartBadgeItem.State;
                                if (!string.IsNullOrEmpty(CartBadgeItem.CountryCode))
                                    oShoppingCartItemBadge.CountryCode = CartBadgeItem.CountryCode;
                                if (!string.IsNullOrEmpty(CartBadgeItem.PostalCode))
                                    oShoppingCartItemBadge.PostalCode = CartBadgeItem.PostalCode;
                                if (!string.IsNullOrEmpty(CartBadgeItem.RateCodeDescription))
                                    oShoppingCartItemBadge.RateCodeDescription = CartBadgeItem.RateCodeDescription;
                                _logger.Trace("Added session Badge info");
                            }
                        }
                    }
                
            }
            _logger.Trace("End AddRemaininItemsToCart.");
        }
        /// <summary>
        /// This method updates an existing badge with new info
        /// </summary>
        /// <param name="APIBadge"></param>
        /// <param name="CartBadgeItem"></param>
        private void UpdateMeetingBadge(IOrderDetailBadge APIBadge, Milerel.DataServices.EF.Model.OBNORA.DataModel.CartItemMeetingBadges CartBadgeItem)
        {
            _logger.Trace(string.Format("Begin update meeting badge for order # {0} Line # {1}", APIBadge.OrderNumber, APIBadge.OrderLineNumber));

            // Each field is assigned only when it differs from the input, so a badge whose values
            // all match is left untouched. Unlike the add path, null or empty input values are
            // written over existing ones, and the badge type is never changed here.
            if (APIBadge.FirstName != CartBadgeItem.FirstName)
                APIBadge.FirstName = CartBadgeItem.FirstName;
            if (APIBadge.LastName != CartBadgeItem.LastName)
                APIBadge.LastName = CartBadgeItem.LastName;
            if (APIBadge.Nickname != CartBadgeItem.NickName)
                APIBadge.Nickname = CartBadgeItem.NickName;
            if (APIBadge.CompanyName != CartBadgeItem.CompanyName)
                APIBadge.CompanyName = CartBadgeItem.CompanyName;
            if (APIBadge.FullName != CartBadgeItem.FullName)
                APIBadge.FullName = CartBadgeItem.FullName;
            if (APIBadge.PrimaryJobTitle != CartBadgeItem.JobTitle)
                APIBadge.PrimaryJobTitle = CartBadgeItem.JobTitle;
            if (APIBadge.City != CartBadgeItem.City)
                APIBadge.City = CartBadgeItem.City;
            if (APIBadge.State != CartBadgeItem.State)
                APIBadge.State = CartBadgeItem.State;
            if (APIBadge.CountryCode.Code != CartBadgeItem.CountryCode)
                APIBadge.CountryCode.Code = CartBadgeItem.CountryCode;
            if (APIBadge.PostalCode != CartBadgeItem.PostalCode)
                APIBadge.PostalCode = CartBadgeItem.PostalCode;

            _logger.Trace(string.Format("End update meeting badge for order # {0} Line # {1}", APIBadge.OrderNumber, APIBadge.OrderLineNumber));
        }

        /// <summary>
        /// This method finds meeting badges for a given order number, order line number and badge sequence number
        /// </summary>
        /// <param name="orderNumber"></param>
        /// <param name="orderLineNumber"></param>
        /// <param name="badgeSequenceNumber"></param>
        /// <returns></returns>
        private IOrderDetailBadges FindMeetingBadges(string orderNumber, int? orderLineNumber, long? badgeSequenceNumber)
        {
            // orderLineNumber and badgeSequenceNumber must have values because .Value is read here
            // and below; both callers check HasValue and a positive value first.
            _logger.Trace(string.Format("Begin find meeting badge for Order # {0} Line # {1} Badge Sequence # {2} ", orderNumber, orderLineNumber.Value, badgeSequenceNumber.Value));
            IOrderDetailBadges oBadges = (CALNENIX.API.OrderInfo.IOrderDetailBadges)Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, CALNENIX.Enumerations.NamespaceEnum.OrderInfo, "OrderDetailBadges");
            // All three filters are applied together as string values before Fill loads the
            // matches; callers act only when exactly one badge comes back.
            oBadges.Filter.Add("OrderNumber", orderNumber);
            oBadges.Filter.Add("OrderLineNumber", orderLineNumber.Value.ToString());
            oBadges.Filter.Add("BadgeSeq", badgeSequenceNumber.Value.ToString());
            oBadges.Fill();
            _logger.Trace(string.Format("End find meeting badge for Order # {0} Line # {1} Badge Sequence # {2} ", orderNumber, orderLineNumber.Value, badgeSequenceNumber.Value));
            return oBadges;
        }

    }

}
