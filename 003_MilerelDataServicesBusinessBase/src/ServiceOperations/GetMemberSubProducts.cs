/*
 * Collects the special interest groups and contributions offered with a membership product.
 * DoProcess fills two separate lists of one output, SpecialInterestGroups and then Contributions.
 * Each list comes from a table-valued SQL function queried through a PRODUCT data request and
 * sorted by DISPLAY_ORDER then SHORT_NAME. Language defaults to EN-US when unset. A failure in
 * either pass is logged with the input's product id and language, then rethrown as a validation
 * exception.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Logging;
using Milerel.Persistence;
using System;
using System.Data;
using MemberSubProducts = Milerel.DataServices.EF.Model.Base.DataModel.GetMemberSubProductsOutput;
using MemberSubProductsInput = Milerel.DataServices.EF.Model.Base.DataModel.GetMemberSubProductsInput;
using MemberSubProductsList = Milerel.DataServices.EF.Model.Base.DataModel.GetMemberSubProductsOutputList;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    internal class GetMemberSubProducts : IServiceOperationManager
    {
        #region Private Members

        /// <summary>
        /// Static, so shared by every instance; used only to record a failure before it is
        /// rethrown.
        /// </summary>
        private static Logger _logger = LogManager.GetCurrentClassLogger();

        #endregion
        
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {

            MemberSubProductsInput input = (MemberSubProductsInput)o;
            MemberSubProductsList output = new MemberSubProductsList();

            try
            {
                // SIG VERSION
                PopulateSIGs(input, output);

                // CONTRIBUTION VERSION
                PopulateContributions(input, output);
            }
            catch (Exception x)
            {
                // Logging first keeps the input values, which the wrapped exception's message does
                // not include.
                _logger.ErrorException(string.Format("ERROR: While fetching Special Interest Groups and Contributions. Input deetails -> MembershipProductId={0}, LanguageCode={1} ", input.MembershipProductId, input.LanguageCode), x);
                throw ValidationHelpers.CreateException("Error encountered while fetching Special Interest Groups and Contributions." + x.ToString());
            }

            return output;
        }

        #region SIGs

        private void PopulateSIGs(MemberSubProductsInput input, MemberSubProductsList output)
        {
            DataSet dsSIGs = GetSIGsInner(input);
            MemberSubProducts sigObj;

            // Only the first result table is read, and the row order produced by the query's ORDER
            // BY is kept in the list.
            foreach (DataRow dr in dsSIGs.Tables[0].Rows)
            {
                sigObj = new MemberSubProducts();
                // The decimal goes straight to long: a null id throws from .Value, fractions are
                // truncated, and only values beyond the long range overflow.
                sigObj.SubProductId = (long)(dr["SIG_PRODUCT_ID"] as decimal?).Value;
                // Each as-cast yields null for DBNull or for a value boxed as a different type.
                sigObj.LockedForCurrency = dr["CURRENCY_LOCK_CODE"] as string;
                sigObj.LongDescription = dr["WEB_LONG_DESCRIPTION"] as string;
                sigObj.ShortDescription = dr["WEB_SHORT_DESCRIPTION"] as string;
                sigObj.ShortName = dr["SHORT_NAME"] as string;
                sigObj.UserDefinedProperty1 = dr["USR_STRING_COLUMN_1"] as string;
                sigObj.UserDefinedProperty2 = dr["USR_STRING_COLUMN_2"] as string;
                sigObj.UserDefinedProperty3 = dr["USR_DATETIME_COLUMN_1"] as DateTime?;
                sigObj.UserDefinedProperty4 = dr["USR_DECIMAL_COLUMN_1"] as decimal?;
                output.SpecialInterestGroups.Add(sigObj);
            }
        }

        private DataSet GetSIGsInner(MemberSubProductsInput input)
        {
            // Explicit conversion of the nullable id throws InvalidOperationException when it has
            // no value.
            int membershipProductId = (int)input.MembershipProductId;
            string languageCode = "EN-US";

            if (!input.LanguageCode.IsNull())
            {
                languageCode = input.LanguageCode;
            }

            // The ORDER BY follows the function call, so sorting is done in SQL and the loop adds
            // rows as they arrive.
            string sqlQuery = "SELECT * FROM udf_GetSpecialInterestGroups(" +
                                    membershipProductId + "," +
                                    CALNENIX.Common.Functions.QuoteString(languageCode) + ") ORDER BY DISPLAY_ORDER,SHORT_NAME ";

            CALNENIX.DataAccess.SimpleRequest productList = new CALNENIX.DataAccess.SimpleRequest("PRODUCT", sqlQuery);

            CALNENIX.Interfaces.IResultSet iResults = CALNENIX.Global.App.GetData(productList);

            DataSet dsResults = iResults.Unpack();
            return dsResults;
        }
        #endregion

        #region Contribution

        private void PopulateContributions(MemberSubProductsInput input, MemberSubProductsList output)
        {
            // Replaced on every row, so each list entry is a distinct object.
            MemberSubProducts membershipContributionObj = null;

            DataSet dsContributions = GetContributionsInner(input);
            foreach (DataRow dr in dsContributions.Tables[0].Rows)
            {
                membershipContributionObj = new MemberSubProducts();
                membershipContributionObj.SubProductId = (long)(dr["CONTRIBUTION_PRODUCT_ID"] as decimal?).Value;
                membershipContributionObj.LockedForCurrency = dr["CURRENCY_LOCK_CODE"] as string;
                membershipContributionObj.LongDescription = dr["WEB_LONG_DESCRIPTION"] as string;
                membershipContributionObj.ShortDescription = dr["WEB_SHORT_DESCRIPTION"] as string;
                membershipContributionObj.ShortName = dr["SHORT_NAME"] as string;
                // as binds tighter than ==, so this compares the column text to "Y"
                // case-sensitively: "y" or null gives false, unlike the case-insensitive edition
                // flags elsewhere.
                membershipContributionObj.AllowDirectPriceUpdate = dr["DIRECT_PRICE_UPDATE_FLAG"] as string == "Y";
                // LINE_LEVEL comes through only when boxed as Int32; any other numeric type reads
                // as null.
                membershipContributionObj.LineLevel = dr["LINE_LEVEL"] as int?;
                membershipContributionObj.UserDefinedProperty1 = dr["USR_STRING_COLUMN_1"] as string;
                membershipContributionObj.UserDefinedProperty2 = dr["USR_STRING_COLUMN_2"] as string;
                membershipContributionObj.UserDefinedProperty3 = dr["USR_DATETIME_COLUMN_1"] as DateTime?;
                membershipContributionObj.UserDefinedProperty4 = dr["USR_DECIMAL_COLUMN_1"] as decimal?;
                output.Contributions.Add(membershipContributionObj);
            }

        }

        private DataSet GetContributionsInner(MemberSubProductsInput input)
        {
            // Same id and language handling as GetSIGsInner, so both passes query one product in
            // one language.
            int membershipProductId = (int)input.MembershipProductId;
            string languageCode = "EN-US";

            if (!input.LanguageCode.IsNull())
            {
                languageCode = input.LanguageCode;
            }

            string sqlQuery = "SELECT * FROM udf_GetMembershipContributions(" +
                                    membershipProductId + "," +
                                    CALNENIX.Common.Functions.QuoteString(languageCode) + ") ORDER BY DISPLAY_ORDER,SHORT_NAME";

            CALNENIX.DataAccess.SimpleRequest productList = new CALNENIX.DataAccess.SimpleRequest("PRODUCT", sqlQuery);

            CALNENIX.Interfaces.IResultSet iResults = CALNENIX.Global.App.GetData(productList);

            DataSet dsResults = iResults.Unpack();
            return dsResults;
        }
        #endregion
    }
}
