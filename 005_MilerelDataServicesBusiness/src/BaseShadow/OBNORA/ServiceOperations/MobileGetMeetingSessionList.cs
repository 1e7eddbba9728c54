/*
 * Serves one page of a meeting's sessions to a mobile client. DoProcess turns the input into a
 * stored-procedure request through GetSPRequest and runs it. It then picks the rate structure used
 * for pricing and passes the first result table to BuildResponse, using the time zone id that
 * GetTimeZoneId reads from the second table. BuildResponse folds repeated rows into one session
 * each, with merged tracks, materials, speakers and sponsors. The total count comes from the
 * PARAMETERRETURNVALUES table, and on the first page the dates come from the third table. Any
 * exception is logged together with the serialized input and then rethrown through
 * ValidationHelpers.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Xml.Serialization;
using Milerel.DataServices.Serialization;
using CALNENIX;
using CALNENIX.Shared;
using CALNENIX.API;
using CALNENIX.API.Base;
using CALNENIX.API.Core;
using CALNENIX.API.CachedApplicationData;
using CALNENIX.SqlObjects;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Common;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using CALNENIX.Configuration;
using System.Data;
using CALNENIX.API.WebInfo;
using Milerel.DataServices.Business.Base.Helpers;
using CALNENIX.API.ApplicationInfo;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    /// <summary>
    /// This service operation gets the Meeting Session List 
    /// </summary>
    internal class MobileGetMeetingSessionList : IServiceOperationManager
    {
        /// <summary>
        /// Service operation which gets Meeting Session List
        /// </summary>
        public BusinessEntity DoProcess(Milerel.Persistence.IBocStateProvider StateMgr, BusinessEntity o)
        {
            // Built up step by step and returned even when the procedure yields nothing, in which
            // case only the access time and NoDataFound are set.
            MobileGetMeetingSessionListOutput returnvalue = new MobileGetMeetingSessionListOutput();
            int ismember = 0;
            // Only seeds the @OP_TOTAL_COUNT output parameter; the count sent back to the caller
            // is read from the PARAMETERRETURNVALUES table, not from this variable.
            int total = 0;
            // The cast sits outside the try, so an input of the wrong type escapes without the
            // logging in the catch block.
            MobileGetMeetingSessionListInput input = (MobileGetMeetingSessionListInput)o;
            try
            {
                IStoredProcedureRequest spreq;
                string QualifiedRateStructure;

                // Members and staff members both get the member flag; a null nullable bool
                // compares unequal to true, so null counts as non-member.
                if (input.IsMember == true || input.IsStaffMember == true)
                    ismember = 1;

                // Arguments are positional and must stay in the order of GetSPRequest's
                // parameters, since several of them share a type.
                spreq = GetSPRequest("MOBILE2_GET_MEETING_SESSION_LIST", input.MeetingID, input.StartIndex, input.ItemsPerPage, ismember, input.LastAccessDate, total, input.SessionDate);
                IQueryResult result = Global.App.Execute(spreq);

                // Stamped before the result is checked, so the access time is set even when
                // NoDataFound ends up true.
                returnvalue.AccessDateTime = Global.ServerDateTime;
                returnvalue.strAccessDateTime = Global.ServerDateTime.ToString();
                // Only the first table is checked here, but the code below also indexes the second
                // table (through GetTimeZoneId), PARAMETERRETURNVALUES and, on the first page, the
                // third table.
                if (result.Success && result.DataSet != null && result.DataSet.Tables.Count > 0)
                {
                    // Rate structure choice: no customer id gives the default organization's
                    // structure even if a QualifiedRateStructure was sent; a customer id without
                    // one computes it for that customer, passing the same id pair twice; otherwise
                    // the caller's value is used as is.
                    if (string.IsNullOrEmpty(input.MasterCustomerId))
                        QualifiedRateStructure = ApplicationDataCache.get_DefaultRateStructure(ConfigHelper.DefaultOrganizationId, ConfigHelper.DefaultOrganizationUnitId).RateStructure;
                    else if (string.IsNullOrEmpty(input.QualifiedRateStructure))
                        QualifiedRateStructure = ProductHelpers.GetQualifiedRateStructure(input.MasterCustomerId, input.SubCustomerId ?? 0, input.MasterCustomerId, input.SubCustomerId ?? 0);
                    else
                        QualifiedRateStructure = input.QualifiedRateStructure;
                    // Table 0 holds the session rows, possibly several per session; table 1
                    // supplies the meeting's time zone code.
                    returnvalue.SessionList = BuildResponse(result.DataSet.Tables[0], GetTimeZoneId(result.DataSet), QualifiedRateStructure);
                    // Set to false whenever the call succeeds, even if table 0 has no rows.
                    returnvalue.NoDataFound = false;
                    returnvalue.StartIndex = input.StartIndex;
                    // The total comes from the second column of the first row of the
                    // PARAMETERRETURNVALUES table.
                    returnvalue.TotalResults = Convert.ToInt32(result.DataSet.Tables["PARAMETERRETURNVALUES"].Rows[0][1].GetNullAsEmptyString());
                    // Dates are sent only for the first page (StartIndex 1, 0 or negative); a null
                    // StartIndex makes the lifted comparison false, so no dates are added.
                    if (input.StartIndex <= 1)
                    {
                        foreach (DataRow oRow in result.DataSet.Tables[2].Rows)
                        {
                            // A DBNull start_date becomes a null StartDate; any other value is
                            // turned into text and parsed back with Convert.ToDateTime.
                            returnvalue.SessionDates.Add(new SessionDateList() { StartDate = oRow["start_date"] == DBNull.Value ? (DateTime?)null : Convert.ToDateTime(oRow["start_date"].ToString()) });
                        }
                    }
                }
                else
                {
                    // On failure or an empty data set, StartIndex, TotalResults and the lists keep
                    // their default values.
                    returnvalue.NoDataFound = true;
                }


            }
            #region catch block
            catch (Exception ex)
            {
                 // Logs the full exception first and then the serialized input on a separate
                 // entry, so a failing call can be replayed.
                 _logger.ErrorException(string.Format("{0} Exception Occured in 'MobileGetMeetingSessionList' Service Operation{0}============================= The error description is :", Environment.NewLine), ex);
                _logger.Error(string.Format("{0} Input Parameters for 'MobileGetMeetingSessionList' Service Operation are :{0}============================={0}{1}", Environment.NewLine, input.ToSerializedXml()));
                // The original exception is not rethrown; a new one is built from its full text,
                // so callers see ValidationHelpers' exception type.
                throw ValidationHelpers.CreateException(ex.ToString());
            }
            #endregion
            return returnvalue;
        }

        /// <summary>
        /// Returns the Option4 value of the MTG/TIME_ZONE application code matching TIME_ZONE_CODE
        /// in the first row of table 1; returns empty when that table or row is missing, the code
        /// is empty, or no application code matches.
        /// </summary>
        private string GetTimeZoneId(DataSet ds)
        {
            string TimeZoneCode = string.Empty;
            string TimeZoneId = string.Empty;
            if (ds.Tables.Count > 1 && ds.Tables[1].Rows.Count > 0)
            {
                TimeZoneCode = ds.Tables[1].Rows[0]["TIME_ZONE_CODE"].GetNullAsEmptyString();
                if (!string.IsNullOrEmpty(TimeZoneCode))
                {
                    IApplicationCode oTimeZoneApplCode = null;
                    oTimeZoneApplCode = ApplicationDataCache.get_ApplicationCode("MTG", "TIME_ZONE", TimeZoneCode);
                    TimeZoneId = oTimeZoneApplCode != null ? oTimeZoneApplCode.Option4 : string.Empty;
                }
            }
            return TimeZoneId;
        }

        /// <summary>
        /// Looks up the MTG/SESSION_TRACK application code for the track and returns its
        /// description, or empty when none is found.
        /// </summary>
        private static string GetTrackDescription(string trackCode)
        {
            IApplicationCode trackAppCode = ApplicationDataCache.get_ApplicationCode("MTG", "SESSION_TRACK", trackCode);
            return trackAppCode != null ? trackAppCode.Description : string.Empty;
        }

        /// <summary>
        /// Null meeting id, start index and page size are sent as 0, and null dates as
        /// DateTime.MinValue, so every parameter always carries a value.
        /// </summary>
        private IStoredProcedureRequest GetSPRequest(string spName, long? meetingID, int? startIndex, int? itemsperpage, int ismember, DateTime? dtAccesstime, int totalCount, DateTime? SessionStartDate)
        {

            IStoredProcedureRequest spReq = new StoredProcedureRequest(spName);
            spReq.InvocationParameters.Add(new StoredProcedureParameterItem("@MEETING_ID", meetingID.HasValue ? meetingID.Value : 0, ParameterDirection.Input));
            spReq.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_START_INDEX", startIndex.HasValue ? startIndex.Value : 0, ParameterDirection.Input));
            spReq.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ROWS_PER_PAGE", itemsperpage.HasValue ? itemsperpage.Value : 0, ParameterDirection.Input));
            spReq.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ISMEMBER", ismember, ParameterDirection.Input));
            spReq.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_LAST_ACCESSED_DATE", dtAccesstime.HasValue ? dtAccesstime.Value : DateTime.MinValue, ParameterDirection.Input));
            spReq.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_SESSION_START_DATE", SessionStartDate.HasValue ? SessionStartDate.Value : DateTime.MinValue, ParameterDirection.Input));
            // Declared as an output parameter, with the caller's totalCount as its starting value.
            spReq.InvocationParameters.Add(new StoredProcedureParameterItem("@OP_TOTAL_COUNT", totalCount, ParameterDirection.Output));
            return spReq;
        }

        /// <summary>
        /// Rows repeat a product_id once per combination of track, material, speaker and sponsor.
        /// The first row for an id builds the session and prices it, and later rows only add
        /// children that aren't there yet. For example, rows (7, track A, speaker X), (7, A, Y) and
        /// (7, B, X) yield one session 7 with tracks A, B and speakers X, Y.
        /// </summary>
        public System.Data.Objects.DataClasses.EntityCollection<MobileMeetingSession> BuildResponse(DataTable dtMain, string TimeZoneId, string QRS)
        {
            System.Data.Objects.DataClasses.EntityCollection<MobileMeetingSession> SessionList = new System.Data.Objects.DataClasses.EntityCollection<MobileMeetingSession>();
            MobileMeetingSession oSession = null;
            string[] productId;
            string Currency;
            string ListRateStructure;
            string MemberRateStructure;
            ITmarWebProductViewList ProductPriceList;
            foreach (DataRow oRow in dtMain.Rows)
            {
                // A null product_id maps to 0, so all such rows merge into a single session with
                // id 0.
                long SessionId = oRow["product_id"] != DBNull.Value ? Convert.ToInt64(oRow["product_id"].ToString()) : 0;
                // Linear search over the sessions built so far; each row scans the whole list.
                oSession = SessionList.Where(c => c.SessionID == SessionId).FirstOrDefault();
                if (oSession == null)
                {
                    // Start and end are kept as the database's text form, while the UTC fields
                    // parse the same values and convert them from the meeting's time zone.
                    oSession = new MobileMeetingSession()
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

                    // Pricing is looked up once per session, on its first row, with a
                    // single-product id array.
                    productId = new string[] { oSession.SessionID.ToString() };
                    Currency = ProductHelpers.BaseCurrency;
                    ListRateStructure = ProductHelpers.ListRateStructure;
                    MemberRateStructure = ProductHelpers.MemberRateStructure;
                    // QRS is split on commas with empty entries dropped, e.g. "MEMBER, ,LIST,"
                    // yields ["MEMBER", " ", "LIST"]: the outer Trim trims only the whole string,
                    // so inner spaces stay. The base currency is passed for both currency
                    // arguments.
                    ProductPriceList = ApplicationDataCache.get_GetWebEnabledProductsWithPriceFromCache(productId, QRS.Trim().Split(new char[] { ',' }, StringSplitOptions.RemoveEmptyEntries), Currency, Currency, ListRateStructure, MemberRateStructure);
                    // When the cache returns the product, its first entry supplies list, member
                    // and your-price fields; otherwise only Price and MemberPrice come from the
                    // row, with DBNull read as 0, and the your-price fields stay unset.
                    if (ProductPriceList.Count > 0)
                    {
                        oSession.Price = ProductPriceList[0].ListPrice;
                        oSession.MemberPrice = ProductPriceList[0].MemberPrice;
                        oSession.YourPrice = ProductPriceList[0].YourPrice;
                        oSession.YourPriceRateCode = ProductPriceList[0].YourPriceRateCode;
                        oSession.YourPriceRateStructure = ProductPriceList[0].YourPriceRateStructure;
                    }
                    else
                    {
                        oSession.Price = oRow["price"] != DBNull.Value ? Convert.ToDecimal(oRow["price"].ToString()) : 0;
                        oSession.MemberPrice = oRow["memberprice"] != DBNull.Value ? Convert.ToDecimal(oRow["memberprice"].ToString()) : 0;
                    }

                    // Each child collection is created here only when the session's first row
                    // carries that child.
                    if (oRow["session_track_code"] != DBNull.Value)
                    {
                        oSession.Track = new System.Data.Objects.DataClasses.EntityCollection<MobileTracks>(){
                                            new MobileTracks 
                                            { 
                                                Tracks = oRow["session_track_code"].GetNullAsEmptyString(),
                                                Descr = GetTrackDescription(oRow["session_track_code"].GetNullAsEmptyString())
                                            }
                                        };
                    }

                    if (oRow["MaterialId"] != DBNull.Value)
                    {
                        oSession.Materials = new System.Data.Objects.DataClasses.EntityCollection<MobileMaterial>() { 
                                                        new MobileMaterial() 
                                                        { 
                                                            // The material URL is ProductDocumentURL combined
                                                            // with "id/name", e.g. id 12 and name agenda.pdf
                                                            // give a path ending in 12/agenda.pdf.
                                                            Id = oRow["MaterialId"].GetInt(), 
                                                            Title = oRow["Name"].GetNullAsEmptyString(), 
                                                            Description = oRow["FileDescription"].GetNullAsEmptyString(),
                                                            URL = ConfigHelper.ProductDocumentURL.URLCombine(oRow["MaterialId"].GetInt().ToString() + "/" + oRow["Name"].GetNullAsEmptyString())
                                                        }
                                                    };

                    }

                    if (oRow["Speaker_Master_Customer_Id"] != DBNull.Value)
                    {
                        oSession.Speakers = new System.Data.Objects.DataClasses.EntityCollection<MobileSpeaker>() { 
                                                        new MobileSpeaker() 
                                                        { 
                                                            // The speaker image URL is the image id plus
                                                            // ".profile.png" under MobileCustomerImages; an
                                                            // empty image id gives a null URL.
                                                            MasterCustomerID = oRow["Speaker_Master_Customer_Id"].GetNullAsEmptyString(),
                                                            SubCustomerID = oRow["Speaker_Sub_Customer_Id"].GetInt(),
                                                            Name = oRow["Speaker_Name"].GetNullAsEmptyString(),
                                                            JobTitle = oRow["Speaker_JobTitle"].GetNullAsEmptyString(),
                                                            Employer = oRow["Speaker_Employer"].GetNullAsEmptyString(),
                                                            ImageURL = oRow["Speaker_ImageId"].GetNullAsEmptyString() != string.Empty ? ConfigHelper.MobileCustomerImages.URLCombine(oRow["Speaker_ImageId"].GetNullAsEmptyString() + ".profile.png") : null,
                                                            EmailAddress = oRow["Speaker_Email"].GetNullAsEmptyString(),
                                                            URL = oRow["Speaker_URL"].GetNullAsEmptyString()
                                                        }
                                                    };

                    }

                    if (oRow["Sponsor_Master_Customer_Id"] != DBNull.Value)
                    {
                        oSession.Sponsors = new System.Data.Objects.DataClasses.EntityCollection<MobileSponsor>(){
                                                        new MobileSponsor(){
                                                            // Sponsor images follow the same
                                                            // image-id-plus-".profile.png" rule as speakers.
                                                            MasterCustomerId = oRow["Sponsor_Master_Customer_Id"].GetNullAsEmptyString(),
                                                            SubCustomerId = oRow["Sponsor_Sub_Customer_Id"].GetInt(),
                                                            SponsorName = oRow["Sponsor_Name"].GetNullAsEmptyString().ToString(),
                                                            ImageURL = oRow["Sponsor_ImageId"].GetNullAsEmptyString() != string.Empty ? ConfigHelper.MobileCustomerImages.URLCombine(oRow["Sponsor_ImageId"].GetNullAsEmptyString() + ".profile.png") : null
                                                        }
                                                    };
                    }

                    // Added only once per id; later rows change this same object through the
                    // reference returned by the lookup above.
                    SessionList.Add(oSession);
                }
                else
                {
                    // A track is added only if its code isn't already in the session's track list.
                    if (oRow["session_track_code"] != DBNull.Value)
                    {
                        if (oSession.Track.Where(c => c.Tracks == oRow["session_track_code"].GetNullAsEmptyString()).FirstOrDefault() == null)
                        {
                            oSession.Track.Add(new MobileTracks
                            {
                                Tracks = oRow["session_track_code"].GetNullAsEmptyString(),
                                Descr = GetTrackDescription(oRow["session_track_code"].GetNullAsEmptyString())
                            });
                        }
                    }

                    if (oRow["MaterialId"] != DBNull.Value)
                    {
                        // Materials count as duplicates when both MaterialId and Name match, so
                        // the same id under two names is kept twice.
                        if (oSession.Materials.Where(c => c.Id == oRow["MaterialId"].GetInt() && c.Title == oRow["Name"].GetNullAsEmptyString()).FirstOrDefault() == null)
                        {
                            oSession.Materials.Add(new MobileMaterial()
                            {
                                Id = oRow["MaterialId"].GetInt(),
                                Title = oRow["Name"].GetNullAsEmptyString(),
                                Description = oRow["FileDescription"].GetNullAsEmptyString(),
                                URL = ConfigHelper.ProductDocumentURL.URLCombine(oRow["MaterialId"].GetInt().ToString() + "/" + oRow["Name"].GetNullAsEmptyString())
                            });
                        }

                    }

                    if (oRow["Speaker_Master_Customer_Id"] != DBNull.Value)
                    {
                        // Speakers are matched on master and sub customer id together, so other
                        // speaker columns from later rows never update an existing entry.
                        if (oSession.Speakers.Where(c => c.MasterCustomerID == oRow["Speaker_Master_Customer_Id"].GetNullAsEmptyString() && c.SubCustomerID == oRow["Speaker_Sub_Customer_Id"].GetInt()).FirstOrDefault() == null)
                        {
                            oSession.Speakers.Add(new MobileSpeaker()
                            {
                                MasterCustomerID = oRow["Speaker_Master_Customer_Id"].GetNullAsEmptyString(),
                                SubCustomerID = oRow["Speaker_Sub_Customer_Id"].GetInt(),
                                Name = oRow["Speaker_Name"].GetNullAsEmptyString(),
                                JobTitle = oRow["Speaker_JobTitle"].GetNullAsEmptyString(),
                                Employer = oRow["Speaker_Employer"].GetNullAsEmptyString(),
                                ImageURL = oRow["Speaker_ImageId"].GetNullAsEmptyString() != string.Empty ? ConfigHelper.MobileCustomerImages.URLCombine(oRow["Speaker_ImageId"].GetNullAsEmptyString() + ".profile.png") : null,
                                EmailAddress = oRow["Speaker_Email"].GetNullAsEmptyString(),
                                URL = oRow["Speaker_URL"].GetNullAsEmptyString()
                            });
                        }

                    }

                    if (oRow["Sponsor_Master_Customer_Id"] != DBNull.Value)
                    {
                        // Sponsors use the same master plus sub customer id key as speakers.
                        if (oSession.Sponsors.Where(c => c.MasterCustomerId == oRow["Sponsor_Master_Customer_Id"].GetNullAsEmptyString() && c.SubCustomerId == oRow["Sponsor_Sub_Customer_Id"].GetInt()).FirstOrDefault() == null)
                        {
                            oSession.Sponsors.Add(new MobileSponsor()
                            {
                                MasterCustomerId = oRow["Sponsor_Master_Customer_Id"].GetNullAsEmptyString(),
                                SubCustomerId = oRow["Sponsor_Sub_Customer_Id"].GetInt(),
                                SponsorName = oRow["Sponsor_Name"].GetNullAsEmptyString().ToString(),
                                ImageURL = oRow["Sponsor_ImageId"].GetNullAsEmptyString() != string.Empty ? ConfigHelper.MobileCustomerImages.URLCombine(oRow["Sponsor_ImageId"].GetNullAsEmptyString() + ".profile.png") : null
                            });
                        }
                    }
                }
            }
            // Sessions come out in the order their first row appears in table 0.
            return SessionList;
        }

        /// <summary>
        /// Static, so every instance of this operation writes to one shared logger.
        /// </summary>
        private static Milerel.Logging.Logger _logger = Milerel.Logging.LogManager.GetCurrentClassLogger();

    }
}
