using System;
using CALNENIX.API.Core;
using Milerel.DataServices.Common.Helpers;

namespace Milerel.DataServices.Business.Base.Helpers
{
    /// <summary>
    /// Business Collections Helper
    /// </summary>
    public static class Collections
    {
        /// <summary>
        /// Gets the specified collection.
        /// </summary>
        /// <typeparam name="T"></typeparam>
        /// <returns></returns>
        public static T Get<T>() where T : IBusinessObjectCollection
        {
            // The collection is bound to the organization and organization unit of the
            // authenticated user, so the same call can return different data for different
            // callers.
            return (T)CALNENIX.Global.GetCollection(Utils.CurrentOrgIdOfAuthnUser, Utils.CurrentOrgUnitIdOfAuthnUser, typeof(T));
        }

        /// <summary>
        /// Gets the specified collection as read only. Save on this collection will throw exception.
        /// </summary>
        /// <typeparam name="T"></typeparam>
        /// <returns></returns>
        /// <remarks>Use this when the collection will be used only for GET purpose if not dirty data may come from other clients</remarks>
        public static T GetReadOnly<T>() where T : IBusinessObjectCollection
        {
            var collection = Get<T>();

            collection.SetCollectionReadOnly();

            return collection;
        }

        /// <summary>
        /// Gets the specified collection and fills the collection using the provided lambda expression.
        /// </summary>
        /// <typeparam name="T"></typeparam>
        /// <param name="fillCollectionAction">The fill collection action.</param>
        /// <returns></returns>
        public static T Get<T>(Action<T> fillCollectionAction) where T : IBusinessObjectCollection
        {
            var collection = Get<T>();

            // A null action is allowed; the collection is then returned unfilled.
            if (fillCollectionAction != null)
            {
                fillCollectionAction.Invoke(collection);
            }

            return collection;
        }

        /// <summary>
        /// Gets the specified collection as read only. Save on this collection will throw exception and fills the collection using the provided lambda expression.
        /// </summary>
        /// <typeparam name="T"></typeparam>
        /// <returns></returns>
        /// <remarks>Use this when the collection will be used only for GET purpose if not dirty data may come from other clients</remarks>
        public static T GetReadOnly<T>(Action<T> fillCollectionAction) where T : IBusinessObjectCollection
        {
            var collection = Get<T>();

            // Marked read-only before the fill action runs, so the restriction already applies to
            // anything the action does with the collection.
            collection.SetCollectionReadOnly();

            if (fillCollectionAction != null)
            {
                fillCollectionAction.Invoke(collection);
            }

            return collection;
        }
    }
}
