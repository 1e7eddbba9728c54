/*
 * Returns the contacts, products and descriptive text for one exhibitor at one exhibition, without
 * caching. DoProcess runs MOBILE2_GET_EXHIBITOR_DETAIL with parameters composed by GetSPRequest,
 * and expects two result tables. The second table feeds BuildResponse, which collects distinct
 * contacts and products, and also supplies the directory description. The first table supplies the
 * exhibitor's signage name. Exceptions are logged with the serialized input and rethrown.
 */
using System;
using Milerel.DataServices.Common.Interfaces;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using Milerel.Logging;
using CALNENIX.SqlObjects;
using System.Data;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Serialization;
using System.Linq;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    // Service Operation Declaration
    internal class MobileGetExhibitorDetail : IServiceOperationManager
    {
        #region LogManager Declaration
        private static Logger _logger = LogManager.GetCurrentClassLogger();
        #endregion

        #region IServiceOperationManager Implementation
        /// <summary>
        /// When no data comes back, the output created here is returned with only NoDataFound set.
        /// On success it is replaced by the object from BuildResponse.
        /// </summary>
        public BusinessEntity DoProcess(Persistence.IBocStateProvider StateMgr, BusinessEntity o)
        {
            MobileGetExhibitorDetailOutput _objOutput = new MobileGetExhibitorDetailOutput();

            // Type cast the input object to dataobect
            MobileGetExhibitorDetailInput _exhibitorInput = (MobileGetExhibitorDetailInput)o;

            try
            {
                _logger.Debug(string.Format("{0}Inside 'DoProcess method of MobileGetExhibitorDetail' Service Operation{0}=============================", Environment.NewLine));
               
                // Get a new Instance of IStoredProceudure request
                IStoredProcedureRequest _cmdRequest = GetSPRequest("MOBILE2_GET_EXHIBITOR_DETAIL",
                                                       _exhibitorInput.XbtID,
                                                       _exhibitorInput.XbtParentProduct,
                                                       _exhibitorInput.XbtProductCode,
                                                       _exhibitorInput.MasterCustomerId,
                                                      _exhibitorInput.SubCustomerId);

                // A result with data must hold at least two tables, because the check that follows
                // reads table 1 for rows and table 0 for the name.
                IQueryResult result = CALNENIX.Global.App.Execute(_cmdRequest);

                //The call has to be successful, should have returned data and the the primary queries has to have returned data      
                if (result.Success && result.DataSet.Tables.Count > 1 && result.DataSet.Tables[1].Rows.Count > 0)
                {
                    // Process and create the response object
                    _objOutput = BuildResponse(_exhibitorInput.XbtID, _exhibitorInput.XbtParentProduct, _exhibitorInput.XbtProductCode, result.DataSet.Tables[1]);
                    // The description is taken from the first detail row only, so any other value
                    // in later rows is ignored.
                    _objOutput.DirectoryDescription = result.DataSet.Tables[1].Rows[0]["main_descr"].GetNullAsEmptyString();// from the main rs

                    // Table 0 can be empty without failing the call; ExhibitorName is then left
                    // unset.
                    if (result.DataSet.Tables[0].Rows.Count > 0)
                    {
                        _objOutput.ExhibitorName = result.DataSet.Tables[0].Rows[0]["signage_name"].GetNullAsEmptyString();
                    }
                }
                else
                {
                    // Both a failed call and a call with no detail rows end here, and they cannot
                    // be told apart in the output.
                    _objOutput.NoDataFound = true;
                }
            }
            catch (Exception ex)
            {
                // The exception is logged first and the input afterwards, and then an exception
                // built from ex.ToString() is thrown to the caller.
                _logger.ErrorException(string.Format("{0} Exception Occured in 'MobileGetExhibitorDetail' Service Operation{0}============================= The error description is : ", Environment.NewLine), ex);
                _logger.Error(string.Format("{0} Input Parameters for 'MobileGetExhibitorDetail' Service Operation are :{0}============================={0}{1}", Environment.NewLine, _exhibitorInput.ToSerializedXml()));

                // Throw the exception to the caller
                throw ValidationHelpers.CreateException(ex.ToString());
            }

            return _objOutput;
        }

        // Private method to compose the Stored Procedure request
        internal static IStoredProcedureRequest GetSPRequest(string spName,
            Int64? xbtID,
            string xbtParentProduct,
            string xbtProductCode,
            string MCID,
           int? SCID)
        {
            // Create a new Instance of Common Interface for Database Request
            IStoredProcedureRequest _cmdRequest = new StoredProcedureRequest(spName);

                // As in the list operation, a null ID or sub customer ID is sent as 0 rather than
                // as a database null.
                _cmdRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_XBT_PID", xbtID.HasValue ? xbtID.Value : 0, System.Data.ParameterDirection.Input));
                _cmdRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_XBT_PARENT_PRODUCT", xbtParentProduct, System.Data.ParameterDirection.Input));
                _cmdRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_XBT_PRODUCT_CODE", xbtProductCode, System.Data.ParameterDirection.Input));
                // This parameter uses the two-argument constructor, so its direction is whatever
                // StoredProcedureParameterItem uses by default.
                _cmdRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_SHIP_MC_ID", MCID));
                _cmdRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_SHIP_SC_ID", SCID.HasValue ? SCID.Value : 0, System.Data.ParameterDirection.Input));

                return _cmdRequest;
        }

        /// <summary>
        /// Unlike the list operation, this does not group by customer. All rows go into one flat
        /// contact list and one flat product list, deduplicated by ID. For example, rows with
        /// product IDs 3, 0, 3 and 6 yield products 3 and 6. NoDataFound is always false here.
        /// </summary>
        public MobileGetExhibitorDetailOutput BuildResponse(Int64? xbtid,
            string xbtParentProduct,
            string xbtProductCode,
            DataTable dtMain)
        {
            MobileGetExhibitorDetailOutput objOutput = new MobileGetExhibitorDetailOutput();
            EntityCollection<MobileXbtContact> xbtContactList = new EntityCollection<MobileXbtContact>();
            EntityCollection<MobileXbtProduct> xbtProductList = new EntityCollection<MobileXbtProduct>();

            MobileXbtContact objContact = null;
            MobileXbtProduct objProduct = null;

            foreach (DataRow dr in dtMain.Rows)
            {
                // DBNull IDs become 0, and non-numeric text makes Convert.ToInt64 throw into
                // DoProcess's handler.
                long? xbtBoothContactID = (dr["ORDER_XBT_BOOTH_CONTACT_ID"] == DBNull.Value) ? 0 : Convert.ToInt64(dr["ORDER_XBT_BOOTH_CONTACT_ID"].ToString());
                long? xbtBoothproductID = (dr["ORDER_XBT_BOOTH_PRODUCT_ID"] == DBNull.Value) ? 0 : Convert.ToInt64(dr["ORDER_XBT_BOOTH_PRODUCT_ID"].ToString());

                // Contact and product are checked independently, so a row may add either one, both
                // or neither.
                if (xbtBoothContactID > 0)
                {
                    // Each check scans the whole collection built so far, and the first row
                    // carrying a given ID supplies that contact's fields.
                    if(xbtContactList.FirstOrDefault(c=>c.ID==xbtBoothContactID)==null)
                    {
                        objContact = new MobileXbtContact
                        {
                            ID = xbtBoothContactID,
                            Name = dr["contact_name"].GetNullAsEmptyString(),
                            EMail = dr["contact_email"].GetNullAsEmptyString(),
                            Fax = dr["contact_fax"].GetNullAsEmptyString(),
                            Phone = dr["contact_phone"].GetNullAsEmptyString(),
                            Type = dr["contacT_type"].GetNullAsEmptyString()
                        };

                        xbtContactList.Add(objContact);
                    }

                }

                if (xbtBoothproductID > 0)
                {
                    if (xbtProductList.FirstOrDefault(f => f.ID == xbtBoothproductID)==null)
                    {
                        // Here the product description is read from directory_description.
                        objProduct = new MobileXbtProduct
                        {
                            ID = xbtBoothproductID,
                            Category = dr["product_category_code"].GetNullAsEmptyString(),
                            SubCategory = dr["product_category_subcode"].GetNullAsEmptyString(),
                            BrandName = dr["product_brand_name"].GetNullAsEmptyString(),
                            Description = dr["directory_description"].GetNullAsEmptyString()
                        };

                        xbtProductList.Add(objProduct);
                    }
                }
            }

            // Both collections are assigned even when empty, so the output never carries null
            // contact or product collections.
            objOutput.NoDataFound = false;
            objOutput.XBTProducts = xbtProductList;
            objOutput.XBTContacts = xbtContactList;


            return objOutput;

        }
        #endregion
    }
}
