using System;
using System.Linq.Expressions;
using Milerel.DataServices.Common.Helpers;
using CALNENIX.API.Core;
using Milerel.DataServices.Common.Exceptions;
using CALNENIX.Enumerations;

namespace Milerel.DataServices.Business.Base.Helpers
{
    /// <summary>
    /// Provides extensions for Milerel Collections
    /// </summary>
    public static class CollectionExtenstions
    {
        /// <summary>
        /// Saves the whole collection and turns a failed save into a BusinessException carrying the
        /// validation issues.
        /// </summary>
        public static void TrySaveAndThrowOnFail(this IBusinessObjectCollection collection)
        {
            var savedSuccessfully = collection.Save();

            if (!savedSuccessfully)
            {
                throw new BusinessException(collection.ValidationIssues);
            }
        }

        /// <summary>
        /// Get the first record without the risk of a IndexOutOfRangeException.
        /// </summary>
        public static T First<T>(this IBusinessObjectCollection collection)
            where T : IBusinessObject
        {
            // Fails with a clear message instead of a NullReferenceException or index error.
            if (collection == null)
            {
                throw new RuntimeException("Collection is null.");
            }

            if (collection.Count == 0)
            {
                // The message includes the filter SQL so an empty result can be traced to the
                // query that produced it.
                var message = string.Format("Colection {0} is empty. Filter: {1}.", collection.Name, collection.Filter.SQL());
                throw new BusinessException(message);
            }

            return (T)collection[0];
        }

        /// <summary>
        /// Filter the collection by the property (<paramref name="propertyName"/>)
        /// with the value (<paramref name="value"/>).
        /// <para>It summarizes the steps for simple filterings.</para>
        /// </summary>
        public static T FilterBy<T>(this T collection, string propertyName, QueryOperatorEnum queryOperator, object value)
            where T : IBusinessObjectCollection
        {
            //search for numbers AND strings
            string stringValue = (value == null) ? null : value.ToString();

            // Resetting first drops filters from any earlier call, so each call filters on this
            // single property only.
            collection.Filter.Reset();
            collection.Filter.Add(propertyName, queryOperator, stringValue);
            // Fill runs the query, so the collection holds the filtered records when returned.
            collection.Fill();

            return collection;
        }

        /// <summary>
        /// Filter the collection by the property (<paramref name="propertyName"/>)
        /// with the value (<paramref name="value"/>).
        /// <para>It summarizes the steps for simple filterings.</para>
        /// </summary>
        public static T FilterBy<T>(this T collection, string propertyName, object value)
            where T : IBusinessObjectCollection
        {
            return collection.FilterBy(propertyName, QueryOperatorEnum.Equal, value);
        }

        /// <summary>
        /// Takes the property name from a lambda such as x =&gt; x.OrderId, which keeps the name
        /// checked by the compiler.
        /// </summary>
        public static TCollection FilterBy<TCollection, TItem, TProperty>(this TCollection collection, Expression<Func<TItem, TProperty>> property, QueryOperatorEnum queryOperator, object value)
            where TCollection : IBusinessObjectCollection
            where TItem : IBusinessObject
        {
            var propertyName = ReflectionHelper.GetPropertyName(property);
            //search for numbers AND strings
            string stringValue = (value == null) ? null : value.ToString();
            // A null value is passed through as null, the same as the string-based overload.
            return collection.FilterBy(propertyName, queryOperator, stringValue);
        }

        public static TCollection FilterBy<TCollection, TItem, TProperty>(this TCollection collection, Expression<Func<TItem, TProperty>> property, object value)
            where TCollection : IBusinessObjectCollection
            where TItem : IBusinessObject
        {
            return collection.FilterBy(property, QueryOperatorEnum.Equal, value);
        }
    }
}
