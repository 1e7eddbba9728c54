using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Data;
using System.Data.Objects.DataClasses;
using System.ComponentModel;
using System.Linq;
using CALNENIX.API.Core;
using CALNENIX.SqlObjects;
using CALNENIX.API.WebInfo;
using Milerel.DataServices.Common;
using System.Text.RegularExpressions;

namespace Milerel.DataServices.Business.Base.Helpers
{
    public static class ModExtensions
    {
        public static bool IsNull(this string o)
        {
            return o == null;
        }

        /// <summary>
        /// While comparing NULL INT, throws some exception
        /// </summary>
        /// <param name="o"></param>
        /// <returns></returns>
        public static bool IsNull(this int? o)
        {
            // Both conditions must hold for true, but a value with no HasValue can never also be
            // greater than zero, so this returns false for null and for every number.
            return !o.HasValue && o > 0;
        }

        public static bool IsNull(this object o)
        {
            return o == null;
        }

        public static bool IsDBNull(this object o)
        {
            return DBNull.Value.Equals(o);
        }

        public static string GetNullAsEmptyString(this object o)
        {
            // Both DBNull and null give an empty string.
            return o is DBNull || o == null ? string.Empty : o.ToString();
        }

        public static int GetNullAsZero(this object o)
        {
            // Only DBNull maps to 0; null also gives 0 through Convert, while a non-numeric string
            // throws.
            return o
                is DBNull ? 0 : Convert.ToInt32(o)
                ;
        }

        public static decimal GetNullAsDecimal(this object o)
        {
            return o
                is DBNull ? 0 : Convert.ToDecimal(o)
                ;
        }

        public static int GetInt(this object o)
        {
            return o
                is DBNull ? 0 : Convert.ToInt32(o)
                ;
        }

        /// <summary>
        /// Extension method to combine the URL for web api endpoints.
        /// </summary>
        /// <param name="URL"></param>
        /// <param name="appendURL"></param>
        /// <returns></returns>
        public static string URLCombine(this string URL, string appendURL)
        {
            return string.Format("{0}/{1}", URL.TrimEnd('/'), appendURL.TrimStart('/'));
        }

        public static DateTime GetNullAsDateTime(this object o)
        {
            return o
                is DBNull ? DateTime.MinValue : Convert.ToDateTime(o)
                ;
        }

        /// <summary>
        /// This method is useful to compare 2 values and tell if they have changed. 
        /// Used in areas where the order of values are important.
        /// </summary>
        /// <param name="str"></param>
        /// <param name="strComparer"></param>
        /// <returns>True if changed, else False</returns>
        public static bool CheckIfValueChanged(this string str, string strComparer)
        {
            bool hasChanged = false;
            // Ordinal-culture comparison that is case-sensitive; two nulls count as unchanged,
            // while null against an empty string counts as changed.
            if (string.Compare(str, strComparer) != 0)
            {
                hasChanged = true;
            }

            return hasChanged;
        }

        /// <summary>
        /// Checks for Datable Validity
        /// </summary>
        /// <param name="dt"></param>
        /// <returns></returns>
        public static bool IsValid(this DataTable dt)
        {
            // A table with zero rows counts as not valid.
            return !IsNull(dt)
                && !IsNull(dt.Rows)
                && dt.Rows.Count != 0
                ;
        }

        /// <summary>
        /// Checks for DataRow Validity
        /// </summary>
        /// <param name="dr"></param>
        /// <returns></returns>
        public static bool IsValid(this DataRow dr)
        {
            return !IsNull(dr)
                && !IsNull(dr.ItemArray)
                && dr.ItemArray.Length != 0
                ;
        }

        /// <summary>
        /// UI was sending date in local time zone , 
        /// but business was checking date in UTC , 
        /// changes required to make UI send date in "UTC" format
        /// </summary>
        /// <param name="dt"></param>
        /// <returns></returns>
        public static string ConvertToUTCString(this DateTime dt)
        {
            var utcDt = dt.ToUniversalTime();
            // Builds a compact form with no separators, e.g. 5 March 2021 14:07:09 UTC gives
            // "20210305T140709Z". ToUniversalTime treats an Unspecified value as local time.
            return utcDt.Year.ToString() + utcDt.ToString("MM") + utcDt.ToString("dd") + "T" + utcDt.ToString("HH") + utcDt.ToString("mm") + utcDt.ToString("ss") + "Z";
        }

        /// <summary>
        /// Convert date time specific timezone to UTC
        /// </summary>
        /// <param name="dt"></param>
        /// <param name="SourceTimeZoneId"></param>
        /// <returns></returns>
        public static DateTime ConvertFromTimeZoneToUTC(this DateTime dt, string SourceTimeZoneId)
        {
            if (!string.IsNullOrWhiteSpace(SourceTimeZoneId) && !string.Equals(SourceTimeZoneId, "undefined", StringComparison.CurrentCultureIgnoreCase))
            {
                // An id exactly 30 characters long gets its last word or closing parenthesis
                // completed before lookup, e.g. an id ending in "Tim" becomes one ending in
                // "Time".
                if (SourceTimeZoneId.Length == 30)
                {
                    if (SourceTimeZoneId.EndsWith("Tim"))
                        SourceTimeZoneId = SourceTimeZoneId + "e";
                    else if (SourceTimeZoneId.Contains("(") && !SourceTimeZoneId.Contains(")"))
                        SourceTimeZoneId = SourceTimeZoneId + ")";
                }

                // Throws when the id is not a known system time zone; only blank or "undefined"
                // ids skip conversion and return dt unchanged.
                TimeZoneInfo sourceTimeZone = TimeZoneInfo.FindSystemTimeZoneById(SourceTimeZoneId);
                TimeZoneInfo destinationTimeZoneInfo = TimeZoneInfo.FindSystemTimeZoneById("UTC");
                // ConvertTime throws if dt.Kind is Local or Utc and does not agree with the source
                // zone, so callers should pass an Unspecified value.
                DateTime newDateTime = TimeZoneInfo.ConvertTime(dt, sourceTimeZone, destinationTimeZoneInfo);
                return newDateTime;
            }
            else
            {
                return dt;
            }
        }

        /// <summary>
        /// It is a extension method which will convert any string in Proper Case i.e. First Character in every word will be Capital and rest small.
        /// </summary>
        /// <param name="str"></param>
        /// <returns>String in Proper Case(First Letter of very word as Capital and rest as lower case)</returns>
        public static string ConvertToProperCase(this string str)
        {
            if (string.IsNullOrEmpty(str))
                return string.Empty;
            else
            {
                System.Globalization.TextInfo textInfo = System.Globalization.CultureInfo.InvariantCulture.TextInfo;
                // Lowering first makes all-caps words title-case too, since ToTitleCase leaves
                // fully upper-case words as they are.
                return textInfo.ToTitleCase(str.ToLower());
            }
        }

        /// <summary>
        /// Remove Duplicated TmarList as per the culture for Web
        /// </summary>
        public static IEnumerable<IBusinessObject> RemoveDuplicatesBasedOnLanguage(this Collection<IBusinessObject> myList, string Language)
        {
            // The first row seen for a ProductId that matches the language wins; later rows with
            // the same ProductId are skipped even if they match. Every element must be an
            // ITmarWebProductView or the cast throws.
            List<long> alreadyFetchedProducts = new List<long>();
            foreach (IBusinessObject bo in myList)
            {
                ITmarWebProductView vJob = (ITmarWebProductView)bo;
                // A blank LanguageShort or LanguageLong counts as matching any language; the
                // comparison is exact and case-sensitive.
                if (!alreadyFetchedProducts.Contains(vJob.ProductId)
                && (string.IsNullOrEmpty(vJob.LanguageShort) || vJob.LanguageShort == Language)
                && (string.IsNullOrEmpty(vJob.LanguageLong) || vJob.LanguageLong == Language))
                {
                    alreadyFetchedProducts.Add(vJob.ProductId);
                    // Lazy: nothing is filtered until the result is enumerated, and each
                    // enumeration walks myList again.
                    yield return bo;
                }
            }
        }

        public static EntityCollection<TEntity> ToEntityCollection<TEntity>(this IEnumerable<TEntity> source) where TEntity : class
        {
            // Array to collect all non-null output for subsequent use
            EntityCollection<TEntity> collection = null;

            // Make sure that source is not null
            if (source == null)
            {
                throw new ArgumentNullException();
            }

            // Create the Array that we will use for storing partitions
            collection = new EntityCollection<TEntity>();

            // Iterate over the source and add to collection
            foreach (TEntity item in source)
            {
                collection.Add(item);
            }

            return collection;
        }

        public static bool IsEmailAddress(this string str)
        {
            // Only checks for non-space text around one @ and a later dot; a null str throws.
            string regularExpression = @"^\S+@\S+\.\S+$";
            return new Regex(regularExpression).IsMatch(str);
        }

        /// <summary>
        ///  This extension overloads the DataTable CopyToDataTable method that is in .NET
        ///  The issue with the native CopyToDataTable is that it throws an exception if the
        ///  list passed in is empty.  This one catches that condition and returns an empty
        ///  table in that case.  This was written to make the use of this method for cases
        ///  where it is needed easier (and it is being used in multiple places).
        /// </summary>
        /// <typeparam name="T"></typeparam>
        /// <param name="Source"></param>
        /// <returns></returns>
        public static DataTable CopyToDataTableHandleNoRows<T>(this IEnumerable<T> Source) where T : DataRow
        {
            if (Source != null)
            {
                // Copies every row into an EntityCollection only to count them, so an empty source
                // gets a table with no columns.
                if (Source.ToEntityCollection().Count == 0)
                {
                    return new DataTable();
                }
                else
                {
                    return Source.CopyToDataTable();
                }
            }

            // A null source gives null, not an empty table.
            return null;
        }

        public static T? GetValue<T>(this DataRow row, string columnName) where T : struct
        {
            // Throws if the column does not exist.
            object obj = row[columnName];
            if (obj == DBNull.Value)
            {
                return null;
            }

            string str = Convert.ToString(obj, System.Globalization.CultureInfo.InvariantCulture);
            TypeConverter converter = TypeDescriptor.GetConverter(typeof(T));
            // Values the converter cannot parse give null rather than throwing, the same as
            // DBNull.
            if (!converter.IsValid(str))
            {
                return null;
            }

            return (T)converter.ConvertFromInvariantString(str);
        }

        public static string GetString(this DataRow row, string columnName)
        {
            object obj = row[columnName];
            if (obj == DBNull.Value)
            {
                return null;
            }

            return obj.ToString();
        }

        public static bool GetYesNoValue(this DataRow row, string columnName)
        {
            string value = GetString(row, columnName);
            // Only an exact "Y" is true; "y", "N", blank and DBNull are all false.
            return value == "Y";
        }

        public static string ToYesNoValue(this bool? value)
        {
            if (!value.HasValue)
            {
                return null;
            }

            return value.Value ? "Y" : "N";
        }

        public static IStoredProcedureRequest AddInputParamIfNotNull(this IStoredProcedureRequest request, 
                string paramName, object paramValue)
        {
            // Values whose text is empty are left out too, so an empty string is never sent as a
            // parameter.
            if (paramValue == null
            || string.IsNullOrEmpty(paramValue.ToString()))
                return request;

            return request.AddInputParam(paramName, paramValue);
        }

        public static IStoredProcedureRequest AddInputParam(this IStoredProcedureRequest request
                , string paramName, object paramValue)
        {
            // Values go to the procedure as text from ToString, so formats follow the current
            // culture.
            var stringValue = paramValue == null ? null : paramValue.ToString();
            request.InvocationParameters.Add(new StoredProcedureParameterItem(
                paramName, stringValue, ParameterDirection.Input));
            return request;
        }

    }
}
