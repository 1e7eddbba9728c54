/*
 * Lists the benefits of a membership product by querying two table-valued functions on the
 * "PRODUCT" data source: free components first, then free subscriptions. Each result row becomes a
 * GetMemberBenefitsOutput tagged "C" or "S", and both kinds are appended to the same ProductList,
 * so components always come before subscriptions. Rate structure, rate code and language fall back
 * to LIST, 1YR and EN-US unless the input supplies them. Any exception from either step is
 * rethrown as a validation exception, and the partly filled output is discarded.
 */
using System;
using System.Data;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Business.Base.ServiceOperations;
using DataContracts = Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Serialization;
using Milerel.Logging;
using Milerel.Persistence;
using Milerel.Persistence.Util;
using Milerel.SqlObjects.Generic;
using CALNENIX.Common;
using CALNENIX.SqlObjects;
using static CALNENIX.Global;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
	internal class GetMemberBenefits : IServiceOperationManager
	{
		public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
		{
            DataContracts.GetMemberBenefitsInput input = (DataContracts.GetMemberBenefitsInput)o;
            DataContracts.GetMemberBenefitsOutputList output = new DataContracts.GetMemberBenefitsOutputList();
            
            try
            {                
                // The call order fixes the list order: all component rows, then all subscription
                // rows.
                PopulateFreeComponents(input, output);
                PopulateFreeSubscriptions(input, output);                
            }
            catch (Exception ex)
            {                
                // ex.ToString() appends the full exception text, including the stack trace, to the
                // message.
                throw ValidationHelpers.CreateException("Error encountered while fetching member benefits." + ex.ToString());
            }

            return output;
		}

        /// <summary>
        /// Subscription rows carry digital and print edition flags in addition to the fields shared
        /// with component rows.
        /// </summary>
        private void PopulateFreeSubscriptions(DataContracts.GetMemberBenefitsInput input, DataContracts.GetMemberBenefitsOutputList output)
        {
            DataSet dsFreeSubscriptions = GetFreeSubscriptions(input);
            DataContracts.GetMemberBenefitsOutput outputItem;

            foreach (DataRow dr in dsFreeSubscriptions.Tables[0].Rows)
            {
                outputItem = new DataContracts.GetMemberBenefitsOutput();
                // An `as` cast yields null when the column is DBNull or holds another boxed type,
                // so these optional fields never throw.
                outputItem.AverageRating = dr["AVG_RATING"] as decimal?;
                // SUB_PRODUCT_ID must be a non-null decimal, or .Value throws
                // InvalidOperationException. The decimal-to-int cast truncates any fraction (for
                // example 1234.7m becomes 1234, then 1234L) and throws OverflowException outside
                // the int range.
                outputItem.BenefitProductId = (long)(int)(dr["SUB_PRODUCT_ID"] as decimal?).Value;
                // The flag is true only for "Y", compared without regard to case under the current
                // culture; null or any other text gives false.
                outputItem.IsDigitalEditionAvailable = string.Equals((dr["DIGITAL_EDITION_FLAG"] as string), "Y", StringComparison.CurrentCultureIgnoreCase);
                outputItem.IsPrintEditionAvailable = string.Equals((dr["PRINT_EDITION_FLAG"] as string), "Y", StringComparison.CurrentCultureIgnoreCase);
                outputItem.LongDescription = dr["WEB_LONG_DESCRIPTION"] as string;
                // Only a boxed int yields a count here; a decimal or long RATING_COUNT comes back
                // as null.
                outputItem.NumberOfRatings = dr["RATING_COUNT"] as int?;
                outputItem.ShortDescription = dr["WEB_SHORT_DESCRIPTION"] as string;
                outputItem.ShortName = dr["SHORT_NAME"] as string;
                outputItem.Type = "S";
                outputItem.UserDefinedProperty1 = dr["USR_STRING_COLUMN_1"] as string;
                outputItem.UserDefinedProperty2 = dr["USR_STRING_COLUMN_2"] as string;
                outputItem.UserDefinedProperty3 = dr["USR_DATETIME_COLUMN_1"] as DateTime?;
                outputItem.UserDefinedProperty4 = dr["USR_DECIMAL_COLUMN_1"] as decimal?;

                output.ProductList.Add(outputItem);
            }
        }

        /// <summary>
        /// Builds and runs the subscription query. The product id is cast to int and placed into
        /// the SQL as a number, and the three text arguments go through Functions.QuoteString.
        /// </summary>
        private DataSet GetFreeSubscriptions(DataContracts.GetMemberBenefitsInput input)
        {
            int productId = (int)input.MembershipProductId;
            string rateStructure = "LIST";
            string rateCode = "1YR";
            string languageCode = "EN-US";

            // Each default is replaced only when IsNull does not flag the caller's value.
            if (!input.RateStructure.IsNull())
            {
                rateStructure = input.RateStructure;
            }

            if (!input.RateCode.IsNull())
            {
                rateCode = input.RateCode;
            }

            if (!input.LanguageCode.IsNull())
            {
                languageCode = input.LanguageCode;
            }

            // With product 42 and no overrides this produces SELECT * FROM
            // udf_GetFreeMembershipSubscriptions(42, …) with the quoted LIST, 1YR and EN-US as the
            // remaining arguments.
            string sqlQuery = "SELECT * FROM udf_GetFreeMembershipSubscriptions(" + productId + "," + Functions.QuoteString(rateStructure) + "," + Functions.QuoteString(rateCode) + "," + Functions.QuoteString(languageCode) + ")";
            var request = new CALNENIX.DataAccess.SimpleRequest("PRODUCT", sqlQuery, null);
            var rset = App.GetData(request);
            // The Populate methods read Tables[0] directly, so a result with no table raises an
            // exception, which DoProcess wraps.
            var ds = rset.Unpack();

            return ds;
        }

        /// <summary>
        /// Component rows have no edition flags, so IsDigitalEditionAvailable and
        /// IsPrintEditionAvailable keep their defaults on "C" items.
        /// </summary>
        private void PopulateFreeComponents(DataContracts.GetMemberBenefitsInput input, DataContracts.GetMemberBenefitsOutputList output)
        {
            DataSet dsFreeComponents = GetFreeComponents(input);
            DataContracts.GetMemberBenefitsOutput outputItem;

            foreach (DataRow dr in dsFreeComponents.Tables[0].Rows)
            {
                outputItem = new DataContracts.GetMemberBenefitsOutput();
                outputItem.AverageRating = dr["AVG_RATING"] as decimal?;
                // The same rules as the subscription id apply: a null or non-decimal
                // COMPONENT_PRODUCT_ID throws, and any fraction is truncated.
                outputItem.BenefitProductId = (long)(int)(dr["COMPONENT_PRODUCT_ID"] as decimal?).Value;
                outputItem.LongDescription = dr["WEB_LONG_DESCRIPTION"] as string;
                outputItem.NumberOfRatings = dr["RATING_COUNT"] as int?;
                outputItem.ShortDescription = dr["WEB_SHORT_DESCRIPTION"] as string;
                outputItem.ShortName = dr["SHORT_NAME"] as string;
                outputItem.Type = "C";
                outputItem.UserDefinedProperty1 = dr["USR_STRING_COLUMN_1"] as string;
                outputItem.UserDefinedProperty2 = dr["USR_STRING_COLUMN_2"] as string;
                outputItem.UserDefinedProperty3 = dr["USR_DATETIME_COLUMN_1"] as DateTime?;
                outputItem.UserDefinedProperty4 = dr["USR_DECIMAL_COLUMN_1"] as decimal?;

                output.ProductList.Add(outputItem);
            }
        }

        /// <summary>
        /// Only the language can be overridden here; the component function takes no rate
        /// arguments.
        /// </summary>
        private DataSet GetFreeComponents(DataContracts.GetMemberBenefitsInput input)
        {
            int productId = (int)input.MembershipProductId;
            string languageCode = "EN-US";

            if (!input.LanguageCode.IsNull())
            {
                languageCode = input.LanguageCode;
            }

            string sqlQuery = "SELECT * FROM udf_GetFreeMembershipComponents(" + productId + "," + Functions.QuoteString(languageCode) + ")";
            var request = new CALNENIX.DataAccess.SimpleRequest("PRODUCT", sqlQuery, null);
            var rset = App.GetData(request);            
            var ds = rset.Unpack();

            return ds;
        }
	}
}
