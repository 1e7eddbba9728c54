/*
 * Looks up one customer's biography through the stored procedure usp_GetBiographyInfo and maps its
 * single result row into a GetBiographyInfoOutput. DoProcess reduces the input to a customer ID
 * string and a short sub-customer ID, then hands both to the static GetBiographyDetail, which
 * other code can also call directly. An output is built only when exactly one row comes back;
 * otherwise null is returned and a trace message suggests the customer's data may be hidden from
 * web display. Any exception from the query or the row mapping is logged in full and replaced by a
 * validation exception with a generic message.
 */
using System;
using System.Linq;
using CALNENIX.SqlObjects;
using CALNENIX.API.AccountingInfo;
using CALNENIX.API.AuthenticationInfo;
using CALNENIX.API.CommitteeInfo;
using CALNENIX.API.ContactInfo;
using CALNENIX.API.Core;
using CALNENIX.API.CustomerInfo;
using CALNENIX.API.EventInfo;
using CALNENIX.API.FormsInfo;
using CALNENIX.API.QuestionInfo;
using CALNENIX.API.QuestionnaireInfo;
using CALNENIX.API.OrderInfo;
using CALNENIX.API.LibraryInfo;
using CALNENIX.API.OrderInfo.Web;
using CALNENIX.API.PackageInfo;
using CALNENIX.API.ProductInfo;
using CALNENIX.API.Serialization;
using CALNENIX.API.SubscriptionInfo;
using CALNENIX.Configuration;
using CALNENIX.Enumerations;
using CALNENIX.Shared.Security.Encryption;
using CALNENIX.Utilities;
using CALNENIX.Extensions;
using CALNENIX;
using System.Data;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Serialization;
using Milerel.Logging;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    /// <summary>
    /// Gets the customer biography information
    /// </summary>
    internal class GetBiographyInfo : IServiceOperationManager
    {

        private static Logger _logger = LogManager.GetCurrentClassLogger();

        public BusinessEntity DoProcess(Persistence.IBocStateProvider provider, BusinessEntity entity)
        {
            GetBiographyInfoInput input = (GetBiographyInfoInput)entity;
            GetBiographyInfoOutput biographyDetail = null;           
            _logger.Trace("Inside GetBiographyInfo  service operation");
            short subcustid = 0;
            // A missing sub-customer ID becomes 0 rather than null, so the procedure always
            // receives a numeric SUB_CUSTOMER_ID parameter.
            if (input.SubCustomerID.HasValue) subcustid = (short)input.SubCustomerID.Value;
            
            
            // DoProcess adds no handling of its own, so a null result from GetBiographyDetail
            // reaches the caller unchanged.
            biographyDetail = GetBiographyDetail(input.CustomerID.GetNullAsEmptyString(), subcustid);

            return biographyDetail;
        }
        
        /// <summary>
        /// Returns the Biography Information for the Customer
        /// </summary>
        /// <param name="CustomerID"></param>
        /// <param name="SubCustomerID"></param>
        /// <returns></returns>
        public static GetBiographyInfoOutput GetBiographyDetail(string CustomerID, short SubCustomerID)
        {
            GetBiographyInfoOutput biographyDetail = null;
            try
            {
                _logger.Trace("Inside GetBiographyDetail method called from GetBiographyInfo  service operation");

                StoredProcedureRequest dsSPRequest = new StoredProcedureRequest("usp_GetBiographyInfo");
                //InputParameters
                ProductHelpers.AddInputParam(dsSPRequest, "MASTER_CUSTOMER_ID", CustomerID);
                ProductHelpers.AddInputParam(dsSPRequest, "SUB_CUSTOMER_ID", SubCustomerID);
                IQueryResult results = Global.App.Execute(dsSPRequest);

                // Three conditions must all hold: the query succeeded, at least one table came
                // back, and the first table has exactly one row. Zero rows and several rows both
                // leave biographyDetail null, so duplicate matches are not resolved by picking
                // one.
                if (results.Success && results.DataSet.Tables.Count > 0 && results.DataSet.Tables[0].Rows.Count == 1)
                {
                    biographyDetail = new GetBiographyInfoOutput();
                    DataRow row = results.DataSet.Tables[0].Rows[0];
                    biographyDetail.CustomerID = row["CUSTOMER_ID"].GetNullAsEmptyString();
                    // Unlike the text columns, SUB_CUSTOMER_ID is converted directly, so a DBNull
                    // value makes Convert.ToInt16 throw and the catch below turns that into the
                    // generic validation exception.
                    biographyDetail.SubCustomerID = Convert.ToInt16(row["SUB_CUSTOMER_ID"]);
                    biographyDetail.LabelName = row["LABEL_NAME"].GetNullAsEmptyString();
                    biographyDetail.EmployerName = row["PRIMARY_EMPLOYER"].GetNullAsEmptyString();
                    biographyDetail.CustomerAddress = row["CUSTOMER_ADDRESS"].GetNullAsEmptyString();
                    biographyDetail.EmailAddress = row["EMAIL_ADDRESS"].GetNullAsEmptyString();
                    biographyDetail.PrimaryPhone = row["PRIMARY_PHONE"].GetNullAsEmptyString();
                    biographyDetail.PrimaryFax = row["PRIMARY_FAX"].GetNullAsEmptyString();
                    string url = row["PRIMARY_URL"].GetNullAsEmptyString();
                    // Empty URLs stay empty and get no prefix.
                    if (!string.IsNullOrEmpty(url))
                    {
                        if (!url.Contains("http"))
                        {
                            url = string.Format("http://{0}", url);
                        }
                    }
                    biographyDetail.CustomerURL = url;
                    biographyDetail.CustomerImageName = row["IMAGE_NAME"].GetNullAsEmptyString();
                    biographyDetail.BiographyInformation = row["BIO_TEXT"].GetNullAsEmptyString();
                    biographyDetail.CustomerImagePath = row["IMAGE_URL"].GetNullAsEmptyString();
                    biographyDetail.CustomerTitle = row["TITLE_DESCRIPTION"].GetNullAsEmptyString();
                    biographyDetail.CustomerType = row["CUSTOMER_TYPE"].GetNullAsEmptyString();
                }
                // A null result is a normal outcome here, not an error, so it is only traced.
                if (biographyDetail == null)
                    _logger.Trace("No values returned for Customer " + CustomerID +". Verify if customer Address is set as confindential or restricted for display on the web");
                return biographyDetail;
            }
            catch (Exception ex)
            {
                // The full exception goes to the log only; callers get a fixed message without the
                // customer ID or cause.
                _logger.ErrorException("Error – could not get Biography Detail for customer: ", ex);
                throw ValidationHelpers.CreateException("Could not get Biography Detail for customer. See log for details");
            }
        }
        
    }
}
