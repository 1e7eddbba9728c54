/*
 * Builds the shopping-cart summary for an order that has just been checked out. DoProcess rejects
 * an empty order number and loads the order through a read-only OrderMasters collection.
 * ShoppingCartHelper then fills the output from the first order and the requested line numbers,
 * and the most recent receipt number is added.
 */
using System;
using Milerel.Logging;
using CALNENIX.API.BusinessComponent;
using CALNENIX.API.Core;
using CALNENIX.API.OrderInfo;
using CALNENIX.Enumerations;
using static CALNENIX.Global;
using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.Persistence;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    class GetCheckedoutOrderSummary : IServiceOperationManager
    {
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();
        /// <summary>
        /// Kept on the instance and overwritten by each DoProcess call, so calls made on the same
        /// instance share this collection.
        /// </summary>
        private IOrderMasters masters;
        
        #region IServiceOperationManager Members

        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            var input = (OrderAndLineNumbers) o;
            Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderSummaryOutput output = null;
            
            // Checked before the try block, so this exception reaches the caller without being
            // rewrapped.
            if(string.IsNullOrEmpty(input.OrderNumber))
            {
                _logger.Error("empty OrderNumber was passed to get checkedout order summary service operation.");
                throw ValidationHelpers.CreateException("OrderNumber can not be null.");
            }

            try
            {
                masters = (IOrderMasters)CALNENIX.Global.GetCollectionReadOnly(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, NamespaceEnum.OrderInfo, "OrderMasters");
            masters.GetOrder(input.OrderNumber);

            // Thrown inside the try, so the catch below wraps it again and appends its Message to
            // the "Error encountered" text.
            if (masters.Count == 0)
            {
                _logger.Error("invalid OrderNumber was passed to get checkedout order summary service operation.");
                throw ValidationHelpers.CreateException("OrderNumber is not valid.");
            }

            // Only the first order in the collection is used to fill the summary.
            output = ShoppingCartHelper.fillOutputEntity(masters[0], input.OrderLineNumbers, false);

            _logger.Trace("retrieving receipt information");
            ShoppingCartHelper.getRecentReceiptNumber(input.OrderNumber, string.Empty, output);
            //Since the current order is not in a saved state we do not get a receipt number, therefore
            //we call a method to get the most recent receipt. That is why we pass in an empty string
            //for the CustomerProcessNumber, it is not known yet.
            _logger.Trace("returning checked out order summary for order: {0}", output.OrderNumber);
            }
            catch(Exception ex)
            {
                _logger.ErrorException("Error encountered while getting checkedout order summary.", ex);
                // Unlike the empty-order check, this message appends the caught exception's text
                // for the caller.
                throw ValidationHelpers.CreateException("Error encountered while getting checkedout order summary. " + ex.Message);
            }
            return output;
        }

        #endregion
    }
}
