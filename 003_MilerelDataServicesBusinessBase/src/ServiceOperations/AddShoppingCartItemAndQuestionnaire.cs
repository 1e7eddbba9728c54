/*
 * Adds one or more items, with their questionnaire answers, to the web shopping cart and saves
 * them together. DoProcess casts the input and has AddItemAndQuestionnaireInCart build new rows in
 * a freshly fetched WebShoppingCartItems collection. It then calls Save once on that collection. A
 * failed save returns the validation messages joined line by line; a successful one returns the id
 * of the first item. Any exception is logged and rethrown through
 * ValidationHelpers.CreateException.
 */
namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    using Milerel.DataServices.Business.Base.Helpers;
    using Milerel.DataServices.Common.Interfaces;
    using Milerel.DataServices.EF.Model.Base.DataModel;
    using Milerel.Logging;
    using Milerel.Persistence;
    using System;
    using System.Collections.Generic;
    using System.Data.Services;
    using System.Linq.Expressions;
    using System.Text;
    using CALNENIX.API.Core;
    using CALNENIX.API.CustomerInfo;
    using CALNENIX.API.InventoryInfo;
    using CALNENIX.API.WebInfo;
    using CALNENIX.Enumerations;
    using CALNENIX.SqlObjects;

    internal class AddShoppingCartItemAndQuestionnaire : IServiceOperationManager
    {
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            try
            {
                // This is a direct cast, so an entity of another type throws InvalidCastException,
                // which the catch below logs and rewraps.
                var input = (AddShoppingCartItemAndQuestionnaireInput)o;
                var output = new AddShoppingCartItemAndQuestionnaireOutput();
                var itemList = AddItemAndQuestionnaireInCart(input);
                // The one Save call covers every row added to the collection; its result is stored
                // in Result and drives the branch below.
                output.Result = itemList.Save();
                if (!(bool) output.Result)
                {
                    var sb = new StringBuilder();
                    // Each issue message goes on its own line, and WebShoppingCartItemId is left
                    // unset on this path.
                    foreach (ValidationIssue v in itemList.ValidationIssues)
                        sb.AppendLine(v.Message);
                    output.Message = sb.ToString();
                    return output;
                }
               
                // Only the first item's id is returned, even when the input held several cart
                // items.
                output.WebShoppingCartItemId = itemList[0].WebShoppingCartItemId;

                return output;
            }
            catch (Exception e)
            {
                _logger.ErrorException("Error encountered while adding add shoppingCartItem and questionnaire.", e);
                throw  ValidationHelpers.CreateException("Error encountered while adding adding add shoppingCartItem and questionnaire." + e);
            }
        }

        /// <summary>
        /// Returns a new collection holding one added row per input cart item, each with its
        /// matching questionnaire rows. When input is null or has no items, the collection comes
        /// back with nothing added.
        /// </summary>
        private IWebShoppingCartItems AddItemAndQuestionnaireInCart(AddShoppingCartItemAndQuestionnaireInput input)
        {
            var shoppingCart = (IWebShoppingCartItems)CALNENIX.Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, NamespaceEnum.WebInfo, "WebShoppingCartItems");
            if (input != null && input.ShoppingCartItems.Count > 0)
            {
                foreach (var shoppingCartItem in input.ShoppingCartItems)
                {
                    var shoppingCartItemList = shoppingCart.AddNew();
                    shoppingCartItemList.WishListFlag = shoppingCartItem.WishListFlag.GetValueOrDefault();
                    shoppingCartItemList.AddToOrderFlag = true;
                    // The owning customer and the ship-to customer both come from the item's ship
                    // ids; a null ShipSubCustomerId becomes 0.
                    shoppingCartItemList.MasterCustomerId = shoppingCartItem.ShipMasterCustomerId;
                    shoppingCartItemList.SubCustomerId = shoppingCartItem.ShipSubCustomerId.GetValueOrDefault();
                    shoppingCartItemList.ShipMasterCustomerId = shoppingCartItem.ShipMasterCustomerId;
                    shoppingCartItemList.ShipSubCustomerId = shoppingCartItem.ShipSubCustomerId.GetValueOrDefault();
                    shoppingCartItemList.PreferredCurrency = input.PreferredCurrency;
                    shoppingCartItemList.ShipLabelName = shoppingCartItem.ShipLabelName;
                    shoppingCartItemList.RateStructure = shoppingCartItem.RateStructure;
                    shoppingCartItemList.RateCode = shoppingCartItem.RateCode;
                    shoppingCartItemList.Subsystem = shoppingCartItem.Subsystem; ;
                    // A null AlwaysRenewFlag is treated as false.
                    shoppingCartItemList.AlwaysRenewFlag = shoppingCartItem.AlwaysRenewFlag == null ? false : shoppingCartItem.AlwaysRenewFlag.Value;
                    shoppingCartItemList.QualifiedRateStructures = shoppingCartItem.QualifiedRateStructures;
                    // Without a membership start date, StartDate is DateTime.MinValue; with one,
                    // StartDate is the given date.
                    shoppingCartItemList.StartDate = shoppingCartItem.MembershipStartDate == null ? System.DateTime.MinValue : shoppingCartItem.MembershipStartDate.Value;
                    // The umbrella option product is set only for a non-null, non-zero
                    // UmbrellaProductId.
                    if (shoppingCartItem.UmbrellaProductId != null && shoppingCartItem.UmbrellaProductId  != 00 && shoppingCartItem.UmbrellaProductId !=null)
                    {
                        shoppingCartItemList.UmbrellaOptionProductId = shoppingCartItem.UmbrellaProductId.Value;
                    }

                    if (shoppingCartItem.MembershipStartDate != null)
                    {
                        shoppingCartItemList.StartDate = shoppingCartItem.MembershipStartDate.Value;
                    }

                    if (shoppingCartItem.MembershipEndDate != null)
                    {
                        shoppingCartItemList.EndDate = shoppingCartItem.MembershipEndDate.Value;
                    }

                    if (!string.IsNullOrEmpty(shoppingCartItem.DeliveryMethodCode))
                    {
                        shoppingCartItemList.DeliveryMethodCode = shoppingCartItem.DeliveryMethodCode;
                    }
                    if (shoppingCartItem.OptedOutFlag != null)
                    {
                        shoppingCartItemList.OptedOutFlag = shoppingCartItem.OptedOutFlag.Value;
                    }
                    shoppingCartItemList.ProductId = shoppingCartItem.ProductId;
                    // Quantity and Amount are copied only when present and greater than zero. Zero
                    // or negative input leaves the value that AddNew gave the new row.
                    if (shoppingCartItem.Quantity != null && shoppingCartItem.Quantity > 0)
                    {
                        shoppingCartItemList.Quantity = shoppingCartItem.Quantity.Value;
                    }
                    if (shoppingCartItem.Amount != null && shoppingCartItem.Amount > 0)
                    {
                        shoppingCartItemList.Amount = shoppingCartItem.Amount.Value;
                    }
                    shoppingCartItemList.AnonymousUserId = shoppingCartItem.AnonymousUserId;
                    shoppingCartItemList.WorkflowId = shoppingCartItem.WorkflowId;
                    shoppingCartItemList.WorkflowName = shoppingCartItem.WorkflowName;
                    shoppingCartItemList.MarketCode = shoppingCartItem.MarketCode;
                    // Fundraising fields are copied only when IsFundraisingProduct is true, and a
                    // null flag counts as false. PledgeFrequency feeds PayFrequencyCode.
                    if (shoppingCartItem.IsFundraisingProduct.GetValueOrDefault(false))
                    {
                        shoppingCartItemList.AnonymousFlag = shoppingCartItem.AnonymousFlag.GetValueOrDefault();
                        shoppingCartItemList.AppealCode = shoppingCartItem.AppealCode;
                        shoppingCartItemList.InTributeToDescription = shoppingCartItem.InTributeToDescription;
                        shoppingCartItemList.ListDonorAs = shoppingCartItem.ListDonorAs;
                        shoppingCartItemList.MatchingGiftCompanyName = shoppingCartItem.MatchingGiftCompanyName;
                        shoppingCartItemList.MatchingGiftEmployeeName = shoppingCartItem.MatchingGiftEmployeeName;
                        shoppingCartItemList.PledgePeriods = shoppingCartItem.PledgePeriods.GetValueOrDefault();
                        shoppingCartItemList.RecurringGiftFlag = shoppingCartItem.RecurringGiftFlag.GetValueOrDefault();
                        shoppingCartItemList.TributeTypeCode = shoppingCartItem.TributeTypeCode;
                        shoppingCartItemList.PayFrequencyCode = shoppingCartItem.PledgeFrequency;
                    }
                    // Questionnaires are matched to items by product. One whose ProductId is null
                    // or 0 is attached to every item; one with a non-zero ProductId goes only to
                    // items with that same ProductId. With items for products 10 and 20 and
                    // questionnaires for 0 and 20, item 10 gets one row and item 20 gets two.
                    if (input.ShoppingCartItemQuestionnaires != null && input.ShoppingCartItemQuestionnaires.Count > 0)
                    {
                        foreach (var quest in input.ShoppingCartItemQuestionnaires)
                        {
                            // Reading ProductId.Value here cannot fail, because a non-zero
                            // GetValueOrDefault means the value is present.
                            if (quest.ProductId.GetValueOrDefault() != 0 && quest.ProductId.Value != shoppingCartItem.ProductId)
                            {
                                continue;
                            }
                            var shoppingCartItemQuest = shoppingCartItemList.CartItemQuestionnaires.AddNew();
                            // The id is copied from the new item before Save, so it is whatever
                            // value the row holds at creation.
                            shoppingCartItemQuest.WebShoppingCartItemId = shoppingCartItemList.WebShoppingCartItemId;
                            shoppingCartItemQuest.QuestionText = quest.QuestionText;
                            shoppingCartItemQuest.AnswerText = quest.AnswerText;
                            shoppingCartItemQuest.AnswerSubcode = quest.AnswerSubcode;
                            // Null dates and numbers become their type defaults, DateTime.MinValue
                            // or 0, rather than being left unset.
                            shoppingCartItemQuest.AnswerDate = quest.AnswerDate.GetValueOrDefault();
                            shoppingCartItemQuest.CustomerResponseDate = quest.CustomerResponseDate.GetValueOrDefault();
                            shoppingCartItemQuest.QuestionResponseSeq = quest.QuestionResponseSeq.GetValueOrDefault();
                            shoppingCartItemQuest.UniqueId = quest.UniqueId.GetValueOrDefault();
                            shoppingCartItemQuest.ProductId = quest.ProductId.GetValueOrDefault();
                            shoppingCartItemQuest.ApplicationQuestionId = quest.ApplicationQuestionId.GetValueOrDefault();
                        }
                    }
                }
            }
            return shoppingCart;
        }
    }
}
