/*
 * Finds who added or modified an entity by reading a string property through reflection. When that
 * value is blank, it falls back to an operator value computed from the HTTP request. One method
 * returns that name; the other copies it onto a collection's AddModOperatorAlias.
 */
using Milerel.DataServices.Common.Helpers;
using Milerel.DataServices.Common.Interfaces;
using System;
using System.Reflection;
using PropertyInfo = System.Reflection.PropertyInfo;
using CALNENIX.API.Core;

namespace Milerel.DataServices.Business.Base.Helpers
{
    public static class AddModOperHelper
    {
        public static string GetAddModOper(this BusinessEntity entity)
        {
            if (entity != null)
            {
                Type typeTest = entity.GetType();
                // GetProperty returns null when the type has no such public property; the HTTP
                // fallback is then skipped too and the method returns an empty string.
                PropertyInfo pInfo = typeTest.GetProperty("AddedOrModifiedBy");
                if (pInfo != null)
                {
                    // Convert.ToString turns a null property value into an empty string, so a null
                    // name falls through to the fallback.
                    string value = Convert.ToString(pInfo.GetValue(entity, null));
                    if (!string.IsNullOrWhiteSpace(value))
                    {
                        return value;
                    }

                    // Fall back to the operator computed from the HTTP request
                    value = Utils.ComputedAddModOperFromHttpRequest;
                    if (!string.IsNullOrWhiteSpace(value))
                    {
                        return value;
                    }
                }
            }
            return string.Empty;
        }

        public static void SetAddModOper(this IBusinessObjectCollection collection, BusinessEntity entity, string addModOperPropertyName)
        {
            if (collection != null)
            {
                // entity is dereferenced here without a check, so it must be non-null whenever
                // collection is.
                Type typeTest = entity.GetType();
                PropertyInfo pInfo = typeTest.GetProperty(addModOperPropertyName);
                if (pInfo != null)
                {
                    string value = Convert.ToString(pInfo.GetValue(entity, null));
                    // When both the property and the request value are blank, AddModOperatorAlias
                    // is left as it was.
                    if (!string.IsNullOrWhiteSpace(value))
                    {
                        collection.AddModOperatorAlias = value;
                    }
                    else
                    {
                        // Fall back to the operator computed from the HTTP request
                        value = Utils.ComputedAddModOperFromHttpRequest;
                        if (!string.IsNullOrWhiteSpace(value))
                        {
                            collection.AddModOperatorAlias = value;
                        }
                    }
                }
            }
        }

        public static void SetAddModOper(this IBusinessObjectCollection collection, BusinessEntity entity)
        {
            collection.SetAddModOper(entity, "AddedOrModifiedBy");
        }
    }
}
