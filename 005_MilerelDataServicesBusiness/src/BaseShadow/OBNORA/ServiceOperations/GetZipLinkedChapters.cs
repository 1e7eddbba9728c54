/*
 * Returns the chapter products linked to a membership product for one customer. DoProcess casts
 * the input and calls PopulateZipLinkedChapters, which gets a DataSet from
 * GetZipLinkedChaptersInner and maps each row of the first table into output.ProductList.
 * GetZipLinkedChaptersInner picks one of two database functions depending on SearchOtherChapters.
 * Any failure while fetching or mapping is rethrown as a validation exception.
 */
#region Using Directives

using System;
using System.Data;
using System.Runtime.CompilerServices;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Base;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Common.Settings;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.Logging;
using Milerel.Persistence;
using CALNENIX;
using CALNENIX.Common;
using CALNENIX.DataAccess;

#endregion

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    /// <summary>
    /// Class to manage the service operation
    /// </summary>
    internal class GetZipLinkedChapters : IServiceOperationManager
    {
        #region IServiceOperationManager Members

        /// <summary>
        /// Implementation of interface IServiceOperationManager's method DoProcess
        /// </summary>
        /// <param name="StateMgr"></param>
        /// <param name="o"></param>
        /// <returns></returns>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            // The direct cast sits outside the try, so a wrong input type throws
            // InvalidCastException without the wrapping below.
            GetZipLinkedChaptersInput zipLinkedChaptersInputs = (GetZipLinkedChaptersInput)o;
            GetZipLinkedChaptersOutputList zipLinkedChaptersOutputLists = new GetZipLinkedChaptersOutputList();

            try
            {
                PopulateZipLinkedChapters(zipLinkedChaptersInputs, zipLinkedChaptersOutputLists);
            }
            catch (Exception e)
            {
                // The full exception text, including its stack trace, is appended to the message.
                throw ValidationHelpers.CreateException("Error encountered while fetching Zip Linked Chapters." + e.ToString());
            }

            return zipLinkedChaptersOutputLists;
        }

        private void PopulateZipLinkedChapters(GetZipLinkedChaptersInput input, GetZipLinkedChaptersOutputList output)
        {
            DataSet ds = GetZipLinkedChaptersInner(input);

            // Assumes a DataSet with at least one table; a null or empty DataSet throws here and
            // is wrapped by DoProcess.
            foreach (DataRow row in ds.Tables[0].Rows)
            {
                GetZipLinkedChaptersOutput chapter = new GetZipLinkedChaptersOutput();
                // The boxed value must be exactly a decimal to unbox, so a DBNull or other numeric
                // type throws. A fractional value such as 12.7 is truncated to 12.
                chapter.ChapterProductId = (int)((decimal) row["CHAPTER_PRODUCT_ID"]);
                // The "as" conversions turn DBNull into null instead of throwing, and this also
                // holds for the nullable date and decimal columns.
                chapter.LockedForCurrency = row["CURRENCY_LOCK_CODE"] as string;
                chapter.LongDescription = row["WEB_LONG_DESCRIPTION"] as string;
                chapter.ShortDescription = row["WEB_SHORT_DESCRIPTION"] as string;
                chapter.ShortName = row["SHORT_NAME"] as string;
                chapter.UserDefinedProperty1 = row["USR_STRING_COLUMN_1"] as string;
                chapter.UserDefinedProperty2 = row["USR_STRING_COLUMN_2"] as string;
                chapter.UserDefinedProperty3 = row["USR_DATETIME_COLUMN_1"] as DateTime?;
                chapter.UserDefinedProperty4 = row["USR_DECIMAL_COLUMN_1"] as decimal?;
                output.ProductList.Add(chapter);
            }
        }

        private DataSet GetZipLinkedChaptersInner(GetZipLinkedChaptersInput input)
        {
            // by this time validation has ensured that the MembershipProductId will be not null
            int membershipProductId = (int)input.MembershipProductId.Value;
            // Falls back to "EN-US" when ModExtensions.IsNull reports the language code as null.
            string language = ModExtensions.IsNull(input.LanguageCode) ? "EN-US" : input.LanguageCode;
            // The default query passes the product id, quoted master id, bare sub id and quoted
            // language to udf_GetZipLinkedChapters.
            string sql = "SELECT * FROM udf_GetZipLinkedChapters(" + membershipProductId + "," +
                         Functions.QuoteString(input.MasterCustomerId) + ","+ input.SubCustomerId + "," +
                         Functions.QuoteString(language) + ")";

            // A null SearchOtherChapters counts as false. When true, the query becomes
            // udf_GetMembershipChapters, which adds country, state and zip filters, the chapter
            // ids to exclude and RowsToReturn.
            if (input.SearchOtherChapters.GetValueOrDefault())
            {
            	sql = "SELECT * FROM udf_GetMembershipChapters(" + membershipProductId + "," +
						  Functions.QuoteString(input.MasterCustomerId) + ","+ input.SubCustomerId + "," +
                          Functions.QuoteString(language) + "," +
						  Functions.QuoteString(input.CountryCodeFilter) + "," + 
						  Functions.QuoteString(input.StateCodeFilter) + "," +
						  Functions.QuoteString(input.ZipCodeFilter) + "," +
						  Functions.QuoteString(input.ChapterIdsToExcludeInSearch) + "," +
						  input.RowsToReturn + ")";
            }
            
            // Both queries run through the same request, so the row mapping above must match the
            // columns of either function.
            SimpleRequest req = new SimpleRequest("PRODUCT", sql, null);
            var resultSet = CALNENIX.Global.App.GetData(req);
            var data = resultSet.Unpack();
            return data;
        }

        #endregion
    }
}
