//Generated code for Shadow Class

using CALNENIX.VAF;
using CALNENIX.SqlObjects;
using CALNENIX.Common;
using System.Data;
using CALNENIX.BOF;
using CALNENIX.BOF.BusinessObjects;
using CALNENIX.BOF.BusinessObjects.Calculations;
using CALNENIX.BOF.BusinessObjects.Collections;
using CALNENIX.BOF.BusinessObjects.NameObjects;
using CALNENIX.BOF.BusinessObjects.NameObjects.Collections;
using CALNENIX.API.Core;
using CALNENIX.Logging;
using CALNENIX.Validation;
using CALNENIX.Enumerations;
using CALNENIX.TSWeb;
using CALNENIX.Licensing;
using CALNENIX.Interfaces;
using CALNENIX.Caching;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Common.Exceptions;
using Milerel.DataServices.EF.Model.OBNORA;
using Milerel.Persistence;


namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    using System.Data;

    using Milerel.DataServices.Business.Base.Helpers;
    using Milerel.DataServices.Common.Interfaces;
    using Milerel.DataServices.EF.Model;
    using Milerel.DataServices.EF.Model.OBNORA.DataModel;
    using ProductMarketingOutput = Milerel.DataServices.EF.Model.Base.DataModel.ProductMarketingOutput; // 003's helpers answer with the Base model's entity

    using CALNENIX.SqlObjects;

    /// <summary>
	/// To return a list of products corresponding to the product names - up sell
	/// </summary>
    internal class GetUpSell : IServiceOperationManager
    {
        #region Public Methods and Operators

        /// <summary>
        /// DoProcess - to execute the GetUpSell OBNORA_API shadow method
        /// </summary>
        /// <param name="o">
        /// </param>
        /// <returns>
        /// The <see cref="BusinessEntity"/>.
        /// </returns>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            // This object is replaced by the one GenerateProductMarketing returns.
            var lobjOutput = new ProductMarketingOutput();
            // The hard cast throws InvalidCastException for any other entity type.
            var input = (GetProductsByIDInput)o;
            var spName = "OLS_GET_UP_SELL";

            // The helper builds the request with the default marketing parameters. The conditional
            // passes SubCustomerID through unchanged, null included.
            var sp = ProductHelpers.GetDefaultProductMarketingSPRequest(
                spName, 
                input.MasterCustomerID, 
                input.SubCustomerID == null ? (int?)null : input.SubCustomerID, 
                input.TopCount);

            // PRODUCT_ID is added after the helper's default parameters.
            sp.InvocationParameters.Add(new StoredProcedureParameterItem("PRODUCT_ID", input.ProductID, ParameterDirection.Input));

            string requestRateStructures;
            // A null or empty RateStructures falls back to ProductHelpers.DefaultRateStructures.
            if (!string.IsNullOrEmpty(input.RateStructures))
            {
                requestRateStructures = input.RateStructures;
            }
            else
            {
                requestRateStructures = ProductHelpers.DefaultRateStructures;
            }

            string currencyCode;
            // A null or empty CurrencyCode falls back to ProductHelpers.BaseCurrency.
            if (!string.IsNullOrEmpty(input.CurrencyCode))
            {
                currencyCode = input.CurrencyCode;
            }
            else
            {
                currencyCode = ProductHelpers.BaseCurrency;
            }

            var req = new QueryRequest(sp);
            // The helper runs the request, builds the output from the chosen currency and rate
            // structures, and that result is returned as it is.
            lobjOutput = ProductHelpers.GenerateProductMarketing(req, currencyCode, requestRateStructures, false);
            return lobjOutput;
        }

        #endregion
    }
}
