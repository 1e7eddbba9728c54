/*
 * Computes shipping and tax for a customer's cart. ShoppingCartHelper.createOrderFromShoppingCart
 * builds orders from the cart and the ship-to postal code and country. The currency and totals of
 * the first order are then copied into the output.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Logging;
using Milerel.Persistence;
using CALNENIX.API.OrderInfo;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    class CalculateShippingAndTaxForCart : IServiceOperationManager
    {
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            _logger.Trace("CalculateShippingAndTaxForCart called");
            CalculateShippingAndTaxForCartInput input = (CalculateShippingAndTaxForCartInput)o;
            CalculateShippingAndTaxForCartOutput output = new CalculateShippingAndTaxForCartOutput();
            output.TotalShipping = (decimal)0;
            output.TotalTax = (decimal)0;

            // Only element 0 is read, so further orders add nothing to the totals, and an empty
            // result makes the indexing throw. When this succeeds, the zero defaults set above are
            // always overwritten.
            CALNENIX.API.OrderInfo.IOrderMasters OrdersFromShopppingCart = ShoppingCartHelper.createOrderFromShoppingCart(input.MasterCustomerId, input.SubCustomerId, input.AnonymousUserID, input.WorkflowName,
                                                           input.WorkflowID, input.SegmentQualifier1, input.SegmentQualifier2, true, input.ShipToPostalCode, input.ShipToCountry, "");
            output.DisplayCurrency = OrdersFromShopppingCart[0].CurrencyCodeString;
            output.TotalShipping = OrdersFromShopppingCart[0].TotalShippingAmount;
            output.TotalTax = OrdersFromShopppingCart[0].TotalTaxAmount;

            return output;

        }
    }
}
