/*
 * Serves a paged list of meeting sessions to mobile clients and caches each result in the ASP.NET
 * cache. DoProcess picks a rate-structure string through GetQRS, builds a cache key from the
 * request, and returns a cached result when one exists. Otherwise it runs a stored procedure built
 * by GetSPRequest and reads the time zone from table 1 through GetTimeZoneId. BuildResponse then
 * folds the repeated rows of table 0 into one session each, and the total count and, for the first
 * page, the session dates of table 2 are read. Results of calls that did not fail are stored for
 * four hours when ContextCacheEnabled allows it.
 */
using Milerel.DataServices.Business.Base.DTOs;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.DataServices.Serialization;
using Milerel.Logging;
using Milerel.Persistence;
using System;
using System.Collections.Generic;
using System.Configuration;
using System.Data;
using System.Linq;
using System.Web;
using CALNENIX;
using CALNENIX.API.ApplicationInfo;
using CALNENIX.API.CachedApplicationData;
using CALNENIX.API.WebInfo;
using CALNENIX.SqlObjects;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    /// <summary>
    /// Handles one service operation; its only field is the shared static logger, so instances hold
    /// no per-call state.
    /// </summary>
    internal class MobileGetMeetingSessionList1 : IServiceOperationManager
    {
        private static Logger _logger = LogManager.GetCurrentClassLogger();

        /// <summary>
        /// Reads IsContextCacheEnabled from app settings. A missing or empty value counts as
        /// enabled, and otherwise only a case-insensitive "true" enables it, so "TRUE" gives true
        /// while "yes" or "1" gives false.
        /// </summary>
        private bool ContextCacheEnabled()
        {
            string _isCacheEnabled = ConfigurationManager.AppSettings["IsContextCacheEnabled"];
            if (string.IsNullOrEmpty(_isCacheEnabled))
            {
                return true;
            }

            if (string.Compare(_isCacheEnabled, "true", StringComparison.OrdinalIgnoreCase) == 0)
            {
                return true;
            }
            return false;
        }

        /// <summary>
        /// Chooses the rate-structure string used for both the cache key and pricing. With no MCID
        /// it takes the default organization's rate structure; with an MCID but no pQRS it asks
        /// ProductHelpers for one, passing MCID and SCID twice; otherwise pQRS is returned as
        /// given, untrimmed.
        /// </summary>
        private string GetQRS(string MCID, int SCID, string pQRS)
        {
            string retValue = string.Empty;

            if (string.IsNullOrEmpty(MCID))
            {
                retValue = ApplicationDataCache.DefaultRateStructure(ConfigHelper.DefaultOrganizationId, ConfigHelper.DefaultOrganizationUnitId).RateStructure;
            }
            else if (string.IsNullOrEmpty(pQRS))
            {
                retValue = ProductHelpers.GetQualifiedRateStructure(MCID, SCID, MCID, SCID);
            }
            else
            {
                retValue = pQRS;
            }

            return retValue;
        }

        /// <summary>
        /// Returns the session page for a MobileGetMeetingSessionListInput. The cast below is
        /// outside the try block, so input of another type throws InvalidCastException without the
        /// logging in the catch. Any exception inside the try is logged with the serialized input
        /// and rethrown as the exception CreateException builds, and nothing is cached for it.
        /// </summary>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            var output = new MobileGetMeetingSessionListOutput1();

            int isMember = 0;
            int iRows = 0;
            string qrs;
            string cachekey;
            // Set only when the procedure reports failure; a successful call that returns no
            // tables still counts as a result and is cached.
            bool callFailed = false;
            var input = (MobileGetMeetingSessionListInput)o;

            try
            {
                // Either flag gives 1 and neither gives 0, so members and staff share one cache
                // entry and one query result.
                if ((input.IsMember == true) || (input.IsStaffMember == true))
                {
                    isMember = 1;
                }

                // SubCustomerId defaults to 0 when absent; the rate string chosen here also drives
                // the per-session price lookup in BuildResponse.
                qrs = GetQRS(input.MasterCustomerId, input.SubCustomerId.GetValueOrDefault(0), input.QualifiedRateStructure);

                // The key is the meeting id, the rate structure, the page start, the page size, the
                // member flag, the session date and the last access date joined by colons, so only
                // requests that agree on all of these read the same cached result.
                cachekey = string.Format("{0}:{1}:{2}:{3}:{4}:{5:o}:{6:o}", input.MeetingID, qrs, input.StartIndex, input.ItemsPerPage, isMember, input.SessionDate, input.LastAccessDate);
                // For example meeting 42, rate string LIST, start 1, page size 20, member and both
                // dates null give the key "42:LIST:1:20:1::", since null dates format as empty
                // text. A hit is the object stored by an earlier call, returned as is, so it must
                // not be changed after caching.
                output = (MobileGetMeetingSessionListOutput1)HttpContext.Current.Cache.Get(cachekey);

                if (output != null)
                {
                    return output;
                }

                // A fresh object replaces the null left by the cache miss before any field is
                // filled.
                output = new MobileGetMeetingSessionListOutput1();

                // Parameters details
                //MEETING_ID	(BigInt,Input)
                //IP_START_INDEX (Integer,Input)
                //IP_ROWS_PER_PAGE  (Integer,Input)
                //IP_ISMEMBER (Integer,Input)
                //IP_LAST_ACCESSED_DATE (datetime,Input)
                //IP_SESSION_START_DATE(Datetime,Input)
                //OP_TOTAL_COUNT (Integer,Output)
                var request = GetSPRequest("MOBILE2_GET_MEETING_SESSION_LIST", input.MeetingID, input.StartIndex, input.ItemsPerPage, isMember, input.LastAccessDate, iRows, input.SessionDate);
                // iRows only seeds the output parameter; the total count is read back from the
                // result tables, not from this variable.
                var results = Global.App.Execute(request);

                // The access time is stamped from the server clock whether or not the call
                // succeeded, and ToString uses the current culture's format.
                output.AccessDateTime = Global.ServerDateTime;
                output.strAccessDateTime = Global.ServerDateTime.ToString();

                // Table 0 holds the session rows, table 1 the time zone code and table 2 the
                // session dates.
                if (results.Success == true && results.DataSet != null && results.DataSet.Tables.Count > 0)
                {
                    // The time zone is resolved once per call and applied to every session's start
                    // and end.
                    output.SessionList = BuildResponse(results.DataSet.Tables[0], GetTimeZoneId(results.DataSet), qrs);

                    output.NoDataFound = false;
                    output.StartIndex = input.StartIndex;
                    // The total comes from the first row, second column of the table named
                    // PARAMETERRETURNVALUES; a null value becomes an empty string, which
                    // Convert.ToInt32 rejects with a FormatException that the catch below handles.
                    output.TotalResults = Convert.ToInt32(results.DataSet.Tables["PARAMETERRETURNVALUES"].Rows[0][1].GetNullAsEmptyString());

                    // Session dates are loaded only for a start index of 1 or less, so later pages
                    // leave SessionDates as the output object initializes it.
                    if (input.StartIndex <= 1)
                    {
                        foreach (DataRow dr in results.DataSet.Tables[2].Rows)
                        {
                            // Each row of table 2 adds one date in row order; a null start_date is
                            // kept as a null entry rather than skipped.
                            output.SessionDates.Add(new SessionDatesList1
                            {
                                StartDate = dr["start_date"] == DBNull.Value ? (DateTime?)null : Convert.ToDateTime(dr["start_date"].ToString())
                            });
                        }
                    }
                }
                else
                {
                    // An empty or failed result is marked NoDataFound; only a failed call blocks
                    // caching, so an empty successful result is cached under the same key.
                    output.NoDataFound = true;
                    callFailed = !results.Success;
                }
            }
            catch (Exception ex)
            {

                // The exception and then the serialized input go to the log before rethrowing, so
                // the log shows which request failed.
                _logger.ErrorException(string.Format("{0} Exception Occured in 'MobileGetMeetingSessionList' Service Operation{0}============================= The error description is :", Environment.NewLine), ex);

                _logger.Error(string.Format("{0} Input Parameters for 'MobileGetMeetingSessionList' Service Operation are :{0}============================={0}{1}", Environment.NewLine, input.ToSerializedXml()));
                throw Helpers.ValidationHelpers.CreateException(ex.ToString());
            }

            // Reached only after the try finished without throwing, so cachekey is assigned here.
            if (ContextCacheEnabled() && !callFailed)
            {
                // The entry expires four hours after insertion with no sliding renewal, so
                // frequent reads do not keep it alive; inserting under an existing key replaces
                // the entry.
                HttpContext.Current.Cache.Insert(cachekey, output, null, DateTime.UtcNow.AddHours(4), System.Web.Caching.Cache.NoSlidingExpiration, System.Web.Caching.CacheItemPriority.Normal, null);
            }

            return output;
        }

        /// <summary>
        /// Reads TIME_ZONE_CODE from the first row of table 1 and maps it through the MTG TIME_ZONE
        /// application code to its Option4 value. A missing table, empty table, empty code or
        /// unknown code all yield an empty string.
        /// </summary>
        private string GetTimeZoneId(DataSet ds)
        {
            string timeZoneCode = string.Empty;
            string timeZoneId = string.Empty;

            if (ds.Tables.Count > 1 && ds.Tables[1].Rows.Count > 0)
            {
                timeZoneCode = ds.Tables[1].Rows[0]["TIME_ZONE_CODE"].GetNullAsEmptyString();
            }

            if (!string.IsNullOrEmpty(timeZoneCode))
            {
                IApplicationCode applicationCode = null;
                applicationCode = ApplicationDataCache.ApplicationCode("MTG", "TIME_ZONE", timeZoneCode);
                timeZoneId = applicationCode == null ? string.Empty : applicationCode.Option4;
            }

            return timeZoneId;
        }

        /// <summary>
        /// Maps a track code to its MTG SESSION_TRACK description, or an empty string when the code
        /// is unknown.
        /// </summary>
        private string GetTrackDescription(string trackCode)
        {
            IApplicationCode applicationCode = ApplicationDataCache.ApplicationCode("MTG", "SESSION_TRACK", trackCode);
            return applicationCode == null ? string.Empty : applicationCode.Description;
        }

        /// <summary>
        /// Builds the procedure request with six input parameters and one output parameter, in the
        /// order the procedure's parameter comments list them. Null meeting id, start index and
        /// page size are sent as 0 and null dates as DateTime.MinValue; totalCount only gives the
        /// output parameter its starting value.
        /// </summary>
        private IStoredProcedureRequest GetSPRequest(string spName, long? meetingID, int? startIndex, int? itemsperpage, int ismember, DateTime? dtAccesstime, int totalCount, DateTime? SessionStartDate)
        {
            var request = new StoredProcedureRequest(spName);

            // Parameters details
            //MEETING_ID	(BigInt,Input)
            //IP_START_INDEX (Integer,Input)
            //IP_ROWS_PER_PAGE  (Integer,Input)
            //IP_ISMEMBER (Integer,Input)
            //IP_LAST_ACCESSED_DATE (datetime,Input)
            //IP_SESSION_START_DATE(Datetime,Input)
            //OP_TOTAL_COUNT (Integer,Output)			

            request.InvocationParameters.Add(new StoredProcedureParameterItem("@MEETING_ID", meetingID.HasValue ? meetingID.Value : 0, ParameterDirection.Input));
            request.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_START_INDEX", startIndex.HasValue ? startIndex.Value : 0, ParameterDirection.Input));
            request.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ROWS_PER_PAGE", itemsperpage.HasValue ? itemsperpage.Value : 0, ParameterDirection.Input));
            request.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ISMEMBER", ismember, ParameterDirection.Input));
            request.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_LAST_ACCESSED_DATE", dtAccesstime.HasValue ? dtAccesstime.Value : DateTime.MinValue, ParameterDirection.Input));
            request.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_SESSION_START_DATE", SessionStartDate.HasValue ? SessionStartDate.Value : DateTime.MinValue, ParameterDirection.Input));
            // DoProcess takes the total from the PARAMETERRETURNVALUES table rather than from this
            // item.
            request.InvocationParameters.Add(new StoredProcedureParameterItem("@OP_TOTAL_COUNT", totalCount, ParameterDirection.Output));

            return request;
        }

        /// <summary>
        /// Folds the flattened rows into one session per product_id, in order of first appearance.
        /// Rows repeat a session once per mix of track, material, speaker and sponsor, so the first
        /// row for a session sets its fields, price and first child items, and each later row only
        /// adds child items not yet present. For example two rows for session 7 with tracks A and B
        /// and the same speaker give one session with two tracks and one speaker.
        /// </summary>
        public List<MobileMeetingSession1> BuildResponse(DataTable dtMain, string TimeZoneId, string QRS)
        {
            var output = new List<MobileMeetingSession1>();


            MobileMeetingSession1 oSessionData = null;

            foreach (DataRow oRow in dtMain.Rows)
            {
                // A null product_id becomes 0, so all such rows merge into one session with id 0.
                long sessionId = oRow["product_id"] != DBNull.Value ? Convert.ToInt64(oRow["product_id"].ToString()) : 0;
                oSessionData = output.Where(c => c.SessionID == sessionId).FirstOrDefault();

                // If this is first time seeing this SessionData, needs to add it to the output list
                // Otherwise will update its child list like tracks, materials, speakers and sponsors
                oSessionData = output.FirstOrDefault(c => c.SessionID == sessionId);
                // The lookup scans the whole list for each row, so a session's rows need not be
                // adjacent.
                if (oSessionData == null)
                {
                    // Start and end are kept as the row's text and also as UTC values converted
                    // from the meeting time zone; a null date gives an empty string and a null UTC
                    // value.
                    oSessionData = new MobileMeetingSession1()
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
                        UTCStartDateTime = oRow["start_date"] == DBNull.Value ? (DateTime?)null : ModExtensions.ConvertFromTimeZoneToUTC(Convert.ToDateTime(oRow["start_date"].ToString()), TimeZoneId),
                        UTCEndDateTime = oRow["end_date"] == DBNull.Value ? (DateTime?)null : ModExtensions.ConvertFromTimeZoneToUTC(Convert.ToDateTime(oRow["end_date"].ToString()), TimeZoneId)
                    };

                    // Pricing looks up this single product in the cached web-enabled product list.
                    string[] productIds = new string[1];
                    productIds[0] = oSessionData.SessionID.ToString();
                    string currencyCode = ProductHelpers.BaseCurrency;
                    string rateStructureCode = ProductHelpers.ListRateStructure;
                    string memberRateStructureCode = ProductHelpers.MemberRateStructure;

                    // The rate string is trimmed and split on commas with empty parts dropped, so
                    // " A,,B" passes A and B; the base currency fills both currency arguments.
                    ITmarWebProductViewList webEnabledProducts = ApplicationDataCache.GetWebEnabledProductsWithPriceFromCache(productIds, QRS.Trim().Split(new char[] { ',' }, StringSplitOptions.RemoveEmptyEntries), currencyCode, currencyCode, rateStructureCode, memberRateStructureCode);
                    // When the product is found its list, member and your-price fields are used;
                    // otherwise only list and member prices come from the row, with null as 0, and
                    // the your-price fields stay unset.
                    if (webEnabledProducts.Count > 0)
                    {
                        oSessionData.Price = webEnabledProducts[0].ListPrice;
                        oSessionData.MemberPrice = webEnabledProducts[0].MemberPrice;

                        oSessionData.YourPrice = webEnabledProducts[0].YourPrice;
                        oSessionData.YourPriceRateCode = webEnabledProducts[0].YourPriceRateCode;
                        oSessionData.YourPriceRateStructure = webEnabledProducts[0].YourPriceRateStructure;
                    }
                    else
                    {
                        oSessionData.Price = oRow["price"] != DBNull.Value ? Convert.ToDecimal(oRow["price"].ToString()) : 0;
                        oSessionData.MemberPrice = oRow["memberprice"] != DBNull.Value ? Convert.ToDecimal(oRow["memberprice"].ToString()) : 0;
                    }

                    // Each child list is created only when the first row has a value for it,
                    // holding that one item.
                    if (oRow["session_track_code"] != DBNull.Value)
                    {
                        oSessionData.Track = new List<MobileTracks1>() {
                            {
                                new MobileTracks1()
                                {
                                    Tracks = oRow["session_track_code"].GetNullAsEmptyString(),
                                    Descr =  GetTrackDescription(oRow["session_track_code"].GetNullAsEmptyString())
                                }
                            }
                        };
                    }

                    // The material URL joins ProductDocumentURL with the material id and file
                    // name, so id 17 and name agenda.pdf give the base combined with
                    // 17/agenda.pdf.
                    if (oRow["MaterialId"] != DBNull.Value)
                    {
                        oSessionData.Materials = new List<MobileMaterial1>() {
                            {
                                new MobileMaterial1()
                                {
                                    Id = oRow["MaterialId"].GetInt(),
                                    Title = oRow["Name"].GetNullAsEmptyString(),
                                    Description = oRow["FileDescription"].GetNullAsEmptyString(),
                                    URL = ModExtensions.URLCombine(ConfigHelper.ProductDocumentURL, oRow["MaterialId"].GetInt().ToString() + '/' + oRow["Name"].GetNullAsEmptyString())
                                }
                            }
                        };
                    }

                    // A speaker image URL is the image id plus .profile.png under
                    // MobileCustomerImages, and an empty image id leaves ImageURL null; sponsors
                    // below follow the same rule.
                    if (oRow["Speaker_Master_Customer_Id"] != DBNull.Value)
                    {
                        oSessionData.Speakers = new List<MobileSpeaker1>() {
                            {
                                new MobileSpeaker1()
                                {
                                    MasterCustomerID = oRow["Speaker_Master_Customer_Id"].GetNullAsEmptyString(),
                                    SubCustomerID = oRow["Speaker_Sub_Customer_Id"].GetInt(),
                                    Name = oRow["Speaker_Name"].GetNullAsEmptyString(),
                                    JobTitle = oRow["Speaker_JobTitle"].GetNullAsEmptyString(),
                                    Employer = oRow["Speaker_Employer"].GetNullAsEmptyString(),
                                    ImageURL = oRow["Speaker_ImageId"].GetNullAsEmptyString() != string.Empty ? ModExtensions.URLCombine(ConfigHelper.MobileCustomerImages, oRow["Speaker_ImageId"].GetNullAsEmptyString() + ".profile.png") : null,
                                    EmailAddress = oRow["Speaker_Email"].GetNullAsEmptyString(),
                                    URL = oRow["Speaker_URL"].GetNullAsEmptyString()
                                }
                            }
                        };
                    }

                    if (oRow["Sponsor_Master_Customer_Id"] != DBNull.Value)
                    {
                        oSessionData.Sponsors = new List<MobileSponsor1>() {
                            {
                                new MobileSponsor1() {
                                    MasterCustomerId = oRow["Sponsor_Master_Customer_Id"].GetNullAsEmptyString(),
                                    SubCustomerId = oRow["Sponsor_Sub_Customer_Id"].GetInt(),
                                    SponsorName = oRow["Sponsor_Name"].GetNullAsEmptyString().ToString(),
                                    ImageURL = oRow["Sponsor_ImageId"].GetNullAsEmptyString() != string.Empty ? ModExtensions.URLCombine(ConfigHelper.MobileCustomerImages, oRow["Sponsor_ImageId"].GetNullAsEmptyString() + ".profile.png") : null
                                }
                            }
                        };
                    }

                    // Added only once, on the first row for its id; later rows find it through the
                    // lookup above.
                    output.Add(oSessionData);
                }
                else
                {
                    // Tracks are matched by code alone, so a repeated code on later rows is
                    // skipped.
                    if (oRow["session_track_code"] != DBNull.Value && oSessionData.Track.FirstOrDefault(c => c.Tracks == oRow["session_track_code"].GetNullAsEmptyString()) == null)
                    {
                        oSessionData.Track.Add(new MobileTracks1()
                        {
                            Tracks = oRow["session_track_code"].GetNullAsEmptyString(),
                            Descr = GetTrackDescription(oRow["session_track_code"].GetNullAsEmptyString())
                        });
                    }

                    // Materials are matched by id and name together; the same id with a different
                    // name adds a second entry.
                    if (oRow["MaterialId"] != DBNull.Value && oSessionData.Materials.FirstOrDefault(c => c.Id == oRow["MaterialId"].GetInt() && c.Title == oRow["Name"].GetNullAsEmptyString()) == null)
                    {
                        oSessionData.Materials.Add(new MobileMaterial1()
                        {
                            Id = oRow["MaterialId"].GetInt(),
                            Title = oRow["Name"].GetNullAsEmptyString(),
                            Description = oRow["FileDescription"].GetNullAsEmptyString(),
                            URL = ModExtensions.URLCombine(ConfigHelper.ProductDocumentURL, oRow["MaterialId"].GetInt().ToString() + '/' + oRow["Name"].GetNullAsEmptyString())
                        });
                    }

                    // Speakers are matched by master and sub customer id; name and other details
                    // from later rows are ignored for a known speaker.
                    if (oRow["Speaker_Master_Customer_Id"] != DBNull.Value && oSessionData.Speakers.FirstOrDefault(c => c.MasterCustomerID == oRow["Speaker_Master_Customer_Id"].GetNullAsEmptyString() && c.SubCustomerID == oRow["Speaker_Sub_Customer_Id"].GetInt()) == null)
                    {
                        oSessionData.Speakers.Add(new MobileSpeaker1()
                        {
                            MasterCustomerID = oRow["Speaker_Master_Customer_Id"].GetNullAsEmptyString(),
                            SubCustomerID = oRow["Speaker_Sub_Customer_Id"].GetInt(),
                            Name = oRow["Speaker_Name"].GetNullAsEmptyString(),
                            JobTitle = oRow["Speaker_JobTitle"].GetNullAsEmptyString(),
                            Employer = oRow["Speaker_Employer"].GetNullAsEmptyString(),
                            ImageURL = oRow["Speaker_ImageId"].GetNullAsEmptyString() != string.Empty ? ModExtensions.URLCombine(ConfigHelper.MobileCustomerImages, oRow["Speaker_ImageId"].GetNullAsEmptyString() + ".profile.png") : null,
                            EmailAddress = oRow["Speaker_Email"].GetNullAsEmptyString(),
                            URL = oRow["Speaker_URL"].GetNullAsEmptyString()
                        });
                    }

                    // Sponsors use the same master and sub id match as speakers.
                    if (oRow["Sponsor_Master_Customer_Id"] != DBNull.Value && oSessionData.Sponsors.FirstOrDefault(c => c.MasterCustomerId == oRow["Sponsor_Master_Customer_Id"].GetNullAsEmptyString() && c.SubCustomerId == oRow["Sponsor_Sub_Customer_Id"].GetInt()) == null)
                    {
                        oSessionData.Sponsors.Add(new MobileSponsor1()
                        {
                            MasterCustomerId = oRow["Sponsor_Master_Customer_Id"].GetNullAsEmptyString(),
                            SubCustomerId = oRow["Sponsor_Sub_Customer_Id"].GetInt(),
                            SponsorName = oRow["Sponsor_Name"].GetNullAsEmptyString().ToString(),
                            ImageURL = oRow["Sponsor_ImageId"].GetNullAsEmptyString() != string.Empty ? ModExtensions.URLCombine(ConfigHelper.MobileCustomerImages, oRow["Sponsor_ImageId"].GetNullAsEmptyString() + ".profile.png") : null
                        }
                        );
                    }
                }
            }

            // Sessions keep the order of their first rows in table 0, which is the order the
            // procedure returned.
            return output;
        }
    }
}
