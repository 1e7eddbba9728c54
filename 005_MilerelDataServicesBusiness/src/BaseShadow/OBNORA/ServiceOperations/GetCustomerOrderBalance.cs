/*
 * Computes a customer's total open order balance with one SQL query and returns it in a
 * GetCustomerOrderBalanceOutput. DoProcess casts the input, logs start and end, and delegates to
 * GetTotalOrderOpenBalance. That method builds the query text with the bill-to customer ids
 * embedded, sends it through Global.App.GetData, and reads the single scalar from the first table
 * of the unpacked DataSet, falling back to zero.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.Common;
using System.Data.EntityClient;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Diagnostics;
using System.Text;
using CALNENIX;
using CALNENIX.Enumerations;
using CALNENIX.BusinessRuleEngine;
using CALNENIX.Shared.SecurityObjects;
using CALNENIX.DataAccess;
using CALNENIX.Interfaces;
using CALNENIX.API.Core;
using Milerel.DataServices.Common.Models;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Serialization;
using Milerel.DataServices.Common.Attributes;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.ShoppingCart;
using Milerel.Persistence;
using Milerel.DataServices.Common.Helpers;
using Milerel.Logging;


using Milerel.DataServices.EF.Model.OBNORA.DataModel;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    /// <summary>
    /// This service operation is to retrieve Customer Order Balance
    /// </summary>
    internal class GetCustomerOrderBalance : IServiceOperationManager
    {
        #region Property

        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        #endregion Property

        #region IServiceOperationManager

        /// <summary>
        /// This service of DoProcess
        /// </summary>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            // The cast throws InvalidCastException if the entity passed in is not a
            // GetCustomerOrderBalanceInput.
            GetCustomerOrderBalanceInput input = (GetCustomerOrderBalanceInput)o;

            // A null SubCustomerId is logged as 0, the same value the query uses for it.
            _logger.Trace(string.Format("GetCustomerOrderBalance.DoProcess call started for MasterCustomerId : {0} and SubCustomerId: {1}", input.MasterCustomerId, input.SubCustomerId.GetValueOrDefault(0).ToString()));

            GetCustomerOrderBalanceOutput output = new GetCustomerOrderBalanceOutput();

            output.OrderBalance = GetTotalOrderOpenBalance(input);

            _logger.Trace(string.Format("GetCustomerOrderBalance.DoProcess call ended for MasterCustomerId : {0} and SubCustomerId: {1}", input.MasterCustomerId, input.SubCustomerId.GetValueOrDefault(0).ToString()));

            return output;
        }

        #endregion IServiceOperationManager

        #region Implementation

        /// <summary>
        /// GetTotalOrderOpenBalance
        /// </summary>
        /// <param name="input">GetCustomerOrderBalanceInput</param>
        /// <returns>decimal</returns>
        private decimal GetTotalOrderOpenBalance(GetCustomerOrderBalanceInput input)
        {
            // Stays 0 when the query returns no table, no row or a NULL sum, so the output is
            // never null.
            decimal totalOrderBalance = 0;
            StringBuilder commandText = new StringBuilder();

            // The outer SUM adds only the per-line balances kept by the HAVING clause below.
            commandText.Append("SELECT SUM(R.OPEN_BALANCE) ");
            // The inner query produces one row per order line, summing its FAR_TXN amounts; for
            // example, a line with transactions 100 and -60 yields 40.
            commandText.Append("FROM (SELECT ISNULL(SUM(FT.ACTUAL_AMOUNT), 0) AS OPEN_BALANCE ");
            commandText.Append("FROM dbo.ORDER_MASTER AS OM (NOLOCK) ");
            commandText.Append("INNER JOIN dbo.ORDER_DETAIL AS OD (NOLOCK) ");
            commandText.Append("ON OM.ORDER_NO = OD.ORDER_NO ");
            commandText.Append("INNER JOIN dbo.FAR_TXN AS FT (NOLOCK) ");
            commandText.Append("ON OD.ORDER_NO = FT.ORDER_NO ");
            commandText.Append("AND OD.ORDER_LINE_NO = FT.ORDER_LINE_NO ");
            // Single quotes are doubled so the id stays inside the SQL string literal, and a null
            // id becomes an empty string.
            commandText.AppendFormat("WHERE OM.BILL_MASTER_CUSTOMER_ID = '{0}' ", (input.MasterCustomerId ?? string.Empty).Replace("'", "''"));
            // A null sub-customer id is filtered as 0.
            commandText.AppendFormat("AND OM.BILL_SUB_CUSTOMER_ID = {0} ", input.SubCustomerId.GetValueOrDefault(0));
            commandText.Append("GROUP BY FT.ORDER_NO,FT.ORDER_LINE_NO ");
            // Only order lines whose summed amount is above zero count. With lines at 40 and -15,
            // the -15 line is dropped and the total is 40, so a credit on one line does not reduce
            // another line's balance.
            commandText.Append("HAVING SUM(FT.ACTUAL_AMOUNT) > 0) R");

            SimpleRequest request = new SimpleRequest("CUSTOMER_ORD_BALANCE", commandText.ToString(), null);
            RequestSet list = new RequestSet();
            list.Add(request);

            IResultSet resultSet = Global.App.GetData(list);
            DataSet ds = resultSet.Unpack();

            // When no order line qualifies, SUM over no rows yields NULL, which arrives as DBNull
            // and is skipped here.
            if (ds != null && ds.Tables.Count > 0 && ds.Tables[0].Rows.Count > 0 && (ds.Tables[0].Rows[0][0] != DBNull.Value))
            {
                totalOrderBalance = Convert.ToDecimal(ds.Tables[0].Rows[0][0]);
            }

            return totalOrderBalance;
        }

        #endregion Implementation
    }
}
