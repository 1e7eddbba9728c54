/*
 * Turns a customer's or anonymous user's shopping cart into an order and returns an order summary.
 * ShoppingCartHelper builds the order, and the first order is validated. If it has issues, they
 * get default responses, then the caller's responses, then a second validation and another round
 * of defaults. Workflow and segment values are stored on the collection, and the PO-number issue
 * is handled. The order is then either saved at once, when the caller asks and
 * saveOrderIfPaymentNotRequired succeeds, or kept in session state under OrderSessionStateKey.
 * Every exception inside the try, including its own validation ones, is rethrown wrapped with the
 * original's full text.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Exceptions;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.Logging;
using Milerel.Persistence;
using System.Linq;
using CALNENIX.API.Core;
using CALNENIX.API.OrderInfo;
using CALNENIX;
using System;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    internal class CreateShoppingCartOrder : IServiceOperationManager
    {

        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            var inputEntity = (CreateShoppingCartOrderInput)o;
            ShoppingCartOrderSummaryOutput outputEntity = null;

            // Checked before any work because both the finalize path and the session-state path
            // need the key.
            if (inputEntity.OrderSessionStateKey == null)
            {
                _logger.Error("null OrderSessionStateKey was passed to create shopping cart order service operation");
                throw ValidationHelpers.CreateException("OrderSessionStateKey can not be null");
            }

            try
            {
                // A missing SubCustomerID is passed on as null rather than 0. Preview mode is off
                // and no shipping postal code or country is given.
                IOrderMasters orderMasters = ShoppingCartHelper.createOrderFromShoppingCart(inputEntity.MasterCustomerID,
                                                                                                        inputEntity.SubCustomerID == null ? (int?)null : (int)inputEntity.SubCustomerID,
                                                                                                        inputEntity.AnonymousUserID,
                                                                                                        inputEntity.WorkflowName,
                                                                                                        inputEntity.WorkflowID,
                                                                                                        inputEntity.SegmentQualifier1,
                                                                                                        inputEntity.SegmentQualifier2,
                                                                                                        PreviewMode: false, shipPostalCode: null, shipCountry: null, excludedChapters: inputEntity.ExcludedChapters);
                // A null or empty collection means no order was built; this exception is caught
                // below and wrapped again.
                if (orderMasters == null || orderMasters.Count == 0)
                {
                    _logger.Error("could not create new order");
                    throw ValidationHelpers.CreateException("could not create new order");
                }

                IOrderMaster o1 = orderMasters[0];

                o1.Validate();
                if (o1.ValidationIssues.Count > 0)
                {
                    _logger.Trace("setting default validation issue responses");
                    ValidationHelpers.SetDefaultResponses(o1.ValidationIssues);
                    _logger.Trace("setting validation issue responses from input");
                    ValidationHelpers.SetResponses(o1.ValidationIssues, inputEntity.CreateShoppingCartOrderVIResponses);
                    _logger.Trace("validating order as some responses could have deleted order lines");
                    // The second Validate is needed because the caller's responses can delete
                    // order lines. Any issues it adds get only default responses, not the
                    // caller's.
                    o1.Validate();
                    _logger.Trace("setting default validation issue responses again as sometimes second validaiton adds more issues");
                    ValidationHelpers.SetDefaultResponses(o1.ValidationIssues);
                }


                //store these transient details with order collection object
                _logger.Trace("storing transients at collection level");
                // These workflow and segment values are set on the collection before either save
                // path below, so they are present on whatever is saved.
                orderMasters.WorkflowId = ShoppingCartHelper.getStringValue(inputEntity.WorkflowID);
                orderMasters.WorkflowName = ShoppingCartHelper.getStringValue(inputEntity.WorkflowName);
                orderMasters.SegmentQualifier1 = ShoppingCartHelper.getStringValue(inputEntity.SegmentQualifier1);
                orderMasters.SegmentQualifier2 = ShoppingCartHelper.getStringValue(inputEntity.SegmentQualifier2);

                //handle PO Number required apecial condition
                ShoppingCartHelper.handlePONumberRequiredIssue(orderMasters[0]);


                // Only an explicit true tries to finalize. On success the output holds just the
                // order number and the line numbers from the out parameter, and a false return
                // falls through to session state.
                if (inputEntity.FinalizeOrderIfPaymentNotRequired == true)
                {
                    string orderLineNumbers = string.Empty;
                    if (ShoppingCartHelper.saveOrderIfPaymentNotRequired(StateMgr, orderMasters, inputEntity.OrderSessionStateKey, out orderLineNumbers))
                    {
                        outputEntity = new ShoppingCartOrderSummaryOutput();
                        outputEntity.OrderNumber = o1.OrderNumber;
                        outputEntity.OrderLineNumbers = orderLineNumbers;
                        return outputEntity;
                    }
                }
                //finalizeOrderIfPaymentNotRequired = false, or order is not saved, save to states
                ShoppingCartHelper.saveCollectionToSessionStateDB(StateMgr, orderMasters, inputEntity.OrderSessionStateKey);
                // Reached when finalizing was not asked for or did not save; fillOutputEntity
                // builds the summary from the first order, and the balance is then set from a
                // separate helper call.
                outputEntity = ShoppingCartHelper.fillOutputEntity(orderMasters[0], string.Empty, false).As<ShoppingCartOrderSummaryOutput>();

                outputEntity.OrderBalance = ShoppingCartHelper.GetOrderActualBalace(orderMasters[0]);

                _logger.Trace("returning OrderNumber is {0}", outputEntity.OrderNumber);

                //user BPA Audit.
                if (inputEntity.UseBPAAudit.GetValueOrDefault() && Global.App.ApplicationRuntimeParameters.UseBPAAudit)
                {
                    CALNENIX.API.SubscriptionInfo.ISubscriptionProduct subscriptionProduct = null;
                    subscriptionProduct = orderMasters[0].GetAuditedSubscriptionOrMemberBenefitProduct();
                    outputEntity.SubscriptionProductId = (subscriptionProduct != null) ? subscriptionProduct.ProductId : 0;

                }             
                return outputEntity;
            }
            catch (Exception e)
            {
                throw ValidationHelpers.CreateException("Error encountered while creating shopping cart order." + e.ToString());
            }
        }
    }
}
