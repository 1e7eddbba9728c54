using System;
using System.Collections.Generic;

namespace Milerel.DataServices.Business.Base.Helpers
{
    /// <summary>
    /// Provides static dictionary base cache mechanism to keep any type of object within the app lifetime (AppDomain).
    /// </summary>
    public static class ContextCache
    {
        /// <summary>
        /// Entries are only removed by Clear, so every cached object lives as long as the
        /// AppDomain.
        /// </summary>
        private static Dictionary<string, object> cache = new Dictionary<string, object>();

        /// <summary>
        /// Gets the object or if it does not exists then creates and adds to the cache.
        /// </summary>
        /// <typeparam name="T">Type of the Object to return.</typeparam>
        /// <param name="key">Object's key to return if exists</param>
        /// <param name="addFunc">Delegate to create the object if it does not exists.</param>
        /// <returns></returns>
        public static T GetOrAdd<T>(string key, Func<T> addFunc)
        {
            object value;

            // The first lookup also takes the lock; the lookup is repeated under the lock so two
            // callers racing on the same missing key create the value only once.
            lock (cache)
            {
                if (cache.TryGetValue(key, out value))
                {
                    // A key reused with a different T throws InvalidCastException here.
                    return (T)value;
                }
            }

            lock (cache)
            {
                if (cache.TryGetValue(key, out value))
                {
                    return (T)value;
                }

                // addFunc runs while the lock is held, so a slow factory blocks every other miss;
                // if it throws, nothing is stored.
                var newValue = addFunc.Invoke();

                cache[key] = newValue;

                return newValue;
            }
        }

        /// <summary>
        /// Clears the cache.
        /// </summary>
        public static void Clear()
        {
            lock (cache)
            {
                cache.Clear();
            }
        }
    }
}
