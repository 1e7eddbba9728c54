/*
 * Returns the shipping total and tax total for a customer's cart.
 * ShoppingCartHelper.createOrderFromShoppingCart builds an order from the cart's identity,
 * workflow, segment qualifiers and ship-to postal code and country. The currency and the two
 * totals are then read from the first order master it returns.
 */
namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
	using System.Security.Cryptography;

	using CALNENIX = CALNENIX.Global;

	using Milerel.Logging;
	using Milerel.Core;
	using Milerel.Persistence;
	using Milerel.DataServices.Common.Interfaces;
	using Milerel.DataServices.Common.Helpers;
	using Milerel.DataServices.Business.Base;
	using Milerel.DataServices.EF.Model.OBNORA.DataModel;
	using Milerel.DataServices.Business.Base.Helpers;

	using CALNENIX.API.OrderInfo;
	using CALNENIX.API.Core;

	internal class CalculateShippingAndTaxForCart : IServiceOperationManager
	{
		static private readonly Logger _logger = LogManager.GetCurrentClassLogger();

		#region IServiceOperationManager Members

		public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
		{

			_logger.Trace("CalculateShippingAndTaxForCart called");

			CalculateShippingAndTaxForCartInput input = (CalculateShippingAndTaxForCartInput)o;
			CalculateShippingAndTaxForCartOutput result = new CalculateShippingAndTaxForCartOutput();

			// These zero defaults are overwritten below by the values from the built order.
			result.TotalShipping = 0;
			result.TotalTax = 0;

			// The literal true and the empty last string are passed unchanged on every call. This
			// operation never varies them.
			IOrderMasters orderMasters = ShoppingCartHelper.
				createOrderFromShoppingCart(
				input.MasterCustomerId,
				input.SubCustomerId,
				input.AnonymousUserID,
				input.WorkflowName,
				input.WorkflowID,
				input.SegmentQualifier1,
				input.SegmentQualifier2,
				true,
				input.ShipToPostalCode,
				input.ShipToCountry,
				"");

			result.DisplayCurrency = orderMasters[0].CurrencyCodeString;

			// The order's shipping and tax amounts are converted to decimal for the output.
			result.TotalShipping = (decimal)orderMasters[0].TotalShippingAmount;
			result.TotalTax = (decimal)orderMasters[0].TotalTaxAmount;

			return result;
		}
		#endregion


	}
}
