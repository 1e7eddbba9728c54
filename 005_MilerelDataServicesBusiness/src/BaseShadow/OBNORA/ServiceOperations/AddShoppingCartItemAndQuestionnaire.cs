/*
 * Turns one request into shopping-cart rows, each with its questionnaire answers, and saves them
 * in a single batch. DoProcess asks AddItemAndQuestionnaireInCart for an unsaved
 * WebShoppingCartItems collection, saves it once, and then reports either the joined validation
 * messages or the new row's id. Each input item becomes one cart item. Each questionnaire entry is
 * copied under every item it applies to. Any exception is logged and then rethrown as a validation
 * exception that carries the full exception text.
 */
namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
	using System;
	using System.Collections.Generic;
	using System.Text;
	using System.ServiceModel;

	using Milerel.Core;
	using Milerel.Logging;
	using Milerel.Persistence;
	using Milerel.DataServices.Common.Interfaces;
	using Milerel.DataServices.Common;
	using Milerel.DataServices.Common.Helpers;
	using Milerel.DataServices.Business.Base.Helpers;

	using CALNENIX = CALNENIX.Global;
	using Milerel.DataServices.Business.Base;
	using Milerel.DataServices.EF.Model.OBNORA.DataModel;
	using CALNENIX.API.Core;
	using CALNENIX.API.OrderInfo;
	using CALNENIX.API.WebInfo;

	/// <summary>
	/// Service operation whose only input type is AddShoppingCartItemAndQuestionnaireInput. The
	/// cast in DoProcess throws for any other entity, and the catch there rewraps that failure.
	/// </summary>
	internal class AddShoppingCartItemAndQuestionnaire : IServiceOperationManager
	{
		static private readonly Logger _logger = LogManager.GetCurrentClassLogger();

		#region IServiceOperationManager Members

		public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
		{
			try
			{
				AddShoppingCartItemAndQuestionnaireInput input = (AddShoppingCartItemAndQuestionnaireInput)o;
				AddShoppingCartItemAndQuestionnaireOutput result = new AddShoppingCartItemAndQuestionnaireOutput();

				// Builds every item in memory first, so the single Save below writes all of them
				// together.
				IWebShoppingCartItems ShoppingCartItems = AddItemAndQuestionnaireInCart(input);
				result.Result = ShoppingCartItems.Save();
				// A null Result from Save counts as failure, the same as false.
				if (!result.Result.GetValueOrDefault(false))
				{
					StringBuilder bobMessages = new StringBuilder();
					// Each validation issue goes on its own line, so the caller gets one
					// newline-separated message.
					foreach (ValidationIssue oIssue in ShoppingCartItems.ValidationIssues)
					{
						bobMessages.AppendLine(oIssue.Message);
					}

					result.Message = bobMessages.ToString();
				}
				else
				{
					// Only the first cart item's id is returned, even when the input held several
					// items.
					result.WebShoppingCartItemId = ShoppingCartItems[0].WebShoppingCartItemId;
				}

				return result;

			}
			catch (Exception ex)
			{
				// The same text goes to the log, and the rethrown exception below carries it with
				// the full exception text.
				_logger.ErrorException("Error encountered while adding add shoppingCartItem and questionnaire.", ex);
				throw ValidationHelpers.CreateException("Error encountered while adding adding add shoppingCartItem and questionnaire." + ex.ToString());
			}

		}
		#endregion

		/// <summary>
		/// Returns a fresh collection from the CALNENIX global for the product helpers' org and org
		/// unit, so no existing cart rows are loaded. When input is null or has no items, the
		/// collection comes back empty.
		/// </summary>
		private IWebShoppingCartItems AddItemAndQuestionnaireInCart
			(AddShoppingCartItemAndQuestionnaireInput input)
		{
			IWebShoppingCartItems ShoppingCartItems = (IWebShoppingCartItems)CALNENIX.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, global::CALNENIX.Enumerations.NamespaceEnum.WebInfo, "WebShoppingCartItems");
			if ((input != null) && (input.ShoppingCartItems.Count > 0))
			{
				foreach (CartItemData item in input.ShoppingCartItems)
				{
					IWebShoppingCartItem oShoppingCartItem = ShoppingCartItems.AddNew();
					oShoppingCartItem.WishListFlag = item.WishListFlag.GetValueOrDefault();
					// Every item added here is flagged for the order. The wish-list flag alone
					// comes from the input.
					oShoppingCartItem.AddToOrderFlag = true;
					// The owning customer is taken from the ship-to customer ids, so owner and
					// ship-to are always the same.
					oShoppingCartItem.MasterCustomerId = item.ShipMasterCustomerId;
					oShoppingCartItem.SubCustomerId = item.ShipSubCustomerId.GetValueOrDefault();
					oShoppingCartItem.ShipMasterCustomerId = item.ShipMasterCustomerId;
					oShoppingCartItem.ShipSubCustomerId = item.ShipSubCustomerId.GetValueOrDefault();
					oShoppingCartItem.PreferredCurrency = input.PreferredCurrency;

					oShoppingCartItem.ShipLabelName = item.ShipLabelName;
					oShoppingCartItem.RateStructure = item.RateStructure;
					oShoppingCartItem.RateCode = item.RateCode;
					oShoppingCartItem.Subsystem = item.Subsystem;

					oShoppingCartItem.AlwaysRenewFlag = item.AlwaysRenewFlag.HasValue ? item.AlwaysRenewFlag.Value : false;
					oShoppingCartItem.QualifiedRateStructures = item.QualifiedRateStructures;
					// A missing membership start date becomes DateTime.MinValue, and a present one
					// is set again below.
					oShoppingCartItem.StartDate = item.MembershipStartDate.HasValue ? item.MembershipStartDate.Value : DateTime.MinValue;
					// An umbrella option product id of 0 is skipped, so the item keeps its default
					// value.
					if (item.UmbrellaProductId != null && (item.UmbrellaProductId.Value != 0 || !item.UmbrellaProductId.HasValue))
					{
						oShoppingCartItem.UmbrellaOptionProductId = item.UmbrellaProductId.Value;
					}

					if (item.MembershipStartDate != null)
					{
						oShoppingCartItem.StartDate = item.MembershipStartDate.Value;
					}

					if (item.MembershipEndDate != null)
					{
						oShoppingCartItem.EndDate = item.MembershipEndDate.Value;
					}

					// A null or empty delivery method code leaves the item's default in place.
					if (!string.IsNullOrEmpty(item.DeliveryMethodCode))
					{
						oShoppingCartItem.DeliveryMethodCode = item.DeliveryMethodCode;
					}

					if (item.OptedOutFlag != null)
					{
						oShoppingCartItem.OptedOutFlag = item.OptedOutFlag.Value;
					}

					oShoppingCartItem.ProductId = item.ProductId;
					// Quantity and Amount are copied only when they are present and positive. A
					// value of 0 or a negative value leaves the default in place.
					if ((item.Quantity != null) && (item.Quantity > 0))
					{
						oShoppingCartItem.Quantity = item.Quantity.Value;
					}

					if ((item.Amount != null) && (item.Amount > 0))
					{
						oShoppingCartItem.Amount = item.Amount.Value;
					}

					oShoppingCartItem.AnonymousUserId = item.AnonymousUserId;
					oShoppingCartItem.WorkflowId = item.WorkflowId;
					oShoppingCartItem.WorkflowName = item.WorkflowName;
					oShoppingCartItem.MarketCode = item.MarketCode;

					// Donation fields are copied only when IsFundraisingProduct is true. For other
					// products they keep their defaults.
					if (item.IsFundraisingProduct.GetValueOrDefault(false))
					{
						oShoppingCartItem.AnonymousFlag = item.AnonymousFlag.GetValueOrDefault();
						oShoppingCartItem.AppealCode = item.AppealCode;
						oShoppingCartItem.InTributeToDescription = item.InTributeToDescription;
						oShoppingCartItem.ListDonorAs = item.ListDonorAs;
						oShoppingCartItem.MatchingGiftCompanyName = item.MatchingGiftCompanyName;
						oShoppingCartItem.MatchingGiftEmployeeName = item.MatchingGiftEmployeeName;
						oShoppingCartItem.PledgePeriods = item.PledgePeriods.GetValueOrDefault();
						oShoppingCartItem.RecurringGiftFlag = item.RecurringGiftFlag.GetValueOrDefault();
						oShoppingCartItem.TributeTypeCode = item.TributeTypeCode;
						oShoppingCartItem.PayFrequencyCode = item.PledgeFrequency;
					}

					if (input.ShoppingCartItemQuestionnaires != null
						&& (input.ShoppingCartItemQuestionnaires.Count > 0))
					{
						// The whole questionnaire list is checked again for each item. A question
						// with no ProductId, or ProductId 0, is attached to every item. Otherwise
						// it is attached only to items with that ProductId. Example: questions
						// with ProductId 0 and 42, and items 42 and 7. Item 42 gets both questions
						// and item 7 gets only the first.
						foreach (CartItemQuestionnaire oQuestion in input.ShoppingCartItemQuestionnaires)
						{
							if (oQuestion.ProductId.GetValueOrDefault() != 0 && oQuestion.ProductId.Value != item.ProductId)
							{
								continue;
							}
							IWebShoppingCartItemQuestionnaire oItemQuestionnaire = oShoppingCartItem.CartItemQuestionnaires.AddNew();
							// The item is unsaved at this point, so this copies whatever id the
							// new item holds before Save.
							oItemQuestionnaire.WebShoppingCartItemId = oShoppingCartItem.WebShoppingCartItemId;
							oItemQuestionnaire.QuestionText = oQuestion.QuestionText;
							oItemQuestionnaire.AnswerText = oQuestion.AnswerText;
							oItemQuestionnaire.AnswerSubcode = oQuestion.AnswerSubcode;
							// Missing dates, sequence numbers and ids become their type defaults:
							// DateTime.MinValue or 0.
							oItemQuestionnaire.AnswerDate = oQuestion.AnswerDate.GetValueOrDefault();
							oItemQuestionnaire.CustomerResponseDate = oQuestion.CustomerResponseDate.GetValueOrDefault();
							oItemQuestionnaire.QuestionResponseSeq = oQuestion.QuestionResponseSeq.GetValueOrDefault();
							oItemQuestionnaire.UniqueId = oQuestion.UniqueId.GetValueOrDefault();
							oItemQuestionnaire.ProductId = oQuestion.ProductId.GetValueOrDefault();
							oItemQuestionnaire.ApplicationQuestionId = oQuestion.ApplicationQuestionId.GetValueOrDefault();
						}
					}
				}
			}

			return ShoppingCartItems;
		}
	}
}
