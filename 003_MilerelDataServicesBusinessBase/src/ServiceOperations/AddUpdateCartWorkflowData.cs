/*
 * Stores a byte payload for one cart item's workflow, either updating the matching
 * WEB_SHOPPING_CART_ITEM_WORKFLOW row or inserting a new one. Upload looks up rows by workflow id,
 * workflow name and cart item id in the authenticated user's organization. It builds an update or
 * an insert request and runs it through CALNENIX.Global.Execute. The operator written to MODOPER
 * or ADDOPER comes from the current HTTP request. A failed request or any exception surfaces as
 * the exception built by ValidationHelpers.CreateException.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.Logging;
using System;
using System.Data.Services;
using System.Linq.Expressions;
using CALNENIX.API.Core;
using CALNENIX.API.WebInfo;
using CALNENIX.Enumerations;
using CALNENIX.SqlObjects;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    public class AddUpdateCartWorkflowData
    {
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        public void Upload
            (string workflowId,
            string workflowName,
            long shoppingCartItemId,
            byte[] workflowData)
        {
            try
            {
                // The IsDebugEnabled guard skips building the arguments, including the length
                // string, when debug logging is off. A null workflowData is logged as NULL.
                if (_logger.IsDebugEnabled)
                {
                    _logger.Debug("AddUpdateCartWorkflowData: Got workflowId={0}, workflowName={1}, shoppingCartItemId={2}, workflowData.Length={3}",
                        workflowId, workflowName, shoppingCartItemId, workflowData != null ? workflowData.Length.ToString() : "NULL");
                }

                var shoppingCartWorkflows = (IWebShoppingCartItemWorkflows)CALNENIX.Global.GetCollection(Milerel.DataServices.Common.Helpers.Utils.CurrentOrgIdOfAuthnUser, Milerel.DataServices.Common.Helpers.Utils.CurrentOrgUnitIdOfAuthnUser, NamespaceEnum.WebInfo, "WebShoppingCartItemWorkflows");
                // The three filters together pick the row for this exact workflow and cart item;
                // the item id is passed as a string.
                shoppingCartWorkflows.Filter.Add("WorkflowId", workflowId);
                shoppingCartWorkflows.Filter.Add("WorkflowName", workflowName);
                shoppingCartWorkflows.Filter.Add("WebShoppingCartItemId", shoppingCartItemId.ToString());
                shoppingCartWorkflows.Fill();

                var queryRequestCollection = new QueryRequestCollection();
                var operatorId = Milerel.DataServices.Common.Helpers.Utils.ComputedAddModOperFromHttpRequest;
                // An update is chosen only when a row was found and its cart item id is positive;
                // otherwise a new row is inserted.
                if (shoppingCartWorkflows.Count > 0 && shoppingCartWorkflows[0].WebShoppingCartItemId > 0)
                {
                    if (_logger.IsDebugEnabled)
                        _logger.Debug("Updating cart workflow data for workflowId={0}, workflowName={1}, shoppingCartItemId={2}",
                            workflowId, workflowName, shoppingCartItemId);
                    var updateQueryRequest = new UpdateRequest("WEB_SHOPPING_CART_ITEM_WORKFLOW");
                    // The update sets the data, the cart item id and MODOPER. It matches the row
                    // by the found row's WorkflowId and cart item id plus the given workflowName.
                    updateQueryRequest.UpdateParameters.Add("WEB_SHOPPING_CART_ITEM_WORKFLOW", "WORKFLOW_DATA", "pWORKFLOW_DATA", workflowData);
                    updateQueryRequest.UpdateParameters.Add("WEB_SHOPPING_CART_ITEM_WORKFLOW", "WEB_SHOPPING_CART_ITEM_ID", "pWEB_SHOPPING_CART_ITEM_ID", shoppingCartItemId);
                    updateQueryRequest.UpdateParameters.Add("WEB_SHOPPING_CART_ITEM_WORKFLOW", "MODOPER", "pMODOPER", operatorId);
                    updateQueryRequest.QueryParameters.Add("WEB_SHOPPING_CART_ITEM_WORKFLOW", "WORKFLOW_ID", "pWORKFLOW_ID", shoppingCartWorkflows[0].WorkflowId);
                    updateQueryRequest.QueryParameters.Add("WEB_SHOPPING_CART_ITEM_WORKFLOW", "WORKFLOW_NAME", "pWORKFLOW_NAME", workflowName);
                    updateQueryRequest.QueryParameters.Add("WEB_SHOPPING_CART_ITEM_WORKFLOW", "WEB_SHOPPING_CART_ITEM_ID", "pQRY_WEB_SHOPPING_CART_ITEM_ID", shoppingCartWorkflows[0].WebShoppingCartItemId);
                    queryRequestCollection.Add(new QueryRequest(updateQueryRequest));
                }
                else
                {
                    if (_logger.IsDebugEnabled)
                        _logger.Debug("Adding cart workflow data for workflowId={0}, workflowName={1}, shoppingCartItemId={2}",
                            workflowId, workflowName, shoppingCartItemId);
                    var addCartWorkflowRequest = new InsertRequest("WEB_SHOPPING_CART_ITEM_WORKFLOW");
                    // The new row's key comes from NextNumber for the
                    // WEB_SHOPPING_CART_ITEM_WORKFLOW_ID column.
                    var nextId = CALNENIX.Global.App.NextNumber("WEB_SHOPPING_CART_ITEM_WORKFLOW", "WEB_SHOPPING_CART_ITEM_WORKFLOW_ID");
                    // For the insert, every column value goes through QueryParameters.
                    addCartWorkflowRequest.QueryParameters.Add("WEB_SHOPPING_CART_ITEM_WORKFLOW", "WEB_SHOPPING_CART_ITEM_WORKFLOW_ID", "pWEB_SHOPPING_CART_ITEM_WORKFLOW_ID", nextId);
                    addCartWorkflowRequest.QueryParameters.Add("WEB_SHOPPING_CART_ITEM_WORKFLOW", "WEB_SHOPPING_CART_ITEM_ID", "pWEB_SHOPPING_CART_ITEM_ID", shoppingCartItemId);
                    addCartWorkflowRequest.QueryParameters.Add("WEB_SHOPPING_CART_ITEM_WORKFLOW", "WORKFLOW_ID", "pWORKFLOW_ID", workflowId);
                    addCartWorkflowRequest.QueryParameters.Add("WEB_SHOPPING_CART_ITEM_WORKFLOW", "WORKFLOW_NAME", "pWORKFLOW_NAME", workflowName);
                    addCartWorkflowRequest.QueryParameters.Add("WEB_SHOPPING_CART_ITEM_WORKFLOW", "WORKFLOW_DATA", "pWORKFLOW_DATA", workflowData);
                    addCartWorkflowRequest.QueryParameters.Add("WEB_SHOPPING_CART_ITEM_WORKFLOW", "ADDOPER", "pADDOPER", operatorId);
                    queryRequestCollection.Add(new QueryRequest(addCartWorkflowRequest));
                }
                var queryresult = CALNENIX.Global.Execute(queryRequestCollection);
                // Only the first result is checked, since the collection holds a single request; a
                // null result is treated as success.
                if (queryresult != null && !queryresult[0].Success)
                {
                    _logger.Debug("Cart workflow data was NOT successfully added/updated.");
                    throw ValidationHelpers.CreateException("Error encountered in saving Cart Workflow Data.");
                }

                _logger.Debug("Cart workflow data was successfully added/updated.");
            }
            catch (Exception ex)
            {
                // This also catches the failure exception thrown above, so that message is
                // rethrown with the caught exception's full text appended.
                throw ValidationHelpers.CreateException("Error encountered in saving Cart Workflow Data." + ex.ToString());
            }
        }
    }
}
