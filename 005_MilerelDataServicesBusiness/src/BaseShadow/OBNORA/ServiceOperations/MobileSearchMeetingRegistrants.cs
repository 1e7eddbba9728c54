/*
 * Runs a paged search of meeting registrants for mobile clients. DoProcess turns the input into a
 * 0/1 staff flag and a non-null search term. GetSPRequest packs these, with the customer, product
 * and paging values, into a stored procedure request. In the result, the first table supplies the
 * total count, and BuildResponse maps the second table row by row into directory result entities.
 * When the call fails or returns no tables, the paging fields are zeroed and no list is set; any
 * exception is logged with the serialized input and rethrown as a validation exception.
 */
using EF = Milerel.DataServices.EF.Model.OBNORA.DataModel;
using DS = Milerel.DataServices.Common.Interfaces;
using Milerel.Logging;
using P5_Extensions = Milerel.DataServices.Business.Base.Helpers;
using P5_Serialization = Milerel.DataServices.Serialization;
using Milerel.DataServices.Serialization;
using Sql = CALNENIX.SqlObjects;
using Milerel.Persistence;
using System;
using System.Data.Objects.DataClasses;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.DataServices.Common.Interfaces;
using System.Data;
using CALNENIX.SqlObjects;
using System.Configuration;
namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    /// <summary>
    /// This class is created to manage the 'search meeting registrants' service operation to return the search results for the mobile 
    /// </summary>
    class MobileSearchMeetingRegistrants : IServiceOperationManager
    {
        #region private field
        /// <summary>
        /// Static, so one logger is shared by every instance; it is written only from the catch
        /// block in DoProcess.
        /// </summary>
        private static Logger _logger = LogManager.GetCurrentClassLogger();
        #endregion

        #region "IServiceOperationManager Implementation"
        /// <summary>
        /// The incoming entity must be a MobileSearchMeetingRegistrantsInput; the cast sits inside
        /// the try, so a wrong type is logged and rethrown like any other failure.
        /// </summary>
        public Milerel.DataServices.Common.Interfaces.BusinessEntity DoProcess(Milerel.Persistence.IBocStateProvider StateMgr, DS.BusinessEntity o)
        {
            MobileSearchMeetingRegistrantsOutput response = new MobileSearchMeetingRegistrantsOutput();
            // The stored procedure takes the staff flag as an int, so a null or false
            // IsStaffMember leaves it at 0 and only true gives 1.
            int isStaff = 0;
            var input = (MobileSearchMeetingRegistrantsInput)o;
            try
            {
                if (input.IsStaffMember != null)
                {
                    bool isStaffMember = (bool)input.IsStaffMember;
                    if (isStaffMember == true && input.IsStaffMember == true)
                    {
                        isStaff = 1;
                    }
                }
                // A null search term is replaced by an empty string, so the @IP_SEARCH_NAME
                // parameter always carries a string.
                if (input.SearchTerm == null)
                    input.SearchTerm = string.Empty;

                // The nullable ids and paging values are passed through as they are; GetSPRequest
                // turns each null into 0.
                Sql.IStoredProcedureRequest req = GetSPRequest("MOBILE2_SEARCH_MTG_REGISTRANTS", input.MasterCustomerID,
                                       input.SubCustomerID, input.ProductID,
                                       input.StartIndex, input.ItemsPerPage, input.SearchTerm, isStaff);

                Sql.IQueryResult result = CALNENIX.Global.App.Execute(req);

                // Total count and registrant rows are read only when the call reports success and
                // returned at least one table.
                if (result.Success == true && result.DataSet != null && result.DataSet.Tables.Count > 0)
                {
                    // The requested paging is echoed back, e.g. StartIndex 20 and ItemsPerPage 10
                    // return 20 and 10 together with the total the procedure reports.
                    response.PageSize = input.ItemsPerPage;
                    response.StartIndex = input.StartIndex;
                    // The first cell of the first table is converted through its string form, e.g.
                    // a cell holding 57 becomes "57" and then 57.
                    response.TotalResults = Convert.ToInt32(result.DataSet.Tables[0].Rows[0][0].ToString());
                    response.MeetingRegistrantsList = BuildResponse(result.DataSet.Tables[1]);

                }
                else
                {
                    // On this path MeetingRegistrantsList is never assigned, so callers see zeroed
                    // paging with no result list.
                    response.PageSize = 0;
                    response.StartIndex = 0;
                    response.TotalResults = 0;

                }
            }

            catch (Exception ex)
            {
                // The exception is logged first and the serialized input second, then the
                // exception's full text is wrapped in the validation exception sent to the caller.
                _logger.ErrorException(
                    string.Format("{0} Exception Occured in 'MobileSearchMeetingRegistrants' Service Operation{0}=============================" +
                                  " The error description is :", Environment.NewLine), ex);
                _logger.Error("{0} Input Parameters for 'MobileGetDirectoryListing' Service Operation are :{0}=============================" +
                              "{0}{1}", Environment.NewLine, ((MobileSearchMeetingRegistrantsInput)o).ToSerializedXml());
                throw ValidationHelpers.CreateException(ex.ToString());
            }

            return response;
        }
        #endregion

        /// <summary>
        /// Builds the request for the given procedure name, adding seven input parameters; nullable
        /// values become 0 so no parameter is sent as null.
        /// </summary>
        private Sql.IStoredProcedureRequest GetSPRequest(string spName, string mcID,
            int? scID, Int64? productID, int? startIndex, int? itemsPerPage, string searchTerm, int IsStaffMember)
        {
            Sql.IStoredProcedureRequest spRequest = new Sql.StoredProcedureRequest(spName);

            spRequest.InvocationParameters.Add(new Sql.StoredProcedureParameterItem("@IP_MC_ID",
                                                                                mcID,
                                                                                ParameterDirection.Input));

            // A null sub customer id is sent as 0; product id, start index and rows per page
            // follow the same rule below.
            spRequest.InvocationParameters.Add(new Sql.StoredProcedureParameterItem("@IP_SC_ID",
                                                                                (scID != null) ? scID.Value : 0,
                                                                                ParameterDirection.Input));

            spRequest.InvocationParameters.Add(new Sql.StoredProcedureParameterItem("@IP_SEARCH_NAME",
                                                                                searchTerm,
                                                                                ParameterDirection.Input));

            spRequest.InvocationParameters.Add(new Sql.StoredProcedureParameterItem("@IP_PID",
                                                                              (productID != null) ? productID.Value : 0,
                                                                              ParameterDirection.Input));

            spRequest.InvocationParameters.Add(new Sql.StoredProcedureParameterItem("@IP_START_INDEX",
                                                                             (startIndex != null) ? startIndex.Value : 0,
                                                                             ParameterDirection.Input));

            spRequest.InvocationParameters.Add(new Sql.StoredProcedureParameterItem("@IP_ROWS_PER_PAGE",
                                                                              (itemsPerPage != null) ? itemsPerPage.Value : 0,
                                                                              ParameterDirection.Input));

            // Receives the 0/1 value computed in DoProcess, not a bool.
            spRequest.InvocationParameters.Add(new Sql.StoredProcedureParameterItem("@IP_IS_STAFF",
                                                                              IsStaffMember,
                                                                              ParameterDirection.Input));

            return spRequest;
        }


        /// <summary>
        /// Maps each row of the registrant table to a MobileDirectoryResults in table order; an
        /// empty table gives an empty collection.
        /// </summary>
        private EntityCollection<MobileDirectoryResults> BuildResponse(DataTable dtInput)
        {
            EntityCollection<MobileDirectoryResults> elist = new EntityCollection<MobileDirectoryResults>();
            MobileDirectoryResults eCurrent = null;
            var customerImageUrl = ConfigurationManager.AppSettings["CustomerImageURL"];
            foreach (DataRow drRow in dtInput.Rows)
            {
                eCurrent = new MobileDirectoryResults();


                // Text columns are read through GetNullAsEmptyString before being assigned.
                eCurrent.FirstName = drRow["first_name"].GetNullAsEmptyString();
                eCurrent.LastName = drRow["last_name"].GetNullAsEmptyString();
                eCurrent.PreferredName = drRow["label_name"].GetNullAsEmptyString();
                // City and state are joined with a single space, e.g. "Austin" and "TX" give
                // "Austin TX".
                eCurrent.Address = drRow["city"].GetNullAsEmptyString() + " "
                                + drRow["state"].GetNullAsEmptyString();
                // ImageURL is set only when imageid has text; otherwise it keeps its default
                // value.
                if (drRow["imageid"].GetNullAsEmptyString().Length > 0)
                {
                    // The file name is the image id plus ".profile.png", e.g. id 42 gives a URL
                    // under ConfigHelper.MobileCustomerImages ending in "42.profile.png".
                    eCurrent.ImageURL = ModExtensions.URLCombine(ConfigHelper.MobileCustomerImages,
                    drRow["imageid"].ToString() + ".profile.png");
                }
              
                eCurrent.JobTitle = drRow["primary_job_title"].GetNullAsEmptyString();
                eCurrent.Type = drRow["record_type"].GetNullAsEmptyString();
                eCurrent.EmployerName = drRow["display_line_2"].GetNullAsEmptyString();

                eCurrent.MasterCustomerID = drRow["master_customer_id"].GetNullAsEmptyString();
                // A DBNull sub customer id becomes 0; any other value is parsed from its string
                // form, e.g. 3 gives 3.
                eCurrent.SubCustomerID = (drRow["sub_customer_id"] != DBNull.Value)
                                                                            ? Convert.ToInt32(drRow["sub_customer_id"].ToString())
                                                                            : 0;

                elist.Add(eCurrent);

            }
            return elist;
        }


    }
}
