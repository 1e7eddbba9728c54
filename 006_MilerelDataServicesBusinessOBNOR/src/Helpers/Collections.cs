using System;
using CALNENIX.API.Core;
using Milerel.DataServices.Common.Helpers;

namespace Milerel.DataServices.Business.OBNORA.Helpers
{
    /// <summary>
    /// Helper class for working with API Collections
    /// </summary>
    public static class Collections
    {
        /// <summary>
        /// Get's CALNENIX Collection
        /// </summary>
        public static T Get<T>() where T : IBusinessObjectCollection
        {
            // Each call asks for a new collection scoped to the signed-in user's organization and
            // organization unit.
            return (T)CALNENIX.Global.GetCollection(Utils.CurrentOrgIdOfAuthnUser, Utils.CurrentOrgUnitIdOfAuthnUser, typeof(T));
        }

        /// <summary>
        /// Get's CALNENIX Collection and set it's ReadOnly attribute to true
        /// </summary>
        public static T GetReadOnly<T>() where T : IBusinessObjectCollection
        {
            // The collection is returned unfilled; the caller must fill it before reading items.
            T collection = Get<T>();
            collection.SetCollectionReadOnly();
            return collection;
        }

        /// <summary>
        /// Get's CALNENIX Collection by calling of fillCollectionAction with it.
        /// </summary>
        /// <typeparam name="T">IBusinessObjectCollection</typeparam>
        /// <param name="fillCollectionAction">Method that will fill the collection with needed filters</param>
        /// <returns>CALNENIX Collection</returns>
        public static T Get<T>(Action<T> fillCollectionAction) where T : IBusinessObjectCollection
        {
            T collection = Get<T>();
            if (fillCollectionAction != null)
            {
                fillCollectionAction(collection);
            }
            return collection;
        }

        /// <summary>
        /// Get's CALNENIX Collection by calling of fillCollectionAction with it.
        /// </summary>
        /// <typeparam name="T">IBusinessObjectCollection</typeparam>
        /// <param name="fillCollectionAction">Method that will fill the collection with needed filters</param>
        /// <returns>CALNENIX Collection</returns>
        public static T GetReadOnly<T>(Action<T> fillCollectionAction) where T : IBusinessObjectCollection
        {
            // Made read-only before the fill action runs, so the action sees and fills a read-only
            // collection.
            T collection = Get<T>();
            collection.SetCollectionReadOnly();
            if (fillCollectionAction != null)
            {
                fillCollectionAction(collection);
            }
            return collection;
        }

    }
}
