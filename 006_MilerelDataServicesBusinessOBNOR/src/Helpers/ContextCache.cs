using System;
using System.Collections.Generic;

namespace Milerel.DataServices.Business.OBNORA.Helpers
{
    public static class ContextCache
    {
        /// <summary>
        /// Shared by all threads for the life of the process; entries stay until Clear.
        /// </summary>
        private static Dictionary<string, object> cache = new Dictionary<string, object>();

        public static T GetOrAdd<T>(string key, Func<T> addFunc)
        {
            object value;
            // Reading under a short lock is a fast path; the second check inside the lock stops two
            // callers from both running addFunc.
            lock (cache)
            {
                if (cache.TryGetValue(key, out value))
                    return (T)value;
            }
            lock (cache)
            {
                if (cache.TryGetValue(key, out value))
                    return (T)value;
                // If addFunc throws, nothing is stored and the next call retries.
                value = addFunc();
                cache[key] = value;
                // A key reused with another type makes this cast throw.
                return (T)value;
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
