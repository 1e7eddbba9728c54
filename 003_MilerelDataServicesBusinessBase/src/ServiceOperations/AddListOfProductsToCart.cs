/*
 * Turns one add-to-cart request (a list of products with optional badges, sub items and chapter
 * benefits) into a tree of web shopping cart rows, saves them, and reports every saved row back.
 * DoProcess runs a fixed order: validate the input, delete cart rows already tagged with the same
 * workflow for the customer, build new rows through ReturnCartObject and AddItemsToCart, pass the
 * collection to AddModOperHelper, then save. Rows are linked by RelatedWebShoppingCartItemId: sub
 * items point at their product row, and chapter benefits point at their sub item row. Request-wide
 * values are copied onto every row, such as customer ids, market code, workflow, segment fields
 * and currency, while rate, product and price fields come from the level that owns them. Any
 * exception raised inside DoProcess's try block leaves it as one new exception whose text holds
 * the original one.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Logging;
using Milerel.Persistence;
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text;
using CALNENIX.API.Core;
using CALNENIX.API.WebInfo;
using CALNENIX.DataAccess;
using CALNENIX.Enumerations;
using CALNENIX.Interfaces;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    /// <summary>
    /// This Service Operation is used to Add a combination (with different subsystems) of products to Cart.
    /// </summary>
    class AddListOfProductsToCart : IServiceOperationManager
    {
        /// <summary>
        /// One logger shared by every instance; it records trace messages only, on entry to
        /// DoProcess and when the cleanup delete runs.
        /// </summary>
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();
        
        /// <summary>
        /// This method is used to invoke the service operation for Add Products To Cart.
        /// </summary>
        /// <param name="StateMgr"></param>
        /// <param name="o"></param>
        /// <returns></returns>

        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            _logger.Trace("AddListOfProductsToCart called");
            
            // The cast sits outside the try, so a BusinessEntity of another type raises
            // InvalidCastException unwrapped, unlike the errors below.
            AddListOfProductsToCartInput oInput = (AddListOfProductsToCartInput)o;
            AddListOfProductsToCartOutput oOutput = new AddListOfProductsToCartOutput();
            
            // Result is replaced only by Save's return value, so a path that never reaches Save
            // cannot report success; Message stays empty on every path shown.
            oOutput.Result = false;
            oOutput.Message = string.Empty;
            try
            {
                // Validation must come first, because the delete below goes straight to the
                // database and a request rejected after it would already have cleared the
                // customer's workflow rows.
                ThrowExceptionsIfInputInvalid(oInput);

                // Old rows for this workflow are removed before the new ones are built, so sending
                // the same workflow again replaces its cart contents instead of adding a second
                // copy; the delete is sent through its own request, apart from Save.
                CleanUpWorkFlowItemsFromCart(oInput.WorkflowName, oInput.MasterCustomerId, oInput.SubCustomerId);

                // The returned collection holds the new rows for every product, in the order they
                // were appended, with RemovedChapters rows already taken out.
                IWebShoppingCartItems oWebShoppingCartItems = ReturnCartObject(oInput);

                // Runs on the finished collection, after all sub item and chapter benefit rows
                // exist, and before Save writes them.
                AddModOperHelper.SetAddModOper(oWebShoppingCartItems, oInput);

                // Result mirrors Save's boolean; a false return still falls through and the rows
                // are listed anyway.
                oOutput.Result = oWebShoppingCartItems.Save();

                // Every row in the collection is echoed back: top-level products, sub items and
                // chapter benefits. Callers can rebuild the tree from WebShoppingCartItemId and
                // RelatedWebShoppingCartItem, which are read after Save.
                foreach (IWebShoppingCartItem oItemCollection in oWebShoppingCartItems)
                {
                    oOutput.WebShoppingCartItems.Add(new AddWebShoppingCartItemOutput()
                    {
                        WebShoppingCartItemId = oItemCollection.WebShoppingCartItemId,
                        RelatedWebShoppingCartItem = oItemCollection.RelatedWebShoppingCartItemId,
                        AnonymousUserId = oItemCollection.AnonymousUserId,
                        MasterCustomerId = oItemCollection.MasterCustomerId,
                        SubCustomerId = oItemCollection.SubCustomerId,
                        WorkflowId = oItemCollection.WorkflowId,
                        WorkflowName = oItemCollection.WorkflowName
                    });
                }

                return oOutput;
            }
            catch (Exception ex)
            {
                // Validation errors from ThrowExceptionsIfInputInvalid also land here, so callers
                // get them rewrapped with this prefix plus the full text and stack trace of the
                // inner exception, not as their original type.
                throw ValidationHelpers.CreateException("DoProcess -AddListOfProductsToCart: Error encountered while adding list of products to cart." + ex.ToString());
            }

        }

        /// <summary>
        /// Deletes the workflows present in the cart
        /// </summary>
        /// <param name="WorkflowName"></param>
        /// <param name="MCID"></param>
        /// <param name="SCID"></param>
        private void CleanUpWorkFlowItemsFromCart(string WorkflowName, string MCID, int SCID)
        {
            // A null or empty workflow name skips the delete, so requests without a workflow never
            // clear existing cart rows.
            if (!String.IsNullOrEmpty(WorkflowName))
            {
                StringBuilder sWhere = new StringBuilder();
                _logger.Trace("CleanUpWorkFlowItemsFromCart executed");
                // Both string values pass through EscapeSqlLiteral before they are placed inside
                // quotes, while SCID is an int written as a bare number. For MCID 000123, SCID 0
                // and workflow REN, the condition reads MASTER_CUSTOMER_ID='000123' and
                // SUB_CUSTOMER_ID = 0 and WORKFLOW_NAME='REN'.
                sWhere.AppendFormat("DELETE CART FROM WEB_SHOPPING_CART_ITEM CART Where CART.MASTER_CUSTOMER_ID='{0}' and CART.SUB_CUSTOMER_ID = {1} and CART.WORKFLOW_NAME='{2}'", EscapeSqlLiteral(MCID), SCID, EscapeSqlLiteral(WorkflowName));
                // The statement is sent as a SimpleRequest inside a one-item RequestSet through
                // GetData, and no result is read back.
                SimpleRequest oselect = new SimpleRequest("DELETE_SHOPPING_CART", sWhere.ToString(), null);
                RequestSet rset = new RequestSet();
                rset.Add(oselect);
                CALNENIX.Global.App.GetData(rset);
            }
        }

        /// <summary>
        /// Escapes a value for use inside a quoted SQL string literal
        /// </summary>
        /// <param name="value"></param>
        /// <returns></returns>
        private static string EscapeSqlLiteral(string value)
        {
            // Null becomes an empty string and each single quote is doubled, so O'Neil becomes
            // O''Neil and stays inside the quoted literal.
            return (value ?? string.Empty).Replace("'", "''");
        }

        /// <summary>
        /// Method that throws exception if the input object doesn't satisfy the prerequisite for the Service Operation
        /// </summary>
        /// <param name="oinput"></param>
        private void ThrowExceptionsIfInputInvalid(AddListOfProductsToCartInput oinput)
        {
            // Count is read directly, so ProductList must not be null; an empty list stops the
            // request before anything is deleted.
            if (oinput.ProductList.Count == 0)
                throw ValidationHelpers.CreateException("Cannot Add to Cart. Product List is Empty");

            // Fires only when WorkflowName is an empty string (not null) while WorkflowId has
            // text. An empty name with WF1 throws, a null name with WF1 passes, and a name with an
            // empty id also passes.
            if (oinput.WorkflowName != null && (oinput.WorkflowName.Length == 0 && oinput.WorkflowId.Length > 0))
                throw ValidationHelpers.CreateException("Cannot Add to Cart. For workflows, both WorkflowName and WorkflowId are mandatory.");

            // The four segment fields are all or nothing: if any one has text, all four must have
            // text, or the request is rejected; if all are empty the check is skipped.
            if (!string.IsNullOrEmpty(oinput.SegmentRuleCode) || !string.IsNullOrEmpty(oinput.SegmentQualifier1) || !string.IsNullOrEmpty(oinput.SegmentQualifier2) || !string.IsNullOrEmpty(oinput.SegmentName))
            {
                if (string.IsNullOrEmpty(oinput.SegmentRuleCode) || string.IsNullOrEmpty(oinput.SegmentQualifier1) || string.IsNullOrEmpty(oinput.SegmentQualifier2) || string.IsNullOrEmpty(oinput.SegmentName))
                {
                    throw ValidationHelpers.CreateException("Cannot Add to Cart. For Affiliate Management, Segment Rule Code, Segment Qualifier 1, Segment Qualifier 2 and Segment Name are required");
                }
            }
        }

        /// <summary>
        /// Determines the IWebShoppingCartItems to be added,updated or deleted from the input
        /// </summary>
        /// <param name="oinput"></param>
        /// <returns></returns>
        private IWebShoppingCartItems ReturnCartObject(AddListOfProductsToCartInput oinput)
        {
            IWebShoppingCartItems pShoppingCartItems = null;
            // The collection comes from the global factory for ProductHelpers' organisation and
            // unit; below, rows are only appended to it.
            pShoppingCartItems = (IWebShoppingCartItems)CALNENIX.Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, NamespaceEnum.ShoppingCart, "WebShoppingCartItems");
            
            /**As per DBDesign, Members and Subscriptions should be modelled as below:
             * 
             * Member/Subscription
             * ...Sub Item 1 (DONOT ADD TO ORDER = True)
             * ......Badge 1
             * ......Chapter Benefit 1
             * ......Chapter Benefit 2
             * ...Sub Item 2 (DONOT ADD TO ORDER = True)
             * ......Badge 1
             * ......Chapter Benefit 1
             * ......Chapter Benefit 2
             * 
             * As per Session Based Services(Enhanced GDI), Members and Subscriptions should be modelled as below:
             *     
             * Member/Subscription
             * ...Badge 1
             * ...Badge 2
             * ...Sub Item 1 (DONOT ADD TO ORDER = True)
             * ...Sub Item 2 (DONOT ADD TO ORDER = True)
             * 
             * For Non Members/Subscription: a simple hierarchichal structure is followed:
             * 
             * RelatedWebShoppingCartItemId = 0
             * 
             * **/

            List<CartItemProduct> MemberLevelProducts = oinput.ProductList.Cast<CartItemProduct>().Where(CartItem => CartItem.Subsystem != "MBR").ToList();

            // Going by the filters, the first pass adds every product whose Subsystem is not
            // exactly MBR and the second pass adds those that are. MBR products therefore come
            // after all others in the collection and in the output; the match is exact and
            // case-sensitive.
            AddItemsToCart(pShoppingCartItems, MemberLevelProducts, oinput);

            List<CartItemProduct> NonMemberLevelProducts = oinput.ProductList.Cast<CartItemProduct>().Where(CartItem => CartItem.Subsystem == "MBR").ToList();

            AddItemsToCart(pShoppingCartItems, NonMemberLevelProducts, oinput);                   

            return pShoppingCartItems;
        }       

        /// <summary>
        /// Method that adds the given products, their badges, sub items and chapter benefits to the Shopping Cart
        /// </summary>
        /// <param name="pShoppingCartItems"></param>
        /// <param name="pProductList"></param>
        /// <param name="pinput"></param>
        private void AddItemsToCart(IWebShoppingCartItems pShoppingCartItems, List<CartItemProduct> pProductList, AddListOfProductsToCartInput pinput)
        {
            // For each product, this appends one top-level row and its meeting badges, then one
            // row per sub item with its session badges, then one row per chapter benefit under
            // that sub item, all into the shared collection. It finally prunes listed chapter
            // benefits from that product's tree.
            IWebShoppingCartItem oShoppingCart = null;
            IWebShoppingCartItemBadge oShoppingCartBadge = null;            

            foreach (CartItemProduct oProduct in pProductList)
            {
                oShoppingCart = pShoppingCartItems.AddNew();
                // The product row's id is kept here because oShoppingCart is reused for each sub
                // item below; after that loop it points at the last sub item, and only this copy
                // still links sub items and the RemovedChapters filter to the product row.
                long pRelatedWebShoppingCartItem = oShoppingCart.WebShoppingCartItemId;

                
                // Top-level rows are always flagged for the order; only sub item and chapter
                // benefit rows can clear this flag.
                oShoppingCart.AddToOrderFlag = true;               

                // Contact Ids
                oShoppingCart.MasterCustomerId = pinput.MasterCustomerId;
                oShoppingCart.SubCustomerId = pinput.SubCustomerId;

                // others
                if (!String.IsNullOrEmpty(pinput.MarketCode))
                {
                    // Request-level optional values are copied only when non-empty, so an empty
                    // input leaves the row's own default instead of overwriting it; the same
                    // pattern repeats for every row type below.
                    oShoppingCart.MarketCode = pinput.MarketCode;
                }

                if (!String.IsNullOrEmpty(pinput.WorkflowId))
                {
                    oShoppingCart.WorkflowId = pinput.WorkflowId;
                }

                if (!String.IsNullOrEmpty(pinput.WorkflowName))
                {
                    oShoppingCart.WorkflowName = pinput.WorkflowName;
                }

                if (!String.IsNullOrEmpty(pinput.SegmentRuleCode))
                {
                    oShoppingCart.SegmentRuleCode = pinput.SegmentRuleCode;
                }

                if (!String.IsNullOrEmpty(pinput.SegmentQualifier1))
                {
                    oShoppingCart.SegmentQualifier1 = pinput.SegmentQualifier1;
                }

                if (!String.IsNullOrEmpty(pinput.SegmentQualifier2))
                {
                    oShoppingCart.SegmentQualifier2 = pinput.SegmentQualifier2;
                }

                if (!String.IsNullOrEmpty(pinput.SegmentName))
                {
                    oShoppingCart.SegmentName = pinput.SegmentName;
                }

                if (!String.IsNullOrEmpty(pinput.PreferredCurrencyCode))
                {
                    oShoppingCart.PreferredCurrency = pinput.PreferredCurrencyCode;
                }

                // Shipping ids, label and rates come straight from the product with no empty
                // checks, unlike the request-level fields above.
                oShoppingCart.ShipMasterCustomerId = oProduct.ShipMasterCustomerId;
                oShoppingCart.ShipSubCustomerId = (int)oProduct.ShipSubCustomerId;
                oShoppingCart.ShipLabelName = oProduct.ShipLabelName;
                oShoppingCart.RateStructure = oProduct.RateStructure;
                oShoppingCart.RateCode = oProduct.RateCode;

                oShoppingCart.Subsystem = oProduct.Subsystem;
                // A missing AlwaysRenewFlag counts as false.
                oShoppingCart.AlwaysRenewFlag = oProduct.AlwaysRenewFlag ?? false;
                oShoppingCart.QualifiedRateStructures = oProduct.QualifiedRateStructures;                

                // A null MembershipStartDate falls back to DateTime.MinValue, so every top-level
                // row gets a start date.
                oShoppingCart.StartDate = oProduct.MembershipStartDate ?? DateTime.MinValue;

                // Both null and 0 leave UmbrellaOptionProductId untouched.
                if (oProduct.UmbrellaProductId != null && oProduct.UmbrellaProductId != 0)
                {
                    oShoppingCart.UmbrellaOptionProductId = (long)oProduct.UmbrellaProductId;
                }

                if (oProduct.MembershipStartDate != null)
                {
                    oShoppingCart.StartDate = (DateTime)oProduct.MembershipStartDate;
                }

                if (oProduct.MembershipEndDate != null)
                {
                    // EndDate has no fallback: a null end date leaves the row's default.
                    oShoppingCart.EndDate = (DateTime)oProduct.MembershipEndDate;
                }

                if (!string.IsNullOrEmpty(oProduct.DeliveryMethodCode))
                {
                    oShoppingCart.DeliveryMethodCode = oProduct.DeliveryMethodCode;
                }

                if (oProduct.OptedOutFlag != null)
                {
                    oShoppingCart.OptedOutFlag = (bool)oProduct.OptedOutFlag;
                }

                oShoppingCart.ProductId = oProduct.ProductId;

                // Only positive quantities are set, so null, 0 or -1 leave the row's default; sub
                // item and benefit rows never get a quantity in this method.
                if (oProduct.Quantity != null && oProduct.Quantity > 0)
                {
                    oShoppingCart.Quantity = (int)oProduct.Quantity;
                }

                // Price follows the same rule: 0 or less leaves Amount at its default, so no row
                // built here receives an explicit zero amount.
                if (oProduct.Price != null && oProduct.Price > 0)
                {
                    oShoppingCart.Amount = (decimal)oProduct.Price;
                }


                // The questionnaire belongs to the request, not to the product, so the same
                // answers are copied onto each top-level row that has none yet; sub item and
                // benefit rows never get them.
                if (pinput.ProductCartItemQuestionnaire != null && pinput.ProductCartItemQuestionnaire.Count > 0
                    && oShoppingCart.CartItemQuestionnaires.Count == 0)
                {
                    foreach (CartItemQuestionnaire olist in pinput.ProductCartItemQuestionnaire)
                    {
                        var item = oShoppingCart.CartItemQuestionnaires.AddNew();
                        item.WebShoppingCartItemId = oShoppingCart.WebShoppingCartItemId;
                        item.QuestionText = olist.QuestionText;
                        item.AnswerText = olist.AnswerText;
                        item.AnswerSubcode = olist.AnswerSubcode;
                        // Missing dates become DateTime.MinValue and missing numbers become 0.
                        item.AnswerDate = olist.AnswerDate ?? DateTime.MinValue;
                        item.CustomerResponseDate = olist.CustomerResponseDate ?? DateTime.MinValue;
                        item.QuestionResponseSeq = olist.QuestionResponseSeq ?? 0;
                        item.UniqueId = olist.UniqueId ?? 0;
                        item.ProductId = olist.ProductId ?? 0;
                        item.ApplicationQuestionId = olist.ApplicationQuestionId ?? 0;
                    }
                }

                // Meeting badges hang off the top-level row and take its id; only non-empty badge
                // fields are copied, so blank ones keep the badge's defaults.
                foreach (CartItemMeetingBadges oBadgeMeeting in oProduct.MeetingBadges)
                {
                    oShoppingCartBadge = oShoppingCart.ShoppingCartBadges.AddNew();
                    oShoppingCartBadge.WebShoppingCartItemId = oShoppingCart.WebShoppingCartItemId;
                    
                        if (!String.IsNullOrEmpty(oBadgeMeeting.BadgeTypeCode))
                            oShoppingCartBadge.BadgeTypeCode.Code = oBadgeMeeting.BadgeTypeCode;
                        if (!String.IsNullOrEmpty(oBadgeMeeting.FullName))
                            oShoppingCartBadge.FullName = oBadgeMeeting.FullName;
                        if (!String.IsNullOrEmpty(oBadgeMeeting.FirstName))
                            oShoppingCartBadge.FirstName = oBadgeMeeting.FirstName;
                        if (!String.IsNullOrEmpty(oBadgeMeeting.LastName))
                            oShoppingCartBadge.LastName = oBadgeMeeting.LastName;
                        if (!String.IsNullOrEmpty(oBadgeMeeting.NickName))
                            oShoppingCartBadge.NickName = oBadgeMeeting.NickName;
                        if (!String.IsNullOrEmpty(oBadgeMeeting.CompanyName))
                            oShoppingCartBadge.CompanyName = oBadgeMeeting.CompanyName;
                        if (!String.IsNullOrEmpty(oBadgeMeeting.JobTitle))
                            oShoppingCartBadge.JobTitle = oBadgeMeeting.JobTitle;
                        if (!String.IsNullOrEmpty(oBadgeMeeting.City))
                            oShoppingCartBadge.City = oBadgeMeeting.City;
                        if (!String.IsNullOrEmpty(oBadgeMeeting.State))
                            oShoppingCartBadge.State = oBadgeMeeting.State;
                        if (!String.IsNullOrEmpty(oBadgeMeeting.CountryCode))
                            oShoppingCartBadge.CountryCode = oBadgeMeeting.CountryCode;
                        if (!String.IsNullOrEmpty(oBadgeMeeting.PostalCode))
                            oShoppingCartBadge.PostalCode = oBadgeMeeting.PostalCode;
                        if (!String.IsNullOrEmpty(oBadgeMeeting.RateCodeDescription))
                            oShoppingCartBadge.RateCodeDescription = oBadgeMeeting.RateCodeDescription;
                }

                foreach (CartItemSubProducts oProductSubitem in oProduct.SubProducts)
                {                    
                    // Each sub item becomes its own row, linked to the product row through the
                    // kept parent id.
                    oShoppingCart = pShoppingCartItems.AddNew();
                    oShoppingCart.RelatedWebShoppingCartItemId = pRelatedWebShoppingCartItem;
                    
                    oShoppingCart.AddToOrderFlag = true;
                    
                    // Contact Ids
                    oShoppingCart.MasterCustomerId = pinput.MasterCustomerId;
                    oShoppingCart.SubCustomerId = pinput.SubCustomerId;

                    // other
                    if (!String.IsNullOrEmpty(pinput.MarketCode))
                    {
                        oShoppingCart.MarketCode = pinput.MarketCode;
                    }
                    if (!String.IsNullOrEmpty(pinput.WorkflowId))
                    {
                        oShoppingCart.WorkflowId = pinput.WorkflowId;
                    }
                    if (!String.IsNullOrEmpty(pinput.WorkflowName))
                    {
                        oShoppingCart.WorkflowName = pinput.WorkflowName;
                    }
                    if (!String.IsNullOrEmpty(pinput.SegmentRuleCode))
                    {
                        oShoppingCart.SegmentRuleCode = pinput.SegmentRuleCode;
                    }
                    if (!String.IsNullOrEmpty(pinput.SegmentQualifier1))
                    {
                        oShoppingCart.SegmentQualifier1 = pinput.SegmentQualifier1;
                    }

                    if (!String.IsNullOrEmpty(pinput.SegmentQualifier2))
                    {
                        oShoppingCart.SegmentQualifier2 = pinput.SegmentQualifier2;
                    }
                    if (!String.IsNullOrEmpty(pinput.SegmentName))
                    {
                        oShoppingCart.SegmentName = pinput.SegmentName;
                    }
                    if (!String.IsNullOrEmpty(pinput.PreferredCurrencyCode))
                    {
                        oShoppingCart.PreferredCurrency = pinput.PreferredCurrencyCode;
                    }

                    // Shipping and QualifiedRateStructures come from the parent product, while
                    // rate, subsystem, product id and price come from the sub item, so a sub item
                    // always ships to the product's recipient.
                    oShoppingCart.ShipMasterCustomerId = oProduct.ShipMasterCustomerId;
                    oShoppingCart.ShipSubCustomerId = (int)oProduct.ShipSubCustomerId;
                    oShoppingCart.QualifiedRateStructures = oProduct.QualifiedRateStructures;
                    oShoppingCart.RateStructure = oProductSubitem.RateStructure;
                    oShoppingCart.RateCode = oProductSubitem.RateCode;

                    oShoppingCart.Subsystem = oProductSubitem.Subsystem;
                    // Replaces the true set above: DoNotAddToOrder set to true turns the flag off,
                    // and null or false keeps it on.
                    oShoppingCart.AddToOrderFlag = !(oProductSubitem.DoNotAddToOrder ?? false);
                    oShoppingCart.MbrSubBenefitFlag = oProductSubitem.MbrSubBenefitFlag ?? false;

                    oShoppingCart.ProductId = oProductSubitem.ProductId;

                    
                    

                    if (oProductSubitem.Price != null && oProductSubitem.Price > 0)
                    {
                        oShoppingCart.Amount = (decimal)oProductSubitem.Price;
                    }

                    if (!string.IsNullOrEmpty(oProductSubitem.DeliveryMethodCode))
                    {
                        oShoppingCart.DeliveryMethodCode = oProductSubitem.DeliveryMethodCode;
                    }

                    if (oProductSubitem.OptedOutFlag != null)
                    {
                        oShoppingCart.OptedOutFlag = (bool)oProductSubitem.OptedOutFlag;
                    }

                    // Session badges attach to the sub item row, not to the product row.
                    foreach (CartItemMeetingBadges oBadge in oProductSubitem.SessionBadges)
                    {
                        oShoppingCartBadge = oShoppingCart.ShoppingCartBadges.AddNew();
                        oShoppingCartBadge.WebShoppingCartItemId = oShoppingCart.WebShoppingCartItemId;
                        
                            if (!String.IsNullOrEmpty(oBadge.BadgeTypeCode))
                                oShoppingCartBadge.BadgeTypeCode.Code = oBadge.BadgeTypeCode;
                            if (!String.IsNullOrEmpty(oBadge.FullName))
                                oShoppingCartBadge.FullName = oBadge.FullName;
                            if (!String.IsNullOrEmpty(oBadge.FirstName))
                                oShoppingCartBadge.FirstName = oBadge.FirstName;
                            if (!String.IsNullOrEmpty(oBadge.LastName))
                                oShoppingCartBadge.LastName = oBadge.LastName;
                            if (!String.IsNullOrEmpty(oBadge.NickName))
                                oShoppingCartBadge.NickName = oBadge.NickName;
                            if (!String.IsNullOrEmpty(oBadge.CompanyName))
                                oShoppingCartBadge.CompanyName = oBadge.CompanyName;
                            if (!String.IsNullOrEmpty(oBadge.JobTitle))
                                oShoppingCartBadge.JobTitle = oBadge.JobTitle;
                            if (!String.IsNullOrEmpty(oBadge.City))
                                oShoppingCartBadge.City = oBadge.City;
                            if (!String.IsNullOrEmpty(oBadge.State))
                                oShoppingCartBadge.State = oBadge.State;
                            if (!String.IsNullOrEmpty(oBadge.CountryCode))
                                oShoppingCartBadge.CountryCode = oBadge.CountryCode;
                            if (!String.IsNullOrEmpty(oBadge.PostalCode))
                                oShoppingCartBadge.PostalCode = oBadge.PostalCode;
                            if (!String.IsNullOrEmpty(oBadge.RateCodeDescription))
                                oShoppingCartBadge.RateCodeDescription = oBadge.RateCodeDescription;
                    }

                    foreach (ChapterBenefitCartItem oChapterBenifit in oProductSubitem.ChapterBenifits)
                    {

                        // Chapter benefits form a third level: each row points at the current sub
                        // item row, which oShoppingCart holds at this point, not at the product.
                        IWebShoppingCartItem oShoppingCartItem = pShoppingCartItems.AddNew();
                        oShoppingCartItem.RelatedWebShoppingCartItemId = oShoppingCart.WebShoppingCartItemId;
                        
                        oShoppingCartItem.AddToOrderFlag = true;
                        
                        // Contact Ids
                        oShoppingCartItem.MasterCustomerId = pinput.MasterCustomerId;
                        oShoppingCartItem.SubCustomerId = pinput.SubCustomerId;

                        // other
                        if (!String.IsNullOrEmpty(pinput.MarketCode))
                        {
                            oShoppingCartItem.MarketCode = pinput.MarketCode;
                        }
                        if (!String.IsNullOrEmpty(pinput.WorkflowId))
                        {
                            oShoppingCartItem.WorkflowId = pinput.WorkflowId;
                        }
                        if (!String.IsNullOrEmpty(pinput.WorkflowName))
                        {
                            oShoppingCartItem.WorkflowName = pinput.WorkflowName;
                        }
                        if (!String.IsNullOrEmpty(pinput.SegmentRuleCode))
                        {
                            oShoppingCartItem.SegmentRuleCode = pinput.SegmentRuleCode;
                        }
                        if (!String.IsNullOrEmpty(pinput.SegmentQualifier1))
                        {
                            oShoppingCartItem.SegmentQualifier1 = pinput.SegmentQualifier1;
                        }

                        if (!String.IsNullOrEmpty(pinput.SegmentQualifier2))
                        {
                            oShoppingCartItem.SegmentQualifier2 = pinput.SegmentQualifier2;
                        }
                        if (!String.IsNullOrEmpty(pinput.SegmentName))
                        {
                            oShoppingCartItem.SegmentName = pinput.SegmentName;
                        }
                        if (!String.IsNullOrEmpty(pinput.PreferredCurrencyCode))
                        {
                            oShoppingCartItem.PreferredCurrency = pinput.PreferredCurrencyCode;
                        }

                        // Shipping and qualified rate structures again come from the top-level
                        // product.
                        oShoppingCartItem.ShipMasterCustomerId = oProduct.ShipMasterCustomerId;
                        oShoppingCartItem.ShipSubCustomerId = (int)oProduct.ShipSubCustomerId;
                        oShoppingCartItem.QualifiedRateStructures = oProduct.QualifiedRateStructures;
                        oShoppingCartItem.RateStructure = oChapterBenifit.RateStructure;
                        oShoppingCartItem.RateCode = oChapterBenifit.RateCode;

                        oShoppingCartItem.Subsystem = oChapterBenifit.Subsystem;
                        // Both flags come from the owning sub item, not from the benefit, so a sub
                        // item with DoNotAddToOrder set to true marks itself and all of its
                        // chapter benefits as not to be ordered.
                        oShoppingCartItem.AddToOrderFlag = !(oProductSubitem.DoNotAddToOrder ?? false);
                        oShoppingCartItem.MbrSubBenefitFlag = oProductSubitem.MbrSubBenefitFlag ?? false;
                                                
                        oShoppingCartItem.ProductId = oChapterBenifit.ProductId;
                        
                        if (oChapterBenifit.Price != null && oChapterBenifit.Price > 0)
                        {
                            oShoppingCartItem.Amount = (decimal)oChapterBenifit.Price;
                        }

                        if (!string.IsNullOrEmpty(oChapterBenifit.DeliveryMethodCode))
                        {
                            oShoppingCartItem.DeliveryMethodCode = oChapterBenifit.DeliveryMethodCode;
                        }

                        if (oChapterBenifit.OptedOutFlag != null)
                        {
                            oShoppingCartItem.OptedOutFlag = (bool)oChapterBenifit.OptedOutFlag;
                        }
                    }
                }

                // Runs after the product's whole tree is built, once per product, and touches only
                // rows that sit under that product's sub items.
                if (!String.IsNullOrEmpty(pinput.RemovedChapters))
                {
                    // Split does not trim, so "501, 502" yields " 502", which matches no product
                    // id; the list must have no spaces.
                    string[] oProductIdList = pinput.RemovedChapters.Split(',');
                    // Collects the ids of the rows directly under the product row, which are its
                    // sub items.
                    List<long> oSubItemIds = pShoppingCartItems.Cast<IWebShoppingCartItem>().Where(x => x.RelatedWebShoppingCartItemId == pRelatedWebShoppingCartItem).Select(x => (long)x.WebShoppingCartItemId).ToList();
                    // Walking backwards keeps the indices of unvisited rows stable while rows are
                    // removed.
                    for (int i = pShoppingCartItems.Count - 1; i >= 0; i--)
                    {
                        var oItem = pShoppingCartItems[i];
                        // A row goes only if its parent is one of those sub items and its
                        // ProductId, as text, is listed. With RemovedChapters 501,502, a benefit
                        // of product 502 under this product's sub item is removed, while a sub
                        // item of product 502 stays, because its parent is the product row.
                        if (oSubItemIds.Contains((long)oItem.RelatedWebShoppingCartItemId) && oProductIdList.Contains(oItem.ProductId.ToString()))
                        {
                            pShoppingCartItems.Remove(oItem);
                        }
                    }
                }

            }
        }
    }
}
