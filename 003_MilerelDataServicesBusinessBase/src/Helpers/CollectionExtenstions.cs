using System;
using System.Linq.Expressions;
using CALNENIX.API.Core;
using CALNENIX.Enumerations;
using Milerel.DataServices.Common.Exceptions;
using Milerel.DataServices.Common.Helpers;

namespace Milerel.DataServices.Business.Base.Helpers
{
    /// <summary>
    /// Extension class for Collection
    /// </summary>
    /// <remarks>
    /// Create custom command/functionality related to Collection here
    /// so that it can be easily accessed by all the collections
    /// </remarks>
    public static class CollectionExtenstions
    {
        /// <summary>
        /// Saves the associated data and throws the BusinessException if unable to save.
        /// </summary>
        /// <param name="collection">The collection.</param>
        /// <exception cref="Milerel.DataServices.Common.Exceptions.BusinessException">Throws if unable to save.</exception>
        public static void TrySaveAndThrowOnFail(this IBusinessObjectCollection collection)
        {
            // A false result from Save becomes a BusinessException carrying the collection's
            // validation issues, so callers need no return-value check.
            var isSucceeded = collection.Save();

            if (isSucceeded == false)
            {
                throw new BusinessException(collection.ValidationIssues);
            }
        }

        /// <summary>
        /// Returns the first item of the collection, if collection is empty or null it throws <see cref="BusinessException"/>
        /// </summary>
        /// <typeparam name="T"></typeparam>
        /// <param name="collection">The collection.</param>
        /// <returns></returns>
        /// <exception cref="Milerel.DataServices.Common.Exceptions.BusinessException"></exception>
        /// <exception cref="Milerel.DataServices.Common.Exceptions.RuntimeException">Throws if the collection is null.</exception>
        public static T First<T>(this IBusinessObjectCollection collection)
             where T : CALNENIX.API.Core.IBusinessObject
        {
            //We need to differenciate BusinessExceptions (should be handled by UI) and 
            // RuntimeExceptions (we should log those and fix them, UI shouldn't handle those theoratically)
            if (collection == null)
            {
                throw new RuntimeException("Collection is null.");
            }
            if (collection.Count == 0)
            {
                // The message carries the collection name and the filter's SQL, so an empty result
                // can be traced back to the query that produced it.
                var errorMessage = string.Format("Colection {0} is empty. Filter: {1}.", collection.Name, collection.Filter.SQL());

                throw new BusinessException(errorMessage);
            }

            // Cast through object because the indexer's static type is not T; an item that is not
            // a T throws InvalidCastException here.
            return (T)(object)collection[0];
        }

        /// <summary>
        /// Filters the value of the collection by. The value is converted to string
        /// </summary>
        /// <typeparam name="T">BusinessObjectCollection</typeparam>
        /// <param name="collection"></param>
        /// <param name="propertyName">Name of the property.</param>
        /// <param name="queryOperator">The query operator.</param>
        /// <param name="value">The value.</param>
        /// <returns>BusinessObjectCollection</returns>
        public static T FilterBy<T>(this T collection, string propertyName, QueryOperatorEnum queryOperator, object value) where T : IBusinessObjectCollection
        {
            // A null value stays null instead of becoming an empty string; any other value is
            // passed as its ToString() text, e.g. 42 becomes "42".
            var filterValue = value == null ? null : value.ToString();
            // Reset drops any earlier condition, so each call replaces the filter rather than
            // adding to it; chained FilterBy calls keep only the last condition.
            collection.Filter.Reset();

            collection.Filter.Add(propertyName, queryOperator, filterValue);
            // Fill runs the query at once, so the collection returned is already loaded with the
            // filtered rows.
            collection.Fill();

            return collection;
        }

        /// <summary>
        /// Filters the value of the collection by where operator is Equals to. The value is converted to string
        /// </summary>
        /// <typeparam name="T">BusinessObjectCollection</typeparam>
        /// <param name="collection"></param>
        /// <param name="propertyName">Name of the property.</param>
        /// <param name="value">The value.</param>
        /// <returns>BusinessObjectCollection</returns>
        public static T FilterBy<T>(this T collection, string propertyName, object value) where T : IBusinessObjectCollection
        {
            return FilterBy<T>(collection, propertyName, QueryOperatorEnum.Equal, value);
        }

        /// <summary>
        /// Filters the value of the collection by lambda expressions. The value is converted to string.
        /// </summary>
        /// <typeparam name="TCollection">The type of the collection.</typeparam>
        /// <typeparam name="TItem">The type of the item.</typeparam>
        /// <typeparam name="TProperty">The type of the property.</typeparam>
        /// <param name="collection">The collection.</param>
        /// <param name="property">The property.</param>
        /// <param name="queryOperator">The query operator.</param>
        /// <param name="value">The value.</param>
        /// <returns></returns>
        public static TCollection FilterBy<TCollection, TItem, TProperty>(this TCollection collection, Expression<Func<TItem, TProperty>> property, QueryOperatorEnum queryOperator, object value)
             where TCollection : IBusinessObjectCollection
             where TItem : IBusinessObject
        {
            var propertyName = ReflectionHelper.GetPropertyName(property);
            var filterValue = value == null ? null : value.ToString();

            // filterValue is already a string, so the inner ToString leaves it unchanged; this
            // resolves to the property-name overload with the operator passed through.
            return FilterBy(collection, propertyName, queryOperator, filterValue);
        }

        /// <summary>
        /// Filters the value of the collection by lambda expressions where operator is Equals to. The value is converted to string.
        /// </summary>
        /// <typeparam name="TCollection">The type of the collection.</typeparam>
        /// <typeparam name="TItem">The type of the item.</typeparam>
        /// <typeparam name="TProperty">The type of the property.</typeparam>
        /// <param name="collection">The collection.</param>
        /// <param name="property">The property.</param>
        /// <param name="value">The value.</param>
        /// <returns></returns>
        public static TCollection FilterBy<TCollection, TItem, TProperty>(this TCollection collection, Expression<Func<TItem, TProperty>> property, object value)
             where TCollection : IBusinessObjectCollection
             where TItem : IBusinessObject
        {
            return FilterBy<TCollection, TItem, TProperty>(collection, property, QueryOperatorEnum.Equal, value);
        }
    }
}
