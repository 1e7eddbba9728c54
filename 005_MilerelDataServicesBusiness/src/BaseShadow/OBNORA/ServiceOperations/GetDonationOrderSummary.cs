/*
 * Builds a donation order summary for an order number and a set of its line numbers. DoProcess
 * requires both inputs and loads the order through OrderMasters. It then hands the first master,
 * together with the line numbers, to ShoppingCartHelper.fillDonationOutputEntity, which produces
 * the returned output.
 */
using System;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.Logging;
using Milerel.Persistence;
using CALNENIX.API.OrderInfo;
using Milerel.DataServices.Business.Base;
using CALNENIX.Enumerations;
using CALNENIX.API.Core;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    /// <summary>
    /// Given a eCommerce temporary (check out) order number, fills out receipt information
    /// </summary>
    internal class GetDonationOrderSummary : IServiceOperationManager
    {
        /// <summary>
        /// Filled on each DoProcess call and read only within that call.
        /// </summary>
        IOrderMasters masters;
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            OrderAndLineNumbers requestEntity = (OrderAndLineNumbers)o;

            Milerel.DataServices.EF.Model.Base.DataModel.DonationOrderSummaryOutput checkedoutOrderSummaryOutput = null;

            //retrieve order number
            if (String.IsNullOrEmpty(requestEntity.OrderNumber) || String.IsNullOrEmpty(requestEntity.OrderLineNumbers))
            {
                _logger.Error("empty OrderNumber (or OrderLineNumbers) was passed to get donation order summary service operation.");
                throw ValidationHelpers.CreateException("OrderNumber or OrderLineNumbers can not be null.");
            }

            // Any exception inside this block is logged and rethrown as a new validation exception
            // whose message has the original message appended. This includes the invalid-order
            // validation exception.
            try
            {
                //get the order based on the order number
                masters = (IOrderMasters)CALNENIX.Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, NamespaceEnum.Bocs, "OrderMasters");
                // Fill receives only the order number; the line numbers are used later, when the
                // output is built.
                masters.Fill(requestEntity.OrderNumber);

                //if the order does not exist, throw exception
                if (masters.Count == 0)
                {
                    _logger.Error("invalid OrderNumber was passed to get checkedout order summary service operation.");
                    throw ValidationHelpers.CreateException("OrderNumber is not valid.");
                }


                // Only the first master is used, and the line numbers are passed on as the single
                // string received.
                checkedoutOrderSummaryOutput = ShoppingCartHelper.fillDonationOutputEntity(masters[0], requestEntity.OrderLineNumbers);

                _logger.Trace("retrieving receipt information");

                _logger.Trace("returning checked out order summary for order: {0}", checkedoutOrderSummaryOutput.OrderNumber);
                return checkedoutOrderSummaryOutput;
            }
            catch (Exception e)
            {
                _logger.ErrorException("Error encountered while getting checkedout order summary.", e);
                throw ValidationHelpers.CreateException("Error encountered while getting checkedout order summary. " + e.Message);
            }
        }
    }
}
