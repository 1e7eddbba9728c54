/*
 * Looks up one customer's biography record through the usp_GetBiographyInfo stored procedure and
 * maps its single result row onto a GetBiographyInfoOutput. DoProcess unpacks the service input,
 * sends a missing sub-customer id as 0, and hands off to the static GetBiographyDetail.
 * GetBiographyDetail builds the request, runs it through App.Execute and copies each column into
 * the output. Anything other than exactly one row yields a null output, and any exception is
 * logged and replaced by a generic validation exception.
 */
using System;
using System.Data;
using Milerel.Logging;
using Milerel.Persistence;
using static CALNENIX.Global;
using CALNENIX.SqlObjects;
using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.DataServices.Business.Base.Helpers;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    /// <summary>
    /// A Business service operation implementation class for GetBiographyInfo.
    /// </summary>
    internal class GetBiographyInfo : IServiceOperationManager
    {
        #region Fields
        /// <summary>
        /// Static, so it is shared by every instance; both DoProcess and the static
        /// GetBiographyDetail write to it.
        /// </summary>
        private static Logger _logger = LogManager.GetCurrentClassLogger();
        #endregion

        #region Methods

        #region Public
        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {
            var input = (GetBiographyInfoInput)entity;
            GetBiographyInfoOutput output = null;

            _logger.Trace("Inside GetBiographyInfo  service operation");

            // A null SubCustomerID falls through as 0, so the procedure always receives a concrete
            // sub-customer id.
            short subID = 0;
            if (input.SubCustomerID != null)
            {
                subID = (short)input.SubCustomerID;
            }
            output = GetBiographyDetail(input.CustomerID.GetNullAsEmptyString(), subID);

            return output;
        }

        /// <summary>
        /// Public and static, so it can be called without an instance; returns null when the
        /// procedure fails or does not return exactly one row.
        /// </summary>
        public static GetBiographyInfoOutput GetBiographyDetail(string CustomerID, short SubCustomerID)
        {
            GetBiographyInfoOutput output = null;

            try
            {
                _logger.Trace("Inside GetBiographyDetail method called from GetBiographyInfo  service operation");

                StoredProcedureRequest request = new StoredProcedureRequest("usp_GetBiographyInfo");
                ProductHelpers.AddInputParam(request, "MASTER_CUSTOMER_ID", CustomerID);
                // The short is widened to int before it is bound as the SUB_CUSTOMER_ID parameter.
                ProductHelpers.AddInputParam(request, "SUB_CUSTOMER_ID", (int)SubCustomerID);

                //send the request to the DB.
                var result = App.Execute(request);

                // Requires exactly one row: zero rows, or two or more, leave output null rather
                // than picking one of them.
                if (result.Success && result.DataSet.Tables.Count > 0 && result.DataSet.Tables[0].Rows.Count == 1)
                {
                    output = new GetBiographyInfoOutput();
                    DataRow resultrow = result.DataSet.Tables[0].Rows[0];
                    output.CustomerID = resultrow["CUSTOMER_ID"].GetNullAsEmptyString();
                    // Unlike the string columns, this value is converted directly, so a null
                    // SUB_CUSTOMER_ID makes Convert.ToInt16 throw and ends in the catch block
                    // below.
                    output.SubCustomerID = Convert.ToInt16(resultrow["SUB_CUSTOMER_ID"]);
                    output.LabelName = resultrow["LABEL_NAME"].GetNullAsEmptyString();
                    output.EmployerName = resultrow["PRIMARY_EMPLOYER"].GetNullAsEmptyString();
                    output.CustomerAddress = resultrow["CUSTOMER_ADDRESS"].GetNullAsEmptyString();
                    output.EmailAddress = resultrow["EMAIL_ADDRESS"].GetNullAsEmptyString();
                    output.PrimaryPhone = resultrow["PRIMARY_PHONE"].GetNullAsEmptyString();
                    output.PrimaryFax = resultrow["PRIMARY_FAX"].GetNullAsEmptyString();
                    string customerURL = resultrow["PRIMARY_URL"].GetNullAsEmptyString();
                    if (!string.IsNullOrEmpty(customerURL) && !customerURL.Contains("http"))
                    {
                        customerURL = string.Format("http://{0}", customerURL);
                    }
                    output.CustomerURL = customerURL;
                    output.CustomerImageName = resultrow["IMAGE_NAME"].GetNullAsEmptyString();
                    output.BiographyInformation = resultrow["BIO_TEXT"].GetNullAsEmptyString();
                    output.CustomerImagePath = resultrow["IMAGE_URL"].GetNullAsEmptyString();
                    output.CustomerTitle = resultrow["TITLE_DESCRIPTION"].GetNullAsEmptyString();
                    output.CustomerType = resultrow["CUSTOMER_TYPE"].GetNullAsEmptyString();

                }
                // Reached both when the query failed and when the row count was not one; null is
                // still returned, so callers must handle a null output.
                if (output == null)
                {
                    _logger.Trace(string.Format("No values returned for Customer {0}. Verify if customer Address is set as confindential or restricted for display on the web", CustomerID));
                }

                return output;
            }
            catch (Exception exc)
            {
                // The full exception goes only to the log; the exception thrown to the caller
                // carries just the generic message.
                _logger.ErrorException("Error – could not get Biography Detail for customer: ", exc);
                throw ValidationHelpers.CreateException("Could not get Biography Detail for customer. See log for details");
            }
        }
        #endregion
        #endregion
    }
}
