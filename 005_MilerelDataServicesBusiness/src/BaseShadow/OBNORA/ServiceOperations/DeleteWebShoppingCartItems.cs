/*
 * Deletes web shopping cart items for either a master customer or an anonymous user, removing
 * either the whole cart or only the requested top-level items together with every item linked
 * beneath them. DoProcess checks the identity, loads the matching cart into the
 * _webShoppingCartItems collection and copies it into an array. It then removes items from the
 * collection and saves once at the end. RemoveCartItemRecursively works on that same field, so it
 * depends on DoProcess having filled it first. A failed save throws a BusinessException carrying
 * the collection's validation issues.
 */
using System;
using System.Collections.Generic;
using System.Data.Objects.DataClasses;
using System.Linq;
using Milerel.DataServices.Common.Exceptions;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.Persistence;
using CALNENIX;
using CALNENIX.API.Base;
using CALNENIX.API.Core;
using CALNENIX.API.WebInfo;
using CALNENIX.Enumerations;
using Milerel.DataServices.Business.Base.Helpers;
using CALNENIX.API.Interfaces;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    internal class DeleteWebShoppingCartItems : IServiceOperationManager
    {
        private IWebShoppingCartItems _webShoppingCartItems;

        /// <summary>
        /// Service Operation for Deleting BO
        /// </summary>
        /// <param name="o">input entity</param>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            var input = (DeleteWebShoppingCartItemsInput)o;
            // With neither identity given, a failure output is returned before any collection is
            // loaded or changed.
            if (string.IsNullOrEmpty(input.MasterCustomerId) && string.IsNullOrEmpty(input.AnonymousUserId))
            {
                return new DeleteWebShoppingCartItemsOutput { Success = false, Message = "Customer Id and Anonymous User Id are Empty." };
            }

            _webShoppingCartItems = (IWebShoppingCartItems)CALNENIX.Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, NamespaceEnum.WebInfo, "WebShoppingCartItems");
            AddModOperHelper.SetAddModOper(_webShoppingCartItems, input, "AddModOperMasterCustomerId");

            // The master customer id wins when both ids are set; the anonymous id filters only
            // when the master id is empty.
            if (!string.IsNullOrEmpty(input.MasterCustomerId))
            {
                _webShoppingCartItems.Filter.Add("MasterCustomerId", input.MasterCustomerId);
                // A null SubCustomerId is sent as "0", so a null becomes "0" and a 2 becomes "2".
                _webShoppingCartItems.Filter.Add("SubCustomerId", ((input.SubCustomerId ?? 0) + ""));
            }
            else if (!string.IsNullOrEmpty(input.AnonymousUserId))
            {
                _webShoppingCartItems.Filter.Add("AnonymousUserId", input.AnonymousUserId);
            }

            _webShoppingCartItems.Fill();
            // The loop and the related-item lookups read this fixed copy while Remove changes the
            // collection itself.
            var allItems = new IWebShoppingCartItem[_webShoppingCartItems.Count];
            _webShoppingCartItems.CopyTo(allItems, 0);

            for (int i = 0; i < allItems.Length; i++)
            {
                var item = allItems[i];
                // A null or empty Items list means every loaded item is removed.
                if (input.Items == null || input.Items.Count == 0)   // Request to remove all the items from Cart.
                {
                    _webShoppingCartItems.Remove(item);
                }
                else         // Request to remove selective items from Cart.
                {
                    // Only items whose RelatedWebShoppingCartItemId is 0 can match. With A(id 5,
                    // related 0), B(6, related 5) and C(7, related 6), a request for [5] removes
                    // A, then B, then C through the recursion. A request for [6] removes nothing.
                    var reqItem = input.Items.FirstOrDefault(x => x.WebShoppingCartItemId == item.WebShoppingCartItemId &&
                            item.RelatedWebShoppingCartItemId == 0);
                    if (reqItem != null)
                    {
                        // The id is captured so that children can be looked up after the item
                        // leaves the collection.
                        var tempCartItemId = item.WebShoppingCartItemId;
                        _webShoppingCartItems.Remove(item);

                        var relatedItemsToRemove = allItems.Where(cartItem => cartItem.RelatedWebShoppingCartItemId == tempCartItemId).ToList();
                        RemoveCartItemRecursively(relatedItemsToRemove, allItems);
                    }
                }
            }

            // All removals are saved in a single call at this point, and nothing is saved when an
            // earlier step throws.
            if (!_webShoppingCartItems.Save())
            {
                throw new BusinessException(_webShoppingCartItems.ValidationIssues);
            }

            return new DeleteWebShoppingCartItemsOutput { Success = true };
        }

        /// <summary>
        /// Depth-first: each item is removed, then the whole snapshot array is searched again for
        /// items pointing at its id.
        /// </summary>
        private void RemoveCartItemRecursively(List<IWebShoppingCartItem> relatedItemsToRemove, Array allItems)
        {
            foreach (var item in relatedItemsToRemove)
            {
                var tempCartItemId = item.WebShoppingCartItemId;
                _webShoppingCartItems.Remove(item);

                var childItemsToRemove = allItems.Cast<IWebShoppingCartItem>().Where(cartItem => cartItem.RelatedWebShoppingCartItemId == tempCartItemId).ToList();
                if (childItemsToRemove.Count > 0)
                {
                    RemoveCartItemRecursively(childItemsToRemove, allItems);
                }
            }
        }
    }
}
