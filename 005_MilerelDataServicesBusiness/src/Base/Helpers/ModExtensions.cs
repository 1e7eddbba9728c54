/*
 * Extension methods that read nullable database values, test and convert strings, dates and data
 * tables, and add parameters to stored procedure requests. The value readers map DBNull to an
 * empty string, zero, DateTime.MinValue or null depending on the method, so callers choose the
 * fallback by the method they call. The parameter helpers return the same request they were given,
 * so calls can be chained.
 */
using System.Collections.ObjectModel;
using Milerel.DataServices.EF.Model.OBNORA;
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using System.Net.Mail;
using System.Text;
using System.Data;
using System.Data.Objects.DataClasses;
using System.Text.RegularExpressions;
using System.Data.Objects;
using CALNENIX.API.WebInfo;
using CALNENIX.SqlObjects;
using System.Web;
using CALNENIX.Common;
using CALNENIX.API.Core;

namespace Milerel.DataServices.Business.Base.Helpers
{
    public static class ModExtensions
    {
        public static bool IsNull(this string o)
        {
            return o == null ? true : false;
        }
        /// <summary>
        /// Zero and negative values also count as null, so 0 and -5 both give true; only values of
        /// 1 and above give false.
        /// </summary>
        public static bool IsNull(this Int32? o)
        {
            if (o == null || (o != null && o < 1))
                return true;
            return false;
        }

        /// <summary>
        /// As an extension it can be called on a null reference; IsValid relies on this to test
        /// tables and rows that may be null.
        /// </summary>
        public static bool IsNull(this object o)
        {
            return o == null ? true : false;
        }

        /// <summary>
        /// True only for DBNull.Value; a plain null gives false.
        /// </summary>
        public static bool IsDBNull(this object o)
        {
            return DBNull.Value.Equals(o);
        }

        #region Get Value

        public static string GetNullAsEmptyString(this object o)
        {
            return (o is DBNull || o == null) ? string.Empty : o.ToString();
        }
        public static int GetNullAsZero(this object o)
        {
            // A null reference, unlike DBNull, goes to Convert.ToInt32, which returns 0 for null;
            // a non-numeric string throws FormatException.
            return (o is DBNull) ? 0 : Convert.ToInt32(o);
        }
        public static decimal GetNullAsDecimal(this object o)
        {
            return (o is DBNull) ? 0 : Convert.ToDecimal(o);
        }
        public static int GetInt(this object o)
        {
            // Behaves the same as GetNullAsZero.
            return (o is DBNull) ? 0 : Convert.ToInt32(o);
        }
        #endregion

        #region URL Combine
        /// <summary>
        /// Combines URL
        /// </summary>       
        public static string URLCombine(this string URL, string appendURL)
        {
            string format = "{0}/{1}";

            // All trailing slashes of the base and all leading slashes of the appended part are
            // removed, then one slash joins them: "api//" and "/v1" give "api/v1". An empty
            // appended part leaves a trailing slash, as in "api/".
            string URLAfterRemovingTraillingSlash = URL.TrimEnd('/');
            return string.Format(format, URLAfterRemovingTraillingSlash, appendURL.TrimStart('/'));
        }
        #endregion

        #region Convert DateTime
        /// <summary>
        /// Converts to Datetime
        /// </summary>
        /// <param name="o"></param>
        /// <returns></returns>
        public static DateTime GetNullAsDateTime(this object o)
        {
            // A null reference also gives DateTime.MinValue, since Convert.ToDateTime returns
            // MinValue for null; an unparsable string throws.
            return (o is DBNull) ? DateTime.MinValue : Convert.ToDateTime(o);
        }
        #endregion
        #region Compare
        /// <summary>
        /// Comparers String to check if the value went changed.
        /// </summary>
        /// <param name="str"></param>
        /// <param name="strComparer"></param>
        public static bool CheckIfValueChanged(this string str, string strComparer)
        {
            // The comparison is culture-sensitive and case-sensitive. Two nulls count as
            // unchanged, while null against an empty string counts as changed.
            if (string.Compare(str, strComparer) != 0)
                return true;
            return false;
        }
        #endregion

        #region Validity of the object
        public static bool IsValid(this DataTable dt)
        {
            // True only for a non-null table with at least one row.
            if (dt.IsNull() == false && dt.Rows.IsNull() == false && dt.Rows.Count > 0)
                return true;
            return false;
        }

        public static bool IsValid(this DataRow dr)
        {
            // A row passes when it has at least one column, even if every value in it is DBNull.
            if (dr.IsNull() == false && dr.ItemArray.IsNull() == false && dr.ItemArray.Length > 0)
                return true;
            return false;
        }
        #endregion

        #region DateTime Conversion Methods

        public static string ConvertToUTCString(this DateTime dt)
        {
            // ToUniversalTime treats Unspecified values as local time and leaves Utc values
            // unchanged. The result has the compact form yyyyMMddTHHmmssZ, with the year not
            // zero-padded.
            DateTime utcTime = dt.ToUniversalTime();
            return utcTime.Year.ToString() + utcTime.ToString("MM") + utcTime.ToString("dd") + "T" + utcTime.ToString("HH") + utcTime.ToString("mm") + utcTime.ToString("ss") + "Z";
        }

        /// <summary>
        /// Convert the member’s Timezone to a standard time by applying the Timezone offset to the member time for all date/time fields.
        /// </summary>
        /// <param name="SourceTimeZoneId">Source's (Member's) Timezone ID</param>
        /// <param name="dt">Date Time to be Converted</param>
        /// <returns>Returns New Date</returns>
        public static DateTime ConvertFromTimeZoneToUTC(this DateTime dt, string SourceTimeZoneId)
        {
            // A blank id, or "undefined" in any letter case, returns dt unchanged.
            if (!string.IsNullOrWhiteSpace(SourceTimeZoneId) && SourceTimeZoneId.ToLower() != "undefined")
            {
                // An id of exactly 30 characters gets one repair: a trailing "Tim" is completed to
                // "Time", or a missing closing parenthesis is added. Ids of other lengths are used
                // as given.
                if (SourceTimeZoneId.Length == 30)
                {
                    if (SourceTimeZoneId.EndsWith("Tim"))
                    {
                        SourceTimeZoneId = SourceTimeZoneId + "e";
                    }
                    else if (SourceTimeZoneId.Contains("(")
                        && !SourceTimeZoneId.Contains(")"))
                    {
                        SourceTimeZoneId = SourceTimeZoneId + ")";
                    }
                }

                // An id unknown to the system throws TimeZoneNotFoundException. ConvertTime also
                // throws ArgumentException when dt has Kind Utc or Local and that does not fit the
                // source zone; values of Kind Unspecified avoid this check.
                TimeZoneInfo SourceTimeZone = TimeZoneInfo.FindSystemTimeZoneById(SourceTimeZoneId);
                TimeZoneInfo DestinationTimeZone = TimeZoneInfo.FindSystemTimeZoneById("UTC");

                DateTime UTCTime = TimeZoneInfo.ConvertTime(dt, SourceTimeZone, DestinationTimeZone);
                return UTCTime;
            }
            else
            {
                return dt;
            }
        }

        #endregion

        #region Conversion to Proper case

        public static string ConvertToProperCase(this string str)
        {
            // Lowercasing first matters because ToTitleCase keeps all-capital words as they are,
            // so "JOHN SMITH" becomes "John Smith". Null or empty gives an empty string.
            return String.IsNullOrEmpty(str) ? string.Empty : System.Globalization.CultureInfo.InvariantCulture.TextInfo.ToTitleCase(str.ToLower());
        }

        #endregion

        /// <summary>
        /// Runs lazily, so nothing is checked until the result is enumerated, and an item that is
        /// not an ITmarWebProductView throws InvalidCastException only then. The first item per
        /// product whose short and long language are empty or equal Language (case-sensitive) is
        /// kept; items in another language are skipped without blocking a later item of the same
        /// product.
        /// </summary>
        public static IEnumerable<IBusinessObject> RemoveDuplicatesBasedOnLanguage(this Collection<IBusinessObject> myList, string Language)
        {
            List<long> Products = new List<long>();

            foreach (IBusinessObject businessObj in myList)
            {
                ITmarWebProductView product = (ITmarWebProductView)businessObj;
                if (!Products.Contains(product.ProductId) && (string.IsNullOrEmpty(product.LanguageShort) || product.LanguageShort == Language) && (string.IsNullOrEmpty(product.LanguageLong) || product.LanguageLong == Language))
                {
                    Products.Add(product.ProductId);
                    yield return businessObj;
                }
            }
        }

        public static EntityCollection<TEntity> ToEntityCollection<TEntity>(this IEnumerable<TEntity> source)
        where TEntity : class
        {
            EntityCollection<TEntity> result = null;

            // Not an iterator, so a null source throws at the call itself rather than on
            // enumeration.
            if (source == null)
                throw new ArgumentNullException();

            result = new EntityCollection<TEntity>();
            using (IEnumerator<TEntity> e = source.GetEnumerator())
            {
                while (e.MoveNext())
                    result.Add(e.Current);
            }

            return result;
        }

        public static bool IsEmailAddress(this string str)
        {
            string strRegex = "^\\S+@\\S+\\.\\S+$";
            Regex re = new Regex(strRegex);
            return re.IsMatch(str);
        }

        public static DataTable CopyToDataTableHandleNoRows<T>(this IEnumerable<T> Source)
    where T : DataRow
        {
            // CopyToDataTable throws InvalidOperationException for a source with no rows, so an
            // empty source returns a new DataTable with no columns instead. A null source skips
            // this check and reaches CopyToDataTable, which throws ArgumentNullException.
            if (Source != null)
            {
                if (Source.ToEntityCollection().Count == 0)
                {
                    return new DataTable();
                }
            }

            return Source.CopyToDataTable();
        }

        public static Nullable<T> GetValue<T>(this DataRow row, string columnName)
                where T : struct
        {
            // A missing column makes the indexer throw ArgumentException. Example: a decimal 12.5
            // becomes "12.5", which parses as decimal? but not as int?, so the int? call returns
            // null.
            object obj = row[columnName];
            if (obj is DBNull)
                return null;
            var objString = Convert.ToString(obj, System.Globalization.CultureInfo.InvariantCulture);
            var converter = TypeDescriptor.GetConverter(typeof(T));
            // Values that the type converter cannot parse give null instead of throwing.
            // Conversion goes through the invariant-culture string form.
            if (!converter.IsValid(objString))
                return null;
            return (Nullable<T>)converter.ConvertFromInvariantString(objString);
        }

        public static string GetString(this DataRow row, string columnName)
        {
            object obj = row[columnName];
            // Unlike GetNullAsEmptyString, DBNull gives null here.
            if (obj is DBNull)
                return null;
            return obj.ToString();
        }

        public static bool GetYesNoValue(this DataRow row, string columnName)
        {
            var objString = row.GetString(columnName);
            // Only an exact "Y" is true; "y", "N", DBNull and any other value give false.
            if (objString == "Y")
                return true;
            return false;
        }

        public static string ToYesNoValue(this bool? value)
        {
            // Null maps to null, so a missing value stays distinct from "N".
            if (value == null)
                return null;
            if (value == false)
                return "N";
            return "Y";
        }

        public static IStoredProcedureRequest AddInputParamIfNotNull(this IStoredProcedureRequest request,
            string paramName, object paramValue)
        {
            // Values whose text is empty, such as an empty string, are skipped along with null,
            // and the request comes back with no parameter added.
            if(paramValue == null || string.IsNullOrEmpty(paramValue.ToString()))
            {
                return request;
            }

            return AddInputParam(request, paramName, paramValue);
        }

        public static IStoredProcedureRequest AddInputParam(this IStoredProcedureRequest request,
            string paramName, object paramValue)
        {
            // The value is sent as text from ToString, which formats numbers and dates in the
            // current culture. An existing parameter of the same name is not checked for.
            var value = paramValue == null ? null : paramValue.ToString();
            request.InvocationParameters.Add(
                new StoredProcedureParameterItem(paramName, value, ParameterDirection.Input)
                );

            return request;
        }
    }
}
