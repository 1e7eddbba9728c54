/*
 * Looks up a checked-out order by its number and returns its shopping cart summary with the most
 * recent receipt number added. The order number is checked first. The read-only order masters
 * collection for the helper's organization and unit is then loaded. The first master is turned
 * into the output by the shopping cart helper, limited to the requested line numbers. Any failure
 * during the lookup is logged and rethrown as a validation exception that carries the original
 * message.
 */
using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Logging;
using Milerel.Persistence;
using System;
using CALNENIX;
using CALNENIX.API.OrderInfo;
using CALNENIX.Enumerations;
using CALNENIX.Interfaces;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    internal class GetCheckedoutOrderSummary : IServiceOperationManager
    {
        #region Service Operation Manager

        static readonly Logger _logger = LogManager.GetCurrentClassLogger();
       /// <summary>
       /// Holds the masters loaded by the latest call, and each call replaces it, so an instance
       /// keeps this state between calls.
       /// </summary>
       IOrderMasters masters = null;

        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            OrderAndLineNumbers input = (OrderAndLineNumbers)o;
            ShoppingCartOrderSummaryOutput output = null;

            if (string.IsNullOrEmpty(input.OrderNumber))
            {
                _logger.Error("empty OrderNumber was passed to get checkedout order summary service operation.");
                throw Helpers.ValidationHelpers.CreateException("OrderNumber can not be null.");
            }
            
            // The "not valid" exception thrown below is also caught by this block, so callers see
            // it wrapped in the generic error text.
            try
            {
                masters = (IOrderMasters)Global.GetCollectionReadOnly(Helpers.ProductHelpers.OrgId, Helpers.ProductHelpers.OrgUnitId, NamespaceEnum.OrderInfo, "OrderMasters");
                masters.GetOrder(input.OrderNumber);

                if (masters.Count == 0)
                {
                    _logger.Error("invalid OrderNumber was passed to get checkedout order summary service operation.");
                    throw Helpers.ValidationHelpers.CreateException("OrderNumber is not valid.");
                }

                output = Helpers.ShoppingCartHelper.fillOutputEntity(masters[0], input.OrderLineNumbers, false);

                _logger.Trace("retrieving receipt information");
                // Fills the receipt number into the output in place, with an empty string as the
                // second argument.
                Helpers.ShoppingCartHelper.getRecentReceiptNumber(input.OrderNumber, string.Empty, output);

                _logger.Trace("returning checked out order summary for order: {0}", output.OrderNumber);
                return output;
            }
            catch(Exception exc)
            {
                _logger.ErrorException("Error encountered while getting checkedout order summary.", exc);
                throw Helpers.ValidationHelpers.CreateException("Error encountered while getting checkedout order summary. " + exc.Message);
            }
        }
        #endregion
    }
}
