/*
 * Answers a mobile meeting-listing request by calling the MOBILE2_GET_MTG_LIST stored procedure
 * and turning its multi-table DataSet into one calendar object for the caller. DoProcess fills
 * default organization values, builds the request through GetSPRequest, runs it, picks the
 * qualified rate structures and hands both to BuildResponse. BuildResponse first links the child
 * result sets to the meeting table through CreateChildTableRelations. It then walks each meeting
 * row, pulling materials, speakers (grouped by GetSpeakers), sponsors, topics, quick links, tracks
 * and rooms through those named relations, and reprices the meeting from the cached product list.
 * Tables 8, 11 and 12 add calendar-level topic counts, state counts and personal appointments, and
 * any exception is logged with the serialized input and rethrown.
 */
using System;
using System.Data;
using System.Collections.Generic;
using System.Linq;
using System.ServiceModel;
using System.Text;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.DataServices.Serialization;
using Milerel.Persistence;
using CALNENIX.API.ApplicationInfo;
using CALNENIX.API.Core;
using CALNENIX.API.WebInfo;
using static CALNENIX.Global;
using SQLObjects = CALNENIX.SqlObjects;
using Milerel.DataServices.Business.Base.DTOs;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.Logging;


namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    /// <summary>
    /// Keeps no per-call state in fields; everything a request needs lives in locals, so the only
    /// shared member is the static logger.
    /// </summary>
    class MobileGetMeetingListing1 : IServiceOperationManager
        {

        /// <summary>
        /// Shared by all instances and written to only from the catch block in DoProcess.
        /// </summary>
        private static Logger _logger = LogManager.GetCurrentClassLogger();
        /// <summary>
        /// The cast of o to MobileGetMeetingListingInput happens before the try block, so a wrong
        /// input type throws without being logged. NoDataFound is set true when the procedure fails
        /// or returns no tables.
        /// </summary>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            MobileGetMeetingListingOutput1 mobileGetMeetingListingOutput1 = new MobileGetMeetingListingOutput1();
            int isMbr = 0;
            string QualifiedRateStructures = string.Empty;
            MobileGetMeetingListingInput input = (MobileGetMeetingListingInput)o;
            SQLObjects.IStoredProcedureRequest spRequest;
            SQLObjects.IQueryResult dsSpQueryResult;
            
            try
            {
                //Setting default values
                if (string.IsNullOrEmpty(input.OrgID))
                {
                    // OrgUnitID is replaced together with OrgID, even if the caller supplied a
                    // unit. The input object itself is changed, so the XML logged on failure shows
                    // these defaults.
                    input.OrgID = ConfigHelper.DefaultOrganizationId;
                    input.OrgUnitID = ConfigHelper.DefaultOrganizationUnitId;
                }

                // The procedure takes the member flag as an int: 1 only when IsMember holds true,
                // and 0 for null or false.
                if (input.IsMember != null && input.IsMember.GetValueOrDefault() == true)
                    isMbr = 1;

                // Arguments follow the parameter order of GetSPRequest. Null months, sub customer,
                // paging values and meeting id are turned into defaults there, not here.
                spRequest = GetSPRequest("MOBILE2_GET_MTG_LIST",
                    input.OrgID,
                    input.OrgUnitID,
                    input.FromMonth,
                    input.ToMonth,
                    isMbr,
                    input.MasterCustomerId,
                    input.SubCustomerId,
                    input.StartIndex,
                    input.ItemsPerPage,
                    input.MeetingID);

                dsSpQueryResult = App.Execute(spRequest);

                // A successful result with at least one table counts as data, even if table 0 has
                // no rows. BuildResponse then reads tables up to index 12 and a table named
                // ParameterReturnValues, and a shorter DataSet throws inside the try.
                if (dsSpQueryResult.Success && dsSpQueryResult.DataSet != null && dsSpQueryResult.DataSet.Tables.Count > 0)
                {
                    mobileGetMeetingListingOutput1.NoDataFound = false;


                    // An anonymous caller gets the default rate structure of the default
                    // organization, not of input.OrgID. A known customer uses the caller's own
                    // list when given, and otherwise has one computed from the customer id pair,
                    // which is passed twice with a null sub id taken as 0.
                    if (string.IsNullOrEmpty(input.MasterCustomerId))
                    {
                        var defaultRateStru = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_DefaultRateStructure(ConfigHelper.DefaultOrganizationId, ConfigHelper.DefaultOrganizationUnitId);
                        QualifiedRateStructures = defaultRateStru.RateStructure;
                    }
                    else
                    {
                        if (string.IsNullOrEmpty(input.QualifiedRateStructures))
                        {
                            QualifiedRateStructures = ProductHelpers.GetQualifiedRateStructure(input.MasterCustomerId, input.SubCustomerId.GetValueOrDefault(0), input.MasterCustomerId, input.SubCustomerId.GetValueOrDefault(0));
                        }
                        else
                        {
                            QualifiedRateStructures = input.QualifiedRateStructures;
                        }
                    }

                    // QualifiedRateStructures is a comma-separated list; BuildResponse trims it
                    // and splits it on commas for every price lookup, so it must not be null here.
                    mobileGetMeetingListingOutput1.ICalMeetingList = BuildResponse(dsSpQueryResult.DataSet,QualifiedRateStructures);
                }
                else
                {
                    mobileGetMeetingListingOutput1.NoDataFound = true;
                }

            }
            catch (Exception ex)
            {
                // The {0} slots carry Environment.NewLine so the banner and separator land on
                // their own lines in the log.
                _logger.ErrorException(string.Format("{0} Exception Occured in 'MobileGetMeetingListing' Service Operation{0}=============================", Environment.NewLine), ex);
                _logger.Error(string.Format("{0} Input Parameters for 'MobileGetMeetingListing' Service Operation are :{0}============================={0}{1}", Environment.NewLine, input.ToSerializedXml()));
                // The caller gets the full text of ex.ToString(), stack trace included, through
                // ValidationHelpers rather than the original exception.
                throw ValidationHelpers.CreateException(ex.ToString());
            }

            return mobileGetMeetingListingOutput1;
        }
        
        /// <summary>
        /// Always returns a list holding exactly one calendar. Each built child object keeps a
        /// reference back to its parent: events to the calendar, materials, speakers, sponsors,
        /// topics, links and tracks to their event.
        /// </summary>
        private List<MobileICalendar1> BuildResponse(DataSet odsEvents, string QRS)
        {
            List<MobileICalendar1> lstMobileICal = new List<MobileICalendar1>();
            List<MobileIEvents1> lstIevents = new List<MobileIEvents1>();
            MobileIEvents1 iEvent = null;
            MobileIEvents1 existingEvent = null;
            MobileMeetingTopic1 iTopic = null;
            MobileMeetingLocationList1 iLocation = null;
            MobilePersonalAppointment1 iPersonalApt = null;
            MobileICalendar1 mobileICalendar = new MobileICalendar1();
            string strTimeZone = string.Empty;
            string strUTCOffset = string.Empty; ;
            StringBuilder locationSb = new StringBuilder();
            // Base currency and the list and member rate structures are read once per call and
            // reused for every row's price lookup.
            string CurrencyCd = ProductHelpers.BaseCurrency;
            string strListRateStructure = ProductHelpers.ListRateStructure;
            string strMbrRateStructure = ProductHelpers.MemberRateStructure;

            mobileICalendar.ProductID = "MilerelCalendar";
            // TotalCount is read from the second column of the first row of ParameterReturnValues,
            // not counted from the event rows that this page returns.
            mobileICalendar.TotalCount = odsEvents.Tables["ParameterReturnValues"].Rows[0][1].GetNullAsZero();

            // Must run before the loop, since every GetChildRows call below names a relation
            // created there. Running it twice on the same DataSet would throw on the duplicate
            // relation names.
            CreateChildTableRelations(ref odsEvents);//Create relations with cild records

            foreach (DataRow dr in odsEvents.Tables[0].Rows)
            {
                int prodID = dr["MTG_Product_id"].GetInt();
                // Reset per row so a meeting without a time zone code does not inherit the
                // previous row's zone and offset.
                strTimeZone = string.Empty;
                strUTCOffset = string.Empty;
                if (dr["Time_Zone_Code"].GetNullAsEmptyString() != string.Empty)
                {
                    IApplicationCode appCode = null;
                    // Option3 of the MTG/TIME_ZONE code becomes the shown time zone, and Option4
                    // is the offset used later for UTC conversion; an unknown code leaves both
                    // empty.
                    appCode = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_ApplicationCode("MTG", "TIME_ZONE", dr["Time_Zone_Code"].GetNullAsEmptyString());
                    strTimeZone = appCode != null ? appCode.Option3 : string.Empty;
                    strUTCOffset = appCode != null ? appCode.Option4 : string.Empty;
                }

                iEvent = new MobileIEvents1();
                iEvent.EventList = mobileICalendar;
                iEvent.ProductID = prodID;
                // The value goes through ToString and Convert.ToDateTime, so the text is parsed
                // with the current culture.
                iEvent.StartDateTime = (dr["start_date"] == DBNull.Value) ? (DateTime?)null : Convert.ToDateTime(dr["start_date"].ToString());
                iEvent.EndDateTime = (dr["end_date"] == DBNull.Value) ? (DateTime?)null : Convert.ToDateTime(dr["end_date"].ToString());
                iEvent.ShortName = dr["short_name"].GetNullAsEmptyString();
                iEvent.ShortDescription = dr["text"].GetNullAsEmptyString();
                iEvent.DtStamp = DateTime.UtcNow;
                iEvent.Location = dr["label_name"].GetNullAsEmptyString();
                // Only an exact, case-sensitive "Y" marks a conference; this flag later decides
                // EventType and how Location is built.
                iEvent.IsConference = dr["is_conference"] != DBNull.Value && dr["is_conference"].ToString().Equals("Y");
                iEvent.EventType = dr["product_type_code"].GetNullAsEmptyString();
                // Starts empty and is appended to in the Tracks loop below, then trimmed.
                iEvent.ConferenceTracks = string.Empty;
                iEvent.Capacity = dr["Capacity"].GetInt();
                iEvent.WaitlistCapacity = dr["wait_list_capacity"].GetInt();
                iEvent.XbtProductID = dr["related_product_id"] != DBNull.Value ? Convert.ToInt32(dr["related_product_id"].ToString()) : 0;
                iEvent.XbtParentProduct = dr["parent_product1"].GetNullAsEmptyString();
                iEvent.XbtProductCode = dr["product_code1"].GetNullAsEmptyString();
                // Price and MemberPrice from the row are provisional; a hit in the cached price
                // list below replaces both.
                iEvent.Price = dr["price"] != DBNull.Value ? Convert.ToDecimal(dr["price"].ToString()) : 0;
                iEvent.MemberPrice = dr["memberprice"] != DBNull.Value ? Convert.ToDecimal(dr["memberprice"].ToString()) : 0;
                iEvent.LocationState = dr["location_state"].GetNullAsEmptyString();
                iEvent.LocationFullAddress = dr["location_address"].GetNullAsEmptyString();
                iEvent.MembersOnly = dr["members_only_flag"] != DBNull.Value && dr["members_only_flag"].ToString().Equals("Y");
                iEvent.MeetingTag = dr["MeetingTag"].GetNullAsEmptyString();
                // For product 42 the image is "42.large.png" combined with the MobileProductImages
                // base address.
                iEvent.ImageURL = ModExtensions.URLCombine(ConfigHelper.MobileProductImages, (prodID + ".large.png"));
                iEvent.TimeZoneCode = strTimeZone;
                iEvent.TwitterHashTag = dr["TwitterHashTag"].GetNullAsEmptyString();
                iEvent.EventFormat = dr["EventFormat"].GetNullAsEmptyString();
                iEvent.CommunityDiscussionURL = dr["CommunityDiscussionURL"].GetNullAsEmptyString();
                iEvent.Registered = (dr["Registered"].GetNullAsEmptyString().Equals("Y") ? true : false);
                iEvent.BadgeData = dr["BadgeData"].GetNullAsEmptyString();
                // ToList runs the projection at once, so each material captures the event of this
                // row; deferring it would tie every item to whatever iEvent holds last. The URL
                // joins ProductDocumentURL with session id, a slash and the name, e.g. session 15
                // and "slides.pdf" give "15/slides.pdf".
                iEvent.MaterialList = dr.GetChildRows("Materials").Select(Material => new MobileMaterial1
                {
                    MaterialList = iEvent, Id = Material["MTG_Product_id"].GetInt(), SessionId = Material["Session_Product_id"].GetInt(), SessionName = Material["Session_Name"].GetNullAsEmptyString(), Title = Material["Name"].GetNullAsEmptyString(), Description = Material["Description"].GetNullAsEmptyString(), URL = ModExtensions.URLCombine(ConfigHelper.ProductDocumentURL, (Material["Session_Product_id"].GetInt().ToString() + '/' + Material["Name"].GetNullAsEmptyString()))
                }).ToList();
                // GetSpeakers folds several rows for the same customer into one speaker with
                // several sessions.
                iEvent.SpeakersList = GetSpeakers(dr.GetChildRows("Speakers"), iEvent);
                // Unlike most text fields, a sponsor without an ImageId gets a null ImageURL
                // rather than an empty string.
                iEvent.SponsorList = dr.GetChildRows("Sponsors").Select(Sponsor => new MobileSponsor1
                {
                    SponsorList = iEvent,
                    MasterCustomerId = Sponsor["Master_Customer_Id"].GetNullAsEmptyString(),
                    SubCustomerId = Sponsor["Sub_Customer_Id"].GetInt(),
                    SponsorName = Sponsor["Label_Name"].GetNullAsEmptyString().ToString(),
                    ImageURL = (Sponsor["ImageId"].GetNullAsEmptyString() != string.Empty ? ModExtensions.URLCombine(ConfigHelper.MobileCustomerImages, Sponsor["ImageId"].GetNullAsEmptyString() + ".profile.png") : null)
                }).ToList();

                //Fill Meeting topics under this EventList
                iEvent.TopicList = dr.GetChildRows("Topics").Select(Topic =>
                {
                    // Built in a block lambda because each subtopic must point back to this topic
                    // object. Subtopics follow the two-column relation between tables 4 and 5.
                    MobileMeetingTopic1 meetingTopic = new MobileMeetingTopic1();
                    meetingTopic.TopicList = iEvent;
                    meetingTopic.Code = Topic["TopicCode"].GetNullAsEmptyString();
                    meetingTopic.Description = Topic["TopicDescription"].GetNullAsEmptyString();
                    meetingTopic.SubcodeList = Topic.GetChildRows("Subtopics").Select(Subtopic => new MobileMeetingSubtopic1
                    {
                        Code = Subtopic["SubtopicCode"].GetNullAsEmptyString(),
                        Description = Subtopic["SubtopicDescription"].GetNullAsEmptyString(),
                        SubcodeList = meetingTopic
                    }).ToList();
                    return meetingTopic;
                }).ToList();

                iEvent.QuickLinkList = dr.GetChildRows("QuickLinks").Select(QuickLink => new MobileQuickLink1
                {
                    QuickLinkList = iEvent,
                    Name = QuickLink["DISPLAY_LABEL"].GetNullAsEmptyString(),
                    URL = QuickLink["URL_PATH"].GetNullAsEmptyString()
                }).ToList();

                // Looks up a single product. A QRS of " LIST, MBR " is trimmed to "LIST, MBR" and
                // split to "LIST" and " MBR": only the outer spaces go, empty entries are dropped.
                // The base currency fills both currency arguments.
                String[] strProd = new String[1];
                strProd[0] = prodID.ToString();
                ITmarWebProductViewList dsPriceStructure = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_GetWebEnabledProductsWithPriceFromCache(strProd, QRS.Trim().Split(new char[] { ',' }, StringSplitOptions.RemoveEmptyEntries), CurrencyCd, CurrencyCd, strListRateStructure, strMbrRateStructure);
                // Only the first cached entry is used. With no entry, YourPrice falls back to the
                // row's price and no rate code or structure is set.
                if (dsPriceStructure.Count > 0)
                {
                    iEvent.Price = dsPriceStructure[0].ListPrice;
                    iEvent.MemberPrice = dsPriceStructure[0].MemberPrice;
                    iEvent.YourPrice = dsPriceStructure[0].YourPrice;
                    iEvent.YourPriceRateCode = dsPriceStructure[0].YourPriceRateCode;
                    iEvent.YourPriceRateStructure = dsPriceStructure[0].YourPriceRateStructure;
                }
                else
                {
                    iEvent.YourPrice = iEvent.Price;
                }
                // A null start_date or end_date leaves the matching UTC value unset. The offset
                // comes from Option4 of the time zone code, and it is empty when the row has no code.
                if (iEvent.StartDateTime.HasValue)
                {
                    iEvent.UTCStartDateTime = (iEvent.StartDateTime.Value).ConvertFromTimeZoneToUTC(strUTCOffset);
                }
                if (iEvent.EndDateTime.HasValue)
                {
                    iEvent.UTCEndDateTime = (iEvent.EndDateTime.Value).ConvertFromTimeZoneToUTC(strUTCOffset);
                }
                // Replaces the product_type_code read earlier, so the output carries only "M" for
                // conferences and "S" for everything else.
                if (iEvent.IsConference == true)
                {
                    iEvent.EventType = "M";
                }
                else
                {
                    iEvent.EventType = "S";
                }
                // Runs after repricing, so a zero member price from the row or from the cache both
                // fall back to the list price.
                if (iEvent.MemberPrice == 0)
                {
                    iEvent.MemberPrice = iEvent.Price;
                }

                // Each track adds to two places: the display string ConferenceTracks, where an
                // all-uppercase code such as "KEYNOTE" goes through ConvertToProperCase and
                // mixed-case codes are kept as is, and ConferenceTrackList, which keeps the raw
                // code.
                string sessionTrack = null;
                foreach (DataRow sessionTrackRow in dr.GetChildRows("Tracks"))
                {
                    //if sessioncode is all upper convert it to propercase
                    if (sessionTrackRow["session_track_code"].GetNullAsEmptyString().Equals(sessionTrackRow["session_track_code"].GetNullAsEmptyString().ToUpper()))
                    {
                        sessionTrack = sessionTrackRow["session_track_code"].GetNullAsEmptyString().ConvertToProperCase();
                    }
                    else
                    {
                        sessionTrack = sessionTrackRow["session_track_code"].GetNullAsEmptyString();
                    }

                    iEvent.ConferenceTracks += sessionTrack + ", ";
                    // The description comes from the MTG/SESSION_TRACK code table and is empty
                    // when the code is not found.
                    IApplicationCode trackCode = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_ApplicationCode("MTG", "SESSION_TRACK", sessionTrackRow["session_track_code"].GetNullAsEmptyString());
                    // The list is created on the first track, when IsNull reports true, and later
                    // tracks are appended to it.
                    if (iEvent.ConferenceTrackList.IsNull())
                    {
                        //One to many mapping(ConferenceTrackList)
                        iEvent.ConferenceTrackList = new List<MobileTracks1>() { new MobileTracks1()
                    {
                        ConferenceTrackList = iEvent,
                        Tracks = sessionTrackRow["session_track_code"].GetNullAsEmptyString(),
                        Descr = trackCode != null ? trackCode.Description : string.Empty
                    }};
                    }
                    else
                    {
                        iEvent.ConferenceTrackList.Add(new MobileTracks1
                        {
                            ConferenceTrackList = iEvent,
                            Tracks = sessionTrackRow["session_track_code"].GetNullAsEmptyString(),
                            Descr = trackCode != null ? trackCode.Description : string.Empty
                        });
                    }

                }
                // Drops the separator left by the last pass, e.g. "Keynote, Workshop, " becomes
                // "Keynote, Workshop".
                iEvent.ConferenceTracks = iEvent.ConferenceTracks.TrimEnd(',', ' ');
                // The builder is shared across rows, so it must be emptied before each meeting.
                locationSb.Clear();

                // For non-conference events the label_name set earlier is replaced. Each part is
                // prefixed with a literal backslash-comma-space, so location "Hall A" and one room
                // give "\, Hall A\, " plus the proper-cased room. With neither, Location becomes
                // empty; conferences keep label_name.
                if (iEvent.IsConference == false)
                {
                    if (dr["location"].GetNullAsEmptyString().Length > 0)
                    {
                        locationSb.Append(@"\, ");
                        locationSb.Append(dr["location"].GetNullAsEmptyString());
                    }
                    foreach (DataRow FasilityRooms in dr.GetChildRows("FacilityRooms"))
                    {
                        locationSb.Append(@"\, ");
                        locationSb.Append(FasilityRooms["facility_room"].GetNullAsEmptyString().ConvertToProperCase());
                    }
                    iEvent.Location = locationSb.ToString();
                }
                // Only the first row for a ProductID is kept; later rows with the same id are
                // fully built and priced, then dropped. The search is linear over the events kept
                // so far.
                existingEvent = lstIevents.Where(c => c.ProductID == iEvent.ProductID).FirstOrDefault();
                if (existingEvent == null)
                {
                    lstIevents.Add(iEvent);
                }
            }


            // Table 8 holds calendar-wide topic counts, not per-event data; its subtopic counts
            // come from table 9 through the TopicSubtopicCount relation.
            foreach (DataRow dr in odsEvents.Tables[8].Rows)
            {
                iTopic = new MobileMeetingTopic1();
                iTopic.TopicListCount = mobileICalendar;
                iTopic.Code = dr["TopicCode"].GetNullAsEmptyString();
                iTopic.Description = dr["TopicDescription"].GetNullAsEmptyString();
                iTopic.Count = dr["TopicCount"].GetInt();
                iTopic.SubcodeList = dr.GetChildRows("TopicSubtopicCount").Select(Subtopic => new MobileMeetingSubtopic1
                {
                    SubcodeList = iTopic,
                    Code = Subtopic["SubtopicCode"].GetNullAsEmptyString(),
                    Description = Subtopic["SubtopicDescription"].GetNullAsEmptyString(),
                    Count = Subtopic["SubtopicCount"].GetInt()
                }).ToList();
                mobileICalendar.TopicListCount.Add(iTopic);
            }

            // Table 11 gives one count entry per state code.
            foreach (DataRow dr in odsEvents.Tables[11].Rows)
            {
                iLocation = new MobileMeetingLocationList1
                {
                    LocationListCount = mobileICalendar,
                    Code = dr["StateCode"].GetNullAsEmptyString(),
                    Description = dr["StateDescription"].GetNullAsEmptyString(),
                    Count = dr["Count"].GetInt()
                };
                mobileICalendar.LocationListCount.Add(iLocation);
            }

            // Appointment start and end are copied as text, with no date parsing or UTC
            // conversion.
            foreach (DataRow dr in odsEvents.Tables[12].Rows)
            {
                iPersonalApt = new MobilePersonalAppointment1
                {
                    AppintmentList = mobileICalendar,
                    Title = dr["Title"].GetNullAsEmptyString(),
                    Description = dr["Description"].GetNullAsEmptyString(),
                    Location = dr["Location"].GetNullAsEmptyString(),
                    StartDate = dr["StartDate"].GetNullAsEmptyString(),
                    EndDate = dr["EndDate"].GetNullAsEmptyString()
                };
                mobileICalendar.AppintmentList.Add(iPersonalApt);
            }

            // Assigned only after the loop, so the list holds the de-duplicated events in row
            // order.
            mobileICalendar.EventList = lstIevents;
            lstMobileICal.Add(mobileICalendar);
            return lstMobileICal;
        }

        /// <summary>
        /// Groups speaker rows by master and sub customer id. Speaker details come from the first
        /// row seen for a customer, and each row, first included, adds one session. The result
        /// keeps first-appearance order; the sorted list only speeds up the lookup.
        /// </summary>
        private List<MobileSpeaker1> GetSpeakers(DataRow[] rowSpeakers, MobileIEvents1 iEvent)
        {
            //This list will be added to the iEvent counter part
            List<MobileSpeaker1> lstMobileSpeakers = new List<MobileSpeaker1>();

            //This will be used in evaluating records faster.
            //Use the sort list to find if a customer is already added
            //Once added, use the sortlist to add the session to the customer.
            var sortedListSpeakers = new SortedList<CustomerKey, MobileSpeaker1>();
            MobileSpeaker1 iSpeaker = null;

            foreach (var rowSpeakerC in rowSpeakers)
            {
                var key = new CustomerKey(rowSpeakerC["Master_Customer_Id"].GetNullAsEmptyString(), rowSpeakerC["Sub_Customer_Id"].GetInt());

                //Fetch the matching customer
                sortedListSpeakers.TryGetValue(key, out iSpeaker);
                // Built before the branch because both paths attach it, once the owning speaker is
                // known.
                var iSession = new MobileSessionDetails1()
                {
                    SessionId = rowSpeakerC["Session_Id"].GetInt(),
                    ShortName = rowSpeakerC["Session_Short_Name"].GetNullAsEmptyString(),
                    LongName = rowSpeakerC["Session_Long_Name"].GetNullAsEmptyString()
                };
                if (iSpeaker == null)
                {
                    //Add this customer
                    iSpeaker = new MobileSpeaker1();
                    iSpeaker.SpeakersList = iEvent;
                    iSpeaker.MasterCustomerID = rowSpeakerC["Master_Customer_Id"].GetNullAsEmptyString();
                    iSpeaker.SubCustomerID = rowSpeakerC["Sub_Customer_Id"].GetInt();
                    iSpeaker.Name = rowSpeakerC["Label_Name"].GetNullAsEmptyString();
                    iSpeaker.FirstName = rowSpeakerC["First_Name"].GetNullAsEmptyString();
                    iSpeaker.LastName = rowSpeakerC["Last_Name"].GetNullAsEmptyString();
                    iSpeaker.JobTitle = rowSpeakerC["Primary_Job_Title"].GetNullAsEmptyString();
                    iSpeaker.Employer = rowSpeakerC["Employer"].GetNullAsEmptyString();
                    iSpeaker.ImageURL = rowSpeakerC["ImageId"].GetNullAsEmptyString() != string.Empty ? ModExtensions.URLCombine(ConfigHelper.MobileCustomerImages, rowSpeakerC["ImageId"].GetNullAsEmptyString() + ".profile.png") : null;
                    iSpeaker.EmailAddress = rowSpeakerC["Primary_Email_Address"].GetNullAsEmptyString();
                    iSpeaker.URL = rowSpeakerC["Primary_URL"].GetNullAsEmptyString();
                    iSession.SessionList = iSpeaker;
                    // A new speaker starts with just this row's session; further rows for the same
                    // key append to this list.
                    iSpeaker.SessionList = new List<MobileSessionDetails1>() { iSession };
                    lstMobileSpeakers.Add(iSpeaker);
                    //Add this customer to the sort list. we need this to fetch this faster when checking in another record
                    sortedListSpeakers.Add(key, iSpeaker);
                }
                else
                {
                    //Add session to the existing customer
                    iSession.SessionList = iSpeaker;
                    // Details on later rows for the same customer, such as name or email, are
                    // ignored; only the session is added.
                    iSpeaker.SessionList.Add(iSession);
                }

                iSpeaker = null;
            }

            return lstMobileSpeakers;
        }

        /// <summary>
        /// Child tables are reached by position, so the procedure must keep this order: 1
        /// materials, 2 speakers, 3 sponsors, 4 topics, 5 subtopics, 6 tracks, 7 facility rooms, 8
        /// topic counts, 9 subtopic counts, 10 quick links. Each relation is made with constraints,
        /// so a child key missing from its parent table makes Relations.Add throw.
        /// </summary>
        private void CreateChildTableRelations(ref DataSet odsEvents)
        {
            if (odsEvents.Tables.Count > 0 && odsEvents.Tables[0] != null)
            {
                DataRelation relDataTable = null;
                // Event-Materials
                odsEvents.Tables[0].PrimaryKey = new DataColumn[] { odsEvents.Tables[0].Columns[0] };
                // The integer indexer throws for an index past the end instead of returning null,
                // so these checks do not cover a DataSet with fewer tables.
                if (odsEvents.Tables[1] != null)
                {
                    relDataTable = new DataRelation(
                        "Materials",
                        odsEvents.Tables[0].Columns[0], odsEvents.Tables[1].Columns[0]);
                    odsEvents.Relations.Add(relDataTable);
                }

                // Event-Speakers
                if (odsEvents.Tables[2] != null)
                {
                    relDataTable = new DataRelation(
                        "Speakers",
                        odsEvents.Tables[0].Columns[0], odsEvents.Tables[2].Columns[0]);
                    odsEvents.Relations.Add(relDataTable);
                }

                // Event-Sponsors
                if (odsEvents.Tables[3] != null)
                {
                    relDataTable = new DataRelation(
                        "Sponsors",
                        odsEvents.Tables[0].Columns[0], odsEvents.Tables[3].Columns[0]);
                    odsEvents.Relations.Add(relDataTable);
                }

                // Event-Topics-Subtopics
                if (odsEvents.Tables[4] != null && odsEvents.Tables[5] != null)
                {
                    // Topics need a composite key of event and topic so subtopics can find their
                    // parent; the Topics relation itself matches table 4 to events on column 0
                    // only.
                    odsEvents.Tables[4].PrimaryKey = new DataColumn[] { odsEvents.Tables[4].Columns[0], odsEvents.Tables[4].Columns[1] };
                    relDataTable = new DataRelation(
                        "Topics",
                        odsEvents.Tables[0].Columns[0], odsEvents.Tables[4].Columns[0]);
                    odsEvents.Relations.Add(relDataTable);

                    relDataTable = new DataRelation(
                        "Subtopics",
                        new DataColumn[] { odsEvents.Tables[4].Columns[0], odsEvents.Tables[4].Columns[1] },
                        new DataColumn[] { odsEvents.Tables[5].Columns[0], odsEvents.Tables[5].Columns[1] });
                    odsEvents.Relations.Add(relDataTable);
                }

                // Event-Tracks
                if (odsEvents.Tables[6] != null)
                {
                    relDataTable = new DataRelation(
                        "Tracks",
                        odsEvents.Tables[0].Columns[0], odsEvents.Tables[6].Columns[0]);
                    odsEvents.Relations.Add(relDataTable);
                }

                // Event-FacilityRooms
                if (odsEvents.Tables[7] != null)
                {
                    relDataTable = new DataRelation(
                        "FacilityRooms",
                        odsEvents.Tables[0].Columns[0], odsEvents.Tables[7].Columns[0]);
                    odsEvents.Relations.Add(relDataTable);
                }

                // Event-Topics-Subtopic count
                if (odsEvents.Tables[8] != null && odsEvents.Tables[9] != null)
                {
                    // Table 8 gets its own key on column 0 because the topic-count tables hang off
                    // each other, not off the meeting table.
                    odsEvents.Tables[8].PrimaryKey = new DataColumn[] { odsEvents.Tables[8].Columns[0] };
                    relDataTable = new DataRelation(
                        "TopicSubtopicCount",
                        odsEvents.Tables[8].Columns[0], odsEvents.Tables[9].Columns[0]);
                    odsEvents.Relations.Add(relDataTable);
                }

                // Event-QuickLinks
                if (odsEvents.Tables[10] != null)
                {
                    relDataTable = new DataRelation(
                        "QuickLinks",
                        odsEvents.Tables[0].Columns[0], odsEvents.Tables[10].Columns[0]);
                    odsEvents.Relations.Add(relDataTable);
                }
            }
        }


        /// <summary>
        /// Paging defaults to start 1 and 10000 rows unless PageSize is positive; then StartIndex
        /// is used as given, null becoming 0. E.g. PageSize 20 with no StartIndex sends start 0 and
        /// 20 rows, while PageSize 0 ignores StartIndex and sends 1 and 10000.
        /// </summary>
        SQLObjects.IStoredProcedureRequest GetSPRequest(string spName, string OrgID, string OrgUnitID, int? FromMonth, int? ToMonth, int IsMember, string MasterCustomerId, int? SubCustomerId, int? StartIndex, int? PageSize, long? MeetingID)
        {
            int _rowsPerPage = 10000;
            int _startIndex = 1;
            int _totalCount = 0;
            SQLObjects.IStoredProcedureRequest spRequest = new SQLObjects.StoredProcedureRequest(spName);
            spRequest.InvocationParameters.Add(new SQLObjects.StoredProcedureParameterItem("@IP_ORG_ID", OrgID, System.Data.ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new SQLObjects.StoredProcedureParameterItem("@IP_ORG_UNIT_ID", OrgUnitID, System.Data.ParameterDirection.Input));
            // Null months and a null sub customer id are sent as 0, as is a null MeetingID below.
            spRequest.InvocationParameters.Add(new SQLObjects.StoredProcedureParameterItem("@IP_START_MONTH", FromMonth.HasValue ? FromMonth.Value : 0, System.Data.ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new SQLObjects.StoredProcedureParameterItem("@IP_END_MONTH", ToMonth.HasValue ? ToMonth.Value : 0, System.Data.ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new SQLObjects.StoredProcedureParameterItem("@IP_ISMEMBER", IsMember, System.Data.ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new SQLObjects.StoredProcedureParameterItem("@IP_MCID", MasterCustomerId, System.Data.ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new SQLObjects.StoredProcedureParameterItem("@IP_SCID", SubCustomerId.HasValue ? SubCustomerId.Value : 0, System.Data.ParameterDirection.Input));

            if (PageSize != null && PageSize > 0)
            {
                _rowsPerPage = PageSize.GetValueOrDefault();
                _startIndex = StartIndex.GetValueOrDefault(); ;
            }
            spRequest.InvocationParameters.Add(new SQLObjects.StoredProcedureParameterItem("@IP_START_INDEX", _startIndex, System.Data.ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new SQLObjects.StoredProcedureParameterItem("@IP_ROWS_PER_PAGE", _rowsPerPage, System.Data.ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new SQLObjects.StoredProcedureParameterItem("@IP_MEETINGID", MeetingID.GetValueOrDefault(), System.Data.ParameterDirection.Input));

            // Registered as an output parameter, starting at 0.
            spRequest.InvocationParameters.Add(new SQLObjects.StoredProcedureParameterItem("@OP_TOTAL_COUNT", _totalCount, System.Data.ParameterDirection.Output));

            return spRequest;
        }

        /// <summary>
        /// Serves only as a SortedList key, so only CompareTo matters; Equals and GetHashCode keep
        /// their reference-based defaults.
        /// </summary>
        private class CustomerKey : IComparable<CustomerKey>
        {
            public string McId { get; private set; }
            public int ScId { get; private set; }

            public CustomerKey(string mcId, int scId)
            {
                this.McId = mcId;
                this.ScId = scId;
            }

            public int CompareTo(CustomerKey other)
            {
                // The same instance compares equal at once; otherwise keys order by master
                // customer id with string.CompareTo, then by sub customer id.
                if (this == other) return 0;
                int cmpResult = (this.McId.CompareTo(other.McId));
                if (cmpResult != 0) return cmpResult;
                return (this.ScId.CompareTo(other.ScId));
            }
        }
    }
}
