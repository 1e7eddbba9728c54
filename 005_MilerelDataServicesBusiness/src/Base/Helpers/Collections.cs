using System;
using CALNENIX.API.Core;
using Milerel.DataServices.Common.Helpers;
using CALNENIX;

namespace Milerel.DataServices.Business.Base.Helpers
{
    /// <summary>
    /// Provides succinct ways to get or retrieve a collection.
    /// </summary>
    public static class Collections
    {
        /// <summary>
        /// Creates the collection of type T for the authenticated user's org and org unit.
        /// </summary>
        public static T Get<T>() where T : IBusinessObjectCollection
        {
            var collection = (T)Global.GetCollection(Utils.CurrentOrgIdOfAuthnUser, Utils.CurrentOrgUnitIdOfAuthnUser, typeof(T));
            return collection;
        }

        public static T GetReadOnly<T>() where T : IBusinessObjectCollection
        {
            var collection = Get<T>();
            collection.SetCollectionReadOnly();
            return collection;
        }

        /// <summary>
        /// Retrieve a collection by passing an action to be performed on it.
        /// Due the blind nature of the generics, working with specialized collections requires casting or using a "dynamic" var.
        /// </summary>
        /// <example>
        /// 	// Fill with order header
        ///		var collection = Collections.Get(x => x.FillOrdersHdrCollection(orgId, orgUnitId, string.Empty, 0, "C", custId, 1));
        ///		return collection.First<IOrdersHdr>().OrderId;
        /// </example>
        public static T Get<T>(Action<T> fillCollectionAction) where T : IBusinessObjectCollection
        {
            var collection = Get<T>(); // this is where the magic happens (retrieve the correct collection)
            if (fillCollectionAction != null)
            {
                fillCollectionAction(collection);
            }
            return collection;
        }

        /// <summary>
        /// Marks the collection read-only before the fill action runs, so the action acts on a
        /// read-only collection.
        /// </summary>
        public static T GetReadOnly<T>(Action<T> fillCollectionAction) where T : IBusinessObjectCollection
        {
            var collection = Get<T>();
            collection.SetCollectionReadOnly();
            if (fillCollectionAction != null)
            {
                fillCollectionAction(collection);
            }
            return collection;
        }
    }
}
