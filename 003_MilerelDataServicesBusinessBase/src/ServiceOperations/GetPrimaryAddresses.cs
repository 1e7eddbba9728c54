/*
 * Looks up customer primary addresses in the CUS_PRIMARY_ADDRESS_VW view. DoProcess logs the
 * filters and delegates to GetDataFormDatabaseView. That method builds a SELECT statement from the
 * optional filters on the input, runs it through the data layer, and maps each returned row into a
 * CustomerPrimaryAddress with GetCusAddress.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Text;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Business.Base.Data;
using Milerel.DataServices.Common.Interfaces;
using CALNENIX.DataAccess;
using CALNENIX.Interfaces;
using CALNENIX.SqlObjects;
using CALNENIX.Sonoma.Shared.Data;
using Milerel.Logging;
using Milerel.Persistence;
using Milerel.DataServices.EF.Model.Base.DataModel;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    internal class GetPrimaryAddresses : IServiceOperationManager
    {
        internal static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        /// <summary>
        /// Returns the view query's output directly. Nothing is caught here, so data-layer errors
        /// reach the caller.
        /// </summary>
        public BusinessEntity DoProcess(IBocStateProvider stateMgr, BusinessEntity o)
        {
            var request = o as CustomerPrimaryAddressesInput;

            _logger.Trace(String.Format("GetPrimaryAddresses based on filters of City {0}, State {1}, Country {2}, Company Name {3} and Record Type {4} ",
                request.City, request.State, request.Country, request.CompanyName, request.RecordType));

            CustomerPrimaryAddressesOutput result = GetDataFormDatabaseView(request);

            return result;
        }

        /// <summary>
        /// Each optional filter appends a condition ending in " AND ", and the chain is always
        /// closed by either the country test or "1 = 1", so the WHERE clause is complete whichever
        /// filters are set. For example, City "Paris" with nothing else set gives "... WHERE
        /// ADDRESS_STATUS_CODE &lt;&gt; 'BAD' AND CITY = 'Paris' AND 1 = 1". When no rows match,
        /// the output is returned with Addresses left unassigned.
        /// </summary>
        private CustomerPrimaryAddressesOutput GetDataFormDatabaseView(CustomerPrimaryAddressesInput input)
        {
            CustomerPrimaryAddressesOutput _cusPrimaryAddrOutput = new CustomerPrimaryAddressesOutput();

            var strBuilder = new StringBuilder();
            
            // WITH (NOLOCK) makes SQL Server read the view without taking shared locks, so rows
            // being changed at the same time may be returned.
            strBuilder.Append("SELECT MASTER_CUSTOMER_ID,SUB_CUSTOMER_ID,CUS_ADDRESS_ID,ADDRESS_STATUS_CODE,LABEL_NAME,ADDRESS_1,CITY,COUNTRY_CODE,COMPANY_NAME,POSTAL_CODE FROM CUS_PRIMARY_ADDRESS_VW WITH (NOLOCK) WHERE ");

            // Bad addresses are excluded unless IncludeBadAddresses is explicitly true; a null
            // flag counts as false. ActiveOnly below works the same way.
            if (!input.IncludeBadAddresses.GetValueOrDefault(false))
            {
                strBuilder.Append(" ADDRESS_STATUS_CODE <> 'BAD' AND ");
            }

            if (!String.IsNullOrWhiteSpace(input.RecordType))
            {
                strBuilder.Append("RECORD_TYPE = '" + EscapeSqlValue(input.RecordType) + "' AND ");
            }

            if (!String.IsNullOrWhiteSpace(input.City))
            {
                strBuilder.Append("CITY = '" + EscapeSqlValue(input.City) + "' AND ");
            }

            if (input.ActiveOnly.GetValueOrDefault(false))
            {
                strBuilder.Append("OPTION_2 = 'ACTIVE' AND ");
            }

            if (!String.IsNullOrWhiteSpace(input.CompanyName))
            {
                // The company name filter matches LABEL_NAME, not COMPANY_NAME, as a substring, so
                // "Acme" matches any label containing Acme.
                strBuilder.Append("LABEL_NAME LIKE '%" + EscapeSqlValue(input.CompanyName) + "%' AND ");
            }

            if (!String.IsNullOrWhiteSpace(input.State))
            {
                strBuilder.Append("STATE = '" + EscapeSqlValue(input.State) + "' AND ");
            }

            if (!String.IsNullOrWhiteSpace(input.Country))
            {
                strBuilder.Append("COUNTRY_CODE = '" + EscapeSqlValue(input.Country) + "'");
            }
            else
            {
                strBuilder.Append("1 = 1");
            }

            var request = new CALNENIX.DataAccess.SimpleRequest("CUS_ADDRESSES", strBuilder.ToString(), null);

            var rs = CALNENIX.Global.App.GetData(request);

            DataSet dsCusAddress = rs.Unpack();

            if(dsCusAddress.Tables[0].Rows.Count == 0)
            {
                _logger.Trace(String.Format("CUS_PRIMARY_ADDRESS_VW returned no records based on the filters of City {0}, State {1}, Country {2}, Company Name {3} and Record Type {4} ",
                input.City, input.State, input.Country, input.CompanyName, input.RecordType ));
                return _cusPrimaryAddrOutput;
            }

            var cusAddresses = new List<CustomerPrimaryAddress>((from DataRow row in dsCusAddress.Tables[0].AsEnumerable()
                                                                 select GetCusAddress(row)));

            _cusPrimaryAddrOutput.Addresses = cusAddresses.ToEntityCollection();

            return _cusPrimaryAddrOutput;
        }

        /// <summary>
        /// Doubles each single quote so the database reads it as part of the quoted literal: O'Neil
        /// becomes O''Neil. Null is returned as null.
        /// </summary>
        private static string EscapeSqlValue(string value)
        {
            return value == null ? null : value.Replace("'", "''");
        }

        /// <summary>
        /// Builds one address from a row. Null text columns become empty strings, and a null
        /// SUB_CUSTOMER_ID or CUS_ADDRESS_ID becomes 0. The catch only rethrows, so conversion
        /// errors reach the caller unchanged.
        /// </summary>
        private CustomerPrimaryAddress GetCusAddress(DataRow dr)
        {
            try
            {
                var _cusAddress = new CustomerPrimaryAddress
                {
                    MasterCustomerId = (dr.IsNull("MASTER_CUSTOMER_ID") ? string.Empty : Convert.ToString(dr["MASTER_CUSTOMER_ID"])),
                    SubCustomerId = (dr.IsNull("SUB_CUSTOMER_ID") ? 0 : Convert.ToInt32(dr["SUB_CUSTOMER_ID"])),
                    LabelName = (dr.IsNull("LABEL_NAME") ? string.Empty : Convert.ToString(dr["LABEL_NAME"])),
                    CustomerAddressId = (dr.IsNull("CUS_ADDRESS_ID") ? 0 : Convert.ToInt64(dr["CUS_ADDRESS_ID"])),
                    Address1 = (dr.IsNull("ADDRESS_1") ? string.Empty : Convert.ToString(dr["ADDRESS_1"])),
                    City = (dr.IsNull("CITY") ? string.Empty : Convert.ToString(dr["CITY"])),
                    CountryCode = (dr.IsNull("COUNTRY_CODE") ? string.Empty : Convert.ToString(dr["COUNTRY_CODE"])),
                    PostalCode = (dr.IsNull("POSTAL_CODE") ? string.Empty : Convert.ToString(dr["POSTAL_CODE"])),
                    CompanyName = (dr.IsNull("COMPANY_NAME") ? string.Empty : Convert.ToString(dr["COMPANY_NAME"])),
                    AddressStatusCode = (dr.IsNull("ADDRESS_STATUS_CODE") ? string.Empty : Convert.ToString(dr["ADDRESS_STATUS_CODE"]))
                };

                return _cusAddress;
            }
            catch (Exception)
            {
                throw;
            }
        }
    }
}
