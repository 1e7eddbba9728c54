/*
 * Adds a caller-supplied list of products to a customer's web shopping cart and saves it.
 * DoProcess validates the input, deletes the customer's earlier cart rows for the same workflow
 * when a workflow name is given, builds new rows in a cart collection, saves them, and copies each
 * row's ids into the output. ReturnCartObject passes non-membership products to AddItemsToCart
 * before membership ("MBR") products. For each product, AddItemsToCart builds a main row, one row
 * per sub-product linked to it, and one row per chapter benefit linked to that sub-product, with
 * questionnaire answers and badges attached. Customer, workflow, segment, market and currency
 * values from the input are stamped on every row, and any exception is rethrown as one wrapped
 * exception.
 */
namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    using global::Milerel.DataServices.Business.Base.Helpers;
    using Common;
    using Common.Interfaces;
    using EF.Model.OBNORA.DataModel;
    using Logging;
    using Persistence;
    using System;
    using System.Collections.Generic;
    using System.Linq;
    using System.Text;

    using CALNENIX.API.WebInfo;
    using CALNENIX.DataAccess;
    using CALNENIX.Enumerations;
    using static CALNENIX.Global;
    using CALNENIX.Interfaces;

    /// <summary>
    /// The Add products to Cart method is used to Add products to cart. This is a service layer implementation targeting Base BOs and intended to be deployed to the CRM shadow environment. This implementation is based off the BaseStaging version of this method
    /// </summary>
    internal class AddListOfProductsToCart : IServiceOperationManager
    {
        #region Private Fields
        /// <summary>
        /// This is the logger object for logging
        /// </summary>
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();
        #endregion Private Fields

        #region Public Methods

        /// <summary>
        /// This method Executes THE Operation
        /// </summary>
        /// <param name="StateMgr">The BOC state provider</param>
        /// <param name="o">The input Entity</param>
        /// <returns>The Business Entity, populated with the results of this operation</returns>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            _logger.Trace("AddListOfProductsToCart called");

            // A direct cast, so an entity of another type throws InvalidCastException here, before
            // the try block, and that exception is not wrapped by the handler below.
            AddListOfProductsToCartInput oinput = (AddListOfProductsToCartInput)o;
            AddListOfProductsToCartOutput oOutput = new AddListOfProductsToCartOutput();
            //We will set to true at the end of successful addtion to cart
            oOutput.Result = false;
            // Message stays empty on every path shown: success returns it empty, and failures
            // throw instead of filling it.
            oOutput.Message = string.Empty;

            // Validation, the workflow cleanup, building the cart and saving it all run in this
            // order inside one try. A failure at any step, including the validation exceptions, is
            // rethrown by the catch below with the failing step's text appended.
            try
            {
                //Throw exceptions if inputs are not valid
                this.ThrowExceptionsIfInputInvalid(oinput);

                //Cleans up the workflow items from cart
                this.CleanUpWorkFlowItemsFromCart(oinput.WorkflowName, oinput.MasterCustomerId, oinput.SubCustomerId);

                //Returns the cart object with all the items from the list
                IWebShoppingCartItems shoppingCart = this.ReturnCartObject(oinput);

                //To set add mode and op mode. base code
                AddModOperHelper.SetAddModOper(shoppingCart, oinput);

                //Save the cart
                oOutput.Result = shoppingCart.Save();

                //Add the cartitems to the output
                foreach (IWebShoppingCartItem crtItem in shoppingCart)
                {
                    // Every row in the collection is listed, including sub-product and
                    // chapter-benefit rows, with RelatedWebShoppingCartItem so the caller can
                    // rebuild the parent/child tree. The loop runs whatever Save returned, so rows
                    // are listed even when Result is false.
                    oOutput.WebShoppingCartItems.Add(new AddWebShoppingCartItemOutput()
                    {
                        WebShoppingCartItemId = crtItem.WebShoppingCartItemId,
                        RelatedWebShoppingCartItem = crtItem.RelatedWebShoppingCartItemId,
                        AnonymousUserId = crtItem.AnonymousUserId,
                        MasterCustomerId = crtItem.MasterCustomerId,
                        SubCustomerId = crtItem.SubCustomerId,
                        WorkflowId = crtItem.WorkflowId,
                        WorkflowName = crtItem.WorkflowName
                    });
                }
            }
            catch (Exception ex)
            {
                // ex.ToString() includes the inner exception's type, message and stack trace, so
                // the caller sees the original cause inside this one message.
                throw ValidationHelpers.CreateException("DoProcess -AddListOfProductsToCart: Error encountered while adding list of products to cart." + ex.ToString());
            }

            // Reached only when no step threw; Result then holds exactly the value returned by
            // shoppingCart.Save().
            return oOutput;
        }
        #endregion Public Methods

        #region Private Methods
        /// <summary>
        /// To clean up workflow items from the cart
        /// </summary>
        /// <param name="WorkflowName">The workflow name</param>
        /// <param name="MCID">The master customer id on which the cart is to be cleaned</param>
        /// <param name="SCID">The sub customer on which the cart is to be cleaned</param>
        private void CleanUpWorkFlowItemsFromCart(string WorkflowName, string MCID, int SCID)
        {
            // Runs only for a non-empty workflow name. Without a workflow, nothing is deleted and
            // the new rows are added next to whatever the customer's cart already holds.
            if (!string.IsNullOrEmpty(WorkflowName))
            {
                StringBuilder sb = new StringBuilder();

                _logger.Trace("CleanUpWorkFlowItemsFromCart executed");
                // Single quotes in the two string values are doubled before they are placed inside
                // quoted literals; SCID is an int, so it is formatted in without quotes. For
                // example, MCID "AB'C", SCID 0 and workflow "W1" give MASTER_CUSTOMER_ID='AB''C'
                // and SUB_CUSTOMER_ID = 0 and WORKFLOW_NAME='W1'.
                sb.AppendFormat("DELETE CART FROM WEB_SHOPPING_CART_ITEM CART Where CART.MASTER_CUSTOMER_ID='{0}' and CART.SUB_CUSTOMER_ID = {1} and CART.WORKFLOW_NAME='{2}'", EscapeSqlLiteral(MCID), SCID, EscapeSqlLiteral(WorkflowName));

                // The delete goes out as its own request set through App.GetData and not through
                // the cart collection's later Save. The return value of GetData is not read, so a
                // delete that matches no rows is not treated as an error.
                SimpleRequest clean = new SimpleRequest("DELETE_SHOPPING_CART", sb.ToString());
                RequestSet cleanReq = new RequestSet();
                cleanReq.Add(clean);

                App.GetData(cleanReq);
            }
        }

        /// <summary>
        /// Escapes a value for use inside a quoted SQL literal
        /// </summary>
        /// <param name="value">The value to escape</param>
        /// <returns>The escaped value</returns>
        private static string EscapeSqlLiteral(string value)
        {
            // A null value passes through as null. Otherwise each single quote becomes two, so
            // "a'b" becomes "a''b", which SQL reads back as a'b inside a quoted literal.
            return value == null ? null : value.Replace("'", "''");
        }

        /// <summary>
        /// Runs three checks in order and throws on the first that fails. The checks are: the
        /// product list is not empty, the workflow name is present when a workflow id is given, and
        /// the four segment fields are supplied together or not at all.
        /// </summary>
        private void ThrowExceptionsIfInputInvalid(AddListOfProductsToCartInput oinput)
        {
            // An empty product list is rejected before anything touches the cart, so no cleanup
            // delete runs for it.
            if (oinput.ProductList.Count == 0)
            {
                throw ValidationHelpers.CreateException("Cannot Add to Cart. Product List is Empty");
            }

            // Throws only when WorkflowName is an empty string (not null) and WorkflowId is
            // non-empty. A null WorkflowName with a WorkflowId passes this check.
            if (oinput.WorkflowName != null && oinput.WorkflowName.Length == 0 && oinput.WorkflowId.Length > 0)
            {
                throw ValidationHelpers.CreateException("Cannot Add to Cart. For workflows, both WorkflowName and WorkflowId are mandatory.");
            }

            // All-or-nothing rule for the four segment fields. If all are null or empty, the check
            // is skipped. If at least one is set, every one must be set. For example,
            // SegmentRuleCode "X" with SegmentName empty throws, while all four empty passes.
            if (!(string.IsNullOrEmpty(oinput.SegmentRuleCode) && string.IsNullOrEmpty(oinput.SegmentQualifier1) && string.IsNullOrEmpty(oinput.SegmentQualifier2) && string.IsNullOrEmpty(oinput.SegmentName)))
            {
                if (string.IsNullOrEmpty(oinput.SegmentRuleCode) || string.IsNullOrEmpty(oinput.SegmentQualifier1) || string.IsNullOrEmpty(oinput.SegmentQualifier2) || string.IsNullOrEmpty(oinput.SegmentName))
                {
                    throw ValidationHelpers.CreateException("Cannot Add to Cart. For Affiliate Management, Segment Rule Code, Segment Qualifier 1, Segment Qualifier 2 and Segment Name are required");
                }
            }
        }

        /// <summary>
        /// Returns cart object to add to addListOfProductsToCart  
        /// </summary>
        /// <param name="oinput">The input object</param>
        /// <returns>The IWebShoppingCartItems  object to add to addListOfProductsToCart </returns>
        private IWebShoppingCartItems ReturnCartObject(AddListOfProductsToCartInput oinput)
        {
            IWebShoppingCartItems shoppingCart = null;
            // The collection is obtained for the organization and organization unit held in
            // ProductHelpers. Nothing in this class fills it from the database, so the rows added
            // below are the ones saved and listed in the output.
            shoppingCart = (IWebShoppingCartItems)App.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, NamespaceEnum.WebInfo, "WebShoppingCartItems");

            //First non-membership products
            List<CartItemProduct> cimList = oinput.ProductList.Cast<CartItemProduct>().Where(
                CartItem => CartItem.Subsystem != "MBR").ToList();
            // Non-membership products are added first. Any product whose Subsystem is not exactly
            // "MBR", including a null Subsystem, falls in this group, because the comparison is
            // case-sensitive.
            this.AddItemsToCart(shoppingCart, cimList, oinput);

            //Then membership
            List<CartItemProduct> cimList2 = oinput.ProductList.Cast<CartItemProduct>().Where(
                CartItem => CartItem.Subsystem == "MBR").ToList();
            // Membership products are added in a second call, so they come after every
            // non-membership row in the collection and in the output. Each product lands in
            // exactly one of the two groups.
            this.AddItemsToCart(shoppingCart, cimList2, oinput);

            return shoppingCart;
        }

        /// <summary>
        /// Adds the products of the list to the cart
        /// </summary>
        /// <param name="pShoppingCartItems">The cart to add the items to</param>
        /// <param name="pProductList">The products to add</param>
        /// <param name="pinput">The input object</param>
        private void AddItemsToCart(IWebShoppingCartItems pShoppingCartItems, List<CartItemProduct> pProductList, AddListOfProductsToCartInput pinput)
        {
            IWebShoppingCartItem cartItem = null;
            IWebShoppingCartItem sessionBenefitCartItem = null;
            IWebShoppingCartItemBadge shoppingBadge = null;
            // Holds the id of the current main row. It is reset at the start of each call and set
            // again for each product, so the removal step only ever looks at the product just
            // built.
            long lPC = -1;

            foreach (CartItemProduct prodCartItem in pProductList)
            {
                //Main Cart Item
                cartItem = pShoppingCartItems.AddNew();
                // The id is captured right after AddNew because cartItem is reassigned to
                // sub-product rows below. Sub-product rows link to the main row through lPC, and
                // the chapter removal step finds them the same way.
                lPC = cartItem.WebShoppingCartItemId;

                cartItem.AddToOrderFlag = true;

                // The customer from the input is set on every row this method creates: main rows,
                // sub-product rows and chapter-benefit rows.
                cartItem.MasterCustomerId = pinput.MasterCustomerId;
                cartItem.SubCustomerId = pinput.SubCustomerId;

                // Each optional value from the input is copied only when it is non-empty. A null
                // or empty input value leaves the new row's own default in place. The same pattern
                // repeats for sub-product and chapter-benefit rows.
                if (!string.IsNullOrEmpty(pinput.MarketCode))
                {
                    cartItem.MarketCode = pinput.MarketCode;
                }
                if (!string.IsNullOrEmpty(pinput.WorkflowId))
                {
                    cartItem.WorkflowId = pinput.WorkflowId;
                }
                if (!string.IsNullOrEmpty(pinput.WorkflowName))
                {
                    cartItem.WorkflowName = pinput.WorkflowName;
                }
                if (!string.IsNullOrEmpty(pinput.SegmentRuleCode))
                {
                    cartItem.SegmentRuleCode = pinput.SegmentRuleCode;
                }
                if (!string.IsNullOrEmpty(pinput.SegmentQualifier1))
                {
                    cartItem.SegmentQualifier1 = pinput.SegmentQualifier1;
                }
                if (!string.IsNullOrEmpty(pinput.SegmentQualifier2))
                {
                    cartItem.SegmentQualifier2 = pinput.SegmentQualifier2;
                }
                if (!string.IsNullOrEmpty(pinput.SegmentName))
                {
                    cartItem.SegmentName = pinput.SegmentName;
                }
                if (!string.IsNullOrEmpty(pinput.PreferredCurrencyCode))
                {
                    cartItem.PreferredCurrency = pinput.PreferredCurrencyCode;
                }

                cartItem.ShipMasterCustomerId = prodCartItem.ShipMasterCustomerId;
                // ShipSubCustomerId must have a value. Reading .Value on a null throws
                // InvalidOperationException, which DoProcess wraps. The same applies to the
                // sub-product and chapter-benefit rows.
                cartItem.ShipSubCustomerId = prodCartItem.ShipSubCustomerId.Value;
                cartItem.ShipLabelName = prodCartItem.ShipLabelName;
                cartItem.RateStructure = prodCartItem.RateStructure;
                cartItem.RateCode = prodCartItem.RateCode;
                cartItem.Subsystem = prodCartItem.Subsystem;
                // A missing AlwaysRenewFlag is stored as false.
                cartItem.AlwaysRenewFlag = prodCartItem.AlwaysRenewFlag ?? false;
                cartItem.QualifiedRateStructures = prodCartItem.QualifiedRateStructures;
                // A missing MembershipStartDate leaves StartDate as DateTime.MinValue. A supplied
                // date is written here and written again below.
                cartItem.StartDate = prodCartItem.MembershipStartDate ?? DateTime.MinValue;

                // The umbrella option is set only when UmbrellaProductId has a value other than 0.
                // Null and 0 both leave it unset.
                if (prodCartItem.UmbrellaProductId != null && (prodCartItem.UmbrellaProductId != 0 || prodCartItem.UmbrellaProductId == null))
                {
                    cartItem.UmbrellaOptionProductId = prodCartItem.UmbrellaProductId.Value;
                }
                if (prodCartItem.MembershipStartDate != null)
                {
                    cartItem.StartDate = prodCartItem.MembershipStartDate.Value;
                }
                if (prodCartItem.MembershipEndDate != null)
                {
                    cartItem.EndDate = prodCartItem.MembershipEndDate.Value;
                }
                if (!string.IsNullOrEmpty(prodCartItem.DeliveryMethodCode))
                {
                    cartItem.DeliveryMethodCode = prodCartItem.DeliveryMethodCode;
                }
                if (prodCartItem.OptedOutFlag != null)
                {
                    cartItem.OptedOutFlag = prodCartItem.OptedOutFlag.Value;
                }
                cartItem.ProductId = prodCartItem.ProductId;
                // Only a positive quantity is copied. Null, 0 or a negative value leaves the row's
                // default, so Quantity 0 does not zero the row.
                if (prodCartItem.Quantity != null && prodCartItem.Quantity > 0)
                {
                    cartItem.Quantity = prodCartItem.Quantity.Value;
                }
                // Only a positive price overrides Amount. A price of 0 or null leaves the row's
                // default amount.
                if (prodCartItem.Price != null && prodCartItem.Price > 0)
                {
                    cartItem.Amount = prodCartItem.Price.Value;
                }

                // Add the questionnaire answers. ONLY do if the cart item has no questionnaires yet
                if (pinput.ProductCartItemQuestionnaire != null && pinput.ProductCartItemQuestionnaire.Count > 0 && cartItem.CartItemQuestionnaires.Count == 0)
                {
                    // The questionnaire list comes from the input, not from the product. So the
                    // same answers are copied onto each main row that has no questionnaires yet;
                    // sub-product and benefit rows get none.
                    IWebShoppingCartItemQuestionnaire cartItemQuestion = null;

                    foreach (CartItemQuestionnaire productCartItemQuestionnaire in pinput.ProductCartItemQuestionnaire)
                    {
                        cartItemQuestion = cartItem.CartItemQuestionnaires.AddNew();
                        cartItemQuestion.WebShoppingCartItemId = cartItem.WebShoppingCartItemId;
                        cartItemQuestion.QuestionText = productCartItemQuestionnaire.QuestionText;
                        cartItemQuestion.AnswerText = productCartItemQuestionnaire.AnswerText;
                        cartItemQuestion.AnswerSubcode = productCartItemQuestionnaire.AnswerSubcode;
                        // GetValueOrDefault turns each null into its type's default value instead
                        // of throwing.
                        cartItemQuestion.AnswerDate = productCartItemQuestionnaire.AnswerDate.GetValueOrDefault();
                        cartItemQuestion.CustomerResponseDate = productCartItemQuestionnaire.CustomerResponseDate.GetValueOrDefault();
                        cartItemQuestion.QuestionResponseSeq = productCartItemQuestionnaire.QuestionResponseSeq.GetValueOrDefault();
                        cartItemQuestion.UniqueId = productCartItemQuestionnaire.UniqueId.GetValueOrDefault();
                        cartItemQuestion.ProductId = productCartItemQuestionnaire.ProductId.GetValueOrDefault();
                        cartItemQuestion.ApplicationQuestionId = productCartItemQuestionnaire.ApplicationQuestionId.GetValueOrDefault();
                    }
                }

                //Add the attendee badges for current product cart item
                foreach (CartItemMeetingBadges badge in prodCartItem.MeetingBadges)
                {
                    // One badge row is created per entry in the product's MeetingBadges and tied
                    // to the main row by its id. Badge fields that are null or empty are left at
                    // their defaults.
                    shoppingBadge = cartItem.ShoppingCartBadges.AddNew();
                    shoppingBadge.WebShoppingCartItemId = cartItem.WebShoppingCartItemId;
                    if (!string.IsNullOrEmpty(badge.BadgeTypeCode))
                    {
                        // Sets Code on the badge's existing BadgeTypeCode object rather than
                        // replacing that object.
                        shoppingBadge.BadgeTypeCode.Code = badge.BadgeTypeCode;
                    }
                    if (!string.IsNullOrEmpty(badge.FullName))
                    {
                        shoppingBadge.FullName = badge.FullName;
                    }
                    if (!string.IsNullOrEmpty(badge.FirstName))
                    {
                        shoppingBadge.FirstName = badge.FirstName;
                    }
                    if (!string.IsNullOrEmpty(badge.LastName))
                    {
                        shoppingBadge.LastName = badge.LastName;
                    }
                    if (!string.IsNullOrEmpty(badge.NickName))
                    {
                        shoppingBadge.NickName = badge.NickName;
                    }
                    if (!string.IsNullOrEmpty(badge.CompanyName))
                    {
                        shoppingBadge.CompanyName = badge.CompanyName;
                    }
                    if (!string.IsNullOrEmpty(badge.JobTitle))
                    {
                        shoppingBadge.JobTitle = badge.JobTitle;
                    }
                    if (!string.IsNullOrEmpty(badge.City))
                    {
                        shoppingBadge.City = badge.City;
                    }
                    if (!string.IsNullOrEmpty(badge.State))
                    {
                        shoppingBadge.State = badge.State;
                    }
                    if (!string.IsNullOrEmpty(badge.CountryCode))
                    {
                        shoppingBadge.CountryCode = badge.CountryCode;
                    }
                    if (!string.IsNullOrEmpty(badge.PostalCode))
                    {
                        shoppingBadge.PostalCode = badge.PostalCode;
                    }
                    if (!string.IsNullOrEmpty(badge.RateCodeDescription))
                    {
                        shoppingBadge.RateCodeDescription = badge.RateCodeDescription;
                    }
                }

                //Session benefits
                foreach (CartItemSubProducts sessionProduct in prodCartItem.SubProducts)
                {
                    // Each sub-product becomes its own cart row, linked to the main row through
                    // lPC. cartItem now points at this row, so the badges and chapter benefits
                    // below attach to the sub-product, not to the main product.
                    cartItem = pShoppingCartItems.AddNew();
                    cartItem.RelatedWebShoppingCartItemId = lPC;

                    cartItem.AddToOrderFlag = true;  //If this is not made true and no relationship between session benefit and product, Base considers it as product     

                    cartItem.MasterCustomerId = pinput.MasterCustomerId;
                    cartItem.SubCustomerId = pinput.SubCustomerId;

                    if (!string.IsNullOrEmpty(pinput.MarketCode))
                    {
                        cartItem.MarketCode = pinput.MarketCode;
                    }
                    if (!string.IsNullOrEmpty(pinput.WorkflowId))
                    {
                        cartItem.WorkflowId = pinput.WorkflowId;
                    }
                    if (!string.IsNullOrEmpty(pinput.WorkflowName))
                    {
                        cartItem.WorkflowName = pinput.WorkflowName;
                    }
                    if (!string.IsNullOrEmpty(pinput.SegmentRuleCode))
                    {
                        cartItem.SegmentRuleCode = pinput.SegmentRuleCode;
                    }
                    if (!string.IsNullOrEmpty(pinput.SegmentQualifier1))
                    {
                        cartItem.SegmentQualifier1 = pinput.SegmentQualifier1;
                    }
                    if (!string.IsNullOrEmpty(pinput.SegmentQualifier2))
                    {
                        cartItem.SegmentQualifier2 = pinput.SegmentQualifier2;
                    }
                    if (!string.IsNullOrEmpty(pinput.SegmentName))
                    {
                        cartItem.SegmentName = pinput.SegmentName;
                    }
                    if (!string.IsNullOrEmpty(pinput.PreferredCurrencyCode))
                    {
                        cartItem.PreferredCurrency = pinput.PreferredCurrencyCode;
                    }

                    cartItem.ShipMasterCustomerId = prodCartItem.ShipMasterCustomerId;
                    // Ship-to customer and QualifiedRateStructures come from the parent product.
                    // Rate, subsystem, product id, price and delivery method come from the
                    // sub-product.
                    cartItem.ShipSubCustomerId = prodCartItem.ShipSubCustomerId.Value;

                    cartItem.QualifiedRateStructures = prodCartItem.QualifiedRateStructures;
                    cartItem.RateStructure = sessionProduct.RateStructure;
                    cartItem.RateCode = sessionProduct.RateCode;
                    cartItem.Subsystem = sessionProduct.Subsystem;
                    // This final value replaces the true set above. When DoNotAddToOrder is null
                    // or false, the flag is true; when it is true, the flag is false.
                    cartItem.AddToOrderFlag = !(sessionProduct.DoNotAddToOrder.HasValue ? sessionProduct.DoNotAddToOrder.Value : false);
                    // A missing MbrSubBenefitFlag is stored as false.
                    cartItem.MbrSubBenefitFlag = sessionProduct.MbrSubBenefitFlag.HasValue ? sessionProduct.MbrSubBenefitFlag.Value : false;
                    cartItem.ProductId = sessionProduct.ProductId;

                    // As with main rows, only a positive sub-product price sets Amount.
                    if (sessionProduct.Price != null)
                    {
                        if (sessionProduct.Price > 0)
                        {
                            cartItem.Amount = sessionProduct.Price.Value;
                        }
                    }
                    if (!string.IsNullOrEmpty(sessionProduct.DeliveryMethodCode))
                    {
                        cartItem.DeliveryMethodCode = sessionProduct.DeliveryMethodCode;
                    }
                    if (sessionProduct.OptedOutFlag != null)
                    {
                        cartItem.OptedOutFlag = sessionProduct.OptedOutFlag.Value;
                    }

                    //Add the attendee badges for current session cart item
                    foreach (CartItemMeetingBadges sessionBadge in sessionProduct.SessionBadges)
                    {
                        // Badges for a sub-product come from its SessionBadges and are tied to the
                        // sub-product row, not to the main row.
                        shoppingBadge = cartItem.ShoppingCartBadges.AddNew();
                        shoppingBadge.WebShoppingCartItemId = cartItem.WebShoppingCartItemId;

                        if (!string.IsNullOrEmpty(sessionBadge.BadgeTypeCode))
                        {
                            shoppingBadge.BadgeTypeCode.Code = sessionBadge.BadgeTypeCode;
                        }
                        if (!string.IsNullOrEmpty(sessionBadge.FullName))
                        {
                            shoppingBadge.FullName = sessionBadge.FullName;
                        }
                        if (!string.IsNullOrEmpty(sessionBadge.FirstName))
                        {
                            shoppingBadge.FirstName = sessionBadge.FirstName;
                        }
                        if (!string.IsNullOrEmpty(sessionBadge.LastName))
                        {
                            shoppingBadge.LastName = sessionBadge.LastName;
                        }
                        if (!string.IsNullOrEmpty(sessionBadge.NickName))
                        {
                            shoppingBadge.NickName = sessionBadge.NickName;
                        }
                        if (!string.IsNullOrEmpty(sessionBadge.CompanyName))
                        {
                            shoppingBadge.CompanyName = sessionBadge.CompanyName;
                        }
                        if (!string.IsNullOrEmpty(sessionBadge.JobTitle))
                        {
                            shoppingBadge.JobTitle = sessionBadge.JobTitle;
                        }
                        if (!string.IsNullOrEmpty(sessionBadge.City))
                        {
                            shoppingBadge.City = sessionBadge.City;
                        }
                        if (!string.IsNullOrEmpty(sessionBadge.State))
                        {
                            shoppingBadge.State = sessionBadge.State;
                        }
                        if (!string.IsNullOrEmpty(sessionBadge.CountryCode))
                        {
                            shoppingBadge.CountryCode = sessionBadge.CountryCode;
                        }
                        if (!string.IsNullOrEmpty(sessionBadge.PostalCode))
                        {
                            shoppingBadge.PostalCode = sessionBadge.PostalCode;
                        }
                        if (!string.IsNullOrEmpty(sessionBadge.RateCodeDescription))
                        {
                            shoppingBadge.RateCodeDescription = sessionBadge.RateCodeDescription;
                        }
                    }

                    // Each chapter benefit becomes a third-level row. The tree is main row, then
                    // sub-product row, then benefit row, and the removal step below depends on
                    // this shape.
                    foreach (ChapterBenefitCartItem sessionProductBenefit in sessionProduct.ChapterBenifits)
                    {
                        sessionBenefitCartItem = pShoppingCartItems.AddNew();
                        // A benefit links to its sub-product row, not to the main row, so it is
                        // reachable from the main row only through the sub-product ids.
                        sessionBenefitCartItem.RelatedWebShoppingCartItemId = cartItem.WebShoppingCartItemId;
                        sessionBenefitCartItem.AddToOrderFlag = true;

                        sessionBenefitCartItem.MasterCustomerId = pinput.MasterCustomerId;
                        sessionBenefitCartItem.SubCustomerId = pinput.SubCustomerId;

                        if (!string.IsNullOrEmpty(pinput.MarketCode))
                        {
                            sessionBenefitCartItem.MarketCode = pinput.MarketCode;
                        }
                        if (!string.IsNullOrEmpty(pinput.WorkflowId))
                        {
                            sessionBenefitCartItem.WorkflowId = pinput.WorkflowId;
                        }
                        if (!string.IsNullOrEmpty(pinput.WorkflowName))
                        {
                            sessionBenefitCartItem.WorkflowName = pinput.WorkflowName;
                        }
                        if (!string.IsNullOrEmpty(pinput.SegmentRuleCode))
                        {
                            sessionBenefitCartItem.SegmentRuleCode = pinput.SegmentRuleCode;
                        }
                        if (!string.IsNullOrEmpty(pinput.SegmentQualifier1))
                        {
                            sessionBenefitCartItem.SegmentQualifier1 = pinput.SegmentQualifier1;
                        }
                        if (!string.IsNullOrEmpty(pinput.SegmentQualifier2))
                        {
                            sessionBenefitCartItem.SegmentQualifier2 = pinput.SegmentQualifier2;
                        }
                        if (!string.IsNullOrEmpty(pinput.SegmentName))
                        {
                            sessionBenefitCartItem.SegmentName = pinput.SegmentName;
                        }
                        if (!string.IsNullOrEmpty(pinput.PreferredCurrencyCode))
                        {
                            sessionBenefitCartItem.PreferredCurrency = pinput.PreferredCurrencyCode;
                        }

                        sessionBenefitCartItem.ShipMasterCustomerId = prodCartItem.ShipMasterCustomerId;
                        sessionBenefitCartItem.ShipSubCustomerId = prodCartItem.ShipSubCustomerId.Value;

                        sessionBenefitCartItem.QualifiedRateStructures = prodCartItem.QualifiedRateStructures;
                        sessionBenefitCartItem.RateStructure = sessionProductBenefit.RateStructure;
                        sessionBenefitCartItem.RateCode = sessionProductBenefit.RateCode;
                        sessionBenefitCartItem.Subsystem = sessionProductBenefit.Subsystem;
                        // The order flag and the benefit flag come from the parent sub-product. The
                        // product id, rate, subsystem, price, delivery method and opt-out come from
                        // the benefit itself.
                        sessionBenefitCartItem.AddToOrderFlag = !(sessionProduct.DoNotAddToOrder.HasValue ? sessionProduct.DoNotAddToOrder.Value : false);
                        sessionBenefitCartItem.MbrSubBenefitFlag = sessionProduct.MbrSubBenefitFlag.HasValue ? sessionProduct.MbrSubBenefitFlag.Value : false;
                        sessionBenefitCartItem.ProductId = sessionProductBenefit.ProductId;

                        if (sessionProductBenefit.Price != null)
                        {
                            if (sessionProductBenefit.Price > 0)
                            {
                                sessionBenefitCartItem.Amount = sessionProductBenefit.Price.Value;
                            }
                        }
                        if (!string.IsNullOrEmpty(sessionProductBenefit.DeliveryMethodCode))
                        {
                            sessionBenefitCartItem.DeliveryMethodCode = sessionProductBenefit.DeliveryMethodCode;
                        }
                        if (sessionProductBenefit.OptedOutFlag != null)
                        {
                            sessionBenefitCartItem.OptedOutFlag = sessionProductBenefit.OptedOutFlag.Value;
                        }
                    }
                }

                //When the list contains just ids, the entire list should be deleted first from DB and then added. Currently this case will disallow this flow
                if (!string.IsNullOrEmpty(pinput.RemovedChapters))
                {
                    // RemovedChapters is a comma-separated list of product ids compared as
                    // strings. For example "101,205" removes the chapter benefits (rows under this
                    // item's sub-products) whose ProductId is 101 or 205; spaces around ids would
                    // prevent a match.
                    string[] chapters = pinput.RemovedChapters.Split(',');
                    // Collects the ids of the sub-product rows directly under the current main row
                    // (related id equal to lPC). Rows whose related id is in this list are exactly
                    // this product's chapter benefits. Rows from earlier products hang off other
                    // ids and are never touched.
                    List<long> subItemIds = pShoppingCartItems.Cast<IWebShoppingCartItem>().Where(x => x.RelatedWebShoppingCartItemId == lPC).Select(x => x.WebShoppingCartItemId).ToList();
                    // The loop walks backwards so that removing a row does not shift the indexes
                    // of rows still to be visited.
                    for (var i = pShoppingCartItems.Count - 1; i >= 0; i--)
                    {
                        var item = pShoppingCartItems[i];
                        if (subItemIds.Contains(item.RelatedWebShoppingCartItemId))  //only checking for the chapter benefits of cart item.Otherwise it could delete other workflow products
                        {
                            //User dint request for this item
                            if (chapters.Contains(item.ProductId.ToString()))
                            {
                                //this item is unchecked..Got to remove from cart
                                pShoppingCartItems.Remove(item);
                            }
                        }
                    }
                }
            }
        }
        #endregion Private Methods
    }
}
