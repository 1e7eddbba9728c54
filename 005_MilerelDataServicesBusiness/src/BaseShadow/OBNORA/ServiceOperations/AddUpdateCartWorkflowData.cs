/*
 * Stores a workflow data blob for one cart item in the WEB_SHOPPING_CART_ITEM_WORKFLOW table. It
 * looks up the row by workflow id, workflow name and cart item id, then builds either an update or
 * an insert. It runs that one request through the CALNENIX global and checks its result. Every
 * failure, including the failed-result exception thrown inside the try, is rethrown as a
 * validation exception with the full exception text.
 */
namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
	using System;

	using Milerel.Logging;

	using Milerel.DataServices.Business.Base;
	using Milerel.DataServices.Business.Base.Helpers;
	using Milerel.DataServices.Common.Helpers;
	using Milerel.DataServices.EF.Model.OBNORA.DataModel;

	using CALNENIX.API.WebInfo;
	using CALNENIX.SqlObjects;
	using CALNENIX = CALNENIX.Global;

	public class AddUpdateCartWorkflowData
	{
		private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

		/// <summary>
		/// workflowData may be null: the debug log shows it as NULL, and the same value goes into
		/// the request.
		/// </summary>
		public void Upload(string workflowId, string workflowName, long shoppingCartItemId, byte[] workflowData)
		{
			try
			{
				#region Log Debug Info
				// Checking IsDebugEnabled first means the length text is built only when debug
				// logging is on.
				if (_logger.IsDebugEnabled)
				{
					_logger.Debug("AddUpdateCartWorkflowData: Got workflowId={0}, workflowName={1}, shoppingCartItemId={2}, workflowData.Length={3}",
						workflowId,
						workflowName,
						shoppingCartItemId,
						(workflowData != null) ? workflowData.Length.ToString() : "NULL");
				}
				#endregion

				// Determine add or update
				IWebShoppingCartItemWorkflows webShoppingCartItemWorkflows =
					(IWebShoppingCartItemWorkflows)CALNENIX.GetCollection(Utils.CurrentOrgIdOfAuthnUser, Utils.CurrentOrgUnitIdOfAuthnUser, global::CALNENIX.Enumerations.NamespaceEnum.WebInfo, "WebShoppingCartItemWorkflows");
				// All three filters must match, so a row counts as found only for this exact
				// workflow id, workflow name and cart item combination.
				webShoppingCartItemWorkflows.Filter.Add("WorkflowId", workflowId);
				webShoppingCartItemWorkflows.Filter.Add("WorkflowName", workflowName);
				webShoppingCartItemWorkflows.Filter.Add("WebShoppingCartItemId", shoppingCartItemId.ToString());

				webShoppingCartItemWorkflows.Fill();

				QueryRequestCollection requests = new QueryRequestCollection();

				// The same operator value is written to MODOPER on update or to ADDOPER on insert.
				string modOper = Utils.ComputedAddModOperFromHttpRequest;
				// An update needs a matching row whose cart item id is positive. In every other
				// case a new row is inserted.
				if (webShoppingCartItemWorkflows.Count > 0 && webShoppingCartItemWorkflows[0].WebShoppingCartItemId > 0)
				{
					#region --- UPDATE ---

					if (_logger.IsDebugEnabled)
					{
						_logger.Debug("Updating cart workflow data for workflowId={0}, workflowName={1}, shoppingCartItemId={2}",
							workflowId,
							workflowName,
							shoppingCartItemId);
					}

					UpdateRequest request = new UpdateRequest("WEB_SHOPPING_CART_ITEM_WORKFLOW");
					request.UpdateParameters.Add("WEB_SHOPPING_CART_ITEM_WORKFLOW", "WORKFLOW_DATA", "pWORKFLOW_DATA", workflowData);
					request.UpdateParameters.Add("WEB_SHOPPING_CART_ITEM_WORKFLOW", "WEB_SHOPPING_CART_ITEM_ID", "pWEB_SHOPPING_CART_ITEM_ID", shoppingCartItemId);
					request.UpdateParameters.Add("WEB_SHOPPING_CART_ITEM_WORKFLOW", "MODOPER", "pMODOPER", modOper);
					// The WHERE values come from the row that was found, except the workflow name,
					// which is the caller's. The cart item id uses its own parameter name so that
					// it stays separate from the SET parameter for the same column.
					request.QueryParameters.Add("WEB_SHOPPING_CART_ITEM_WORKFLOW", "WORKFLOW_ID", "pWORKFLOW_ID", webShoppingCartItemWorkflows[0].WorkflowId);
					request.QueryParameters.Add("WEB_SHOPPING_CART_ITEM_WORKFLOW", "WORKFLOW_NAME", "pWORKFLOW_NAME", workflowName);
					request.QueryParameters.Add("WEB_SHOPPING_CART_ITEM_WORKFLOW", "WEB_SHOPPING_CART_ITEM_ID", "pQRY_WEB_SHOPPING_CART_ITEM_ID", webShoppingCartItemWorkflows[0].WebShoppingCartItemId);
					requests.Add(new QueryRequest(request));
#endregion
				}
				else
				{
					#region --- ADD ---

					if (_logger.IsDebugEnabled)
					{
						_logger.Debug("Adding cart workflow data for workflowId={0}, workflowName={1}, shoppingCartItemId={2}",
							workflowId,
							workflowName,
							shoppingCartItemId);
					}

					InsertRequest request = new InsertRequest("WEB_SHOPPING_CART_ITEM_WORKFLOW");

					Int64 nextNumberSequence;

					// get the next number
					nextNumberSequence = CALNENIX.App.NextNumber("WEB_SHOPPING_CART_ITEM_WORKFLOW", "WEB_SHOPPING_CART_ITEM_WORKFLOW_ID");

					request.QueryParameters.Add("WEB_SHOPPING_CART_ITEM_WORKFLOW", "WEB_SHOPPING_CART_ITEM_WORKFLOW_ID", "pWEB_SHOPPING_CART_ITEM_WORKFLOW_ID", nextNumberSequence);
					request.QueryParameters.Add("WEB_SHOPPING_CART_ITEM_WORKFLOW", "WEB_SHOPPING_CART_ITEM_ID", "pWEB_SHOPPING_CART_ITEM_ID", shoppingCartItemId);
					request.QueryParameters.Add("WEB_SHOPPING_CART_ITEM_WORKFLOW", "WORKFLOW_ID", "pWORKFLOW_ID", workflowId);
					request.QueryParameters.Add("WEB_SHOPPING_CART_ITEM_WORKFLOW", "WORKFLOW_NAME", "pWORKFLOW_NAME", workflowName);
					request.QueryParameters.Add("WEB_SHOPPING_CART_ITEM_WORKFLOW", "WORKFLOW_DATA", "pWORKFLOW_DATA", workflowData);
					request.QueryParameters.Add("WEB_SHOPPING_CART_ITEM_WORKFLOW", "ADDOPER", "pADDOPER", modOper);
					requests.Add(new QueryRequest(request));
#endregion
				}

				// Only one request is queued, so only the first result is checked. A null result
				// collection goes to the success branch.
				QueryResultCollection webShoppingCartItemWorkflowResults = CALNENIX.Execute(requests);
				if (webShoppingCartItemWorkflowResults != null && !webShoppingCartItemWorkflowResults[0].Success)
				{
					_logger.Debug("Cart workflow data was NOT successfully added/updated.");
					// This exception is thrown inside the try, so the catch below wraps it again.
					// The final message holds the text twice.
					throw ValidationHelpers.CreateException("Error encountered in saving Cart Workflow Data.");
				}
				else
				{
					_logger.Debug("Cart workflow data was successfully added/updated.");
				}


			}
			catch (Exception ex)
			{
				throw ValidationHelpers.CreateException(
					"Error encountered in saving Cart Workflow Data." + ex.ToString());
			}

		}
	}
}
