/*
 * Loads a shopping-cart order, either from session state by key or from the order store by order
 * number. It maps the first order master into a ShoppingCartOrderSummaryOutput with its balance.
 * The session key takes precedence: the order number is used only when the key is empty, and
 * having neither is an error. When the input asks for BPA audit and the application runtime
 * parameter enables it, the audited subscription or member-benefit product id is added. All
 * exceptions, including the ones raised here, leave wrapped with the full exception text.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.Persistence;
using CALNENIX;
using CALNENIX.API.Core;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.Logging;
using CALNENIX.API.SubscriptionInfo;


namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    internal class GetShoppingCartOrder : IServiceOperationManager
    {
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            GetShoppingCartOrderInput getShoppingCartOrderInput = (GetShoppingCartOrderInput)o;
            ShoppingCartOrderSummaryOutput output = null;
            bool isRenewal = false;

            if (getShoppingCartOrderInput.IsRenewal.HasValue)
            {
                isRenewal = getShoppingCartOrderInput.IsRenewal.Value;
            }

            try
            {
                CALNENIX.API.OrderInfo.IOrderMasters orders = null;

                if (string.IsNullOrEmpty(getShoppingCartOrderInput.OrderSessionStateKey))
                {
                    if (string.IsNullOrEmpty(getShoppingCartOrderInput.OrderNumber))
                    {
                        _logger.Error("OrderSessionStateKey and OrderNumber both are null. Cannot retrieve order");
                        throw ValidationHelpers.CreateException("OrderSessionStateKey and OrderNumber both are null. Cannot retrieve order");
                    }
                    else
                    {
                        orders = (CALNENIX.API.OrderInfo.IOrderMasters)Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, CALNENIX.Enumerations.NamespaceEnum.Orders, "OrderMasters");
                        orders.Fill(getShoppingCartOrderInput.OrderNumber);
                    }
                    
                }
                else
                {
                    _logger.Trace("retrieving order from session state");
                    IBusinessObjectCollection collectionFromSessionState = (IBusinessObjectCollection)ShoppingCartHelper.getCollectionFromSessionStateDB(StateMgr, getShoppingCartOrderInput.OrderSessionStateKey);
                    
                    // A session entry that is missing or holds another collection type leaves
                    // orders null. The call then returns null unless an order number was also
                    // given.
                    if (collectionFromSessionState != null && collectionFromSessionState is CALNENIX.API.OrderInfo.IOrderMasters)
                    {
                        orders = (CALNENIX.API.OrderInfo.IOrderMasters)collectionFromSessionState;
                    }
                }
                

                if (orders != null && orders.Count > 0)
                {
                    // Only the first order master is mapped, even if the collection holds more.
                    // isRenewal, which is false when the input leaves it null, feeds both the
                    // mapping and the balance.
                    output = ShoppingCartHelper.fillOutputEntity(orders[0], string.Empty, isRenewal).As<ShoppingCartOrderSummaryOutput>();
                    output.OrderBalance = ShoppingCartHelper.GetOrderActualBalace(orders[0], isRenewal);

                    if (getShoppingCartOrderInput.UseBPAAudit.GetValueOrDefault() && Global.App.ApplicationRuntimeParameters.UseBPAAudit)
                    {
                        ISubscriptionProduct subscriptionProduct = null;
                        //get SubscriptionOrMemberBenefit product product id from order
                        subscriptionProduct = orders[0].GetAuditedSubscriptionOrMemberBenefitProduct();
                        // 0 is written when the order has no audited subscription or
                        // member-benefit product.
                        output.SubscriptionProductId = (subscriptionProduct != null ? subscriptionProduct.ProductId : 0);
                    }

                }

                // A null output is an error only when an order number was supplied. A session key
                // that resolves to nothing returns null, whereas order number "123" with no match
                // raises "Order #123 not found".
                if (!string.IsNullOrEmpty(getShoppingCartOrderInput.OrderNumber) && output == null)
                {
                    string errorMsg = string.Format("Order #{0} not found", getShoppingCartOrderInput.OrderNumber);
                    throw ValidationHelpers.CreateException(errorMsg);
                }



                return output;
            }
            catch (Exception ex)
            {
                throw ValidationHelpers.CreateException("Error encountered while getting shopping cart order." + ex.ToString());
            }


        }


    }

}
