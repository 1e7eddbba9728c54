using System;
using CALNENIX.API.Core;
using Milerel.DataServices.Common.Exceptions;
using CALNENIX.Enumerations;
using Milerel.DataServices.Common.Helpers;


namespace Milerel.DataServices.Business.OBNORA.Helpers
{
    /// <summary>
    /// Extensions for IBusinessObjectCollection for easing data manipulation
    /// </summary>
    public static class CollectionExtenstions
    {
        /// <summary>
        /// Save IBusinessObjectCollection and throw BusinessException on fail.
        /// </summary>
        /// <param name="collection">Collection object</param>
        public static void TrySaveAndThrowOnFail(this IBusinessObjectCollection collection)
        {
            // Save reports failure by returning false rather than throwing, so the issues are
            // turned into an exception here.
            bool result = collection.Save();
            if (!result)
            {
                throw new BusinessException(collection.ValidationIssues);
            }
        }

        /// <summary>
        /// Gets the first IBusinessObject of collection.
        /// </summary>
        /// <typeparam name="T">Type of objects inside collection</typeparam>
        /// <param name="collection">This IBusinessObjectCollection</param>
        /// <returns>First item of collection</returns>
        public static T First<T>(this IBusinessObjectCollection collection) where T : IBusinessObject
        {
            // Fails fast on null or empty so callers never get an index error or a bad cast from a
            // missing item.
            if (collection == null)
            {
                throw new RuntimeException("Collection is null.");
            }
            else if (collection.Count == 0)
            {
                // The message carries the collection name and its filter SQL to show which query
                // returned nothing.
                string msg = string.Format("Colection {0} is empty. Filter: {1}.", collection.Name, collection.Filter.SQL());
                throw new BusinessException(msg);
            }
            // The cast throws InvalidCastException if the first item is not a T.
            return (T)collection[0];
        }

        /// <summary>
        /// Set a filter for IBusinessObjectCollection with selected queryOperator and fill()
        /// </summary>
        /// <typeparam name="T">Any IBusinessObjectCollection</typeparam>
        /// <param name="collection">BusinessObjectCollection or dirived to set filter to</param>
        /// <param name="propertyName">Property name for filter</param>
        /// <param name="queryOperator">Query operator</param>
        /// <param name="value">Value of property</param>
        /// <returns>Collection with filter</returns>
        public static T FilterBy<T>(this T collection, string propertyName, QueryOperatorEnum queryOperator, object value)
        where T : IBusinessObjectCollection
        {
            // Values are sent as strings; null stays null rather than becoming an empty string.
            string strValue = value == null ? null : value.ToString();

            // Reset first so any earlier filter on a reused collection does not narrow this query;
            // Fill then reloads with only this condition.
            collection.Filter.Reset();
            collection.Filter.Add(propertyName, queryOperator, strValue);
            collection.Fill();
            return collection;
        }

        /// <summary>
        /// Set a filter for IBusinessObjectCollection with [=] query operator and fill()
        /// </summary>
        /// <typeparam name="T">Any IBusinessObjectCollection</typeparam>
        /// <param name="collection">BusinessObjectCollection or dirived to set filter to</param>
        /// <param name="propertyName">Property name for filter</param>
        /// <param name="value">Value of property</param>
        /// <returns>Collection with filter</returns>
        public static T FilterBy<T>(this T collection, string propertyName, object value)
        where T : IBusinessObjectCollection
        {
            // Shorthand for the equality form; the collection is filtered and filled, not copied.
            return collection.FilterBy<T>(propertyName, QueryOperatorEnum.Equal, value);
        }

        /// <summary>
        /// Set a filter for IBusinessObjectCollection with selected queryOperator and fill()
        /// </summary>
        /// <typeparam name="TCollection">IBusinessObjectCollection or dirived to set filter to</typeparam>
        /// <typeparam name="TItem">Item of IBusinessObjectCollection to set filter to</typeparam>
        /// <typeparam name="TProperty">Type of property value</typeparam>
        /// <param name="collection">IBusinessObjectCollection</param>
        /// <param name="property">Property js API object to set filter</param>
        /// <param name="queryOperator">Query operator</param>
        /// <param name="value">Value of property to lookup</param>
        /// <returns>Collection with filter</returns>
        public static TCollection FilterBy<TCollection, TItem, TProperty>(this TCollection collection, System.Linq.Expressions.Expression<Func<TItem, TProperty>> property, QueryOperatorEnum queryOperator, object value)
        where TCollection : IBusinessObjectCollection
        where TItem : IBusinessObject
        {
            // Gets the name from the lambda, e.g. x => x.City gives "City", so renames are caught
            // by the compiler.
            string propertyName = ReflectionHelper.GetPropertyName(property);
            // Converted here already; the string is passed on and its ToString returns it
            // unchanged.
            string strValue = value == null ? null : value.ToString();
            return collection.FilterBy<TCollection>(propertyName, queryOperator, strValue);
        }

        /// <summary>
        /// Set a filter for IBusinessObjectCollection with '=' queryOperator and fill()
        /// </summary>
        /// <typeparam name="TCollection">IBusinessObjectCollection or dirived to set filter to</typeparam>
        /// <typeparam name="TItem">Item of IBusinessObjectCollection to set filter to</typeparam>
        /// <typeparam name="TProperty">Type of property value</typeparam>
        /// <param name="collection">IBusinessObjectCollection</param>
        /// <param name="property">Property js API object to set filter</param>
        /// <param name="value">Value of property to lookup</param>
        /// <returns>Collection with filter</returns>
        public static TCollection FilterBy<TCollection, TItem, TProperty>(this TCollection collection, System.Linq.Expressions.Expression<Func<TItem, TProperty>> property, object value)
        where TCollection : IBusinessObjectCollection
        where TItem : IBusinessObject
        {
            // Equality shorthand of the expression-based filter.
            return collection.FilterBy<TCollection, TItem, TProperty>(property, QueryOperatorEnum.Equal, value);
        }

    }
}
