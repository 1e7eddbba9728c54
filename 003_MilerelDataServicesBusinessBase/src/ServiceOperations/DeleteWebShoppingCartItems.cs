/*
 * Deletes shopping cart rows for one customer or anonymous user, then saves. DoProcess loads every
 * cart row for that owner into the shared _webShoppingCartItems collection and copies the rows to
 * an array. It walks the array and removes rows from the live collection.
 * RemoveCartItemRecursively uses the same field to also remove rows linked through
 * RelatedWebShoppingCartItemId. Nothing is written until the single Save at the end, which throws
 * on validation issues.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Transactions;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Persistence;
using CALNENIX.API.Core;
using CALNENIX.API.WebInfo;
using CALNENIX.Enumerations;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    internal class DeleteWebShoppingCartItems : IServiceOperationManager
    {
        /// <summary>
        /// Set at the start of each DoProcess call and read by RemoveCartItemRecursively, so that
        /// helper only works after DoProcess has loaded the collection.
        /// </summary>
        IWebShoppingCartItems _webShoppingCartItems = null;
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            var input = o as DeleteWebShoppingCartItemsInput;



            // A customer id takes precedence below, and the anonymous id is used only when no
            // customer id is given. With neither, the call returns a failure output instead of
            // throwing.
            if (string.IsNullOrEmpty(input.MasterCustomerId) && string.IsNullOrEmpty(input.AnonymousUserId))
                return new DeleteWebShoppingCartItemsOutput() { Success = false, Message = "Customer Id and Anonymous User Id are Empty." };


            this._webShoppingCartItems = (IWebShoppingCartItems)Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, NamespaceEnum.WebInfo, "WebShoppingCartItems");

            AddModOperHelper.SetAddModOper(_webShoppingCartItems, input, "AddModOperMasterCustomerId");  //even not only GetModOper(), still need invoke SetAddModOper() to set ModOper property of items


            if (!string.IsNullOrEmpty(input.MasterCustomerId))
            {
                _webShoppingCartItems.Filter.Add("MasterCustomerId", input.MasterCustomerId);
                // A missing SubCustomerId is filtered as "0".
                _webShoppingCartItems.Filter.Add("SubCustomerId", input.SubCustomerId.GetValueOrDefault(0).ToString());
            }
            else
            {
                _webShoppingCartItems.Filter.Add("AnonymousUserId", input.AnonymousUserId);
            }
            _webShoppingCartItems.Fill();

            //Convert from Collection To List to Looping with Remove
            var shoppingCartDatas = new IWebShoppingCartItem[_webShoppingCartItems.Count];
            _webShoppingCartItems.CopyTo(shoppingCartDatas, 0);

            foreach (var webShoppingCartItem in shoppingCartDatas)
            {
                //If(count(ItemIdList)==0)=> remove all;
                // else only remove if item existed
                if (input.Items == null || input.Items.Count == 0)
                {
                    _webShoppingCartItems.Remove(webShoppingCartItem);
                    continue;
                }

                //if exist in input list => remove
                var item = input.Items.FirstOrDefault(x => x.WebShoppingCartItemId == webShoppingCartItem.WebShoppingCartItemId &&
                        webShoppingCartItem.RelatedWebShoppingCartItemId == 0);
                // Only top-level rows (RelatedWebShoppingCartItemId of 0) can be picked directly.
                // For example, with rows 10 (top), 11 related to 10 and 12 related to 11, an input
                // of 10 removes all three rows, while an input of 11 removes none.
                if (item != null)
                {
                    //find any related items
                    var tempCartItemId = webShoppingCartItem.WebShoppingCartItemId;
                    _webShoppingCartItems.Remove(webShoppingCartItem);
                    // Related rows are looked up in the snapshot array, not the live collection,
                    // so rows already removed from the collection are still found.
                    var mainCartItems = (from cartItem in shoppingCartDatas
                                        where cartItem.RelatedWebShoppingCartItemId == tempCartItemId
                                        select cartItem).ToList();
                    RemoveCartItemRecursively(mainCartItems, shoppingCartDatas);
                }
            }

            //save
            if (!_webShoppingCartItems.Save())
            {
                // A failed save surfaces the collection's validation issues as a BusinessException
                // rather than returning Success = false.
                throw new Common.Exceptions.BusinessException(_webShoppingCartItems.ValidationIssues);
            }

            return new DeleteWebShoppingCartItemsOutput() { Success = true };
        }

        /// <summary>
        /// Removes each given row, then recurses into the rows whose RelatedWebShoppingCartItemId
        /// points at it, so a chain of any depth under the selected item is removed. allItems is
        /// the snapshot array built in DoProcess.
        /// </summary>
        private void RemoveCartItemRecursively(List<IWebShoppingCartItem> relatedItemsToRemove, Array allItems)
        {
            foreach (var cartItem in relatedItemsToRemove)
            {
                var tempCartItemId = cartItem.WebShoppingCartItemId;
                _webShoppingCartItems.Remove(cartItem);
                var relatedItems = (from cartItm in allItems.Cast<IWebShoppingCartItem>()
                                    where cartItm.RelatedWebShoppingCartItemId == tempCartItemId
                                    select cartItm).ToList();
                if (relatedItems.Count > 0)
                {
                    RemoveCartItemRecursively(relatedItems, allItems);
                }
            }
        }

    }
}
