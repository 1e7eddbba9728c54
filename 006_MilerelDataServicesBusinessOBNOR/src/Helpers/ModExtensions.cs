using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Data;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Globalization;
using System.Linq;
using System.Text;
using System.Text.RegularExpressions;
using CALNENIX.API.Core;
using CALNENIX.API.WebInfo;
using CALNENIX.SqlObjects;

namespace Milerel.DataServices.Business.OBNORA.Helpers
{
	public static class ModExtensions
	{
		public static bool IsNull(this string o)
		{
			return o == null;
		}

		public static bool IsNull(this int? o)
		{
			return !o.HasValue;
		}

		public static bool IsNull(this object o)
		{
			return o == null;
		}

		public static bool IsDBNull(this object o)
		{
			return System.DBNull.Value.Equals(o);
		}

		public static string GetNullAsEmptyString(this object o)
		{
			// Plain null is also read as empty, not only DBNull.
			return o is System.DBNull || o == null ? string.Empty : o.ToString();
		}

		public static int GetNullAsZero(this object o)
		{
			return o is System.DBNull ? 0 : System.Convert.ToInt32(o);
		}

		public static decimal GetNullAsDecimal(this object o)
		{
			return o is System.DBNull ? 0M : System.Convert.ToDecimal(o);
		}

		public static int GetInt(this object o)
		{
			return o is System.DBNull ? 0 : System.Convert.ToInt32(o);
		}

		public static string URLCombine(this string URL, string appendURL)
		{
			// Exactly one slash joins the parts, for example "a/" and "/b" give "a/b".
			return string.Format("{0}/{1}", URL.TrimEnd(new char[]
			{
				'/'
			}), appendURL.TrimStart(new char[]
			{
				'/'
			}));
		}

		public static System.DateTime GetNullAsDateTime(this object o)
		{
			return o is System.DBNull ? System.DateTime.MinValue : System.Convert.ToDateTime(o);
		}

		public static bool CheckIfValueChanged(this string str, string strComparer)
		{
			// Culture-sensitive and case-sensitive; two nulls count as unchanged.
			return string.Compare(str, strComparer) != 0;
		}

		public static bool IsValid(this System.Data.DataTable dt)
		{
			return dt.IsNull() == false && dt.Rows.IsNull() == false && dt.Rows.Count != 0;
		}

		public static bool IsValid(this System.Data.DataRow dr)
		{
			return dr.IsNull() == false && dr.ItemArray.IsNull() == false && dr.ItemArray.Length != 0;
		}

		public static string ConvertToUTCString(this System.DateTime dt)
		{
			// Local or unspecified values are shifted to UTC first. The result is always
			// "yyyyMMddTHHmmssZ" with a four-digit year.
			System.DateTime universalTime = dt.ToUniversalTime();
			return universalTime.Year.ToString() + universalTime.ToString("MM") + universalTime.ToString("dd") + "T" + universalTime.ToString("HH") + universalTime.ToString("mm") + universalTime.ToString("ss") + "Z";
		}

		/// <summary>
		/// Converts DateTime from one TimeZone to UTC
		/// </summary>
		/// <param name="dt"></param>
		/// <param name="SourceTimeZoneId">Source TimeZone Id eg : "India Standard Time"</param>
		/// <returns>Converted DateTime UTC</returns>
		public static DateTime ConvertFromTimeZoneToUTC(this DateTime dt, string SourceTimeZoneId)
		{
			// A blank id or the text "undefined" in any letter case returns the input unchanged,
			// with no conversion and no change to Kind.
			if (!string.IsNullOrWhiteSpace(SourceTimeZoneId) && !string.Equals(SourceTimeZoneId, "undefined", StringComparison.CurrentCultureIgnoreCase))
			{
				// An id exactly 30 characters long is completed before lookup. One ending in "Tim"
				// gets "e", so "...Standard Tim" becomes "...Standard Time". One with an unclosed
				// "(" gets ")". Ids of any other length are used as given.
				if (SourceTimeZoneId.Length == 30)
				{
					if (SourceTimeZoneId.EndsWith("Tim"))
						SourceTimeZoneId = SourceTimeZoneId + "e";
					else if (SourceTimeZoneId.Contains("(") && !SourceTimeZoneId.Contains(")"))
						SourceTimeZoneId = SourceTimeZoneId + ")";
				}
				// An id the system does not know throws TimeZoneNotFoundException.
				TimeZoneInfo sourceTimeZone = TimeZoneInfo.FindSystemTimeZoneById(SourceTimeZoneId);
				TimeZoneInfo destinationTimeZone = TimeZoneInfo.FindSystemTimeZoneById("UTC");
				// If dt.Kind is Utc or Local, it must agree with the source zone or ConvertTime
				// throws. Unspecified times are read as source-zone times.
				DateTime convertedDate = TimeZoneInfo.ConvertTime(dt, sourceTimeZone, destinationTimeZone);
				return convertedDate;
			}
			return dt;
		}

		public static string ConvertToProperCase(this string str)
		{
			// Lowercasing first makes all-capital words title case too, for example "JOHN SMITH"
			// becomes "John Smith".
			return string.IsNullOrEmpty(str) ? string.Empty : CultureInfo.InvariantCulture.TextInfo.ToTitleCase(str.ToLower());
		}

		/// <summary>
		/// Lazy; the filter runs only when the result is enumerated. Every item must be an
		/// ITmarWebProductView or the cast throws. An empty language field counts as a match. Only
		/// the first matching item per ProductId is kept, so list order decides which one survives.
		/// </summary>
		public static IEnumerable<IBusinessObject> RemoveDuplicatesBasedOnLanguage(this Collection<IBusinessObject> myList, string Language)
		{
			List<long> prodIds = new List<long>();
			foreach (var item in myList)
			{
				ITmarWebProductView pItem = (ITmarWebProductView)item;
				if (!prodIds.Contains(pItem.ProductId) && (string.IsNullOrEmpty(pItem.LanguageShort) || pItem.LanguageShort == Language) &&
					(string.IsNullOrEmpty(pItem.LanguageLong) || pItem.LanguageLong == Language))
				{
					prodIds.Add(pItem.ProductId);
					yield return item;
				}
			}
		}

		/// <summary>
		/// Converts IEnumerable to EntityCollection
		/// </summary>
		/// <typeparam name="TEntity"></typeparam>
		/// <param name="source"></param>
		/// <returns></returns>
		public static EntityCollection<TEntity> ToEntityCollection<TEntity>(this IEnumerable<TEntity> source) where TEntity : class
		{
			EntityCollection<TEntity> entityCollection = null;
			if (source == null)
			{
				throw new ArgumentNullException();
			}

			// The collection is new and detached; items are added one by one in source order.
			entityCollection = new EntityCollection<TEntity>();

			foreach (var item in source)
			{
				entityCollection.Add(item);
			}

			return entityCollection;
		}

		/// <summary>
		/// To validate whether a given string is valid Email address or not
		/// </summary>
		/// <param name="str"></param>
		/// <returns></returns>
		public static bool IsEmailAddress(this string str)
		{
			Regex regex = new Regex(@"^\S+@\S+\.\S+$");
			return regex.IsMatch(str);
		}

		public static DataTable CopyToDataTableHandleNoRows<T>(this IEnumerable<T> Source) where T : DataRow
		{
			// Counting copies every row into an entity collection. Zero rows gives an empty table
			// with no columns, because CopyToDataTable throws on an empty sequence.
			if (Source != null && Source.ToEntityCollection().Count == 0)
			{
				return new DataTable();
			}
			else
			{
				return Source.CopyToDataTable();
			}
		}

		/// <summary>
		/// Get value from data row and cast to T type. Returns null if cast fail or the column is dbnull.
		/// </summary>
		/// <typeparam name="T">T must a struct, like System.DateTime, System.Decimal etc.</typeparam>
		/// <param name="row">Data row to read</param>
		/// <param name="columnName">Column name to read</param>
		/// <returns>T value</returns>
		public static T? GetValue<T>(this DataRow row, string columnName) where T : struct
		{
			// A missing column throws instead of returning null.
			object value = row[columnName];
			if (value is DBNull)
			{
				return null;
			}

			// The value goes through its string form, so it must parse back as T. A value that
			// does not gives null, not an exception.
			string strValue = System.Convert.ToString(value, CultureInfo.InvariantCulture);
			TypeConverter converter = TypeDescriptor.GetConverter(typeof(T));
			if (converter.IsValid(strValue) == false)
			{
				return null;
			}

			return (T)converter.ConvertFromInvariantString(strValue);
		}

		/// <summary>
		/// Get a string value from data row column. Return null if the data is null.
		/// </summary>
		/// <param name="row"></param>
		/// <param name="columnName"></param>
		/// <returns></returns>
		public static string GetString(this DataRow row, string columnName)
		{
			object value = row[columnName];
			if (value is DBNull)
			{
				return null;
			}

			return value.ToString();
		}

		/// <summary>
		/// Get a bool value from Y/N datarow column. Return false if the data is not "Y".
		/// </summary>
		/// <param name="row"></param>
		/// <param name="columnName"></param>
		/// <returns></returns>
		public static bool GetYesNoValue(this DataRow row, string columnName)
		{
			string value = row.GetString(columnName);
			// Case-sensitive: only "Y" is true, so "y", "N" and null all give false.
			return (value == "Y") ? true : false;
		}

		/// <summary>
		/// Convert a nullable bool value to Y/N/null
		/// </summary>
		/// <param name="value"></param>
		/// <returns></returns>
		public static string ToYesNoValue(this bool? value)
		{
			if (!value.HasValue)
			{
				return null;
			}
			return (value.Value ? "Y" : "N");
		}

		/// <summary>
		/// To append a given value as a parameter to the stored procedure request
		/// </summary>
		/// <param name="request">IStoredProcedureRequest object</param>
		/// <param name="paramName">Parameter Name to be appended</param>
		/// <param name="paramValue">Parameter value</param>
		/// <returns></returns>
		public static IStoredProcedureRequest AddInputParamIfNotNull(this IStoredProcedureRequest request, string paramName, object paramValue)
		{
			// An empty string is skipped as well as null, so the procedure falls back to its own
			// default.
			if (paramValue == null || string.IsNullOrEmpty(paramValue.ToString()))
			{
				return request;
			}
			return request.AddInputParam(paramName, paramValue);
		}

		public static IStoredProcedureRequest AddInputParam(this IStoredProcedureRequest request, string paramName, object paramValue)
		{
			// Every value is sent as its ToString text, so number and date formats follow the
			// current culture.
			string paramStrValue = paramValue == null ? null : paramValue.ToString();
			request.InvocationParameters.Add(new StoredProcedureParameterItem(paramName, paramStrValue, System.Data.ParameterDirection.Input));
			return request;
		}
	}
}
