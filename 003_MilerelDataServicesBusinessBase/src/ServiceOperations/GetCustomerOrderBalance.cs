/*
 * Reports the open balance a bill-to customer owes across their orders. DoProcess logs the
 * request, hands the input to GetTotalOrderOpenBalance and puts the decimal it returns on the
 * output. The balance comes from an ad hoc SQL text query sent through the application's GetData
 * request set, not a stored procedure.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text;
using Milerel.DataServices.Common.Interfaces;
using Milerel.Persistence;
using Milerel.DataServices.EF.Model.Base.DataModel;
using CALNENIX.API.CustomerInfo;
using CALNENIX.API.ProductInfo;
using CALNENIX.DataAccess;
using static CALNENIX.Global;
using System.Data;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.Logging;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    class GetCustomerOrderBalance : IServiceOperationManager
    {
        static readonly Logger _logger = LogManager.GetCurrentClassLogger();
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            var input = (GetCustomerOrderBalanceInput)o;
            _logger.Trace(string.Format("GetCustomerOrderBalance.DoProcess call started for MasterCustomerId : {0} and SubCustomerId: {1}", input.MasterCustomerId, input.SubCustomerId.GetValueOrDefault(0).ToString()));
            var output = new GetCustomerOrderBalanceOutput();
            output.OrderBalance = GetTotalOrderOpenBalance(input);
            _logger.Trace(string.Format("GetCustomerOrderBalance.DoProcess call ended for MasterCustomerId : {0} and SubCustomerId: {1}", input.MasterCustomerId, input.SubCustomerId.GetValueOrDefault(0).ToString()));
            return output;
        }
        private decimal GetTotalOrderOpenBalance(GetCustomerOrderBalanceInput input)
        {
            decimal orderBalance = 0;
            StringBuilder sb = new StringBuilder();
            sb.Append("SELECT SUM(R.OPEN_BALANCE) ");
            // The inner query sums ACTUAL_AMOUNT per order line from FAR_TXN and keeps only lines
            // whose sum is positive, and the outer SUM adds those up. For lines summing to 50, -20
            // and 30, the -20 line is dropped and the balance is 80.
            sb.Append("FROM (SELECT ISNULL(SUM(FT.ACTUAL_AMOUNT), 0) AS OPEN_BALANCE ");
            sb.Append("FROM dbo.ORDER_MASTER AS OM (NOLOCK) ");
            sb.Append("INNER JOIN dbo.ORDER_DETAIL AS OD (NOLOCK) ");
            sb.Append("ON OM.ORDER_NO = OD.ORDER_NO ");
            sb.Append("INNER JOIN dbo.FAR_TXN AS FT (NOLOCK) ");
            sb.Append("ON OD.ORDER_NO = FT.ORDER_NO ");
            sb.Append("AND OD.ORDER_LINE_NO = FT.ORDER_LINE_NO ");
            // Single quotes are doubled before the id is embedded in the literal, so O'Neil
            // becomes O''Neil, and a null id becomes an empty string.
            sb.AppendFormat("WHERE OM.BILL_MASTER_CUSTOMER_ID = '{0}' ", (input.MasterCustomerId ?? string.Empty).Replace("'", "''"));
            // A missing SubCustomerId is filtered as 0.
            sb.AppendFormat("AND OM.BILL_SUB_CUSTOMER_ID = {0} ", input.SubCustomerId.GetValueOrDefault(0));
            sb.Append("GROUP BY FT.ORDER_NO,FT.ORDER_LINE_NO ");
            sb.Append("HAVING SUM(FT.ACTUAL_AMOUNT) > 0) R");
            SimpleRequest request = new SimpleRequest("CUSTOMER_ORD_BALANCE", sb.ToString(), null);
            RequestSet reqs = new RequestSet();
            reqs.Add(request);
            CALNENIX.Interfaces.IResultSet rSet = CALNENIX.Global.App.GetData(reqs);
            DataSet results = rSet.Unpack();
            // With no qualifying lines the outer SUM returns NULL, which this DBNull check turns
            // into a balance of 0.
            if (results != null && results.Tables.Count > 0 && results.Tables[0].Rows.Count > 0 && results.Tables[0].Rows[0][0] != System.DBNull.Value)
            {
                orderBalance = System.Convert.ToDecimal(results.Tables[0].Rows[0][0]);
            }
            return orderBalance;
        }
    }
}
