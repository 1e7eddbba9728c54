/*
 * Supplies the operator alias used for audit fields on added or modified records. Both lookups use
 * reflection to read a string property from the entity, with `AddedOrModifiedBy` as the default
 * property name. When that value is blank, they fall back to
 * `Utils.ComputedAddModOperFromHttpRequest`. `GetAddModOper` returns the result. The
 * `SetAddModOper` overloads copy it onto a collection's `AddModOperatorAlias`.
 */
using Milerel.DataServices.Common.Interfaces;
using System;
using System.Linq;
using System.Reflection;
using PropertyInfo = System.Reflection.PropertyInfo;
using System.Runtime.Serialization.Json;
using CALNENIX.API.Core;
namespace Milerel.DataServices.Business.OBNORA.Helpers
{
    public static class AddModOperHelper
    {
        /// <summary>
        /// Returns the string form of the entity's `AddedOrModifiedBy` property when it is not
        /// blank, otherwise the value derived from the HTTP request. Returns an empty string when
        /// the entity is null, the property does not exist, or both values are blank.
        /// </summary>
        public static string GetAddModOper(this BusinessEntity entity)
        {
            if (entity != null)
            {
                Type t = entity.GetType();
                PropertyInfo prop = t.GetProperty("AddedOrModifiedBy");

                if (prop != null)
                {
                    // `Convert.ToString` turns a null property value into an empty string, so a
                    // null falls through to the request-based value.
                    string propValue = Convert.ToString(prop.GetValue(entity, null));

                    if (!string.IsNullOrWhiteSpace(propValue))
                        return propValue; //we get the value from json

                    propValue = Milerel.DataServices.Common.Helpers.Utils.ComputedAddModOperFromHttpRequest;

                    if (!string.IsNullOrWhiteSpace(propValue))
                        return propValue; //if we dont have a value, lets get it from the http request.
                }
            }
            return string.Empty;
        }

        /// <summary>
        /// Leaves `AddModOperatorAlias` untouched when the collection is null, when the named
        /// property does not exist, or when both the property and the request value are blank.
        /// </summary>
        public static void SetAddModOper(this IBusinessObjectCollection collection, BusinessEntity entity, string addModOperPropertyName)
        {
            if (collection != null)
            {
                Type t = entity.GetType();
                PropertyInfo prop = t.GetProperty(addModOperPropertyName);

                if (prop != null)
                {
                    string propValue = Convert.ToString(prop.GetValue(entity, null));

                    if (!string.IsNullOrWhiteSpace(propValue))
                        collection.AddModOperatorAlias = propValue;//we get the value from json
                    
                    else 
                    {
                        propValue = Milerel.DataServices.Common.Helpers.Utils.ComputedAddModOperFromHttpRequest;

                        if (!string.IsNullOrWhiteSpace(propValue))
                            collection.AddModOperatorAlias = propValue;//if we dont have a value, lets get it from the http request.
                    }
                }
            }

        }

        public static void SetAddModOper(this IBusinessObjectCollection collection, BusinessEntity entity)
        {
            // Defaults to the same property name that `GetAddModOper` reads.
            SetAddModOper(collection, entity, "AddedOrModifiedBy");
        }
    }
}
