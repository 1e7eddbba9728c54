/*
 * Serves a paged meeting listing for a mobile client. It builds a stored-procedure request from
 * the input, runs it, and turns the returned multi-table DataSet into a single calendar object.
 * DoProcess fills in default organization values, derives the member flag and the rate structures
 * used for pricing, then calls GetSPRequest, App.Execute and BuildResponse in that order.
 * BuildResponse first links the result tables through named relations in
 * CreateChildTableRelations, because every later child lookup goes through those relation names.
 * It then maps each event row with its child rows, reprices it from the application cache, and
 * appends the topic, state and appointment summary tables.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using static CALNENIX.Global;
using System.Data.Objects.DataClasses;
using CALNENIX.SqlObjects;
using CALNENIX.API.Core;
using Milerel.DataServices.Common.Interfaces;
using Milerel.Persistence;
using System.Data;
using CALNENIX.API.CachedApplicationData;
using System.Text;
using Milerel.DataServices.Serialization;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using CALNENIX.API.Interfaces;
using Milerel.DataServices.Business.Base.Helpers;
using CALNENIX.API.Base;
using CALNENIX.API.ApplicationInfo;
using CALNENIX.API.WebInfo;
using Milerel.Logging;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    /// <summary>
    /// Handles the meeting-listing service operation. It keeps no per-call state in fields, so each
    /// DoProcess call works only on its own locals and the DataSet it receives.
    /// </summary>
    internal class MobileGetMeetingListing : IServiceOperationManager
    {
        /// <summary>
        /// One logger shared by all instances of this class. It is used only in the failure path of
        /// DoProcess.
        /// </summary>
        private static Logger _logger = LogManager.GetCurrentClassLogger();

        #region IServiceOperationManager Members

        /// <summary>
        /// Runs the listing for one request and returns a MobileGetMeetingListingOutput.
        /// NoDataFound is set on every path that returns. ICalMeetingList is filled only when the
        /// procedure succeeds and returns at least one table. Any exception is logged and rethrown,
        /// so the caller gets an exception instead of a response.
        /// </summary>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {

            MobileGetMeetingListingOutput response = new MobileGetMeetingListingOutput();
            // Sent to the procedure as @IP_ISMEMBER. It stays 0 unless the request explicitly says
            // the caller is a member.
            int memberIndicator = 0;
            // The comma-separated rate structure list passed to BuildResponse for cache pricing.
            string validRateStructure = string.Empty;
            // The direct cast throws InvalidCastException if a different entity type is passed in.
            // That exception is thrown before the try block, so it is not logged here.
            MobileGetMeetingListingInput request = (MobileGetMeetingListingInput)o;
            try
            {
                #region Prepare Request

                // An empty OrgID replaces both OrgID and OrgUnitID with the configured defaults.
                // This means a supplied OrgUnitID is discarded when OrgID is missing.
                if (string.IsNullOrEmpty(request.OrgID))
                {
                    request.OrgID = ConfigHelper.DefaultOrganizationId;
                    request.OrgUnitID = ConfigHelper.DefaultOrganizationUnitId;
                }

                #endregion Prepare Request

                #region Call for Stored Procedure Request

                // A null IsMember and a false IsMember both leave memberIndicator at 0. Only true
                // gives 1.
                if (request.IsMember.HasValue)
                    if (request.IsMember.Value && request.IsMember.HasValue) memberIndicator = 1;

                 
                    // Paging, month range, customer and meeting filters all go to the procedure
                    // unchanged. GetSPRequest turns the nulls into defaults.
                    IStoredProcedureRequest spRequest = GetSPRequest("MOBILE2_GET_MTG_LIST", request.OrgID, request.OrgUnitID,
                        request.FromMonth, request.ToMonth, memberIndicator, request.MasterCustomerId, request.SubCustomerId, request.StartIndex, request.ItemsPerPage, request.MeetingID);

                    // Runs synchronously. The whole result, including the total count, comes back
                    // in spResult.DataSet.
                    IQueryResult spResult = App.Execute(spRequest);

                    // A successful call that returns zero tables is treated the same as a failed
                    // call: NoDataFound is set to true and the meeting list is left unset.
                    if (spResult.Success && spResult.DataSet != null && spResult.DataSet.Tables.Count > 0)
                    {
                        response.NoDataFound = false;

                        // The rate structure is chosen in this order: an anonymous request (no
                        // MasterCustomerId) uses the default rate structure of the configured
                        // default organization and unit, even if the request named another OrgID.
                        // A known customer with no QualifiedRateStructures gets them from
                        // ProductHelpers, with a null SubCustomerId sent as 0. Otherwise the
                        // caller's own list is used as given.
                        if (string.IsNullOrEmpty(request.MasterCustomerId))   validRateStructure = ApplicationDataCache.get_DefaultRateStructure(ConfigHelper.DefaultOrganizationId,ConfigHelper.DefaultOrganizationUnitId).RateStructure;
                        else if (string.IsNullOrEmpty(request.QualifiedRateStructures)) validRateStructure = ProductHelpers.GetQualifiedRateStructure(request.MasterCustomerId, request.SubCustomerId.GetValueOrDefault(0), request.MasterCustomerId, request.SubCustomerId.GetValueOrDefault(0));
                        else validRateStructure = request.QualifiedRateStructures;

                        // The returned collection holds exactly one MobileICalendar, which carries
                        // all events and the summary lists.
                        response.ICalMeetingList = BuildResponse(spResult.DataSet, validRateStructure);
                       
                    }
                    else response.NoDataFound = true;

                
                #endregion Call for Stored Procedure Request
            }
            catch (Exception ex)
            {
                // No data found - set global paging flag to avoid paging to next page
                response.NoDataFound = true;

                // Logs the full exception first. The next call logs the request serialized as XML,
                // so the failing input can be reproduced.
                _logger.ErrorException(string.Format("{0} Exception Occured in 'MobileGetMeetingListing' Service Operation{0}============================="
                                                 , Environment.NewLine), ex);

                _logger.Error(string.Format("{0} Input Parameters for 'MobileGetMeetingListing' Service Operation are :{0}============================={0}{1}"
                                                 , Environment.NewLine, request.ToSerializedXml()));

                // The original exception's text, stack included, is wrapped into the exception
                // ValidationHelpers creates. The response built so far is dropped.
                throw ValidationHelpers.CreateException(ex.ToString());
            }

            return response;
        }


        /// <summary>
        /// Maps the procedure's DataSet into one calendar. It expects the table layout that
        /// CreateChildTableRelations links: table 0 holds events, tables 1 to 7 and 10 hold
        /// per-event children, tables 8 and 9 hold topic counts, table 11 holds state counts and
        /// table 12 holds personal appointments. A table named ParameterReturnValues must also be
        /// present. QRS is the comma-separated rate structure list used when querying the price
        /// cache.
        /// </summary>
        private EntityCollection<MobileICalendar> BuildResponse(DataSet odsEvents, string QRS)

        {
            EntityCollection<MobileICalendar> taICalendar = new EntityCollection<MobileICalendar>();

            // Events are collected here so that each product id appears once. They are attached to
            // the calendar only after every row has been processed.
            EntityCollection<MobileIEvents> EventList = new EntityCollection<MobileIEvents>();

            MobileIEvents iEvent = null;
            MobileIEvents eventFound = null;
            MobileICalendar iCalendar = new MobileICalendar();


            int iProductID = 0;
            string sTimeZoneCode = string.Empty;
            string timeZoneDesc = string.Empty;
            StringBuilder sb = new StringBuilder();

            // Base currency and the list/member rate structures are read once and reused for every
            // event's cache lookup.
            string sPriceCurrencyCode = ProductHelpers.BaseCurrency;
            string validListRateStructure = ProductHelpers.ListRateStructure;
            string validMemberRateStructure = ProductHelpers.MemberRateStructure;

            iCalendar.ProductID = "MilerelCalendar";
            // Reads column 1 of the first row of ParameterReturnValues as the overall count, with
            // a null value treated as 0. A missing table or an empty table makes this line throw.
            iCalendar.TotalCount = Convert.ToDecimal(odsEvents.Tables["ParameterReturnValues"].Rows[0][1].GetNullAsZero());


            // This must run before the loop below. Every GetChildRows call that follows uses a
            // relation name created there, and an unknown relation name throws.
            CreateChildTableRelations(ref odsEvents);

            #region Post Processing

            // Each row of table 0 becomes one MobileIEvents. When several rows share a product id,
            // only the first is kept, at the end of the loop.
            foreach (DataRow odrEventRow in odsEvents.Tables[0].Rows)
            {
                #region Post Sessions

                iProductID = odrEventRow["MTG_Product_id"].GetInt();

                // Both values are reset for each row, so one event's time zone never carries over
                // to the next.
                sTimeZoneCode = timeZoneDesc = string.Empty;

                // The time zone lookup runs only when the row has a code. Without a code, the UTC
                // conversions below receive an empty description.
                if (odrEventRow["Time_Zone_Code"].GetNullAsEmptyString() != string.Empty)
                {
                    // get time zone description for the given time zone code
                    IApplicationCode applicationTZCode = null;
                    applicationTZCode = ApplicationDataCache.get_ApplicationCode("MTG", "TIME_ZONE", odrEventRow["Time_Zone_Code"].GetNullAsEmptyString());
                    // The code shown on the event comes from Option3 of the MTG/TIME_ZONE
                    // application code, and the description used for conversion comes from
                    // Option4. If the code is not in the cache, both stay empty.
                    sTimeZoneCode = applicationTZCode != null ? applicationTZCode.Option3 : string.Empty;
                    timeZoneDesc = applicationTZCode != null ? applicationTZCode.Option4 : string.Empty;
                }

                // Price, MemberPrice, EventType and Location set here are provisional. The steps
                // below can replace them with cache prices, a fixed event type and a rebuilt
                // location. Related-product id, price and member price default to 0 when the
                // column is null.
                iEvent = new MobileIEvents()
                {
                    ProductID = iProductID,

                    StartDateTime = odrEventRow["start_date"] == System.DBNull.Value ? null : (DateTime?)Convert.ToDateTime(odrEventRow["start_date"].ToString()),
                    EndDateTime = odrEventRow["end_date"] == System.DBNull.Value ? null : (DateTime?)Convert.ToDateTime(odrEventRow["end_date"].ToString()),
                    ShortName = odrEventRow["short_name"].GetNullAsEmptyString(),
                    ShortDescription = odrEventRow["text"].GetNullAsEmptyString(),

                    DtStamp = DateTime.UtcNow,

                    Location = odrEventRow["label_name"].GetNullAsEmptyString(),
                    IsConference = (odrEventRow["is_conference"] != DBNull.Value && odrEventRow["is_conference"].ToString().Equals("Y")),
                    EventType = odrEventRow["product_type_code"].GetNullAsEmptyString(),
                    ConferenceTracks = string.Empty,
                    Capacity = odrEventRow["Capacity"].GetInt(),
                    WaitlistCapacity = odrEventRow["wait_list_capacity"].GetInt(),
                    XbtProductID = (odrEventRow["related_product_id"] != DBNull.Value) ? Convert.ToInt32(odrEventRow["related_product_id"].ToString()) : 0,
                    XbtParentProduct = odrEventRow["parent_product1"].GetNullAsEmptyString(),
                    XbtProductCode = odrEventRow["product_code1"].GetNullAsEmptyString(),
                    Price = (odrEventRow["price"] != DBNull.Value) ? Convert.ToDecimal(odrEventRow["price"].ToString()) : 0,
                    MemberPrice = (odrEventRow["memberprice"] != DBNull.Value) ? Convert.ToDecimal(odrEventRow["memberprice"].ToString()) : 0,
                    LocationState = odrEventRow["location_state"].GetNullAsEmptyString(),
                    LocationFullAddress = odrEventRow["location_address"].GetNullAsEmptyString(),
                    MembersOnly = (odrEventRow["members_only_flag"] != DBNull.Value && odrEventRow["members_only_flag"].ToString().Equals("Y")),
                    MeetingTag = odrEventRow["MeetingTag"].GetNullAsEmptyString(),

                    ImageURL = ModExtensions.URLCombine(ConfigHelper.MobileProductImages, iProductID + ".large.png"),
                    TimeZoneCode = sTimeZoneCode,
                    TwitterHashTag = odrEventRow["TwitterHashTag"].GetNullAsEmptyString(),
                    EventFormat = odrEventRow["EventFormat"].GetNullAsEmptyString(),
                    CommunityDiscussionURL = odrEventRow["CommunityDiscussionURL"].GetNullAsEmptyString(),
                    Registered = odrEventRow["Registered"].GetNullAsEmptyString().Equals("Y") ? true : false,

                    BadgeData = odrEventRow["BadgeData"].GetNullAsEmptyString(),


                    // fetch data from child tables
                    MaterialList = odrEventRow.GetChildRows("Materials").Select(Material => new MobileMaterial()
                    {
                        Id = Material["MTG_Product_id"].GetInt(),
                        SessionId = Material["Session_Product_id"].GetInt(),
                        SessionName = Material["Session_Name"].GetNullAsEmptyString(),
                        Title = Material["Name"].GetNullAsEmptyString(),
                        Description = Material["Description"].GetNullAsEmptyString(),
                        URL = ModExtensions.URLCombine(ConfigHelper.ProductDocumentURL, String.Concat(Material["Session_Product_id"].GetInt().ToString() , '/' , Material["Name"].GetNullAsEmptyString()))

                    }).ToEntityCollection<MobileMaterial>(),

                    SpeakersList = GetSpeakers(odrEventRow.GetChildRows("Speakers")),
                    SponsorList = odrEventRow.GetChildRows("Sponsors").Select(Sponsor => new MobileSponsor()
                    {
                        MasterCustomerId = Sponsor["Master_Customer_Id"].GetNullAsEmptyString(),
                        SubCustomerId = Sponsor["Sub_Customer_Id"].GetInt(),
                        SponsorName = Sponsor["Label_Name"].GetNullAsEmptyString().ToString(),
                        ImageURL = Sponsor["ImageId"].GetNullAsEmptyString() != string.Empty ? ModExtensions.URLCombine(ConfigHelper.MobileCustomerImages, Sponsor["ImageId"].GetNullAsEmptyString() + ".profile.png") : null
                    }).ToEntityCollection<MobileSponsor>(),

                    TopicList = odrEventRow.GetChildRows("Topics").Select(Topic => new MobileMeetingTopic()
                    {
                        Code = Topic["TopicCode"].GetNullAsEmptyString(),
                        Description = Topic["TopicDescription"].GetNullAsEmptyString(),
                        SubcodeList = Topic.GetChildRows("Subtopics").Select(Subtopic => new MobileMeetingSubtopic()
                        {
                            Code = Subtopic["SubtopicCode"].GetNullAsEmptyString(),
                            Description = Subtopic["SubtopicDescription"].GetNullAsEmptyString()
                        }).ToEntityCollection<MobileMeetingSubtopic>()
                    }).ToEntityCollection<MobileMeetingTopic>(),

                    QuickLinkList = odrEventRow.GetChildRows("QuickLinks").Select(QuickLink => new MobileQuickLink()
                    {
                        Name = QuickLink["DISPLAY_LABEL"].GetNullAsEmptyString(),
                        URL = QuickLink["URL_PATH"].GetNullAsEmptyString()
                    }).ToEntityCollection<MobileQuickLink>()
                };

                // get the rates for the products
                string[] arrProductID = new string[] 
                { 
                    iProductID.ToString()
                };


                // Prices a single product id against the qualified rate structures. The QRS string
                // is trimmed as a whole, then split on commas with empty entries removed; for
                // example "A,B,," gives two entries. The same currency is passed for both currency
                // arguments.
                ITmarWebProductViewList oWebProducts = ApplicationDataCache.get_GetWebEnabledProductsWithPriceFromCache(
                                                                                                                       arrProductID,
                                                                                                                       QRS.Trim().Split(new char[] { ',' }, StringSplitOptions.RemoveEmptyEntries),
                                                                                                                       sPriceCurrencyCode,
                                                                                                                       sPriceCurrencyCode,
                                                                                                                       validListRateStructure,
                                                                                                                       validMemberRateStructure);
                // When the cache returns at least one match, the first match supplies list, member
                // and "your" prices and the rate details. These values replace the prices read
                // from the row.
                if (oWebProducts.Count > 0)
                {
                    // The row's own price and member price survive only when the cache has no
                    // entry for this product.
                    iEvent.Price = oWebProducts[0].ListPrice;
                    iEvent.MemberPrice = oWebProducts[0].MemberPrice;
                    iEvent.YourPrice = oWebProducts[0].YourPrice;
                    iEvent.YourPriceRateCode = oWebProducts[0].YourPriceRateCode;
                    iEvent.YourPriceRateStructure = oWebProducts[0].YourPriceRateStructure;
                }
                else
                {
                    // for API compatibility
                    iEvent.YourPrice = iEvent.Price;
                }

                // convert to UTC
                if (iEvent.StartDateTime.HasValue)
                    iEvent.UTCStartDateTime = iEvent.StartDateTime.Value.ConvertFromTimeZoneToUTC(timeZoneDesc);
                // Both dates are converted using the time zone description (Option4), not the
                // code. A null start_date or end_date leaves the matching UTC value unset.
                if (iEvent.EndDateTime.HasValue)
                    iEvent.UTCEndDateTime = iEvent.EndDateTime.Value.ConvertFromTimeZoneToUTC(timeZoneDesc);

                // IsConference was set from a plain boolean expression, so it always has a value
                // here. Every event therefore ends up with EventType "M" (conference) or "S",
                // whatever product_type_code held.
                if (iEvent.IsConference == true && iEvent.IsConference.HasValue == true)
                {
                    // remediate bad data; satisfying old API
                    iEvent.EventType = "M";

                }
                else
                {
                    // remediate bad data; satisfying old API
                    iEvent.EventType = "S";
                }

                // for API compatibility
                if (iEvent.MemberPrice == 0)
                {
                    // A member price of 0, whether from the row or from the cache, falls back to
                    // the list price. For example, a price of 50 with a member price of 0 shows 50
                    // for both.
                    iEvent.MemberPrice = iEvent.Price;
                }

                


                // Holds the display form of the current track code. It is rebuilt for every child
                // row.
                string sEventTrack = null;
                // Track rows come through the Tracks relation (table 6). Each row adds to both the
                // display string and ConferenceTrackList.
                foreach (DataRow drTrack in odrEventRow.GetChildRows("Tracks"))
                {
                    // A code that is entirely upper case is shown in proper case. Mixed-case codes
                    // are kept as they are. For example, "FINANCE" becomes "Finance" while "eTax"
                    // stays "eTax".
                    if (drTrack["session_track_code"].GetNullAsEmptyString().Equals(drTrack["session_track_code"].GetNullAsEmptyString().ToUpper()))
                    {
                        sEventTrack = drTrack["session_track_code"].GetNullAsEmptyString().ConvertToProperCase();
                    }
                    else
                    {
                        sEventTrack = drTrack["session_track_code"].GetNullAsEmptyString();
                    }

                    // Each track is appended with a trailing ", " separator. The final separator
                    // is trimmed off after the loop.
                    iEvent.ConferenceTracks = iEvent.ConferenceTracks + sEventTrack + @", ";

                    // The list is created when the first track is seen. An event with no tracks
                    // leaves ConferenceTrackList untouched. The list stores the raw code, not the
                    // proper-cased display form.
                    if (iEvent.ConferenceTrackList.IsNull())
                        iEvent.ConferenceTrackList = new EntityCollection<MobileTracks>
                        {                            
                            new MobileTracks
                        {
                            Tracks = drTrack["session_track_code"].GetNullAsEmptyString(),
                            Descr = GetTrackDescription(drTrack["session_track_code"].GetNullAsEmptyString())
                        }                            
                        };
                    else
                        iEvent.ConferenceTrackList.Add(new MobileTracks
                        {
                            Tracks = drTrack["session_track_code"].GetNullAsEmptyString(),
                            Descr = GetTrackDescription(drTrack["session_track_code"].GetNullAsEmptyString())
                        });
                }
                // Trims any trailing commas and spaces. For example, "Finance, eTax, " becomes
                // "Finance, eTax". With no tracks, the string stays empty.
                iEvent.ConferenceTracks = iEvent.ConferenceTracks.TrimEnd(',', ' ');


                // get the location from the related Tables
                sb.Clear();
                // Only non-conference events get a rebuilt location. Conference events keep
                // label_name as their Location.
                if (iEvent.IsConference == false)
                {
                    // Every segment, including the first, is prefixed with the escaped comma "\,
                    // ". A location of "Hall A" with the room "ROOM 2" therefore gives "\, Hall
                    // A\, Room 2".
                    if (odrEventRow["location"].GetNullAsEmptyString().Length > 0)
                    {
                        sb.Append("\\, ");
                        sb.Append(odrEventRow["location"].GetNullAsEmptyString());
                    }
                    // Facility rooms come from table 7 through the FacilityRooms relation, in
                    // child-row order, each converted to proper case.
                    foreach (DataRow odrLocation in odrEventRow.GetChildRows("FacilityRooms"))
                    {
                        sb.Append("\\, ");
                        sb.Append(odrLocation["facility_room"].GetNullAsEmptyString().ConvertToProperCase());
                    }
                    // This overwrites label_name. A non-conference event with no location and no
                    // rooms ends up with an empty Location.
                    iEvent.Location = sb.ToString();
                }

                // check for duplicate mobile event entries
                eventFound = EventList.Where(c => c.ProductID == iEvent.ProductID).FirstOrDefault();
                // The first event built for a product id wins. Later rows with the same
                // MTG_Product_id are fully mapped and priced but then discarded.
                if (eventFound == null) 
                    EventList.Add(iEvent);
                
            }

                #endregion Post Sessions


                #region Post Topics

            // Builds the calendar-wide topic summary from table 8. Its subtopic counts come from
            // table 9 through TopicSubtopicCount.
            MobileMeetingTopic mtTopic = null;
            foreach (DataRow topic in odsEvents.Tables[8].Rows)
            {
                mtTopic = new MobileMeetingTopic()
                {
                    Code = topic["TopicCode"].GetNullAsEmptyString(),
                    Description = topic["TopicDescription"].GetNullAsEmptyString(),
                    Count = topic["TopicCount"].GetInt(),
                    SubcodeList = topic.GetChildRows("TopicSubtopicCount").Select(Subtopic => new MobileMeetingSubtopic()
                    {
                        Code = Subtopic["SubtopicCode"].GetNullAsEmptyString(),
                        Description = Subtopic["SubtopicDescription"].GetNullAsEmptyString(),
                        Count = Subtopic["SubtopicCount"].GetInt()
                    }).ToEntityCollection<MobileMeetingSubtopic>()
                };
                // Topic counts are appended in table order, separately from the per-event
                // TopicList.
                iCalendar.TopicListCount.Add(mtTopic);
            }
            #endregion Post Topics

            #region Post State

            MobileMeetingLocationList mtState = null;
            // Table 11 holds one row per state, with its code, description and count.
            foreach (DataRow state in odsEvents.Tables[11].Rows)
            {
                mtState = new MobileMeetingLocationList()
                {
                    Code = state["StateCode"].GetNullAsEmptyString(),
                    Description = state["StateDescription"].GetNullAsEmptyString(),
                    Count = state["Count"].GetInt()
                };
                iCalendar.LocationListCount.Add(mtState);
            }
            #endregion Post State

            #region Post Personal Appointments

            MobilePersonalAppointment mtAppointment = null;
            // Table 12 rows are copied as personal appointments. Start and end dates are kept as
            // strings here, not parsed as dates.
            foreach (DataRow state in odsEvents.Tables[12].Rows)
            {
                mtAppointment = new MobilePersonalAppointment()
                {
                    Title = state["Title"].GetNullAsEmptyString(),
                    Description = state["Description"].GetNullAsEmptyString(),
                    Location = state["Location"].GetNullAsEmptyString(),
                    StartDate = state["StartDate"].GetNullAsEmptyString(),
                    EndDate = state["EndDate"].GetNullAsEmptyString()
                };
                iCalendar.AppintmentList.Add(mtAppointment);
            }
            #endregion Post Personal Appointments

            // The list is attached only after every event row has been processed and deduplicated.
            iCalendar.EventList = EventList;

            taICalendar.Add(iCalendar);

            #endregion


            return taICalendar;

        }


        /// <summary>
        /// Groups speaker rows by the pair Master_Customer_Id and Sub_Customer_Id. The first row
        /// for a speaker supplies the profile, and every row, the first included, adds one session.
        /// For example, rows (A, session 10), (A, session 11) and (B, session 10) give two
        /// speakers, with A holding two sessions. Speakers keep first-seen order.
        /// </summary>
        private EntityCollection<MobileSpeaker> GetSpeakers(DataRow[] rowSpeakers)
        {
            EntityCollection<MobileSpeaker> oSpeakersCollection = new EntityCollection<MobileSpeaker>();
            MobileSpeaker oSpeaker = null;
            
            // Each row scans the speakers collected so far, so the work grows with the square of
            // the row count for one event.
            foreach (DataRow oRow in rowSpeakers)
            {
                // fetch the existing records for the same speakers
                oSpeaker =  (from c in oSpeakersCollection
                             where(c.MasterCustomerID == oRow["Master_Customer_Id"].GetNullAsEmptyString()) &&
                                  (c.SubCustomerID == oRow["Sub_Customer_Id"].GetInt())
                             select(c)).FirstOrDefault();

                // if this is a new speaker
                if (oSpeaker == null)
                {
                    // Profile fields are read only from the first row seen for this speaker. Later
                    // rows for the same speaker contribute only their session. Without an ImageId
                    // the ImageURL is null, not empty.
                    oSpeaker = new MobileSpeaker()
                    {
                        MasterCustomerID = oRow["Master_Customer_Id"].GetNullAsEmptyString(),
                        SubCustomerID = oRow["Sub_Customer_Id"].GetInt(),
                        Name = oRow["Label_Name"].GetNullAsEmptyString(),
                        FirstName = oRow["First_Name"].GetNullAsEmptyString(),
                        LastName = oRow["Last_Name"].GetNullAsEmptyString(),
                        JobTitle = oRow["Primary_Job_Title"].GetNullAsEmptyString(),
                        Employer = oRow["Employer"].GetNullAsEmptyString(),
                        ImageURL = oRow["ImageId"].GetNullAsEmptyString() != string.Empty ? ModExtensions.URLCombine(ConfigHelper.MobileCustomerImages, oRow["ImageId"].GetNullAsEmptyString() + ".profile.png") : null,
                        EmailAddress = oRow["Primary_Email_Address"].GetNullAsEmptyString(),
                        URL = oRow["Primary_URL"].GetNullAsEmptyString(),
                        SessionList = new EntityCollection<MobileSessionDetails>
                        {                            
                                new MobileSessionDetails()
                                {
                                    SessionId = oRow["Session_Id"].GetInt(),
                                    ShortName = oRow["Session_Short_Name"].GetNullAsEmptyString(),
                                    LongName = oRow["Session_Long_Name"].GetNullAsEmptyString()                                
                                }                            
                        }
                    };
                    // Added only for a speaker not seen before. Repeat rows fall through to the
                    // else branch.
                    oSpeakersCollection.Add(oSpeaker);
                }
                else
                {
                    oSpeaker.SessionList
                                    .Add(new MobileSessionDetails()
                                        {
                                            SessionId = oRow["Session_Id"].GetInt(),
                                            ShortName = oRow["Session_Short_Name"].GetNullAsEmptyString(),
                                            LongName = oRow["Session_Long_Name"].GetNullAsEmptyString()                                
                                        });
                }
                // Cleared so the next row's lookup starts without a reference left over from this
                // row.
                oSpeaker = null;
            }
            return oSpeakersCollection;
        }

        /// <summary>
        /// Looks up the track's description among the MTG/SESSION_TRACK application codes. Returns
        /// an empty string when the code is not cached.
        /// </summary>
        private static string GetTrackDescription(string trackCode)
        {
            IApplicationCode trackAppCode = ApplicationDataCache.get_ApplicationCode("MTG", "SESSION_TRACK", trackCode);
            return trackAppCode != null ? trackAppCode.Description : string.Empty;
        }

        /// <summary>
        /// Links the result tables into a hierarchy keyed on column 0 of table 0. Each per-event
        /// child table is joined on its own column 0. Each relation is created with default
        /// constraints, so a child key that has no matching parent row makes Relations.Add throw.
        /// Adding a relation whose name already exists in the DataSet also throws, so this should
        /// run only once per DataSet.
        /// </summary>
        private void CreateChildTableRelations(ref DataSet odsEvents)
        {

            if (odsEvents.Tables.Count > 0 && odsEvents.Tables[0] != null)
            {
                DataRelation odrChildTables = null;

                #region Create relations for table hierarchy

                // Makes column 0 of the events table its primary key. Setting it throws if that
                // column already holds duplicate values.
                odsEvents.Tables[0].PrimaryKey = new DataColumn[] { odsEvents.Tables[0].Columns[0] };

                #region Post Materials

                if (odsEvents.Tables[1] != null)
                {
                    // Materials: table 1 rows belong to the event whose column 0 matches theirs.
                    odrChildTables = new DataRelation("Materials", odsEvents.Tables[0].Columns[0], odsEvents.Tables[1].Columns[0]);
                    odsEvents.Relations.Add(odrChildTables);
                }

                #endregion Post Materials

                #region Post Speakers

                if (odsEvents.Tables[2] != null)
                {
                    // Speakers: table 2 rows are read later by GetSpeakers through this relation.
                    odrChildTables = new DataRelation("Speakers", odsEvents.Tables[0].Columns[0], odsEvents.Tables[2].Columns[0]);
                    odsEvents.Relations.Add(odrChildTables);
                }

                #endregion Post Speakers



                #region Post Sponsors

                if (odsEvents.Tables[3] != null)
                {
                    // Sponsors: table 3 rows are joined on column 0 in the same way.
                    odrChildTables = new DataRelation("Sponsors", odsEvents.Tables[0].Columns[0], odsEvents.Tables[3].Columns[0]);
                    odsEvents.Relations.Add(odrChildTables);
                }

                #endregion Post Sponsors

                #region Post Topics and Subtopics

                // Topics and subtopics are linked only when both tables are present, because the
                // Subtopics relation depends on the topic table's composite key.
                if (odsEvents.Tables[4] != null && odsEvents.Tables[5] != null)
                {
                    // The topic table is keyed on its first two columns. This lets each subtopic
                    // row find its topic through a two-column match.
                    odsEvents.Tables[4].PrimaryKey = new DataColumn[] { odsEvents.Tables[4].Columns[0], odsEvents.Tables[4].Columns[1] };
                    odrChildTables = new DataRelation("Topics", odsEvents.Tables[0].Columns[0], odsEvents.Tables[4].Columns[0]);
                    odsEvents.Relations.Add(odrChildTables);

                    // Subtopics (table 5) match topics on the same two leading columns.
                    // BuildResponse reaches them through Topic.GetChildRows("Subtopics").
                    odrChildTables = new DataRelation("Subtopics", new DataColumn[] { odsEvents.Tables[4].Columns[0], odsEvents.Tables[4].Columns[1] },
                                                                   new DataColumn[] { odsEvents.Tables[5].Columns[0], odsEvents.Tables[5].Columns[1] });
                    odsEvents.Relations.Add(odrChildTables);
                }

                #endregion Post Topics and Subtopics

                #region Post Sessions

                if (odsEvents.Tables[6] != null)
                {
                    // Tracks come from table 6, and facility rooms from table 7 below. Both are
                    // joined to events on column 0.
                    odrChildTables = new DataRelation("Tracks", odsEvents.Tables[0].Columns[0], odsEvents.Tables[6].Columns[0]);
                    odsEvents.Relations.Add(odrChildTables);
                }

                if (odsEvents.Tables[7] != null)
                {
                    odrChildTables = new DataRelation("FacilityRooms", odsEvents.Tables[0].Columns[0], odsEvents.Tables[7].Columns[0]);
                    odsEvents.Relations.Add(odrChildTables);
                }

                #endregion Post Sessions

                #region Post Topic Count

                // The topic-count tables are joined to each other on column 0, not to events. They
                // feed the calendar-wide TopicListCount.
                if (odsEvents.Tables[8] != null && odsEvents.Tables[9] != null)
                {
                    // Keys the topic-count table on column 0, so each topic code may appear there
                    // only once.
                    odsEvents.Tables[8].PrimaryKey = new DataColumn[] { odsEvents.Tables[8].Columns[0] };
                    odrChildTables = new DataRelation("TopicSubtopicCount", odsEvents.Tables[8].Columns[0], odsEvents.Tables[9].Columns[0]);
                    odsEvents.Relations.Add(odrChildTables);
                }

                #endregion Post Topic Count

                #region Post Quick Link

                if (odsEvents.Tables[10] != null)
                {
                    // QuickLinks: table 10 rows are attached to each event by column 0.
                    odrChildTables = new DataRelation("QuickLinks", odsEvents.Tables[0].Columns[0], odsEvents.Tables[10].Columns[0]);
                    odsEvents.Relations.Add(odrChildTables);
                }

                #endregion Post Quick Link

                #endregion Create relations for table hierarchy
            }

        }


        /// <summary>
        /// Builds the parameter list for the named procedure. Nullable inputs become 0 and default
        /// paging values are filled in, so every input parameter is sent with a value except
        /// MasterCustomerId, which is passed as given.
        /// </summary>
        private IStoredProcedureRequest GetSPRequest(string spName, string OrgID, string OrgUnitID
                                                , int? FromMonth, int? ToMonth, int IsMember
                                                , string MasterCustomerId, int? SubCustomerId
                                                , int? StartIndex, int? PageSize, long? MeetingID)
        {
            #region Parameters

            // Without a positive page size, the request asks for up to 10000 rows starting at
            // index 1.
            int iPageSize = 10000;
            int iStartIndex = 1;
            int iTotalCount = 0;

            #endregion Parameters

            // Parameters are added in the order the procedure's signature is written here. The
            // last one is the total-count output.
            IStoredProcedureRequest spRequest = new StoredProcedureRequest(spName);

            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ORG_ID", OrgID, System.Data.ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ORG_UNIT_ID", OrgUnitID, System.Data.ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_START_MONTH", FromMonth.HasValue ? FromMonth.Value : 0, System.Data.ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_END_MONTH", ToMonth.HasValue ? ToMonth.Value : 0, System.Data.ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ISMEMBER", IsMember, System.Data.ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_MCID", MasterCustomerId, System.Data.ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_SCID", SubCustomerId.HasValue ? SubCustomerId.Value : 0, System.Data.ParameterDirection.Input));

            // A caller's page settings take effect only when PageSize is positive. In that case a
            // missing StartIndex becomes 0, not 1. For example, PageSize 20 with no StartIndex
            // sends start 0 and 20 rows, while PageSize 0 sends start 1 and 10000 rows.
            if (PageSize.HasValue && (PageSize > 0))
            {
                iPageSize = PageSize.GetValueOrDefault();
                iStartIndex = StartIndex.GetValueOrDefault();
            }

            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_START_INDEX", iStartIndex, System.Data.ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ROWS_PER_PAGE", iPageSize, System.Data.ParameterDirection.Input));
            // A missing MeetingID is sent as 0.
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_MEETINGID", MeetingID.GetValueOrDefault(), System.Data.ParameterDirection.Input));
            // Registered as an output parameter starting at 0. BuildResponse reads the count from
            // the ParameterReturnValues table, not from this local.
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@OP_TOTAL_COUNT", iTotalCount, System.Data.ParameterDirection.Output));

            return spRequest;
        }

        #endregion IServiceOperationManager Members
    }
}
