/*
 * Fetches the detail of one exhibitor for the mobile service. DoProcess builds a request for the
 * MOBILE2_GET_EXHIBITOR_DETAIL stored procedure through GetSPRequest and executes it. It hands the
 * second result table to BuildResponse, which folds its rows into lists of distinct contacts and
 * products. DoProcess then takes the directory description from that second table and the
 * exhibitor name from the first. A failed or empty result yields an output flagged NoDataFound,
 * and any exception is logged with the serialized input and rethrown as a validation exception.
 */
using System;
using System.Data;
using System.Data.Objects.DataClasses;
using System.Linq;
using Milerel.DataServices.Business.Base.DTOs;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Business.Base.MobileHelpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Common.Helpers;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.DataServices.Serialization;
using Milerel.Logging;
using Milerel.Persistence;
using CALNENIX.SqlObjects;
using CALNENIXGlobal = CALNENIX.Global;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    internal class MobileGetExhibitorDetail : IServiceOperationManager
    {
        private static Logger _logger = LogManager.GetCurrentClassLogger();

        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            MobileGetExhibitorDetailOutput exhibitorDetail = new MobileGetExhibitorDetailOutput();
            // The cast runs before the try block, so an input of the wrong type throws
            // InvalidCastException without passing through the logging in the catch below.
            MobileGetExhibitorDetailInput exhibitorInput = (MobileGetExhibitorDetailInput)o;
            try
            {
                _logger.Debug(string.Format("{0}Inside 'DoProcess method of MobileGetExhibitorDetail' Service Operation{0}=============================", Environment.NewLine));
                
                IStoredProcedureRequest request = GetSPRequest("MOBILE2_GET_EXHIBITOR_DETAIL", exhibitorInput.XbtID, exhibitorInput.XbtParentProduct,
                                                                exhibitorInput.XbtProductCode, exhibitorInput.MasterCustomerId, exhibitorInput.SubCustomerId);

                IQueryResult response = CALNENIXGlobal.App.Execute(request);

                // Table 1 holds the contact and product rows and table 0 the signage name, so
                // table 1 must have rows. A call that reports failure and a successful call with
                // an empty table 1 both end the same way, with NoDataFound set.
                if (response.Success && response.DataSet.Tables.Count > 1 && response.DataSet.Tables[1].Rows.Count > 0)
                {
                    exhibitorDetail = BuildResponse(exhibitorInput.XbtID,
                                  exhibitorInput.XbtParentProduct,
                                  exhibitorInput.XbtProductCode,
                                  response.DataSet.Tables[1]);

                    // Only the first row of table 1 is read for main_descr, and the values in
                    // later rows are ignored.
                    exhibitorDetail.DirectoryDescription = response.DataSet.Tables[1].Rows[0]["main_descr"].GetNullAsEmptyString();
                    // Table 0 may be empty, in which case ExhibitorName keeps the output type's
                    // default.
                    if (response.DataSet.Tables[0].Rows.Count > 0)
                    {
                        exhibitorDetail.ExhibitorName = response.DataSet.Tables[0].Rows[0]["signage_name"].GetNullAsEmptyString();
                    }
                }
                else
                {
                    exhibitorDetail.NoDataFound = true;
                }

            }
            catch (Exception ex)
            {
                _logger.ErrorException(string.Format("{0} Exception Occured in 'MobileGetExhibitorDetail' Service Operation{0}============================= The error description is : ", Environment.NewLine), ex);
                _logger.Error(string.Format("{0} Input Parameters for 'MobileGetExhibitorDetail' Service Operation are :{0}============================={0}{1}", Environment.NewLine, exhibitorInput.ToSerializedXml()));
                // The full exception text, stack trace included, becomes the message of the new
                // exception, and the original exception object is not attached to it.
                throw ValidationHelpers.CreateException(ex.ToString());
            }
            return exhibitorDetail;
        }

        internal static IStoredProcedureRequest GetSPRequest(string spName, long? xbtID, string xbtParentProduct, string xbtProductCode,string MCID, int? SCID)
        {
            //Setup up our SP Request instance
            var sp_request = new StoredProcedureRequest(spName);

            //Add InvocationParameters to our request
            sp_request.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_XBT_PID", (xbtID.HasValue) ? xbtID.Value : 0, ParameterDirection.Input));
            sp_request.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_XBT_PARENT_PRODUCT", xbtParentProduct, ParameterDirection.Input));
            sp_request.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_XBT_PRODUCT_CODE", xbtProductCode, ParameterDirection.Input));
            sp_request.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_SHIP_MC_ID", MCID));
            sp_request.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_SHIP_SC_ID", (SCID.HasValue) ? SCID.Value : 0, ParameterDirection.Input));

            return sp_request;
        }

        /// <summary>
        /// Each row can carry one contact ID and one product ID, and contacts and products are
        /// deduplicated by ID, with the first row seen supplying each entry's values. For example,
        /// rows (contact 5, product 9) and (contact 5, product 10) give one contact and two
        /// products.
        /// </summary>
        public MobileGetExhibitorDetailOutput BuildResponse(long? xbtid, string xbtParentProduct, string xbtProductCode, DataTable dtMain)
        {
            var exhibitorDetail = new MobileGetExhibitorDetailOutput();
            var xbtContacts = new EntityCollection<MobileXbtContact>();
            var xbtProducts = new EntityCollection<MobileXbtProduct>();
            MobileXbtContact xbtBoothContact = null;
            MobileXbtProduct xbtBoothproduct = null;

            foreach (DataRow dr in dtMain.Rows)
            {
                // DBNull becomes 0, which the checks below treat as absent. IDs are parsed from
                // their text, so a non-numeric value throws FormatException, which DoProcess logs
                // and rethrows.
                long? xbtBoothContactID = (dr["ORDER_XBT_BOOTH_CONTACT_ID"] != System.DBNull.Value) ? Convert.ToInt64(dr["ORDER_XBT_BOOTH_CONTACT_ID"].ToString()) : 0;
                long? xbtBoothproductID = (dr["ORDER_XBT_BOOTH_PRODUCT_ID"] != System.DBNull.Value) ? Convert.ToInt64(dr["ORDER_XBT_BOOTH_PRODUCT_ID"].ToString()) : 0;

                // The duplicate check scans the list built so far, so the work grows with the
                // square of the row count. The column name contacT_type still resolves because
                // DataRow column lookup falls back to a case-insensitive match.
                if (xbtBoothContactID > 0 && xbtContacts.FirstOrDefault(c => c.ID == xbtBoothContactID) == null)
                {
                    xbtBoothContact = new MobileXbtContact()
                    {
                        ID = xbtBoothContactID,
                        Name = dr["contact_name"].GetNullAsEmptyString(),
                        EMail = dr["contact_email"].GetNullAsEmptyString(),
                        Fax = dr["contact_fax"].GetNullAsEmptyString(),
                        Phone = dr["contact_phone"].GetNullAsEmptyString(),
                        Type = dr["contacT_type"].GetNullAsEmptyString()
                    };
                    xbtContacts.Add(xbtBoothContact);
                }
                if (xbtBoothproductID > 0 && xbtProducts.FirstOrDefault(c => c.ID == xbtBoothproductID) == null)
                {
                    xbtBoothproduct = new MobileXbtProduct()
                    {
                        ID = xbtBoothproductID,
                        Category = dr["product_category_code"].GetNullAsEmptyString(),
                        SubCategory = dr["product_category_subcode"].GetNullAsEmptyString(),
                        BrandName = dr["product_brand_name"].GetNullAsEmptyString(),
                        Description = dr["directory_description"].GetNullAsEmptyString()
                    };
                    xbtProducts.Add(xbtBoothproduct);
                }

            }
            // The flag is cleared even when no row had a positive ID, so both lists can be empty
            // while NoDataFound is false.
            exhibitorDetail.NoDataFound = false;
            exhibitorDetail.XBTProducts = xbtProducts;
            exhibitorDetail.XBTContacts = xbtContacts;
            return exhibitorDetail;
        }
    }
}
