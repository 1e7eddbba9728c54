/*
 * Turns the rows returned by the udf_GetZipLinkedChapters SQL function into a list of chapter
 * products. PopulateZipLinkedChapters calls GetZipLinkedChaptersInner, which builds a SELECT from
 * the input's membership product, customer ids and language, runs it through App.GetData and
 * unpacks it into a DataSet. Each row of the first table then becomes one
 * GetZipLinkedChaptersOutput, in row order.
 */
using System;
using System.Data;
using Milerel.DataServices.EF.Model.Base.DataModel;
using System.Data.SqlClient;
using CALNENIX.Common;
using CALNENIX.DataAccess;
using static CALNENIX.Global;
using CALNENIX.Interfaces;
using System.Data.Objects.DataClasses;

namespace Milerel.DataServices.Business.Base.Helpers.Helpers
{
    public class ZipLinkedProductsHelper
    {
        public static GetZipLinkedChaptersOutputList PopulateZipLinkedChapters(GetZipLinkedChaptersInput input)
        {
            GetZipLinkedChaptersOutputList outputList = new GetZipLinkedChaptersOutputList();
            outputList.ProductList = new EntityCollection<GetZipLinkedChaptersOutput>();

            //need product information
            DataSet dsProductInformation = GetZipLinkedChaptersInner(input);

            // An empty first table yields an empty ProductList, not null.
            foreach (DataRow row in dsProductInformation.Tables[0].Rows)
            {
                GetZipLinkedChaptersOutput outputproduct = new GetZipLinkedChaptersOutput();

                // The id column must hold a non-null decimal, because DBNull or any other type
                // makes the as-cast yield null, and converting that null to int throws
                // InvalidOperationException. The string, date and decimal columns below simply
                // become null in that case.
                outputproduct.ChapterProductId = (int)(row["CHAPTER_PRODUCT_ID"] as decimal?);
                outputproduct.LockedForCurrency = row["CURRENCY_LOCK_CODE"] as string;
                outputproduct.LongDescription = row["WEB_LONG_DESCRIPTION"] as string;
                outputproduct.ShortDescription = row["WEB_SHORT_DESCRIPTION"] as string;
                outputproduct.ShortName = row["SHORT_NAME"] as string;
                outputproduct.UserDefinedProperty1 = row["USR_STRING_COLUMN_1"] as string;
                outputproduct.UserDefinedProperty2 = row["USR_STRING_COLUMN_2"] as string;
                outputproduct.UserDefinedProperty3 = row["USR_DATETIME_COLUMN_1"] as DateTime?;
                outputproduct.UserDefinedProperty4 = row["USR_DECIMAL_COLUMN_1"] as decimal?;

                outputList.ProductList.Add(outputproduct);
            }

            return outputList;
        }

        private static DataSet GetZipLinkedChaptersInner(GetZipLinkedChaptersInput input)
        {
            int membershipProductId = (int)input.MembershipProductId;
            // Defaults to EN-US unless the input carries a language code that IsNull does not
            // report as null.
            string languageCode = "EN-US";
            if (!input.LanguageCode.IsNull())
            {
                languageCode = input.LanguageCode;
            }
            
            // String arguments pass through Functions.QuoteString, while the numeric ids are
            // appended as their ToString text; e.g. product 12, sub id 0 and no language give
            // udf_GetZipLinkedChapters(12,<quoted master id>,0,<quoted EN-US>).
            string strSQL = @"SELECT * FROM udf_GetZipLinkedChapters("
                                 + membershipProductId + "," + Functions.QuoteString(input.MasterCustomerId) + "," +
                                 input.SubCustomerId + "," + Functions.QuoteString(languageCode) + ")";
            IRequest requestMembership = new SimpleRequest("PRODUCT", strSQL, null);
            IResultSet resultMembership = App.GetData(requestMembership);
            DataSet outputMembership = resultMembership.Unpack();

            return outputMembership;
        }
    }

    
}
