/*
 * Adds one product to a customer's web shopping cart. DoProcess casts the input and delegates to
 * AddToCartForMilerel, logging any exception with the serialized input and rethrowing a generic
 * validation exception. The helper reads the organization's default and member rate structures and
 * currency from ApplicationDataCache and looks up the product. It then builds a new
 * WebShoppingCartItems entry from the request, stamps the audit data and saves. The result carries
 * the new cart item id and a message, with id 0 when the product is invalid or the save fails.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.Logging;
using Milerel.DataServices.Serialization;
using System;
using System.Collections.Generic;
using BO = Milerel.DataServices.EF.Model.OBNORA;
using CALNENIX.API.CachedApplicationData;
using CALNENIX.API.Core;
using CALNENIX.API.WebInfo;
using CALNENIX.Enumerations;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    internal class MobileAddToCart : IServiceOperationManager
    {
        private static Logger _logger = LogManager.GetCurrentClassLogger();

        public BusinessEntity DoProcess(Persistence.IBocStateProvider StateMgr, BusinessEntity o)
        {
            MobileAddToCartInput AddItemToCart = null;

            // The cast happens outside the try block, so a wrong input type is not logged by the
            // catch below.
            AddItemToCart = (MobileAddToCartInput)(o);
            try
            {
                return AddToCartForMilerel(AddItemToCart);
            }
            catch (Exception ex)
            {
                _logger.Error("Input Parameter : " + Environment.NewLine + (AddItemToCart.IsNull() ? "" : AddItemToCart.ToSerializedXml()));
                _logger.ErrorException("Exception thrown inside MobileAddToCart.DoProcess - " + ex.Message, ex);
                throw ValidationHelpers.CreateException("Exception thrown while adding item to cart");
            }
        }

        private MobileAddToCartOutput AddToCartForMilerel(MobileAddToCartInput inputAddToCart)
        {
            IWebShoppingCartItems bizWebShoppingCartItems;
            IWebShoppingCartItem bizWebShoppingCartItem;
            MobileAddToCartOutput ot;

            // The organization and unit come from ProductHelpers rather than from the request.
            string strDefaultRateStructure = ApplicationDataCache.DefaultRateStructure(ProductHelpers.OrgId, ProductHelpers.OrgUnitId).RateStructure;
            string strMemberRateStructure = ApplicationDataCache.MemberRateStructure(ProductHelpers.OrgId, ProductHelpers.OrgUnitId).RateStructure;
            string strDefaultCurrencyCode = ApplicationDataCache.OrganizationUnit(ProductHelpers.OrgId, ProductHelpers.OrgUnitId).CurrencyCodeString;

            // The product id is wrapped in BO.CharacterLiterals.Percentage on both sides. The
            // default rate structure and the currency are each passed twice, and only the first
            // result is used.
            ITmarWebProductView bizProduct = ProductHelpers.GetProductInfo(BO.CharacterLiterals.Percentage + Convert.ToString(inputAddToCart.ProductId) + BO.CharacterLiterals.Percentage, strDefaultRateStructure, strDefaultRateStructure, strMemberRateStructure, strDefaultCurrencyCode, strDefaultCurrencyCode)[0];

            // An unknown product yields CartItemId 0 with a message, and the cart is not touched.
            if (bizProduct == null)
            {
                ot = new MobileAddToCartOutput { CartItemId = 0, CartMessage = "Invalid Product. Cannot be added to the cart." };
                return ot;
            }

            bizWebShoppingCartItems = (IWebShoppingCartItems)CALNENIX.Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, CALNENIX.Enumerations.NamespaceEnum.CustomerShopping, BusinessObjects.WebShoppingCartItems);
            bizWebShoppingCartItem = bizWebShoppingCartItems.AddNew();

            bizWebShoppingCartItem.AddToOrderFlag = true;
            bizWebShoppingCartItem.MasterCustomerId = inputAddToCart.MasterCustomerId;
            bizWebShoppingCartItem.SubCustomerId = inputAddToCart.SubCustomerId.GetValueOrDefault();
            bizWebShoppingCartItem.MarketCode = inputAddToCart.MarketCode;
            bizWebShoppingCartItem.RateStructure = inputAddToCart.RateStructure;
            bizWebShoppingCartItem.RateCode = inputAddToCart.RateCode;
            // An empty ship-to master id falls back to the buyer's id, but the ship-to sub id
            // falls back to 0, not to the buyer's sub id. For example, an empty ship master with
            // buyer sub 3 gives ship master equal to the buyer and ship sub 0.
            bizWebShoppingCartItem.ShipMasterCustomerId = string.IsNullOrEmpty(inputAddToCart.ShipMasterCustomerId) ? inputAddToCart.MasterCustomerId : inputAddToCart.ShipMasterCustomerId;
            bizWebShoppingCartItem.ShipSubCustomerId = inputAddToCart.ShipSubCustomerId.GetValueOrDefault();
            // Qualified rate structures are computed from both the ship-to and buyer ids, using
            // the ship-to master id as resolved just above.
            bizWebShoppingCartItem.QualifiedRateStructures = ProductHelpers.GetQualifiedRateStructure(bizWebShoppingCartItem.ShipMasterCustomerId, inputAddToCart.ShipSubCustomerId.GetValueOrDefault(), inputAddToCart.MasterCustomerId, inputAddToCart.SubCustomerId.GetValueOrDefault());
            // A missing quantity defaults to 1, and a missing ProductId becomes 0 further down.
            bizWebShoppingCartItem.Quantity = inputAddToCart.Qty.GetValueOrDefault(1);
            bizWebShoppingCartItem.Subsystem = bizProduct.Subsystem;
            bizWebShoppingCartItem.PreferredCurrency = strDefaultCurrencyCode;
            bizWebShoppingCartItem.ProductId = inputAddToCart.ProductId.GetValueOrDefault();

            // Only meeting-subsystem products take start and end dates from the product view.
            if (bizWebShoppingCartItem.Subsystem == TMARSubsystemCode.MeetingSubsystemCode)
            {
                bizWebShoppingCartItem.StartDate = bizProduct.MeetingStartDate;
                bizWebShoppingCartItem.EndDate = bizProduct.MeetingEndDate;
            }

            AddModOperHelper.SetAddModOper(bizWebShoppingCartItems, inputAddToCart);

            // The boolean result of Save decides the output. On success, the new id is read from
            // the item that was just saved.
            if (bizWebShoppingCartItems.Save())
            {
                ot = new MobileAddToCartOutput { CartItemId = bizWebShoppingCartItem.WebShoppingCartItemId, CartMessage = "Add to cart successfull" };
            }
            else

                ot = new MobileAddToCartOutput { CartItemId = 0, CartMessage = "Add to cart failed" };

            return ot;
        }
    }
}
