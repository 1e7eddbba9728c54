/*
 * Adds one product to a customer's web shopping cart for a mobile request and reports the new cart
 * item id with a status message. DoProcess casts the entity and delegates to AddToCartForMilerel,
 * which looks up the product using cached default and member rate structures and the organization
 * currency. A new cart item is then filled from the request, along with any screen attributes.
 * Capacity-overbook errors from the qualification check set an overbook flag before saving. An
 * unknown product or a failed save returns a zero id with a message rather than throwing.
 */
using System;
using System.Collections.Generic;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.DataServices.Business.Base.Helpers;
using System.Collections;
using Milerel.DataServices.Business.Base;
using System.Data.Services.Common;
using CALNENIX;
using CALNENIX.API.Core;
using Milerel.Logging;
using Milerel.DataServices.Serialization;
using System.Runtime.Serialization.Json;
using CALNENIX.API.WebInfo;


namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    /// <summary>
    /// Service operation dispatched through IServiceOperationManager; the state provider argument
    /// is not used.
    /// </summary>
    internal class MobileAddToCart : IServiceOperationManager
    {
        private static Logger _logger = LogManager.GetCurrentClassLogger();
        public BusinessEntity DoProcess(Persistence.IBocStateProvider StateMgr, BusinessEntity o)
        {
            MobileAddToCartInput inputAddToCart = null;
            // This cast runs before the try, so a wrong entity type throws directly without being
            // logged or wrapped.
            inputAddToCart = (MobileAddToCartInput)o;
            try
            {
                return AddToCartForMilerel(inputAddToCart);
            }
            catch (Exception ex)
            {
                _logger.Error("Input Parameter : " + Environment.NewLine + ((inputAddToCart).IsNull() ? "" : inputAddToCart.ToSerializedXml()));
                _logger.ErrorException("Exception thrown inside MobileAddToCart.DoProcess - " + ex.Message, ex);
                throw ValidationHelpers.CreateException("Exception thrown while adding item to cart");
            }
        }

        /// <summary>
        /// Adds the requested product to the customer's shopping cart.
        /// </summary>
        /// <param name="inputAddToCart">The add-to-cart request.</param>
        /// <returns></returns>
        private MobileAddToCartOutput AddToCartForMilerel(MobileAddToCartInput inputAddToCart)
        {
            CALNENIX.API.WebInfo.IWebShoppingCartItems cartCollection = null;
            CALNENIX.API.WebInfo.IWebShoppingCartItem theCartItem = null;
            MobileAddToCartOutput output = null;
            //Default Rate Structure
            string defaultRateStructure = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_DefaultRateStructure(ProductHelpers.OrgId, ProductHelpers.OrgUnitId).RateStructure;
            //Member Rate Structure
            string memberRateStructure = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_MemberRateStructure(ProductHelpers.OrgId, ProductHelpers.OrgUnitId).RateStructure;
            //Default Currency
            string defaultCurrency = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_ApplicationOrganization(ProductHelpers.OrgId).CurrencyCodeString;
            // The default rate structure and the default currency are each passed for two
            // parameters, and only the first returned view is used; a null view is reported as an
            // invalid product with CartItemId 0.
            CALNENIX.API.WebInfo.ITmarWebProductView productInfo = ProductHelpers.GetProductInfo(inputAddToCart.ProductId.ToString(), defaultRateStructure, defaultRateStructure, memberRateStructure, defaultCurrency, defaultCurrency)[0];
            if (productInfo == null)
            {
                output = new MobileAddToCartOutput();
                output.CartItemId = 0;
                output.CartMessage = "Invalid Product. Cannot be added to the cart.";
                return output;
            }

            cartCollection = (CALNENIX.API.WebInfo.IWebShoppingCartItems)Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, CALNENIX.Enumerations.NamespaceEnum.WebInfo, "WebShoppingCartItems");
            theCartItem = cartCollection.AddNew();
            theCartItem.AddToOrderFlag = true;
            theCartItem.MasterCustomerId = inputAddToCart.MasterCustomerId;
            // A null SubCustomerId becomes 0, and this default also applies to the ship-to and
            // qualification values below.
            theCartItem.SubCustomerId = (int)inputAddToCart.SubCustomerId.GetValueOrDefault();
            theCartItem.MarketCode = inputAddToCart.MarketCode;
            theCartItem.RateStructure = inputAddToCart.RateStructure;
            theCartItem.RateCode = inputAddToCart.RateCode;
            // With no ship-to master id, the item ships to the buying customer, so the
            // qualification call below receives the same id twice.
            theCartItem.ShipMasterCustomerId = String.IsNullOrEmpty(inputAddToCart.ShipMasterCustomerId) ? inputAddToCart.MasterCustomerId : inputAddToCart.ShipMasterCustomerId;
            theCartItem.ShipSubCustomerId = (int)inputAddToCart.ShipSubCustomerId.GetValueOrDefault();
            theCartItem.QualifiedRateStructures = ProductHelpers.GetQualifiedRateStructure(theCartItem.ShipMasterCustomerId, (int)inputAddToCart.ShipSubCustomerId.GetValueOrDefault(), inputAddToCart.MasterCustomerId, (int)inputAddToCart.SubCustomerId.GetValueOrDefault());
            // A missing quantity defaults to 1.
            theCartItem.Quantity = inputAddToCart.Qty.GetValueOrDefault(1);
            theCartItem.Subsystem = productInfo.Subsystem;
            theCartItem.PreferredCurrency = defaultCurrency;
            theCartItem.ProductId = (long)inputAddToCart.ProductId.GetValueOrDefault();
            // Only meeting-subsystem products carry start and end dates, copied from the product
            // view.
            if (theCartItem.Subsystem == "MTG")
            {
                theCartItem.StartDate = productInfo.MeetingStartDate;
                theCartItem.EndDate = productInfo.MeetingEndDate;
            }

            ICartItemAttribute iCartItemAtt = null;
            // Each supplied attribute becomes a child row of the item; sequences are converted
            // with Convert.ToInt32, and the code is resolved through its own list, so a
            // non-numeric sequence or unknown code throws.
            if (inputAddToCart.cartItemAttributeList != null)
            {
                foreach (CartItemAttribute ciaObj in inputAddToCart.cartItemAttributeList)
                {
                    iCartItemAtt = theCartItem.WebShoppingCartItemAttributes.AddNew();
                    iCartItemAtt.ScreenSequence = Convert.ToInt32(ciaObj.ScreenSequence);
                    iCartItemAtt.AttributeSequence = Convert.ToInt32(ciaObj.AttributeSequence);
                    iCartItemAtt.Code = ciaObj.Code.List[ciaObj.Code.Code].ToCodeObject();
                    iCartItemAtt.Text = ciaObj.TextInputString;
                    iCartItemAtt.ReferenceValue = ciaObj.ReferenceValue;
                }
            }

            AddModOperHelper.SetAddModOper(cartCollection, inputAddToCart);

            ArrayList lResult2 = new ArrayList();
            // IsQualifyingItem fills lResult2 with StoreErrors; when it returns true, the loop
            // stops at the first item whose code is "BQEBVC" and allows capacity overbooking on
            // the collection before the save.
            if (cartCollection.IsQualifyingItem(ref lResult2))
            {
                foreach (StoreErrors item in lResult2)
                {
                    if (item.ErrorCode == "BQEBVC")
                    {
                        cartCollection.CapacityOverbook = true;
                        break;
                    }
                }
            }

            // The save result alone picks the output: on success the item id assigned to
            // theCartItem is returned, and on failure the id is 0 with a failure message, without
            // throwing.
            if (cartCollection.Save())

            {
                output = new MobileAddToCartOutput();
                output.CartItemId = theCartItem.WebShoppingCartItemId;
                output.CartMessage = "Add to cart successfull";
            }
            else
            {
                output = new MobileAddToCartOutput();
                output.CartItemId = 0;
                output.CartMessage = "Add to cart failed";
            }
            return output;
        }
    }
}
