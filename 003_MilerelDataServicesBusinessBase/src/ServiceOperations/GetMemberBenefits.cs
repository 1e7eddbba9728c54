/*
 * Builds the list of free benefits attached to a membership product. DoProcess casts the incoming
 * entity to the benefits input and fills one output list in two passes: free components first,
 * then free subscriptions. Each pass runs a table-valued SQL function through a PRODUCT data
 * request and maps each row of the first result table to a benefit tagged "C" or "S". Language,
 * rate structure and rate code fall back to fixed defaults when the input leaves them unset, and a
 * failure in either pass is rethrown as one validation exception.
 */
using MemberBenefits = Milerel.DataServices.EF.Model.Base.DataModel.GetMemberBenefitsOutput;
using MemberBenefitsInput = Milerel.DataServices.EF.Model.Base.DataModel.GetMemberBenefitsInput;
using MemberBenefitsList = Milerel.DataServices.EF.Model.Base.DataModel.GetMemberBenefitsOutputList;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Business.Base.Helpers;
using System.Data;
using Milerel.DataServices.EF.Model.Base;
using Milerel.Persistence;
using System;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    internal class PossibleGiftInfo
    {
        public long ProductId;
        public string Name;
        public string Description;
        public bool DirectPriceUpdateFlag;
    }

    internal class GetMemberBenefits : IServiceOperationManager
    {
        /// <summary>
        /// The cast happens before the try block, so a wrong entity type escapes as an
        /// InvalidCastException rather than the wrapped validation error; StateMgr is not read.
        /// </summary>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {

            MemberBenefitsInput input = (MemberBenefitsInput)o;
            MemberBenefitsList output = new MemberBenefitsList();

            try
            {

                // Fetch benefits in this order -> 1) Components and 2) Subscriptions
                PopulateFreeComponents(input, output);
                // Because this runs second, components precede subscriptions in ProductList, and
                // Type tells the two apart.
                PopulateFreeSubscriptions(input, output);

            }
            catch (Exception x)
            {
                // The fixed text is followed directly by x.ToString() with no separator, so the
                // message carries the inner type, message and stack trace; the partly filled
                // output is discarded.
                throw ValidationHelpers.CreateException("Error encountered while fetching member benefits." + x.ToString());
            }

            return output;
         
        }

        private void PopulateFreeSubscriptions(MemberBenefitsInput input, MemberBenefitsList output)
        {
            DataSet dsFreeSubscriptions = GetFreeSubscriptions(input);
            MemberBenefits benefitObj;

            // Only the first table is read; an empty table adds nothing.
            foreach (DataRow dr in dsFreeSubscriptions.Tables[0].Rows)
            {
                benefitObj = new MemberBenefits();

                // An as-cast yields null for DBNull and for a value boxed as a different type, so
                // a column returned as another numeric type reads as null instead of throwing.
                benefitObj.AverageRating = dr["AVG_RATING"] as decimal?;
                // The id is required: .Value throws on null, and the decimal-to-int conversion
                // truncates fractions and throws OverflowException beyond the int range, e.g.
                // 1500.0 becomes 1500L.
                benefitObj.BenefitProductId = (long)(int)(dr["SUB_PRODUCT_ID"] as decimal?).Value;
                // Case-insensitive, so "Y" and "y" give true; null or any other text gives false.
                benefitObj.IsDigitalEditionAvailable = string.Equals(dr["DIGITAL_EDITION_FLAG"] as string, "Y", StringComparison.CurrentCultureIgnoreCase);
                benefitObj.IsPrintEditionAvailable = string.Equals(dr["PRINT_EDITION_FLAG"] as string, "Y", StringComparison.CurrentCultureIgnoreCase);
                benefitObj.LongDescription = dr["WEB_LONG_DESCRIPTION"] as string;
                benefitObj.NumberOfRatings = dr["RATING_COUNT"] as int?;
                benefitObj.ShortDescription = dr["WEB_SHORT_DESCRIPTION"] as string;
                benefitObj.ShortName = dr["SHORT_NAME"] as string;
                benefitObj.Type = "S"; // Sub-product
                benefitObj.UserDefinedProperty1 = dr["USR_STRING_COLUMN_1"] as string;
                benefitObj.UserDefinedProperty2 = dr["USR_STRING_COLUMN_2"] as string;
                benefitObj.UserDefinedProperty3 = dr["USR_DATETIME_COLUMN_1"] as DateTime?;
                benefitObj.UserDefinedProperty4 = dr["USR_DECIMAL_COLUMN_1"] as decimal?;
                output.ProductList.Add(benefitObj);                
            }
        }

        private DataSet GetFreeSubscriptions(MemberBenefitsInput input)
        {
            // A null MembershipProductId throws InvalidOperationException, which DoProcess wraps.
            int membershipProductId = (int)input.MembershipProductId.Value;
            string rateStructureCode = "LIST";
            string rateCode = "1YR";
            string languageCode = "EN-US";

            // Each override applies only when IsNull reports the value set; otherwise LIST, 1YR
            // and EN-US are passed.
            if (!input.RateStructure.IsNull())
            {
                rateStructureCode = input.RateStructure;
            }

            if (!input.RateCode.IsNull())
            {
                rateCode = input.RateCode;
            }

            if (!input.LanguageCode.IsNull())
            {
                languageCode = input.LanguageCode;
            }

            // Arguments are the bare numeric id, then rate structure, rate code and language
            // through QuoteString, in that order.
            string sqlQuery = "SELECT * FROM udf_GetFreeMembershipSubscriptions(" +
                                    membershipProductId + "," +
                                    CALNENIX.Common.Functions.QuoteString(rateStructureCode) + "," +
                                    CALNENIX.Common.Functions.QuoteString(rateCode) + "," +
                                    CALNENIX.Common.Functions.QuoteString(languageCode) + ")";

            CALNENIX.DataAccess.SimpleRequest productList = new CALNENIX.DataAccess.SimpleRequest("PRODUCT", sqlQuery);

            CALNENIX.Interfaces.IResultSet iResults = CALNENIX.Global.App.GetData(productList);


            DataSet dsResults = iResults.Unpack();
            return dsResults;
        }

        /// <summary>
        /// Mirrors PopulateFreeSubscriptions, except that the id comes from COMPONENT_PRODUCT_ID
        /// and the edition flags are not set.
        /// </summary>
        private void PopulateFreeComponents(MemberBenefitsInput input, MemberBenefitsList output)
        {
            DataSet dsFreeComponents = GetFreeComponents(input);
            MemberBenefits benefitObj;

            foreach (DataRow dr in dsFreeComponents.Tables[0].Rows)
            {
                benefitObj = new MemberBenefits();

                benefitObj.AverageRating = dr["AVG_RATING"] as decimal?;
                benefitObj.BenefitProductId = (long)(int)(dr["COMPONENT_PRODUCT_ID"] as decimal?).Value;
                benefitObj.LongDescription = dr["WEB_LONG_DESCRIPTION"] as string;
                benefitObj.NumberOfRatings = dr["RATING_COUNT"] as int?;
                benefitObj.ShortDescription = dr["WEB_SHORT_DESCRIPTION"] as string;
                benefitObj.ShortName = dr["SHORT_NAME"] as string;
                benefitObj.Type = "C"; // Component
                benefitObj.UserDefinedProperty1 = dr["USR_STRING_COLUMN_1"] as string;
                benefitObj.UserDefinedProperty2 = dr["USR_STRING_COLUMN_2"] as string;
                benefitObj.UserDefinedProperty3 = dr["USR_DATETIME_COLUMN_1"] as DateTime?;
                benefitObj.UserDefinedProperty4 = dr["USR_DECIMAL_COLUMN_1"] as decimal?;
                output.ProductList.Add(benefitObj);
            }
        }

        private DataSet GetFreeComponents(MemberBenefitsInput input)
        {
            // Components depend only on product id and language; rate structure and rate code do
            // not affect this query.
            int membershipProductId = (int)input.MembershipProductId.Value;
            string languageCode = "EN-US";

            if (!input.LanguageCode.IsNull())
            {
                languageCode = input.LanguageCode;
            }

            string sqlQuery = "SELECT * FROM udf_GetFreeMembershipComponents(" +
                                    membershipProductId + "," +
                                    CALNENIX.Common.Functions.QuoteString(languageCode) + ")";

            CALNENIX.DataAccess.SimpleRequest productList = new CALNENIX.DataAccess.SimpleRequest("PRODUCT", sqlQuery);

            CALNENIX.Interfaces.IResultSet iResults = CALNENIX.Global.App.GetData(productList);


            DataSet dsResults = iResults.Unpack();
            return dsResults;
        }
    }
}
