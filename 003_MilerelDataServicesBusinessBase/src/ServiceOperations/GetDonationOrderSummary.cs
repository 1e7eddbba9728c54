/*
 * Returns the donation summary for given lines of one order. The order number and line numbers are
 * checked before anything is loaded. Then the order master is filled, and the first match goes to
 * ShoppingCartHelper.fillDonationOutputEntity with the raw line-number string. Failures inside the
 * lookup are logged and rethrown through ValidationHelpers.CreateException with the original
 * message appended.
 */
using System;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.DataServices.Business.Base.Helpers;
using CALNENIX;
using CALNENIX.API.Core;
using CALNENIX.API.FirmHierarchyInfo;
using CALNENIX.API.OrderInfo;
using CALNENIX.Enumerations;
using CALNENIX.API.ProductInfo;
using CALNENIX.API.CustomerInfo;
using CALNENIX.API.ActivityInfo;
using CALNENIX.API.ValidationInfo;
using Milerel.DataServices.Business.Base.Entities;
using Milerel.Persistence;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    class GetDonationOrderSummary : IServiceOperationManager
    {
        private static readonly Milerel.Logging.Logger _logger = Milerel.Logging.LogManager.GetCurrentClassLogger();
        /// <summary>
        /// The loaded order collection is kept in an instance field, so it is shared by calls made
        /// on the same instance and is replaced on each call.
        /// </summary>
        IOrderMasters masters = null;

        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            OrderAndLineNumbers orderAndLineNumbers = (OrderAndLineNumbers)o;
            DonationOrderSummaryOutput output = null;

            // This check sits outside the try, so its exception reaches the caller without the
            // "Error encountered" prefix added below.
            if (string.IsNullOrEmpty(orderAndLineNumbers.OrderNumber) || string.IsNullOrEmpty(orderAndLineNumbers.OrderLineNumbers))
            {
                _logger.Error("empty OrderNumber (or OrderLineNumbers) was passed to get donation order summary service operation.");
                throw ValidationHelpers.CreateException("OrderNumber or OrderLineNumbers can not be null.");
            }

            try
            {
                masters = (IOrderMasters)Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, NamespaceEnum.OrderEntry, "OrderMasters");
                masters.Fill(orderAndLineNumbers.OrderNumber);

                // The not-found exception is thrown inside the try, so the catch logs it and wraps
                // it again with its message appended.
                if (masters.Count == 0)
                {
                    _logger.Error("invalid OrderNumber was passed to get checkedout order summary service operation.");

                    throw ValidationHelpers.CreateException("OrderNumber is not valid.");
                }

                var orderMaster = masters[0];

                // The line numbers are passed on as one unparsed string, so their format is
                // handled entirely by the helper.
                output = ShoppingCartHelper.fillDonationOutputEntity(orderMaster, orderAndLineNumbers.OrderLineNumbers);

                _logger.Trace("retrieving receipt information");
                _logger.Trace("returning checked out order summary for order: {0}", output.OrderNumber);
            }
            catch (Exception e)
            {
                _logger.ErrorException("Error encountered while getting checkedout order summary.", e);

                throw ValidationHelpers.CreateException("Error encountered while getting checkedout order summary. " + e.Message);
            }

            return output;
        }
    }
}
