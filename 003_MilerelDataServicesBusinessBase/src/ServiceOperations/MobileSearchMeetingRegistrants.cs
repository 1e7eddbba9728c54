/*
 * Searches the registrants of a meeting for mobile callers through the
 * MOBILE2_SEARCH_MTG_REGISTRANTS stored procedure and returns one page of directory entries.
 * DoProcess works out a staff flag, replaces a null search term with an empty string, builds the
 * request with GetSPRequest and executes it. The first result table gives the total match count,
 * and the second table gives the rows, which BuildResponse maps into MobileDirectoryResults.
 * Errors are logged with the serialized input and rethrown through
 * ValidationHelpers.CreateException with the full exception text.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using System;
using System.Data.Objects.DataClasses;
using Milerel.Logging;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.DataServices.Serialization;
using Milerel.Persistence;
using System.Data;
using CALNENIX.SqlObjects;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    /// <summary>
    /// MobileSearchMeetingRegistrants Service Operation Class. This class is derived from IServiceOperationManager class.
    /// The DoProcess method is implemeneted that provides business logic to get meeting Registrant list according
    /// to specified parameters for Mobile Meetings.
    /// </summary>
    internal class MobileSearchMeetingRegistrants : IServiceOperationManager
    {

        private static Logger _logger = LogManager.GetCurrentClassLogger();

        /// <summary>
        /// DoProcess method provides business logic to get meeting Registrant list according to specified parameters for Mobile Meetings.
        /// </summary>
        /// <param name="StateMgr">State Manager from Milerel.Persistence Assembly.</param>
        /// <param name="o">Business Entity type containing the input parameters.</param>
        /// <returns>Response containing the records retrieved from database if operation
        /// succeeded else any exception message or error message which might have occured while executing
        /// this operation.
        /// </returns>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            // Created up front so that an unsuccessful call still returns an output, with its
            // paging values zeroed and no registrant list.
            MobileSearchMeetingRegistrantsOutput mobileSearchMeetingRegistrantsResults = new MobileSearchMeetingRegistrantsOutput();
            // Sent as @IP_IS_STAFF. Only IsStaffMember decides it, and a null flag counts as not
            // staff.
            int isMember = 0;
            MobileSearchMeetingRegistrantsInput input = (MobileSearchMeetingRegistrantsInput)o;
            try
            {
                if ((input.IsStaffMember == true && input.IsStaffMember == true))
                {
                    isMember = 1;
                }
                // This changes the caller's input object itself, so the procedure always gets a
                // non-null search name and the failure log shows the empty term.
                if (input.SearchTerm == null)
                    input.SearchTerm = string.Empty;
                IStoredProcedureRequest sprequest = GetSPRequest("MOBILE2_SEARCH_MTG_REGISTRANTS", input.MasterCustomerID, input.SubCustomerID, input.ProductID,
                     input.StartIndex, input.ItemsPerPage, input.SearchTerm, isMember);
                //Execute Stored Procedure
                IQueryResult result = CALNENIX.Global.App.Execute(sprequest);

                // This branch needs the procedure to return the count at row 0, column 0 of the
                // first table and the page rows in a second table. If either is absent, the
                // indexing throws and the catch block reports it.
                if (result.Success && result.DataSet != null && result.DataSet.Tables.Count > 0)
                {
                    // PageSize and StartIndex repeat the nullable request values and are not
                    // worked out from the returned rows.
                    mobileSearchMeetingRegistrantsResults.PageSize = input.ItemsPerPage;
                    mobileSearchMeetingRegistrantsResults.StartIndex = input.StartIndex;
                    // For example, a count of 57 with ItemsPerPage 20 gives TotalResults 57, while
                    // the list holds whatever rows the second table carries.
                    mobileSearchMeetingRegistrantsResults.TotalResults = Convert.ToInt32(result.DataSet.Tables[0].Rows[0][0].ToString());
                    mobileSearchMeetingRegistrantsResults.MeetingRegistrantsList = BuildResponse(result.DataSet.Tables[1]);
                }
                else
                {
                    mobileSearchMeetingRegistrantsResults.PageSize = 0;
                    mobileSearchMeetingRegistrantsResults.StartIndex = 0;
                    mobileSearchMeetingRegistrantsResults.TotalResults = 0;
                }
            }
            catch (Exception ex)
            {
                _logger.ErrorException(string.Format("{0} Exception Occured in 'MobileSearchMeetingRegistrants' Service Operation{0}" +
                                                "============================= The error description is :", Environment.NewLine),
                                                ex
                                                );
                _logger.Error("{0} Input Parameters for 'MobileGetDirectoryListing' Service Operation are :{0}" +
                                                "============================={0}{1}", Environment.NewLine,
                                            input.ToSerializedXml());

                throw ValidationHelpers.CreateException(ex.ToString());
            }

            return mobileSearchMeetingRegistrantsResults;
        }

        /// <summary>
        /// Builds the request for the MobileSearchMeetingRegistrants Stored Procedure.
        /// </summary>
        /// <param name="spName">.</param>
        /// <param name="mcID">.</param>
        /// <param name="scID">.</param>
        /// <param name="productID">.</param>
        /// <param name="startIndex">.</param>
        /// <param name="itemsPerPage">.</param>
        /// <param name="searchTerm">.</param>
        /// <param name="IsStaffMember">.</param>
        /// <returns>
        /// The Stored Procedure request with its parameters.
        /// </returns>
        private IStoredProcedureRequest GetSPRequest(string spName, string mcID, int? scID, long? productID, int? startIndex, int? itemsPerPage, string searchTerm, int IsStaffMember)
        {
            // The search name is added third, between the sub customer ID and the product ID. Null
            // IDs and paging values are sent as 0, and searchTerm is passed as given.
            IStoredProcedureRequest sprequest = new StoredProcedureRequest(spName);
            sprequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_MC_ID", mcID, System.Data.ParameterDirection.Input));
            sprequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_SC_ID", scID.HasValue ? scID.Value : 0, System.Data.ParameterDirection.Input));
            sprequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_SEARCH_NAME", searchTerm, System.Data.ParameterDirection.Input));
            sprequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_PID", productID.HasValue ? productID.Value : 0, System.Data.ParameterDirection.Input));
            sprequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_START_INDEX", startIndex.HasValue ? startIndex.Value : 0, System.Data.ParameterDirection.Input));
            sprequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ROWS_PER_PAGE", itemsPerPage.HasValue ? itemsPerPage.Value : 0, System.Data.ParameterDirection.Input));
            sprequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_IS_STAFF", IsStaffMember, System.Data.ParameterDirection.Input));
            return sprequest;
        }

        /// <summary>
        /// Maps every row one to one, with no grouping or removal of duplicates. Missing text
        /// columns become empty strings, and a missing sub_customer_id becomes 0.
        /// </summary>
        private EntityCollection<MobileDirectoryResults> BuildResponse(DataTable dtInput)
        {
            EntityCollection<MobileDirectoryResults> collMobileDirectory = new EntityCollection<MobileDirectoryResults>();
            MobileDirectoryResults oMobileDirectory = null;

            foreach (DataRow dr in dtInput.Rows)
            {
                oMobileDirectory = new MobileDirectoryResults();
                oMobileDirectory.FirstName = dr["first_name"].GetNullAsEmptyString();
                oMobileDirectory.LastName = dr["last_name"].GetNullAsEmptyString();
                oMobileDirectory.PreferredName = dr["label_name"].GetNullAsEmptyString();
                // City and state are joined with a space. A row missing both gives a single space,
                // and a row missing only the city starts with a space.
                oMobileDirectory.Address = dr["city"].GetNullAsEmptyString() + " " + dr["state"].GetNullAsEmptyString();
                // ImageURL is set only when imageid has text. It is then the MobileCustomerImages
                // base combined with the ID plus ".profile.png", so ID 123 gives a path ending in
                // 123.profile.png. Otherwise ImageURL keeps its default.
                if (dr["imageid"].GetNullAsEmptyString().Length != 0)
                    oMobileDirectory.ImageURL = ModExtensions.URLCombine(ConfigHelper.MobileCustomerImages, dr["imageid"].ToString() + ".profile.png");
                oMobileDirectory.JobTitle = dr["primary_job_title"].GetNullAsEmptyString();
                oMobileDirectory.Type = dr["record_type"].GetNullAsEmptyString();
                // EmployerName is read from the display_line_2 column.
                oMobileDirectory.EmployerName = dr["display_line_2"].GetNullAsEmptyString();
                oMobileDirectory.MasterCustomerID = dr["master_customer_id"].GetNullAsEmptyString();
                oMobileDirectory.SubCustomerID = dr["sub_customer_id"] != DBNull.Value ? Convert.ToInt32(dr["sub_customer_id"].ToString()) : 0;
                collMobileDirectory.Add(oMobileDirectory);
            }
            return collMobileDirectory;
        }
    }

}
