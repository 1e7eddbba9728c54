/*
 * Loads a shopping cart order and turns it into a summary. With a session state key the order
 * comes from the session store; otherwise it is filled by order number. The first order master
 * becomes the summary, together with its actual balance. When both the request and the runtime
 * parameters ask for BPA audit, the audited subscription or member benefit product ID is added.
 * Any exception inside is wrapped into a new validation exception that carries the original
 * exception's full text.
 */
using System;
using CALNENIX;
using CALNENIX.API.Core;
using CALNENIX.API.OrderInfo;
using CALNENIX.Enumerations;
using Milerel.Core;
using Milerel.DataServices.Common.Interfaces;
using Milerel.Persistence;
using Milerel.DataServices.EF.Model.Base;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.Logging;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    internal class GetShoppingCartOrder : IServiceOperationManager
    {
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            GetShoppingCartOrderInput incomingData = (GetShoppingCartOrderInput)o;
            ShoppingCartOrderSummaryOutput entity = null;
            bool isRenewal = false;

            // A null IsRenewal counts as false; the flag is passed to both the summary and the
            // balance helpers.
            isRenewal = incomingData.IsRenewal.HasValue && incomingData.IsRenewal.Value;

            try
            {
                IOrderMasters orderMasters = null;

                // A session key takes precedence, and the order number is then used only for the
                // not-found check below.
                if (string.IsNullOrEmpty(incomingData.OrderSessionStateKey))
                {
                    // No Session State Key, get the order from the order number
                    if (string.IsNullOrEmpty(incomingData.OrderNumber))
                    {
                        _logger.Error("OrderSessionStateKey and OrderNumber both are null. Cannot retrieve order");
                        throw ValidationHelpers.CreateException("OrderSessionStateKey and OrderNumber both are null. Cannot retrieve order");
                    }
                    orderMasters = (IOrderMasters)CALNENIX.Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, NamespaceEnum.OrderMaintenance, "OrderMasters");
                    orderMasters.Fill(incomingData.OrderNumber);
                }
                else
                {
                    // Get the informaiton from the session state 
                    _logger.Trace("retrieving order from session state");
                    object retrievedCollection = ShoppingCartHelper.getCollectionFromSessionStateDB(StateMgr, incomingData.OrderSessionStateKey);
                    // A missing stored object, or one that is not an IOrderMasters, leaves
                    // orderMasters null, so no summary is built.
                    if (retrievedCollection != null && retrievedCollection is IOrderMasters)
                    {
                        orderMasters = (IOrderMasters)retrievedCollection;
                    }
                }

                // Only the first order master is summarized, even when the collection holds more.
                if (orderMasters != null && orderMasters.Count > 0)
                {
                    entity = ShoppingCartHelper.fillOutputEntity(orderMasters[0], String.Empty, isRenewal);
                    entity.OrderBalance = ShoppingCartHelper.GetOrderActualBalace(orderMasters[0], isRenewal);

                    if ((incomingData.UseBPAAudit ?? false) && CALNENIX.Global.App.ApplicationRuntimeParameters.UseBPAAudit)
                    {
                        CALNENIX.API.SubscriptionInfo.ISubscriptionProduct subscriptionProduct = null;
                        subscriptionProduct = orderMasters[0].GetAuditedSubscriptionOrMemberBenefitProduct();
                        // Falls back to 0 when the order has no audited subscription or member
                        // benefit product.
                        entity.SubscriptionProductId = subscriptionProduct?.ProductId ?? 0;
                    }
                }

                // Not-found is raised only when an order number was supplied; a session key that
                // yields no order returns null instead.
                if (!string.IsNullOrEmpty(incomingData.OrderNumber) && entity == null)
                {
                    string message = string.Format("Order #{0} not found", incomingData.OrderNumber);
                    throw ValidationHelpers.CreateException(message);
                }

                return entity;
            }
            catch (Exception ex)
            {
                // This also catches the validation exceptions thrown above, so callers receive
                // them wrapped with this prefix and the full ex.ToString() text, stack trace
                // included.
                throw ValidationHelpers.CreateException("Error encountered while getting shopping cart order." + ex.ToString());
            }
        }
    }
}
