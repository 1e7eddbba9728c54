/*
 * Looks up customer primary addresses in a database view by building a filtered SQL SELECT from
 * the input fields, then mapping each row to a CustomerPrimaryAddress. DoProcess logs the filters
 * and delegates to GetDataFormDatabaseView. That method appends one "condition AND" fragment per
 * supplied filter, doubles single quotes in text values, and closes the WHERE clause with either
 * the country condition or a constant-true term. GetCusAddress converts each row, substituting
 * empty strings or zero for null columns.
 */
namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    using System;
    using System.Collections.Generic;
    using System.Data;
    using System.Linq;
    using System.Text;
    using Milerel.DataServices.Common.Interfaces;
    using Milerel.DataServices.EF.Model.OBNORA.DataModel;
    using Milerel.Logging;
    using Milerel.Persistence;
    using CALNENIX.DataAccess;
    using CALNENIX.Interfaces;
    using Milerel.DataServices.Business.Base.Helpers;
    using System.Data.Objects.DataClasses;

    class GetPrimaryAddresses : IServiceOperationManager
    {
        internal static readonly Logger _logger = LogManager.GetCurrentClassLogger();
        public BusinessEntity DoProcess(IBocStateProvider stateMgr, BusinessEntity o)
        {
            // The "as" cast gives null for any other entity type, and the property reads on the
            // next line would then throw.
            var input = o as CustomerPrimaryAddressesInput;

            _logger.Trace(string.Format("GetPrimaryAddresses based on filters of City {0}, State {1}, Country {2}, Company Name {3} and Record Type {4} ", input.City, input.State,input.Country,input.CompanyName,input.RecordType));

            CustomerPrimaryAddressesOutput resultSet = GetDataFormDatabaseView(input);

            return resultSet;
        }

        private CustomerPrimaryAddressesOutput GetDataFormDatabaseView(CustomerPrimaryAddressesInput input)
        {
            CustomerPrimaryAddressesOutput result = new CustomerPrimaryAddressesOutput();
            StringBuilder objSQL = new StringBuilder();
            objSQL.Append("SELECT MASTER_CUSTOMER_ID,SUB_CUSTOMER_ID,CUS_ADDRESS_ID,ADDRESS_STATUS_CODE,LABEL_NAME,ADDRESS_1,CITY,COUNTRY_CODE,COMPANY_NAME,POSTAL_CODE FROM CUS_PRIMARY_ADDRESS_VW WITH (NOLOCK) WHERE ");
            // Addresses with status BAD are excluded unless IncludeBadAddresses is true; a null
            // value counts as false.
            if (!(input.IncludeBadAddresses ?? false))
            {
                objSQL.Append(" ADDRESS_STATUS_CODE <> 'BAD' AND ");
            }
            // Blank or whitespace-only text filters are treated as absent and add no condition.
            if (!string.IsNullOrWhiteSpace(input.RecordType))
            {
                objSQL.Append("RECORD_TYPE = " + "'"+EscapeSql(input.RecordType)+"'" + " AND ");
            }
            if (!string.IsNullOrWhiteSpace(input.City))
            {
                objSQL.Append("CITY = " + "'"+EscapeSql(input.City)+"'" + " AND ");
            }
            // ActiveOnly is true only when explicitly set; null adds no OPTION_2 condition.
            if (input.ActiveOnly ?? false)
            {
                objSQL.Append("OPTION_2 = 'ACTIVE' AND ");
            }
            if (!string.IsNullOrWhiteSpace(input.CompanyName))
            {
                // The company filter is a substring match against LABEL_NAME; for example, "Acme"
                // becomes LABEL_NAME LIKE '%Acme%'.
                objSQL.Append("LABEL_NAME LIKE " + "'%"+EscapeSql(input.CompanyName)+"%'" + " AND ");
            }
            if (!string.IsNullOrWhiteSpace(input.State))
            {
                objSQL.Append("STATE = " + "'"+EscapeSql(input.State)+"'" + " AND ");
            }
            // Every earlier fragment ends in " AND ", so the clause must finish with a term.
            // Country supplies it, otherwise "1 = 1" does. For example, City "Paris" alone gives
            // "ADDRESS_STATUS_CODE <> 'BAD' AND CITY = 'Paris' AND 1 = 1".
            if (!string.IsNullOrWhiteSpace(input.Country))
            {
                objSQL.Append("COUNTRY_CODE = " + "'"+EscapeSql(input.Country)+"'");
            }
            else
            {
                objSQL.Append("1 = 1");
            }
            
            SimpleRequest dataRequest = new SimpleRequest("CUS_ADDRESSES", objSQL.ToString());
            IResultSet resultSet = CALNENIX.Global.App.GetData(dataRequest);
            DataSet ds = resultSet.Unpack();

            // With no rows, Addresses keeps whatever value a new output entity starts with.
            if (ds.Tables[0].Rows.Count == 0)
            {
                _logger.Trace(string.Format("CUS_PRIMARY_ADDRESS_VW returned no records based on the filters of City {0}, State {1}, Country {2}, Company Name {3} and Record Type {4} ", input.City, input.State, input.Country, input.CompanyName, input.RecordType));
                return result;
            }

            // One entity is built per row, in the order the view returned them.
            var cusAddressList = new List<CustomerPrimaryAddress>(from row in ds.Tables[0].AsEnumerable()
                             select GetCusAddress(row));
            result.Addresses = cusAddressList.ToEntityCollection<CustomerPrimaryAddress>();
            return result;
        }

        /// <summary>
        /// Single quotes are doubled so a value stays inside its SQL string literal; for example,
        /// O'Brien becomes O''Brien. Null stays null.
        /// </summary>
        private static string EscapeSql(string value)
        {
            return value == null ? null : value.Replace("'", "''");
        }

        private CustomerPrimaryAddress GetCusAddress(DataRow dr)
        {
            try
            {
                // Null columns become empty strings or 0; Convert.ToInt32 and Convert.ToInt64
                // throw on values that are not numeric.
                CustomerPrimaryAddress customerPrimaryAddress = new CustomerPrimaryAddress()
                {
                    MasterCustomerId = dr.IsNull("MASTER_CUSTOMER_ID") ? string.Empty : Convert.ToString(dr["MASTER_CUSTOMER_ID"]),
                    SubCustomerId =  dr.IsNull("SUB_CUSTOMER_ID") ? 0 : Convert.ToInt32(dr["SUB_CUSTOMER_ID"]),
                    LabelName = dr.IsNull("LABEL_NAME") ? string.Empty : Convert.ToString(dr["LABEL_NAME"]),
                    CustomerAddressId = dr.IsNull("CUS_ADDRESS_ID") ? 0 : Convert.ToInt64(dr["CUS_ADDRESS_ID"]),
                    Address1 = dr.IsNull("ADDRESS_1") ? string.Empty : Convert.ToString(dr["ADDRESS_1"]),
                    City = dr.IsNull("CITY") ? string.Empty : Convert.ToString(dr["CITY"]),
                    CountryCode = dr.IsNull("COUNTRY_CODE") ? string.Empty : Convert.ToString(dr["COUNTRY_CODE"]),
                    PostalCode = dr.IsNull("POSTAL_CODE") ? string.Empty : Convert.ToString(dr["POSTAL_CODE"]),
                    CompanyName = dr.IsNull("COMPANY_NAME") ? string.Empty : Convert.ToString(dr["COMPANY_NAME"]),
                    AddressStatusCode = dr.IsNull("ADDRESS_STATUS_CODE") ? string.Empty : Convert.ToString(dr["ADDRESS_STATUS_CODE"]),
                };
                return customerPrimaryAddress;
            }
            catch (Exception)
            {
                // The bare throw rethrows the original exception with its stack trace unchanged.
                throw;
            }
           
        }
    }
}
