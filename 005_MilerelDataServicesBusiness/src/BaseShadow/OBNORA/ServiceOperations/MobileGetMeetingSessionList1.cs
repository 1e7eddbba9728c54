/*
 * Returns a paged list of sessions for one meeting to a mobile caller and keeps each result in the
 * ASP.NET cache. DoProcess resolves a rate structure through GetQRS and builds a cache key from it
 * and the request. On a cache hit it returns the stored output. Otherwise it runs the stored
 * procedure built by GetSPRequest and reads its tables: table 0 through BuildResponse, table 1
 * through GetTimeZoneId, table 2 for session dates, and PARAMETERRETURNVALUES for the total.
 * BuildResponse folds the joined rows into one item per session. Any exception is logged with the
 * serialized input and rethrown through ValidationHelpers.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Data;
using System.Configuration;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.DataServices.Business.Base.DTOs;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Serialization;
using CALNENIX.API.ApplicationInfo;
using CALNENIX.API.CachedApplicationData;
using CALNENIX.API.WebInfo;
using CALNENIX.SqlObjects;
using System.Web;
using Milerel.Persistence;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    /// <summary>
    /// Service operation invoked through IServiceOperationManager.DoProcess. It holds no instance
    /// state, so every call works only from its input and the caches it reads.
    /// </summary>
    class MobileGetMeetingSessionList1 : IServiceOperationManager
    {

        private static readonly Milerel.Logging.Logger _logger = Milerel.Logging.LogManager.GetCurrentClassLogger();

        /// <summary>
        /// A missing or empty IsContextCacheEnabled setting counts as enabled. Otherwise only
        /// "true", in any letter case, enables it: "TRUE" gives true, while "yes" or "1" gives
        /// false.
        /// </summary>
        private bool ContextCacheEnabled()
        {
            string isCacheEnabled = ConfigurationManager.AppSettings["IsContextCacheEnabled"];

            if (string.IsNullOrEmpty(isCacheEnabled))
                return true;

            if (String.Compare(isCacheEnabled, "true", StringComparison.OrdinalIgnoreCase) == 0)
                return true;

            return false;
        }

        /// <summary>
        /// Picks the rate structure string in three cases. With no master customer id it uses the
        /// default organization's rate structure. With a customer but no rate structure passed in,
        /// it asks ProductHelpers for the customer's qualified one. Otherwise the passed value is
        /// used unchanged.
        /// </summary>
        private string GetQRS(string MCID, int SCID, string pQRS)
        {
            string pQS = string.Empty;
            if (string.IsNullOrEmpty(MCID))
            {
                pQS = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_DefaultRateStructure(ConfigHelper.DefaultOrganizationId, ConfigHelper.DefaultOrganizationUnitId).RateStructure;
            }
            else if (string.IsNullOrEmpty(pQRS))
            {
                pQS = ProductHelpers.GetQualifiedRateStructure(MCID, SCID, MCID, SCID);
            }
            else
            {
                pQS = pQRS;
            }
            return pQS;
        }

        /// <summary>
        /// The output type's number suffix matches the other types built here (sessions, tracks,
        /// materials, speakers, sponsors).
        /// </summary>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            MobileGetMeetingSessionListOutput1 pMobileGetMeetingSessionListOutput = new MobileGetMeetingSessionListOutput1();
            int isMember = 0;
            int totalCount = 0;
            string QRS;
            string CacheKey;
            bool callFailed = false;

            // The cast sits outside the try, so input of another type throws InvalidCastException
            // without the logging below.
            MobileGetMeetingSessionListInput pMobileGetMeetingSessionListInput = (MobileGetMeetingSessionListInput)o;

            try
            {
                // A null IsMember or IsStaffMember counts as false. The caller is treated as a
                // member (1) if either flag is true, and as 0 otherwise.
                if ((pMobileGetMeetingSessionListInput.IsMember ?? false) || (pMobileGetMeetingSessionListInput.IsStaffMember != null && (bool)pMobileGetMeetingSessionListInput.IsStaffMember))
                    isMember = 1;

                // A null SubCustomerId is passed as 0.
                QRS = GetQRS(pMobileGetMeetingSessionListInput.MasterCustomerId, pMobileGetMeetingSessionListInput.SubCustomerId ?? 0, pMobileGetMeetingSessionListInput.QualifiedRateStructure);
                // The ":o" round-trip format keeps full date precision in the key, and a null date
                // formats as an empty string. For example, meeting 100, rate structure "SMB,MEM",
                // start 1, 20 per page, member 1 and no dates give "100:SMB,MEM:1:20:1::".
                CacheKey = string.Format("{0}:{1}:{2}:{3}:{4}:{5:o}:{6:o}", pMobileGetMeetingSessionListInput.MeetingID, QRS,
                                            pMobileGetMeetingSessionListInput.StartIndex, pMobileGetMeetingSessionListInput.ItemsPerPage, isMember,
                                            pMobileGetMeetingSessionListInput.SessionDate, pMobileGetMeetingSessionListInput.LastAccessDate);

                // The cache key holds the meeting ID, the rate structure, the page, the member
                // flag, the session date and the last access date, so an entry is returned only
                // for a request with the same values.
                pMobileGetMeetingSessionListOutput = (MobileGetMeetingSessionListOutput1)HttpContext.Current.Cache.Get(CacheKey);
                // A hit returns the same object stored in the cache, so every request with this
                // key shares it. It must not be changed after it is cached.
                if (pMobileGetMeetingSessionListOutput != null)
                    return pMobileGetMeetingSessionListOutput;

                // The cache lookup set the variable to null on a miss, so a fresh output is needed
                // before filling it.
                pMobileGetMeetingSessionListOutput = new MobileGetMeetingSessionListOutput1();
                
                // totalCount is 0 here and only fills the output parameter slot. The total is read
                // later from the PARAMETERRETURNVALUES table, not from this variable.
                IStoredProcedureRequest spRequest = GetSPRequest("MOBILE2_GET_MEETING_SESSION_LIST", pMobileGetMeetingSessionListInput.MeetingID,
                                                        pMobileGetMeetingSessionListInput.StartIndex, pMobileGetMeetingSessionListInput.ItemsPerPage, isMember,
                                                        pMobileGetMeetingSessionListInput.LastAccessDate, totalCount, pMobileGetMeetingSessionListInput.SessionDate);

                IQueryResult spResult = CALNENIX.Global.App.Execute(spRequest);

                // The access time is stamped before the result is checked. It is therefore present
                // even on NoDataFound, and a later cache hit returns the time of the original
                // call, not the time of the hit.
                pMobileGetMeetingSessionListOutput.AccessDateTime = CALNENIX.Global.ServerDateTime;
                // The string form uses DateTime.ToString() with the current culture.
                pMobileGetMeetingSessionListOutput.strAccessDateTime = CALNENIX.Global.ServerDateTime.ToString();

                // Success alone is not enough. A result with no DataSet or no tables goes to the
                // NoDataFound branch below.
                if (spResult.Success && spResult.DataSet != null && spResult.DataSet.Tables.Count > 0)
                {
                    // The time zone from table 1 is resolved once here and used for every
                    // session's UTC conversion.
                    pMobileGetMeetingSessionListOutput.SessionList = BuildResponse(spResult.DataSet.Tables[0], GetTimeZoneId(spResult.DataSet), QRS);
                    pMobileGetMeetingSessionListOutput.NoDataFound = false;
                    pMobileGetMeetingSessionListOutput.StartIndex = pMobileGetMeetingSessionListInput.StartIndex;
                    // Takes column 1 of the first row. A null value becomes an empty string, and
                    // Convert.ToInt32 of an empty string throws FormatException, which the catch
                    // block logs and rethrows.
                    pMobileGetMeetingSessionListOutput.TotalResults = Convert.ToInt32(spResult.DataSet.Tables["PARAMETERRETURNVALUES"].Rows[0][1].GetNullAsEmptyString());

                    // Session dates go only to the first page (StartIndex 1 or lower), so later
                    // pages carry no date list. The indexed access requires the result to have a
                    // third table.
                    if (pMobileGetMeetingSessionListInput.StartIndex <= 1)
                    {
                        foreach (DataRow dr in spResult.DataSet.Tables[2].Rows)
                        {
                            // A null start_date adds an entry with a null StartDate rather than
                            // skipping the row.
                            pMobileGetMeetingSessionListOutput.SessionDates.Add(
                                new SessionDatesList1
                                {
                                    StartDate = (dr["start_date"] == DBNull.Value) ? (DateTime?)null : Convert.ToDateTime(dr["start_date"].ToString())
                                }
                            );
                        }
                    }
                }
                else
                {
                    // callFailed is set only when the procedure reports failure. A successful call
                    // that returned no tables is still cached below as NoDataFound.
                    pMobileGetMeetingSessionListOutput.NoDataFound = true;
                    callFailed = !spResult.Success;
                }
            }
            catch (Exception ex)
            {
                //Log the error
                _logger.ErrorException(String.Format("{0} Exception Occured in 'MobileGetMeetingSessionList' Service Operation" +
                      "{0}=============================" +
                      " The error description is :"
                      , Environment.NewLine), ex);

                // Logs the whole input as XML so the failing request can be reproduced. The
                // exception itself was logged by the call just above.
                _logger.Error(String.Format("{0} Input Parameters for 'MobileGetMeetingSessionList' Service Operation are :" +
                    "{0}=============================" + "{0}{1}"
                    , Environment.NewLine
                    , pMobileGetMeetingSessionListInput.ToSerializedXml()));

                //throw exception
                throw ValidationHelpers.CreateException(ex.ToString());
            }

            // ContextCacheEnabled is read from configuration at each insert, not once, so a change
            // to the setting applies to the next request.
            if (ContextCacheEnabled() && !callFailed)
            {
                // Only reached when the stored procedure call and the build succeed, because the
                // catch block always rethrows and a call that reports failure is skipped. A
                // NoDataFound result is cached too. The four-hour expiry is absolute in UTC with no
                // sliding, so reads do not extend it.
                HttpContext.Current.Cache.Insert(
                                CacheKey,
                                pMobileGetMeetingSessionListOutput,
                                null,
                                DateTime.UtcNow.AddHours(4),
                                System.Web.Caching.Cache.NoSlidingExpiration,
                                System.Web.Caching.CacheItemPriority.Normal,
                                null);
            }
            // On a cache miss this is the newly built output, which is also the same object now
            // stored under CacheKey when caching ran.
            return pMobileGetMeetingSessionListOutput;
        }

        /// <summary>
        /// Reads TIME_ZONE_CODE from the first row of table 1 and looks it up among the
        /// MTG/TIME_ZONE application codes, returning that code's Option4. A missing table, row,
        /// code value or lookup entry each give an empty string, which is then passed to
        /// ConvertFromTimeZoneToUTC.
        /// </summary>
        private string GetTimeZoneId(DataSet ds)
        {
            string TimeZoneCode = String.Empty;
            string TimeZone = String.Empty;

            if (ds.Tables.Count > 1 && ds.Tables[1].Rows.Count > 0)
            {
                TimeZoneCode = ds.Tables[1].Rows[0]["TIME_ZONE_CODE"].GetNullAsEmptyString();
                if (!string.IsNullOrEmpty(TimeZoneCode))
                {
                    IApplicationCode code = null;
                    code = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_ApplicationCode("MTG", "TIME_ZONE", TimeZoneCode);
                    TimeZone = code != null ? code.Option4 : string.Empty;
                }
            }

            return TimeZone;
        }

        /// <summary>
        /// Looks up the MTG/SESSION_TRACK application code. An unknown track code gives an empty
        /// description instead of failing.
        /// </summary>
        private static string GetTrackDescription(string trackCode)
        {
            IApplicationCode code = ApplicationDataCache.get_ApplicationCode("MTG", "SESSION_TRACK", trackCode);
            return code != null ? code.Description : string.Empty;
        }

        private IStoredProcedureRequest GetSPRequest(string spName, long? meetingID, int? startIndex, int? itemsperpage,
                                                        int ismember, DateTime? dtAccesstime, int totalCount, DateTime? SessionStartDate )
        {
            IStoredProcedureRequest spRequest = new StoredProcedureRequest(spName);

            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@MEETING_ID", meetingID.HasValue ? meetingID.Value : 0, System.Data.ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_START_INDEX", startIndex.HasValue ? startIndex.Value : 0, System.Data.ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ROWS_PER_PAGE", itemsperpage.HasValue ? itemsperpage.Value : 0, System.Data.ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ISMEMBER", ismember, System.Data.ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_LAST_ACCESSED_DATE", dtAccesstime.HasValue ? dtAccesstime.Value : DateTime.MinValue, System.Data.ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_SESSION_START_DATE", SessionStartDate.HasValue ? SessionStartDate.Value : DateTime.MinValue, System.Data.ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@OP_TOTAL_COUNT", totalCount, System.Data.ParameterDirection.Output));

            return spRequest;
        }

        /// <summary>
        /// The rows are a join, so one session can appear on several rows, each with a different
        /// track, material, speaker or sponsor. The first row for a product_id builds the item and
        /// prices it. Later rows for that id only add children not yet present. Sessions keep the
        /// order of their first row.
        /// </summary>
        public List<MobileMeetingSession1> BuildResponse(DataTable dtMain, string TimeZoneId, string QRS)
        {
            List<MobileMeetingSession1> SessionList = new List<MobileMeetingSession1>();
            MobileMeetingSession1 SessionItem = null;

            foreach (System.Data.DataRow oRow in dtMain.Rows)
            {
                //Session
                var SessionId = (oRow["product_id"] != DBNull.Value) ? Convert.ToInt64(oRow["product_id"].ToString()) : 0;
                // This is a linear search of the list built so far, done for every row. A null
                // product_id maps to 0, so all such rows merge into a single session 0.
                SessionItem = SessionList.Where(c => c.SessionID == SessionId).FirstOrDefault();

                if (SessionItem == null)
                {
                    SessionItem = new MobileMeetingSession1()
                    {
                        SessionID = (oRow["product_id"] != DBNull.Value) ? Convert.ToInt64(oRow["product_id"].ToString()) : 0,
                        Title = oRow["short_name"].GetNullAsEmptyString(),
                        Description = oRow["mobile_short_text"].GetNullAsEmptyString(),
                        StartDateTime = (oRow["start_date"] != DBNull.Value) ? Convert.ToString(oRow["start_date"]) : string.Empty,
                        EndDateTime = (oRow["end_date"] != DBNull.Value) ? Convert.ToString(oRow["end_date"]) : string.Empty,
                        OrgID = oRow["org_id"].GetNullAsEmptyString(),
                        OrgUnitID = oRow["org_unit_id"].GetNullAsEmptyString(),
                        Location = oRow["assigned_room_id"].GetNullAsEmptyString(),
                        LocationDescription = oRow["assigned_room_description"].GetNullAsEmptyString(),
                        ProductStatus = oRow["product_status_code"].GetNullAsEmptyString(),
                        UTCStartDateTime = (oRow["start_date"] == DBNull.Value) ? (DateTime?)null : Convert.ToDateTime(oRow["start_date"].ToString()).ConvertFromTimeZoneToUTC(TimeZoneId),
                        UTCEndDateTime = (oRow["end_date"] == DBNull.Value) ? (DateTime?)null : Convert.ToDateTime(oRow["end_date"].ToString()).ConvertFromTimeZoneToUTC(TimeZoneId),
                    };

                    // The price lookup takes an array of product ids. Only this one session is
                    // priced per call.
                    string[] pProductIds = new string[1];
                    pProductIds[0] = SessionItem.SessionID.ToString();

                    var currency = ProductHelpers.BaseCurrency;
                    var listRateStructure = ProductHelpers.ListRateStructure;
                    var memberRateStructure = ProductHelpers.MemberRateStructure;

                    // QRS is trimmed only at its ends, then split on commas with empty parts
                    // dropped. "SMB,MEM," gives ["SMB","MEM"], while " SMB, MEM" gives ["SMB","
                    // MEM"], keeping the inner space.
                    ITmarWebProductViewList wpv = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_GetWebEnabledProductsWithPriceFromCache(pProductIds, QRS.Trim().Split(new char[] { ',' }, StringSplitOptions.RemoveEmptyEntries), currency, currency, listRateStructure, memberRateStructure);

                    // When the price cache returns the product, its first entry supplies list,
                    // member and "your" prices. Otherwise the row's price and memberprice columns
                    // are used, null becoming 0, and the YourPrice fields stay unset.
                    if (wpv.Count > 0)
                    {
                        SessionItem.Price = wpv[0].ListPrice;
                        SessionItem.MemberPrice = wpv[0].MemberPrice;
                        SessionItem.YourPrice = wpv[0].YourPrice;
                        SessionItem.YourPriceRateCode = wpv[0].YourPriceRateCode;
                        SessionItem.YourPriceRateStructure = wpv[0].YourPriceRateStructure;

                    }
                    else
                    {
                        SessionItem.Price = oRow["price"] != DBNull.Value ? Convert.ToDecimal(oRow["price"].ToString()) : 0;
                        SessionItem.MemberPrice = oRow["memberprice"] != DBNull.Value ? Convert.ToDecimal(oRow["memberprice"].ToString()) : 0;
                    }

                    //Add Track
                    if (oRow["session_track_code"] != DBNull.Value)
                    {
                        // The track list is created here only when the first row for the session
                        // has a track code.
                        SessionItem.Track = new List<MobileTracks1>() { 
                            new MobileTracks1 {Tracks = oRow["session_track_code"].GetNullAsEmptyString(),
                                Descr = GetTrackDescription(oRow["session_track_code"].GetNullAsEmptyString())
                            }
                        };
                    }

                    //Materials
                    if (oRow["MaterialId"] != DBNull.Value)
                    {
                        SessionItem.Materials = new List<MobileMaterial1>() { 
                            new MobileMaterial1 { 
                                // The material URL joins ProductDocumentURL with "id/name". For
                                // example, material 42 named "agenda.pdf" gives
                                // ".../42/agenda.pdf".
                                Id = oRow["MaterialId"].GetInt(), 
                                Title = oRow["Name"].GetNullAsEmptyString(), 
                                Description = oRow["FileDescription"].GetNullAsEmptyString(), 
                                URL = ModExtensions.URLCombine(ConfigHelper.ProductDocumentURL, string.Concat(oRow["MaterialId"].GetInt().ToString(),'/',oRow["Name"].GetNullAsEmptyString()))
                            }
                        };
                    }

                    //Speaker
                    if (oRow["Speaker_Master_Customer_Id"] != DBNull.Value)
                    {
                        // The speaker list is created here only when the first row has a speaker.
                        SessionItem.Speakers = new List<MobileSpeaker1>() { 
                            new MobileSpeaker1 {
                                MasterCustomerID = oRow["Speaker_Master_Customer_Id"].GetNullAsEmptyString(), 
                                SubCustomerID = oRow["Speaker_Sub_Customer_Id"].GetInt(),
                                Name = oRow["Speaker_Name"].GetNullAsEmptyString(),
                                JobTitle = oRow["Speaker_JobTitle"].GetNullAsEmptyString(),
                                Employer = oRow["Speaker_Employer"].GetNullAsEmptyString(),
                                ImageURL = oRow["Speaker_ImageId"].GetNullAsEmptyString() != string.Empty ? ModExtensions.URLCombine(ConfigHelper.MobileCustomerImages, string.Concat(oRow["Speaker_ImageId"].GetNullAsEmptyString(),".profile.png")) : null,
                                EmailAddress = oRow["Speaker_Email"].GetNullAsEmptyString(),
                                URL = oRow["Speaker_URL"].GetNullAsEmptyString()
                            }
                        };
                    }

                    //Sponsor
                    if (oRow["Sponsor_Master_Customer_Id"] != DBNull.Value)
                    {
                        // Sponsors follow the same rules as speakers: the list starts from the
                        // first row, and ImageURL is null when the image id is empty.
                        SessionItem.Sponsors = new List<MobileSponsor1>() { 
                            new MobileSponsor1 {
                                MasterCustomerId = oRow["Sponsor_Master_Customer_Id"].GetNullAsEmptyString(), 
                                SubCustomerId = oRow["Sponsor_Sub_Customer_Id"].GetInt(),
                                SponsorName = oRow["Sponsor_Name"].GetNullAsEmptyString().ToString(),
                                ImageURL = oRow["Sponsor_ImageId"].GetNullAsEmptyString() != string.Empty ? ModExtensions.URLCombine(ConfigHelper.MobileCustomerImages, string.Concat(oRow["Sponsor_ImageId"].GetNullAsEmptyString(),".profile.png")) : null
                            }
                        };
                    }
                    // Added only once per product_id. Later rows reach the else branch through the
                    // lookup above.
                    SessionList.Add(SessionItem);
                }
                else
                {
                    //Add Track
                    if (oRow["session_track_code"] != DBNull.Value)
                    {
                        // A track is added only if its code is not already in the list, so rows
                        // that repeat a track for other joined data add nothing.
                        if (SessionItem.Track.Where(c => c.Tracks == oRow["session_track_code"].GetNullAsEmptyString()).FirstOrDefault() == null)
                        {
                            SessionItem.Track.Add(new MobileTracks1()
                            {
                                Tracks = oRow["session_track_code"].GetNullAsEmptyString(),
                                Descr = GetTrackDescription(oRow["session_track_code"].GetNullAsEmptyString())

                            });
                        }
                    }

                    //Materials
                    if (oRow["MaterialId"] != DBNull.Value)
                    {
                        // A material is a duplicate only when both its Id and its Name match an
                        // existing entry.
                        if (SessionItem.Materials.Where(c => c.Id == oRow["MaterialId"].GetInt() && c.Title == oRow["Name"].GetNullAsEmptyString()).FirstOrDefault() == null)
                        {
                            SessionItem.Materials.Add(new MobileMaterial1()
                            {
                                Id = oRow["MaterialId"].GetInt(),
                                Title = oRow["Name"].GetNullAsEmptyString(),
                                Description = oRow["FileDescription"].GetNullAsEmptyString(),
                                URL = ModExtensions.URLCombine(ConfigHelper.ProductDocumentURL, string.Concat(oRow["MaterialId"].GetInt().ToString(), '/', oRow["Name"].GetNullAsEmptyString()))
                            });
                        }
                    }

                    //Speaker
                    if (oRow["Speaker_Master_Customer_Id"] != DBNull.Value)
                    {
                        // A speaker is a duplicate when both the master and the sub customer id
                        // match. Other fields from later rows are ignored.
                        if (SessionItem.Speakers.Where(c => c.MasterCustomerID == oRow["Speaker_Master_Customer_Id"].GetNullAsEmptyString() && c.SubCustomerID == oRow["Speaker_Sub_Customer_Id"].GetInt()).FirstOrDefault() == null)
                        {
                            SessionItem.Speakers.Add(new MobileSpeaker1()
                            {
                                MasterCustomerID = oRow["Speaker_Master_Customer_Id"].GetNullAsEmptyString(),
                                SubCustomerID = oRow["Speaker_Sub_Customer_Id"].GetInt(),
                                Name = oRow["Speaker_Name"].GetNullAsEmptyString(),
                                JobTitle = oRow["Speaker_JobTitle"].GetNullAsEmptyString(),
                                Employer = oRow["Speaker_Employer"].GetNullAsEmptyString(),
                                ImageURL = oRow["Speaker_ImageId"].GetNullAsEmptyString() != string.Empty ? ModExtensions.URLCombine(ConfigHelper.MobileCustomerImages, string.Concat(oRow["Speaker_ImageId"].GetNullAsEmptyString(), ".profile.png")) : null,
                                EmailAddress = oRow["Speaker_Email"].GetNullAsEmptyString(),
                                URL = oRow["Speaker_URL"].GetNullAsEmptyString()
                            });
                        }
                    }

                    //Sponsor
                    if (oRow["Sponsor_Master_Customer_Id"] != DBNull.Value)
                    {
                        // A sponsor is a duplicate when both the master and the sub customer id
                        // match, as for speakers.
                        if (SessionItem.Sponsors.Where(c => c.MasterCustomerId == oRow["Sponsor_Master_Customer_Id"].GetNullAsEmptyString() && c.SubCustomerId == oRow["Sponsor_Sub_Customer_Id"].GetInt()).FirstOrDefault() == null)
                        {
                            SessionItem.Sponsors.Add(new MobileSponsor1()
                            {
                                MasterCustomerId = oRow["Sponsor_Master_Customer_Id"].GetNullAsEmptyString(),
                                SubCustomerId = oRow["Sponsor_Sub_Customer_Id"].GetInt(),
                                SponsorName = oRow["Sponsor_Name"].GetNullAsEmptyString().ToString(),
                                ImageURL = oRow["Sponsor_ImageId"].GetNullAsEmptyString() != string.Empty ? ModExtensions.URLCombine(ConfigHelper.MobileCustomerImages, string.Concat(oRow["Sponsor_ImageId"].GetNullAsEmptyString(), ".profile.png")) : null
                            });
                        }
                    }
                }
            }
            // Returns one item per distinct product_id. An empty table gives an empty list, not
            // null.
            return SessionList;
        }
    }
}
