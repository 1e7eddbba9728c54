   /*
    * Builds the lists of special interest groups and contributions for a membership product.
    * DoProcess fills one output list by calling PopulateSIGs and then PopulateContributions. Each
    * of these runs a query through its Get...Inner helper, which calls a table function with the
    * product id and a language code. It then maps every row of the first result table into a
    * GetMemberSubProductsOutput. The two queries share the same shape, default language and
    * ordering, but the contribution mapping also reads a price update flag and a line level.
    */
   using System;
using Milerel.DataServices.Business.Base;
using Milerel.Persistence;
using Milerel.DataServices.Common.Interfaces;
using CALNENIX.API.Interfaces;
using CALNENIX.Enumerations;
using System.Data;
using CALNENIX.API.CustomerInfo;
using CALNENIX;
using CALNENIX.Common;
using CALNENIX.DataAccess;
using CALNENIX.Interfaces;
using System.Data.Services;
using Milerel.Logging;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
   
namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{   
    /// <summary>
    /// serviceOperation GetMemberSubProducts
    /// selects the Special Interest Groups and Contributions
    /// </summary> 
    internal class GetMemberSubProducts : IServiceOperationManager
    {
        private static Logger _logger = LogManager.GetCurrentClassLogger();

        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            GetMemberSubProductsInput input = (GetMemberSubProductsInput)o;
            GetMemberSubProductsOutputList outputList = new GetMemberSubProductsOutputList();
            try
            {
                // Both lists go into the same output object, groups first and then contributions;
                // an exception in either step stops the call, so no partly filled list is
                // returned.
                PopulateSIGs(input, outputList);
                PopulateContributions(input, outputList);
            }
            catch (Exception ex)
            {
                // Logs the failing input values before the exception is replaced, so the original
                // stack trace is kept in the log.
                _logger.ErrorException(string.Format("ERROR: While fetching Special Interest Groups and Contributions. Input deetails -> MembershipProductId={0}, LanguageCode={1} ", input.MembershipProductId, input.LanguageCode), ex);
                // The wrapped exception carries the full ex.ToString() text, inner stack trace
                // included, in its message.
                throw ValidationHelpers.CreateException(
                            "Error encountered while fetching Special Interest Groups and Contributions." + ex.ToString());
            }
            return outputList;   
        }
        private void PopulateSIGs(GetMemberSubProductsInput input, GetMemberSubProductsOutputList output)
        { 
            DataSet dataSet = GetSIGsInner(input);
            foreach (DataRow row in dataSet.Tables[0].Rows)
            {
                GetMemberSubProductsOutput subProduct = new GetMemberSubProductsOutput();
                // The id column is read as a boxed decimal and narrowed to long; when the column
                // holds DBNull, .Value throws InvalidOperationException, which DoProcess turns
                // into the wrapped error.
                subProduct.SubProductId = (long?)(row["SIG_PRODUCT_ID"] as decimal?).Value;
                subProduct.LockedForCurrency = (row["CURRENCY_LOCK_CODE"] as string);
                subProduct.LongDescription = (row["WEB_LONG_DESCRIPTION"] as string);
                subProduct.ShortDescription = (row["WEB_SHORT_DESCRIPTION"] as string);
                subProduct.ShortName = (row["SHORT_NAME"] as string);
                subProduct.UserDefinedProperty1 = (row["USR_STRING_COLUMN_1"] as string);
                subProduct.UserDefinedProperty2 = (row["USR_STRING_COLUMN_2"] as string);
                // The as casts yield null when the column is DBNull or holds a different boxed
                // type, so these properties can be null without an exception.
                subProduct.UserDefinedProperty3 = row["USR_DATETIME_COLUMN_1"] as DateTime?;
                subProduct.UserDefinedProperty4 = row["USR_DECIMAL_COLUMN_1"] as decimal?;
                output.SpecialInterestGroups.Add(subProduct);
            }
        }
        private DataSet GetSIGsInner(GetMemberSubProductsInput input) 
        {
            int membershipProductId = (int)input.MembershipProductId;
            // EN-US is used unless the input supplies a language code.
            string languageCode = "EN-US";
            if (!input.LanguageCode.IsNull())
            {
                languageCode = input.LanguageCode;
            }
            // The id is an int, so it enters the text as plain digits, while the language code
            // passes through Functions.QuoteString; with id 12 the text becomes
            // udf_GetSpecialInterestGroups(12,<quoted code>) followed by the ORDER BY clause.
            string sql = "SELECT * FROM udf_GetSpecialInterestGroups(" + membershipProductId + "," + Functions.QuoteString(languageCode) + ") ";
            sql += "ORDER BY DISPLAY_ORDER,SHORT_NAME ";
            SimpleRequest  simpleRequest = new SimpleRequest("PRODUCT", sql, null);
            IResultSet resultSet = (IResultSet) CALNENIX.Global.App.GetData(simpleRequest);
            // Only the first table of the unpacked DataSet is read by PopulateSIGs.
            return resultSet.Unpack();
        }
        private void PopulateContributions(GetMemberSubProductsInput input, GetMemberSubProductsOutputList output)
        {
            GetMemberSubProductsOutput subProduct = null;

            DataSet dataSet = GetContributionsInner(input);
            foreach (DataRow row in dataSet.Tables[0].Rows)
            {
                subProduct = new GetMemberSubProductsOutput();
                subProduct.SubProductId = (long?)(row["CONTRIBUTION_PRODUCT_ID"] as decimal?).Value;
                subProduct.LockedForCurrency = (row["CURRENCY_LOCK_CODE"] as string);
                subProduct.LongDescription = (row["WEB_LONG_DESCRIPTION"] as string);
                subProduct.ShortDescription = (row["WEB_SHORT_DESCRIPTION"] as string);
                subProduct.ShortName = (row["SHORT_NAME"] as string);
                // Only the exact string Y gives true; any other value, DBNull included, gives
                // false, so this property is never null.
                subProduct.AllowDirectPriceUpdate = new bool?((row["DIRECT_PRICE_UPDATE_FLAG"] as string) == "Y");
                // Yields null unless the column holds a boxed Int32.
                subProduct.LineLevel = row["LINE_LEVEL"] as int?;
                subProduct.UserDefinedProperty1 = (row["USR_STRING_COLUMN_1"] as string);
                subProduct.UserDefinedProperty2 = (row["USR_STRING_COLUMN_2"] as string);
                subProduct.UserDefinedProperty3 = row["USR_DATETIME_COLUMN_1"] as DateTime?;
                subProduct.UserDefinedProperty4 = row["USR_DECIMAL_COLUMN_1"] as decimal?;
                output.Contributions.Add(subProduct);
            }
        }
        private DataSet GetContributionsInner(GetMemberSubProductsInput input)
        {
            int mpId = (int)input.MembershipProductId;
            string languageCode = "EN-US";
            if (!input.LanguageCode.IsNull())
            {
                languageCode = input.LanguageCode;
            }
            // Same shape as the interest group query but calls udf_GetMembershipContributions,
            // with the same ordering by display order and then short name.
            string sql = "SELECT * FROM udf_GetMembershipContributions(" + mpId + "," + Functions.QuoteString(languageCode) + ") ";
            sql += "ORDER BY DISPLAY_ORDER,SHORT_NAME";
            SimpleRequest  simpleRequest = new SimpleRequest("PRODUCT", sql, null);
            IResultSet resultSet = (IResultSet)CALNENIX.Global.App.GetData(simpleRequest);
            return resultSet.Unpack();
        }
    }
}
