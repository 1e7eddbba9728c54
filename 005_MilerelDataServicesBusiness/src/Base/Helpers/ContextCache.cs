/*
 * Keeps one process-wide, lock-guarded dictionary of objects keyed by string, each created on
 * first request through a caller-supplied factory and dropped only by Clear.
 */
using System;
using System.Collections.Generic;

namespace Milerel.DataServices.Business.Base.Helpers
{
    public static class ContextCache
    {
        private static readonly Dictionary<string, object> cache = new Dictionary<string, object>();

        public static T GetOrAdd<T>(string key, Func<T> addFunc)
        {
            object cachedObject;
            // The first read also happens under the lock, because another thread may be resizing the dictionary.
            lock (cache)
            {
                if (cache.TryGetValue(key, out cachedObject))
                {
                    return (T)cachedObject;
                }
            }

            lock (cache)
            {
                if (cache.TryGetValue(key, out cachedObject))
                {
                    return (T)cachedObject;
                }

                // The factory runs while the lock is held, so other callers wait and it runs at
                // most once per key until Clear; if it throws, nothing is stored.
                var newObject = addFunc();
                cache[key] = newObject;
                return newObject;
            }
        }

        public static void Clear()
        {
            lock (cache)
            {
                cache.Clear();
            }
        }
    }
}
