/*
 * Answers a mobile request for one meeting's session list by running a stored procedure and
 * shaping its result tables into a response. Table 0 can hold several rows per session. Table 1
 * gives the meeting's time zone code, table 2 the session dates, and the table named
 * PARAMETERRETURNVALUES the total count. Each session is priced from the cached web-enabled
 * product data for a rate structure picked from the input, falling back to the row's own price
 * columns. Any exception inside the main try block is logged together with the serialized input
 * and rethrown through ValidationHelpers.
 */
using System;
using System.Data;
using System.Linq;
using Milerel.DataServices.EF.Model.Base.DataModel;
using CALNENIX;
using CALNENIX.API.ApplicationInfo;
using CALNENIX.API.CachedApplicationData;
using CALNENIX.API.WebInfo;
using CALNENIX.SqlObjects;
using CALNENIX.Shared;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Serialization;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.Persistence;
using Milerel.Logging;


namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    /// <summary>
    /// Service operation with no instance state. DoProcess is the entry point, and the private
    /// helpers depend only on their arguments and the shared application caches.
    /// </summary>
    internal class MobileGetMeetingSessionList : IServiceOperationManager
    {
        /// <summary>
        /// Static, so one logger serves every instance. It is written to only from the catch block
        /// in DoProcess.
        /// </summary>
        private static Logger _logger = LogManager.GetCurrentClassLogger();

        /// <summary>
        /// The cast of o runs before the try block, so input of the wrong type throws
        /// InvalidCastException without the logging done in the catch.
        /// </summary>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            string QualifiedRateStructure;
            MobileGetMeetingSessionListOutput resp = new MobileGetMeetingSessionListOutput();
            // Stored procedure flag: 1 when the caller is a member or a staff member, otherwise 0,
            // so staff are treated like members.
            int ismember = 0;
            // Stays 0 and only seeds the output parameter. The total actually returned is read
            // from the PARAMETERRETURNVALUES table.
            int totalCount = 0;
            MobileGetMeetingSessionListInput opt = (MobileGetMeetingSessionListInput)o;
            try
            {
                if (opt.IsMember == true || opt.IsStaffMember == true)
                    ismember = 1;

                // The argument order follows the GetSPRequest signature, where the session date
                // comes last, even though that method adds the parameters in a different order.
                IStoredProcedureRequest spRequest = GetSPRequest("MOBILE2_GET_MEETING_SESSION_LIST", opt.MeetingID, opt.StartIndex, opt.ItemsPerPage, ismember,
                                                                opt.LastAccessDate, totalCount, opt.SessionDate);
                IQueryResult result = Global.App.Execute(spRequest);
                // Set before the result is checked, so a NoDataFound response still carries the
                // server time.
                resp.AccessDateTime = Global.ServerDateTime;
                resp.strAccessDateTime = Global.ServerDateTime.ToString();

                // Only the presence of table 0 is checked here. The later reads of
                // PARAMETERRETURNVALUES, table 1 and table 2 depend on the procedure returning
                // them, and an exception from those reads lands in the catch.
                if (result.Success && result.DataSet != null && result.DataSet.Tables.Count > 0)
                {
                    // The rate structure is picked in three steps: with no customer id, the
                    // default rate structure of the configured default organization and unit is
                    // used; with a customer but no structure, one is computed for that customer;
                    // otherwise the caller's value is used as given.
                    if (string.IsNullOrEmpty(opt.MasterCustomerId))
                    {
                        QualifiedRateStructure = ApplicationDataCache.DefaultRateStructure(
                               ConfigHelper.DefaultOrganizationId,
                               ConfigHelper.DefaultOrganizationUnitId).RateStructure;
                    }
                    // If user is not logged in or qualified rate structure is not passed
                    else
                    if (string.IsNullOrEmpty(opt.QualifiedRateStructure))
                    {
                        // A missing SubCustomerId becomes 0, and the same customer is passed for
                        // both customer pairs.
                        QualifiedRateStructure = ProductHelpers.GetQualifiedRateStructure(
                           opt.MasterCustomerId, opt.SubCustomerId ?? 0, opt.MasterCustomerId, opt.SubCustomerId ?? 0);
                    }
                    else
                    {
                        QualifiedRateStructure = opt.QualifiedRateStructure;
                    }

                    // The time zone is looked up once per call and applied to every session built
                    // from table 0.
                    resp.SessionList = BuildResponse(result.DataSet.Tables[0], GetTimeZoneId(result.DataSet), QualifiedRateStructure);

                    resp.NoDataFound = false;
                    // The caller's StartIndex is echoed back so the client can match the page.
                    resp.StartIndex = opt.StartIndex;
                    // Reads row 0, column 1 of the return-values table. The value passes through
                    // GetNullAsEmptyString and then Convert.ToInt32, which throws on text that is
                    // not an integer, sending control to the catch.
                    resp.TotalResults = Convert.ToInt32(result.DataSet.Tables["PARAMETERRETURNVALUES"].Rows[0][1].GetNullAsEmptyString());
                    // Session dates are filled only for the first page (StartIndex 0, 1 or
                    // negative), so later pages do not repeat the date list.
                    if (opt.StartIndex <= 1)
                    {
                        foreach (DataRow oRate in result.DataSet.Tables[2].Rows)
                        {
                            // A DBNull start_date still adds an entry, with a null StartDate,
                            // instead of being skipped.
                            resp.SessionDates.Add(new SessionDateList
                                                  {
                                                      StartDate = oRate["start_date"] == DBNull.Value
                                                                  ? (DateTime?)null
                                                                  : Convert.ToDateTime(oRate["start_date"].ToString())
                                                  });
                        }
                    }
                }
                else
                {
                    // Reached when the call fails or returns no tables. SessionList and
                    // TotalResults are left unset in that case.
                    resp.NoDataFound = true;
                }
            }
            catch (Exception e)
            {
                // Logs the exception first, then a second entry with the input serialized to XML,
                // so the failing request can be replayed.
                _logger.ErrorException(string.Format("{0} Exception Occured in 'MobileGetMeetingSessionList' Service Operation" +
                                                    "{0}============================= The error description is :",
                                                    Environment.NewLine), e);
                _logger.Error(string.Format("{0} Input Parameters for 'MobileGetMeetingSessionList' Service Operation are :" +
                                            "{0}============================={0}{1}",
                                            Environment.NewLine, opt.ToSerializedXml()));
                // The new exception is built from e.ToString(), which includes the stack trace of
                // the original exception.
                throw ValidationHelpers.CreateException(e.ToString());
            }
            return resp;
        }


        /// <summary>
        /// Getting TimeZone value associated with selected meeting.
        /// </summary>
        /// <param name="ds">DataSet</param>
        /// <returns>TimeZoneId</returns>
        private string GetTimeZoneId(System.Data.DataSet ds)
        {
            string timeZoneCode = string.Empty;
            string timeZoneId = string.Empty;

            // Returns an empty string when table 1 is missing or empty, when TIME_ZONE_CODE is
            // blank, or when the MTG/TIME_ZONE code is not in the cache. Otherwise it returns that
            // code's Option4 value.
            if (ds.Tables.Count > 1 && ds.Tables[1].Rows.Count > 0)
            {
                timeZoneCode = ds.Tables[1].Rows[0]["TIME_ZONE_CODE"].GetNullAsEmptyString();
                if (!string.IsNullOrEmpty(timeZoneCode))
                {
                    IApplicationCode timeZoneData = null;
                    timeZoneData = ApplicationDataCache.ApplicationCode("MTG", "TIME_ZONE", timeZoneCode);
                    timeZoneId = timeZoneData != null ? timeZoneData.Option4 : string.Empty;
                }
            }

            return timeZoneId;
        }

        /// <summary>
        /// Looks up the code in the MTG/SESSION_TRACK cache and returns its Description, or an
        /// empty string when the code is unknown. It is called once for each track added, with no
        /// local caching.
        /// </summary>
        private static string GetTrackDescription(string trackCode)
        {
            IApplicationCode trackData = ApplicationDataCache.ApplicationCode("MTG", "SESSION_TRACK", trackCode);
            return trackData != null ? trackData.Description : string.Empty;
        }

        /// <summary>
        /// Get SP Request
        /// </summary>
        /// <param name="spName">SPName</param>
        /// <param name="meetingID">Meeting Id</param>
        /// <param name="startIndex">start Index</param>
        /// <param name="itemsperpage">Items per Page</param>
        /// <param name="ismember">Is Member</param>
        /// <param name="dtAccesstime">Last accessed time</param>
        /// <param name="TotalCount">Total Count</param>
        /// <param name="SessionStartDate">Session Start Date</param>
        /// <returns>SP Request</returns>
        private IStoredProcedureRequest GetSPRequest(string spName, long? meetingID, int? startIndex, int? itemsperpage, int ismember,
                                                     DateTime? dtAccesstime, int totalCount, DateTime? SessionStartDate)
        {
            // Null inputs are sent as 0 for the numeric parameters and as DateTime.MinValue for
            // the dates, so the procedure never receives a null. For example, a null ItemsPerPage
            // goes out as @IP_ROWS_PER_PAGE = 0.
            IStoredProcedureRequest spRequest = new StoredProcedureRequest(spName);
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@MEETING_ID",
                                                meetingID.HasValue ? meetingID.Value : 0, System.Data.ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_START_INDEX",
                                                startIndex.HasValue ? startIndex.Value : 0, System.Data.ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ROWS_PER_PAGE",
                                                itemsperpage.HasValue ? itemsperpage.Value : 0, System.Data.ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ISMEMBER",
                                                ismember, System.Data.ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_LAST_ACCESSED_DATE",
                                                dtAccesstime.HasValue ? dtAccesstime.Value : DateTime.MinValue, System.Data.ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_SESSION_START_DATE",
                                                SessionStartDate.HasValue ? SessionStartDate.Value : DateTime.MinValue, System.Data.ParameterDirection.Input));
            // Output parameter. The value passed only initializes it, and DoProcess reads the
            // count from the returned PARAMETERRETURNVALUES table rather than from this object.
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@OP_TOTAL_COUNT",
                                                totalCount, System.Data.ParameterDirection.Output));

            return spRequest;
        }

        /// <summary>
        /// Buld Response received from stored procedure.
        /// </summary>
        /// <param name="dtMain">broschure Data table</param>
        /// <param name="QRS">QRS</param>
        /// <returns></returns>
        public System.Data.Objects.DataClasses.EntityCollection<MobileMeetingSession> BuildResponse(DataTable dtMain, string TimeZoneId, String QRS)
        {
            // Groups the rows of dtMain into one entity per product_id. The first row seen for a
            // session sets its scalar fields and prices. Later rows for the same session only add
            // tracks, materials, speakers and sponsors not already present.
            var oRateResponse = new System.Data.Objects.DataClasses.EntityCollection<MobileMeetingSession>();
            MobileMeetingSession MainEntity = null;


            // Fill Meeting and Session data
            foreach (DataRow oRow in dtMain.Rows)
            {
                // A DBNull product_id becomes 0, so all such rows merge into a single session with
                // SessionID 0.
                var SessionId = oRow["product_id"] != DBNull.Value ? Convert.ToInt64(oRow["product_id"].ToString()) : 0;
                // Scans the sessions built so far for each row, so the grouping does not need the
                // rows to be sorted by product_id.
                MainEntity = (from c in oRateResponse where c.SessionID == SessionId select c).FirstOrDefault();
                if (MainEntity == null)
                {
                    // The UTC times convert start_date and end_date from the meeting's time zone.
                    // The plain StartDateTime and EndDateTime keep the stored value as text.
                    MainEntity = new MobileMeetingSession
                    {
                        SessionID = oRow["product_id"] != DBNull.Value ? Convert.ToInt64(oRow["product_id"].ToString()) : 0,
                        Title = oRow["short_name"].GetNullAsEmptyString(),
                        Description = oRow["mobile_short_text"].GetNullAsEmptyString(),
                        StartDateTime = oRow["start_date"] != DBNull.Value ? Convert.ToString(oRow["start_date"]) : string.Empty,
                        EndDateTime = oRow["end_date"] != DBNull.Value ? Convert.ToString(oRow["end_date"]) : string.Empty,
                        OrgID = oRow["org_id"].GetNullAsEmptyString(),
                        OrgUnitID = oRow["org_unit_id"].GetNullAsEmptyString(),
                        Location = oRow["assigned_room_id"].GetNullAsEmptyString(),
                        LocationDescription = oRow["assigned_room_description"].GetNullAsEmptyString(),
                        ProductStatus = oRow["product_status_code"].GetNullAsEmptyString(),
                        UTCStartDateTime = oRow["start_date"] == DBNull.Value ? (DateTime?)null : Convert.ToDateTime(oRow["start_date"].ToString()).ConvertFromTimeZoneToUTC(TimeZoneId),
                        UTCEndDateTime = oRow["end_date"] == DBNull.Value ? (DateTime?)null : Convert.ToDateTime(oRow["end_date"].ToString()).ConvertFromTimeZoneToUTC(TimeZoneId)
                    };
                    // Pricing is fetched once per distinct session, as a single-product request,
                    // not once per row.
                    var PIDs = new[] { MainEntity.SessionID.ToString() };
                    var BaseCurrency = ProductHelpers.BaseCurrency;
                    var ListRateStructure = ProductHelpers.ListRateStructure;
                    var MemberRateStructure = ProductHelpers.MemberRateStructure;

                    // The rate structure list is trimmed and split on commas, dropping empty
                    // entries. For example, " A,B, " becomes "A,B," after Trim and then ["A","B"].
                    // Spaces inside the list, as in "A, B", are kept, giving " B".
                    var prodResponse = ApplicationDataCache.GetWebEnabledProductsWithPriceFromCache
                                                            (
                                                                PIDs, QRS.Trim().Split(new[] { ',' }, StringSplitOptions.RemoveEmptyEntries),    // Params MUST be String[]
                                                                BaseCurrency, BaseCurrency,     // Params MUST be String
                                                                ListRateStructure,              // Param MUST be String.Empty or null
                                                                MemberRateStructure             // Param MUST be String.Empty or null
                                                            );

                    // Only the first entry returned is used, and all five price fields are copied
                    // from it.
                    if (prodResponse.Count > 0)
                    {
                        MainEntity.Price = prodResponse[0].ListPrice;
                        MainEntity.MemberPrice = prodResponse[0].MemberPrice;
                        MainEntity.YourPrice = prodResponse[0].YourPrice;
                        MainEntity.YourPriceRateCode = prodResponse[0].YourPriceRateCode;
                        MainEntity.YourPriceRateStructure = prodResponse[0].YourPriceRateStructure;
                    }
                    else
                    {
                        // Fallback when the cache returns no product: list and member prices come
                        // from the row, with DBNull read as 0, and the YourPrice fields are left
                        // unset.
                        MainEntity.Price = oRow["price"] != DBNull.Value ? Convert.ToDecimal(oRow["price"].ToString()) : 0;
                        MainEntity.MemberPrice = oRow["memberprice"] != DBNull.Value ? Convert.ToDecimal(oRow["memberprice"].ToString()) : 0;
                    }

                    // On the first row each child collection is created only when its key column
                    // is non-null. The add branch below calls FirstOrDefault on these collections.
                    if (oRow["session_track_code"] != DBNull.Value)
                    {
                        MainEntity.Track = new System.Data.Objects.DataClasses.EntityCollection<MobileTracks>{new MobileTracks
                                 {
                                      Tracks = oRow["session_track_code"].GetNullAsEmptyString(),
                                      Descr =  GetTrackDescription(oRow["session_track_code"].GetNullAsEmptyString())
                                 }}; 
                    }

                    // The material URL joins ProductDocumentURL with "id/name". For example,
                    // MaterialId 12 and Name "a.pdf" give the path "12/a.pdf". The char '/' is
                    // concatenated as text.
                    if (oRow["MaterialId"] != DBNull.Value)
                    {
                        MainEntity.Materials = new System.Data.Objects.DataClasses.EntityCollection<MobileMaterial>{new MobileMaterial
                         {
                             Id = oRow["MaterialId"].GetInt(),
                             Title = oRow["Name"].GetNullAsEmptyString(),
                             Description = oRow["FileDescription"].GetNullAsEmptyString(),
                             URL = ConfigHelper.ProductDocumentURL.URLCombine(oRow["MaterialId"].GetInt().ToString() + '/' + oRow["Name"].GetNullAsEmptyString())
                         }}; 
                    }

                    // The image URL is MobileCustomerImages combined with the image id plus
                    // ".profile.png", or null when the image id is empty. The same rule is used
                    // for sponsors.
                    if (oRow["Speaker_Master_Customer_Id"] != DBNull.Value)
                    {
                        MainEntity.Speakers = new System.Data.Objects.DataClasses.EntityCollection<MobileSpeaker>{new MobileSpeaker
                         {
                             MasterCustomerID = oRow["Speaker_Master_Customer_Id"].GetNullAsEmptyString(),
                             SubCustomerID = oRow["Speaker_Sub_Customer_Id"].GetInt(),
                             Name = oRow["Speaker_Name"].GetNullAsEmptyString(),
                             JobTitle = oRow["Speaker_JobTitle"].GetNullAsEmptyString(),
                             Employer = oRow["Speaker_Employer"].GetNullAsEmptyString(),
                             ImageURL = oRow["Speaker_ImageId"].GetNullAsEmptyString() != string.Empty ?
                                      ConfigHelper.MobileCustomerImages.URLCombine(oRow["Speaker_ImageId"].GetNullAsEmptyString() + ".profile.png") : null,
                             EmailAddress = oRow["Speaker_Email"].GetNullAsEmptyString(),
                             URL = oRow["Speaker_URL"].GetNullAsEmptyString()
                         }}; 
                    }

                    if (oRow["Sponsor_Master_Customer_Id"] != DBNull.Value)
                    {
                        MainEntity.Sponsors = new System.Data.Objects.DataClasses.EntityCollection<MobileSponsor>{new MobileSponsor
                          {
                              MasterCustomerId =  oRow["Sponsor_Master_Customer_Id"].GetNullAsEmptyString(),
                              SubCustomerId = oRow["Sponsor_Sub_Customer_Id"].GetInt(),
                              SponsorName = oRow["Sponsor_Name"].GetNullAsEmptyString().ToString(),
                              ImageURL = oRow["Sponsor_ImageId"].GetNullAsEmptyString() != string.Empty ?
                                      ConfigHelper.MobileCustomerImages.URLCombine(oRow["Sponsor_ImageId"].GetNullAsEmptyString() + ".profile.png") : null
                          }}; 
                    }
                    // The session is added only after its first row's children are filled, so
                    // later rows find it through the search above.
                    oRateResponse.Add(MainEntity);
                }

                // Add Track Data if available
                else
                {
                    // Rows repeat each child once per combination of the other child columns, so
                    // each add is guarded by a duplicate check. Tracks are matched by their code.
                    if (oRow["session_track_code"] != DBNull.Value && MainEntity.Track.FirstOrDefault(c => c.Tracks == oRow["session_track_code"].GetNullAsEmptyString()) == null)
                    {
                        MainEntity.Track.Add(new MobileTracks
                        {
                            Tracks = oRow["session_track_code"].GetNullAsEmptyString(),
                            Descr = GetTrackDescription(oRow["session_track_code"].GetNullAsEmptyString())
                        }); 
                    }

                    // Add Material Data if available
                    if (oRow["MaterialId"] != DBNull.Value && MainEntity.Materials.FirstOrDefault(c => c.Id == oRow["MaterialId"].GetInt() && c.Title == oRow["Name"].GetNullAsEmptyString()) == null)
                    {
                        // Materials count as duplicates only when both the Id and the Name match.
                        MainEntity.Materials.Add(new MobileMaterial
                        {
                            Id = oRow["MaterialId"].GetInt(),
                            Title = oRow["Name"].GetNullAsEmptyString(),
                            Description = oRow["FileDescription"].GetNullAsEmptyString(),
                            URL = ConfigHelper.ProductDocumentURL.URLCombine(oRow["MaterialId"].GetInt().ToString() + '/' + oRow["Name"].GetNullAsEmptyString())
                        }); 
                    }

                    // Add speaker if available
                    if (oRow["Speaker_Master_Customer_Id"] != DBNull.Value && MainEntity.Speakers.FirstOrDefault(c => c.MasterCustomerID == oRow["Speaker_Master_Customer_Id"].GetNullAsEmptyString()
                                                                                     && c.SubCustomerID == oRow["Speaker_Sub_Customer_Id"].GetInt()) == null)
                    {
                        // Speakers are matched on the pair of master and sub customer ids, so one
                        // person with two sub ids appears twice.
                        MainEntity.Speakers.Add(new MobileSpeaker
                        {
                            MasterCustomerID = oRow["Speaker_Master_Customer_Id"].GetNullAsEmptyString(),
                            SubCustomerID = oRow["Speaker_Sub_Customer_Id"].GetInt(),
                            Name = oRow["Speaker_Name"].GetNullAsEmptyString(),
                            JobTitle = oRow["Speaker_JobTitle"].GetNullAsEmptyString(),
                            Employer = oRow["Speaker_Employer"].GetNullAsEmptyString(),
                            ImageURL = oRow["Speaker_ImageId"].GetNullAsEmptyString() != string.Empty ?
                                      ConfigHelper.MobileCustomerImages.URLCombine(oRow["Speaker_ImageId"].GetNullAsEmptyString() + ".profile.png") : null,
                            EmailAddress = oRow["Speaker_Email"].GetNullAsEmptyString(),
                            URL = oRow["Speaker_URL"].GetNullAsEmptyString(),
                        }); 
                    }

                    // Add Sponsor if available
                    if (oRow["Sponsor_Master_Customer_Id"] != DBNull.Value && MainEntity.Sponsors.FirstOrDefault(c => c.MasterCustomerId == oRow["Sponsor_Master_Customer_Id"].GetNullAsEmptyString()
                                                                                     && c.SubCustomerId == oRow["Sponsor_Sub_Customer_Id"].GetInt()) == null)
                    {
                        // Sponsors are deduplicated in the same way as speakers, on the pair of
                        // master and sub customer ids.
                        MainEntity.Sponsors.Add(new MobileSponsor
                        {
                            MasterCustomerId = oRow["Sponsor_Master_Customer_Id"].GetNullAsEmptyString(),
                            SubCustomerId = oRow["Sponsor_Sub_Customer_Id"].GetInt(),
                            SponsorName = oRow["Sponsor_Name"].GetNullAsEmptyString().ToString(),
                            ImageURL = oRow["Sponsor_ImageId"].GetNullAsEmptyString() != string.Empty ?
                                      ConfigHelper.MobileCustomerImages.URLCombine(oRow["Sponsor_ImageId"].GetNullAsEmptyString() + ".profile.png") : null
                        }); 
                    }
                }
            }

            // Sessions come back in the order their product_id first appears in dtMain.
            return oRateResponse;
        }
    }
}
