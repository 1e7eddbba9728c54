/*
 * Returns chapters for a membership product and customer. DoProcess casts the input and fills one
 * list through PopulateZipLinkedChapters, which maps each row of the first result table to a
 * chapter entry. GetZipLinkedChaptersInner picks one of two table-valued SQL functions. By default
 * it uses the zip-linked lookup; when SearchOtherChapters is true, it uses a wider search with
 * country, state and zip filters, excluded chapter ids and a row limit. Any failure is rethrown as
 * a validation exception with the original exception text appended.
 */
using ZipLinkedChapters = Milerel.DataServices.EF.Model.Base.DataModel.GetZipLinkedChaptersOutput;
using ZipLinkedChaptersList = Milerel.DataServices.EF.Model.Base.DataModel.GetZipLinkedChaptersOutputList;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Business.Base.Helpers;
using System.Data;
using Milerel.DataServices.EF.Model.Base;
using Milerel.Persistence;
using static CALNENIX.Global;
using System;
using Milerel.DataServices.EF.Model.Base.DataModel;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    internal class GetZipLinkedChapters : IServiceOperationManager
    {
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {

            GetZipLinkedChaptersInput input = (GetZipLinkedChaptersInput)o;
            ZipLinkedChaptersList output = new ZipLinkedChaptersList();
          
            try
            {
                // First get the chapter info into the products list
                PopulateZipLinkedChapters(input, output);
            }
            catch (Exception x)
            {
                // The whole exception text, stack trace included, is appended with no separator;
                // nothing is logged here.
                throw ValidationHelpers.CreateException("Error encountered while fetching Zip Linked Chapters." + x.ToString());
            }

            return output;

        }
   

        private void PopulateZipLinkedChapters(GetZipLinkedChaptersInput input, ZipLinkedChaptersList output)
        {
            DataSet dsChapters = GetZipLinkedChaptersInner(input);
            ZipLinkedChapters chapterObj;

            foreach (DataRow dr in dsChapters.Tables[0].Rows)
            {
                chapterObj = new ZipLinkedChapters();

                // A null CHAPTER_PRODUCT_ID throws from .Value; the decimal is truncated to int
                // (OverflowException past the int range), then widened to long, e.g. 42.0 gives
                // 42L.
                chapterObj.ChapterProductId = (long)(int)(dr["CHAPTER_PRODUCT_ID"] as decimal?).Value;
                // The as-casts give null for DBNull, so optional columns never throw.
                chapterObj.LockedForCurrency = dr["CURRENCY_LOCK_CODE"] as string;
                chapterObj.LongDescription = dr["WEB_LONG_DESCRIPTION"] as string;
                chapterObj.ShortDescription = dr["WEB_SHORT_DESCRIPTION"] as string;
                chapterObj.ShortName = dr["SHORT_NAME"] as string;
                chapterObj.UserDefinedProperty1 = dr["USR_STRING_COLUMN_1"] as string;
                chapterObj.UserDefinedProperty2 = dr["USR_STRING_COLUMN_2"] as string;
                chapterObj.UserDefinedProperty3 = dr["USR_DATETIME_COLUMN_1"] as DateTime?;
                chapterObj.UserDefinedProperty4 = dr["USR_DECIMAL_COLUMN_1"] as decimal?;

                output.ProductList.Add(chapterObj);
            }
        }

        private DataSet GetZipLinkedChaptersInner(GetZipLinkedChaptersInput input)
        {
            // A null product id throws InvalidOperationException, which DoProcess wraps.
            int membershipProductId = (int)input.MembershipProductId.Value;
            string languageCode = "EN-US";

            if (!input.LanguageCode.IsNull())
            {
                languageCode = input.LanguageCode;
            }

            // MasterCustomerId and language pass through QuoteString, while SubCustomerId is
            // appended as a bare value.
            string sqlQuery = "SELECT * FROM udf_GetZipLinkedChapters(" +
                                    membershipProductId + "," +
                                    CALNENIX.Common.Functions.QuoteString(input.MasterCustomerId) + "," +
                                    (input.SubCustomerId)+ "," +
                                    CALNENIX.Common.Functions.QuoteString(languageCode) + ")";

            // GetValueOrDefault treats a null flag as false, so the zip-linked query stands unless
            // the flag is true; otherwise the first string is discarded.
            if(input.SearchOtherChapters.GetValueOrDefault())
            {
                // Argument order is product id, master customer id, sub customer id, language,
                // country, state, zip, excluded chapter ids and row count, the last appended bare.
                sqlQuery = "SELECT * FROM udf_GetMembershipChapters(" +
                                    membershipProductId + "," +
                                    CALNENIX.Common.Functions.QuoteString(input.MasterCustomerId) + "," +
                                    (input.SubCustomerId) + "," +
                                    CALNENIX.Common.Functions.QuoteString(languageCode) + "," +
                                    CALNENIX.Common.Functions.QuoteString(input.CountryCodeFilter) + "," +
                                    CALNENIX.Common.Functions.QuoteString(input.StateCodeFilter) + "," +
                                    CALNENIX.Common.Functions.QuoteString(input.ZipCodeFilter) + "," +
                                    CALNENIX.Common.Functions.QuoteString(input.ChapterIdsToExcludeInSearch)  + "," +
                                    input.RowsToReturn + ")";
            }

            CALNENIX.DataAccess.SimpleRequest productList = new CALNENIX.DataAccess.SimpleRequest("PRODUCT", sqlQuery);

            // App resolves through the using static import of CALNENIX.Global, the same entry
            // point the other operations call by full name.
            CALNENIX.Interfaces.IResultSet iResults = App.GetData(productList);
            DataSet dsResults = iResults.Unpack();
            return dsResults;
        }
    }
}
