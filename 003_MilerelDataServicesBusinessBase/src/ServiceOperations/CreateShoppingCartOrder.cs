using System;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.EF.Model.Base.DataModel;
using CALNENIX;
using Milerel.Logging;
using System.Collections.Generic;
using Milerel.DataServices.Serialization;
using CALNENIX.API.OrderInfo;
using CALNENIX.API.SubscriptionInfo;
using Milerel.Persistence;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    /// <summary>
    /// Create a new shopping cart order 
    /// </summary>
    internal class CreateShoppingCartOrder : IServiceOperationManager
    {
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        /// <summary>
        /// Calls CALNENIX API method to create a new order
        /// </summary>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            CreateShoppingCartOrderInput input = (CreateShoppingCartOrderInput)o;
            ShoppingCartOrderSummaryOutput result = null;
            
            // The session-state key is checked before any order is built, because the order is
            // saved under this key unless it is finalised.
            if (input.OrderSessionStateKey == null)
            {
                _logger.Error("null OrderSessionStateKey was passed to create shopping cart order service operation");
                throw ValidationHelpers.CreateException("OrderSessionStateKey can not be null");
            }

            // Every failure below, including the validation exceptions thrown inside, is rethrown
            // with the full exception text added to the message.
            try
            {
                //call CALNENIX API method to create a new order
                var customerID = input.MasterCustomerID;
                IOrderMasters orderMasters = ShoppingCartHelper.createOrderFromShoppingCart(customerID, input.SubCustomerID, input.AnonymousUserID, input.WorkflowName, input.WorkflowID, input.SegmentQualifier1, input.SegmentQualifier2, false, string.Empty, string.Empty, input.ExcludedChapters);

                //need to return an error or the created shopping cart order output entity if successful
                if (null == orderMasters || orderMasters.Count == 0)
                {
                    _logger.Error("could not create new order");
                    throw ValidationHelpers.CreateException("could not create new order");
                }
                
                //use the first order as the base order
                //it should be the only collection in orderMasters anyway
                IOrderMaster baseOrder = orderMasters[0];

                //force all order level validations to run so we get all validation issues.
                //again, the collection should only have 1 IOrderMaster object.
                //additionally, we expect that all of the motional lines will be hooked to the
                //baseOrder business object since that is how common prov does the relationship
                //between promotions and orderDetails.
                baseOrder.Validate();

                //run through the validation issues to see if any had "responses" in the input
                if (baseOrder.ValidationIssues.Count > 0)
                {
                    _logger.Trace("setting default validation issue responses");
                    ValidationHelpers.SetDefaultResponses(baseOrder.ValidationIssues);
                    _logger.Trace("setting validation issue responses from input");
                    ValidationHelpers.SetResponses(baseOrder.ValidationIssues, input.CreateShoppingCartOrderVIResponses);

                    //some of the responses may cause new VIs or the VIs previously loaded to be not valid
                    //setting new responses may have deleted an order detail line and orphaned some child VIs
                    //we are going to run the validate method again to make sure everything is up to date
                    //if there is no issue validating the order, Validate won't do anything
                    _logger.Trace("validating order as some responses could have deleted order lines");
                    // Validation runs a second time because the responses may have removed order
                    // lines or created new issues. Defaults are then applied again so that the new
                    // issues have responses without the client having to send them.
                    baseOrder.Validate();
                    //Harvest the default value for new VIs added by validate so we dont have to send the response along with every request
                    _logger.Trace("setting default validation issue responses again as sometimes second validaiton adds more issues");
                    ValidationHelpers.SetDefaultResponses(baseOrder.ValidationIssues);
                }

                //set transients at collection level
                _logger.Trace("storing transients at collection level");
                // These workflow and segment values are set on the collection so they are saved to
                // session state along with it.
                orderMasters.WorkflowId = input.WorkflowID.getStringValue();
                orderMasters.WorkflowName = input.WorkflowName.getStringValue();
                orderMasters.SegmentQualifier1 = input.SegmentQualifier1.getStringValue();
                orderMasters.SegmentQualifier2 = input.SegmentQualifier2.getStringValue();


                //set the POIsRequired to means PO# is required for webstore to display as a warning and remove the VI so validations would pass 
                ShoppingCartHelper.handlePONumberRequiredIssue(orderMasters[0]);
                // The order is finalised only when the flag is explicitly true. If finalising
                // reports false, the order falls through and is saved to session state like any
                // other order.
                if (input.FinalizeOrderIfPaymentNotRequired.GetValueOrDefault() && input.FinalizeOrderIfPaymentNotRequired.HasValue)
                {
                    
                    string pickedUpText = string.Empty;
                    string orderLines = string.Empty;

                    if (ShoppingCartHelper.saveOrderIfPaymentNotRequired(StateMgr, orderMasters, input.OrderSessionStateKey, out orderLines))
                    {
                        result = new ShoppingCartOrderSummaryOutput();
                        result.OrderNumber = baseOrder.OrderNumber;
                        result.OrderLineNumbers= orderLines;
                        // A finalised order returns only its order number and line numbers, and
                        // the full summary is skipped.
                        return result;
                    }

                }
                //save the order to session state
                ShoppingCartHelper.saveCollectionToSessionStateDB(StateMgr, orderMasters, input.OrderSessionStateKey);

                //create shopping cart order output entity 
                result = ShoppingCartHelper.fillOutputEntity(orderMasters[0], string.Empty, false);
                result.OrderBalance = ShoppingCartHelper.GetOrderActualBalace(orderMasters[0], false);


                _logger.Trace("returning OrderNumber is {0}", result.OrderNumber);

                // The audited product is looked up only when both the request and the application
                // runtime parameter enable BPA audit. When no product is found, the id is set to
                // 0.
                if (input.UseBPAAudit.GetValueOrDefault()
                    && Global.App.ApplicationRuntimeParameters.UseBPAAudit)
                {
                    // get 1st audited subscription product for response to client
                    ISubscriptionProduct auditedProduct = orderMasters[0].GetAuditedSubscriptionOrMemberBenefitProduct();
                    result.SubscriptionProductId = auditedProduct != null ? auditedProduct.ProductId : 0;
                }
            }
            catch (Exception exception)
            {
                throw ValidationHelpers.CreateException("Error encountered while creating shopping cart order." + exception.ToString());
            }
            return result;
        }
    }
}
