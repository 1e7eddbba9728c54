/*
 * Reads one page of meetings from a stored procedure and turns the result into a one-element list
 * holding a single mobile calendar object. DoProcess fills in default organization values, builds
 * the request through GetSPRequest, runs it, chooses a comma-separated rate structure string, and
 * passes the DataSet to BuildResponse. BuildResponse first calls CreateChildTableRelations so each
 * event row can reach its child rows by relation name. It then builds one event per product id,
 * reprices each event from the cached price lookup, and adds the topic counts, state counts and
 * personal appointments. GetSpeakers folds repeated speaker rows into one speaker with several
 * sessions.
 */
using Milerel.DataServices.Business.Base.DTOs;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.DataServices.Serialization;
using Milerel.Logging;
using Milerel.Persistence;
using System;
using System.Collections.Generic;
using System.Data;
using System.Linq;
using System.Text;
using CALNENIX.API.ApplicationInfo;
using CALNENIX.API.CachedApplicationData;
using CALNENIX.API.Core;
using CALNENIX.API.Interfaces;
using CALNENIX.API.WebInfo;
using static CALNENIX.Global;
using CALNENIX.SqlObjects;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    internal class MobileGetMeetingListing1 : IServiceOperationManager
    {
        /// <summary>
        /// One static logger is shared by every instance. It is written only from the catch block
        /// in DoProcess.
        /// </summary>
        static Logger _logger = LogManager.GetCurrentClassLogger();

        /// <summary>
        /// Sort key for the SortedList in GetSpeakers. Two keys with equal McId and ScId compare as
        /// 0, so the list treats them as the same speaker. McId must not be null, because CompareTo
        /// is called on it.
        /// </summary>
        class CustomerKey : IComparable<CustomerKey>
        {
            public string McId { get; private set; }
            public int ScId { get; private set; }

            public CustomerKey(string mcId, int scId)
            {
                McId = mcId;
                ScId = scId;
            }

            public int CompareTo(CustomerKey other)
            {
                // This is a reference shortcut only. Keys built from different rows with equal
                // values reach the field comparisons below and return 0 there.
                if (this == other)
                {
                    return 0;
                }
                // Keys are ordered by McId first and ScId second. For example, ("A", 2) sorts
                // before ("B", 1), and ("A", 1) sorts before ("A", 2).
                var result = McId.CompareTo(other.McId);
                if (result != 0)
                {
                    return result;
                }

                return ScId.CompareTo(other.ScId);
            }
        }
        /// <summary>
        /// Get Meeting Listing
        /// </summary>       
        /// <returns></returns>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            // This 0/1 flag becomes @IP_ISMEMBER.
            int _isMember=0;

            // The output object is returned in every non-throwing path. NoDataFound tells the
            // caller whether ICalMeetingList was filled.
            MobileGetMeetingListingOutput1 output = new MobileGetMeetingListingOutput1();
            string QRS = string.Empty;
            // This direct cast runs before the try block. An input of another type throws
            // InvalidCastException, and that exception is not logged by the catch below.
            var businessEntity = (MobileGetMeetingListingInput)o;
            try
            {
                // Only OrgID is tested. When it is empty, OrgUnitID is replaced as well, even if
                // the caller supplied one.
                if (string.IsNullOrEmpty(businessEntity.OrgID))
                {
                    businessEntity.OrgID = ConfigHelper.DefaultOrganizationId;
                    businessEntity.OrgUnitID = ConfigHelper.DefaultOrganizationUnitId;
                }
                // Only an explicit true gives 1. Null and false both leave the flag at 0.
                if (businessEntity.IsMember != null && businessEntity.IsMember == true)
                {
                    _isMember = 1;
                }

                // The argument order must match GetSPRequest's parameter list. For example,
                // swapping StartIndex and ItemsPerPage would swap the paging values sent to the
                // procedure.
                IStoredProcedureRequest spRequest = GetSPRequest("MOBILE2_GET_MTG_LIST", businessEntity.OrgID, businessEntity.OrgUnitID,
                                                                 businessEntity.FromMonth, businessEntity.ToMonth, _isMember, businessEntity.MasterCustomerId, businessEntity.SubCustomerId,                                                               
                                                                 businessEntity.StartIndex, businessEntity.ItemsPerPage, businessEntity.MeetingID);

                IQueryResult result = App.Execute(spRequest);

                // Success only needs one table to be present. BuildResponse still reads tables 0
                // to 12 and ParameterReturnValues by position and name, so a shorter result throws
                // inside the try block. An empty event table still counts as data found.
                if (result.Success && result.DataSet != null && result.DataSet.Tables.Count > 0)
                {
                    output.NoDataFound = false;
                    // The rate structure string is chosen in three ways. An anonymous caller gets
                    // the default structure of the default organization, not of the request's
                    // OrgID. A known customer with no supplied list gets a lookup that passes the
                    // same customer pair twice, with a missing sub id sent as 0. A supplied list
                    // is used exactly as given.
                    if (string.IsNullOrEmpty(businessEntity.MasterCustomerId))
                    {
                        QRS = ApplicationDataCache.get_DefaultRateStructure(ConfigHelper.DefaultOrganizationId, ConfigHelper.DefaultOrganizationUnitId).RateStructure;
                    }
                    else if (string.IsNullOrEmpty(businessEntity.QualifiedRateStructures))
                    {
                        QRS = ProductHelpers.GetQualifiedRateStructure(businessEntity.MasterCustomerId, businessEntity.SubCustomerId.GetValueOrDefault(0), businessEntity.MasterCustomerId, businessEntity.SubCustomerId.GetValueOrDefault(0));
                    }
                    else
                    {
                        QRS = businessEntity.QualifiedRateStructures;
                    }

                    if (result.DataSet.Tables["ParameterReturnValues"] != null)
                    {
                        var rowCount = result.DataSet.Tables["ParameterReturnValues"].Rows.Count;
                    }

                    // QRS is passed on so that each event can be priced against the same rate
                    // structures.
                    output.ICalMeetingList = BuildResponse(result.DataSet, QRS);
                }
                else
                {
                    output.NoDataFound = true;
                }
            }
            catch (Exception ex)
            {
                // The full serialized input is logged before rethrowing. The new exception is
                // built from ex.ToString(), so its message carries the original stack trace text.
                _logger.ErrorException(String.Format("{0} Exception Occured in 'MobileGetMeetingListing' Service Operation{0}=============================", Environment.NewLine), ex);
                _logger.Error(string.Format("{0} Input Parameters for 'MobileGetMeetingListing' Service Operation are :{0}============================={0}{1}", Environment.NewLine, businessEntity.ToSerializedXml()));
                throw ValidationHelpers.CreateException(ex.ToString());
            }
            return output;
        }

        /// <summary>
        /// Build iCalendar Object
        /// </summary>
        /// <param name="odsEvents">Get Event List Dataset</param>
        /// <returns>Mobile iCalendar</returns>
        private List<MobileICalendar1> BuildResponse(DataSet odsEvents, string QRS)
        {
            var response = new List<MobileICalendar1>();
            var eventsList = new List<MobileIEvents1>();
            MobileIEvents1 iEvent = null, existingEvent = null;
            var iCalendar = new MobileICalendar1();
            var timeZoneCode = string.Empty;
            var utcOffset = string.Empty;
            var conferenceTrack = new StringBuilder();
            // The base currency is used for both currency arguments of the price lookup below. The
            // list and member rate structures are read once per call, not once per event.
            var currency = ProductHelpers.BaseCurrency;
            var listRateStructure = ProductHelpers.ListRateStructure;
            var memberRateStructure = ProductHelpers.MemberRateStructure;

            iCalendar.ProductID = "MilerelCalendar";
            // TotalCount comes from column 1 of row 0 of ParameterReturnValues. That table must
            // therefore exist with at least one row and two columns, or this line throws.
            iCalendar.TotalCount = (decimal)odsEvents.Tables["ParameterReturnValues"].Rows[0][1].GetNullAsZero();

            #region "Child relations to DataSet tables"
            // This call must run before any GetChildRows call, and the relation names used below
            // must match the names added there. It adds relations to the DataSet itself, so
            // running BuildResponse twice on the same DataSet would fail on the duplicate relation
            // names.
            CreateChildTableRelations(ref odsEvents);
            #endregion

            #region "initialize iEvents dto"
            // Each row of table 0 is one event candidate. Its column 0 is the key that every child
            // relation hangs off.
            foreach (DataRow DrEvents in odsEvents.Tables[0].Rows)
            {
                var productId = DrEvents["MTG_Product_id"].GetInt();
                // Both values are reset for each row, so one event's time zone cannot carry over
                // to the next.
                timeZoneCode = string.Empty;
                utcOffset = string.Empty;

                // The zone code is looked up in the MTG / TIME_ZONE application codes. Option3
                // becomes the displayed code, and Option4 is the offset string used for the UTC
                // conversion below. An unknown code leaves both values empty.
                if (DrEvents["Time_Zone_Code"].GetNullAsEmptyString() != string.Empty)
                {
                    IApplicationCode timeZone = ApplicationDataCache.get_ApplicationCode("MTG", "TIME_ZONE", DrEvents["Time_Zone_Code"].GetNullAsEmptyString());
                    timeZoneCode = timeZone != null ? timeZone.Option3 : string.Empty;
                    utcOffset = timeZone != null ? timeZone.Option4 : string.Empty;
                }

                // Several fields set here are only provisional. Price and MemberPrice may be
                // replaced by the cache lookup, EventType is always replaced, and Location is
                // replaced for non-conference events. Dates are parsed back from ToString() with
                // Convert.ToDateTime, so they depend on the current culture. ImageURL for product
                // 123 ends in "123.large.png".
                iEvent = new MobileIEvents1
                {
                    EventList = iCalendar,
                    ProductID = productId,
                    StartDateTime = DrEvents["start_date"] == DBNull.Value ? (DateTime?)null : Convert.ToDateTime(DrEvents["start_date"].ToString()),
                    EndDateTime = DrEvents["end_date"] == DBNull.Value ? (DateTime?)null : Convert.ToDateTime(DrEvents["end_date"].ToString()),
                    ShortName = DrEvents["short_name"].GetNullAsEmptyString(),
                    ShortDescription = DrEvents["text"].GetNullAsEmptyString(),
                    DtStamp = DateTime.UtcNow,
                    Location = DrEvents["label_name"].GetNullAsEmptyString(),
                    IsConference = DrEvents["is_conference"] != DBNull.Value && DrEvents["is_conference"].ToString().Equals("Y"),
                    EventType = DrEvents["product_type_code"].GetNullAsEmptyString(),
                    ConferenceTracks=string.Empty,
                    Capacity =DrEvents["Capacity"].GetInt(),
                    WaitlistCapacity=DrEvents["wait_list_capacity"].GetInt(),
                    XbtProductID = DrEvents["related_product_id"] !=DBNull.Value ? Convert.ToInt32(DrEvents["related_product_id"].ToString()) : 0,
                    XbtParentProduct = DrEvents["parent_product1"].GetNullAsEmptyString(),
                    XbtProductCode = DrEvents["product_code1"].GetNullAsEmptyString(),
                    Price= DrEvents["price"] != DBNull.Value ? Convert.ToDecimal(DrEvents["price"].ToString()) : 0,
                    MemberPrice=DrEvents["memberprice"] != DBNull.Value ? Convert.ToDecimal(DrEvents["memberprice"].ToString()) : 0,
                    LocationState=DrEvents["location_state"].GetNullAsEmptyString(),
                    LocationFullAddress= DrEvents["location_address"].GetNullAsEmptyString(),
                    MembersOnly =DrEvents["members_only_flag"] != DBNull.Value && DrEvents["members_only_flag"].ToString().Equals("Y"),
                    MeetingTag= DrEvents["MeetingTag"].GetNullAsEmptyString(),
                    ImageURL = ModExtensions.URLCombine(ConfigHelper.MobileProductImages, string.Concat(productId.ToString(), ".large.png")),
                    TimeZoneCode = timeZoneCode,
                    TwitterHashTag = DrEvents["TwitterHashTag"].GetNullAsEmptyString(),
                    EventFormat = DrEvents["EventFormat"].GetNullAsEmptyString(),
                    CommunityDiscussionURL= DrEvents["CommunityDiscussionURL"].GetNullAsEmptyString(),
                    Registered = DrEvents["Registered"].GetNullAsEmptyString().Equals("Y") == true ? true : false,
                    BadgeData = DrEvents["BadgeData"].GetNullAsEmptyString()
                };
                // ToList runs the query at once. That matters because the lambda captures the
                // iEvent variable, which is reassigned on every loop pass. With deferred
                // evaluation, the back reference could point to a later event. The URL for session
                // 45 and name "slides.pdf" ends in "45/slides.pdf".
                iEvent.MaterialList = DrEvents
                                .GetChildRows("Materials")
                                .Select(Material => new MobileMaterial1
                                {
                                    MaterialList = iEvent,
                                    Id = Material["MTG_Product_id"].GetInt(),
                                    SessionId = Material["Session_Product_id"].GetInt(),
                                    SessionName = Material["Session_Name"].GetNullAsEmptyString(),
                                    Title = Material["Name"].GetNullAsEmptyString(),
                                    Description = Material["Description"].GetNullAsEmptyString(),
                                    URL = ModExtensions.URLCombine(ConfigHelper.ProductDocumentURL, string.Concat(Material["Session_Product_id"].GetInt().ToString(), '/', Material["Name"].GetNullAsEmptyString()))
                                }).ToList();
                // Speaker rows that repeat one customer are merged into a single speaker with
                // several sessions.
                iEvent.SpeakersList = GetSpeakers(DrEvents.GetChildRows("Speakers"), iEvent);
                // A sponsor with no ImageId gets a null ImageURL rather than an empty string.
                iEvent.SponsorList = DrEvents
                                .GetChildRows("Sponsors")
                                .Select(Sponsor => new MobileSponsor1
                                {
                                    SponsorList = iEvent,
                                    MasterCustomerId = Sponsor["Master_Customer_Id"].GetNullAsEmptyString(),
                                    SubCustomerId = Sponsor["Sub_Customer_Id"].GetInt(),
                                    SponsorName = Sponsor["Label_Name"].GetNullAsEmptyString().ToString(),
                                    ImageURL = (Sponsor["ImageId"].GetNullAsEmptyString() != string.Empty) ? ModExtensions.URLCombine(ConfigHelper.MobileCustomerImages, Sponsor["ImageId"].GetNullAsEmptyString() + ".profile.png") : null
                                }).ToList();
                // Topic rows link to the event by column 0. Each topic then reaches its subtopics
                // through the two-column "Subtopics" relation, so subtopics stay tied to their
                // topic within this one event.
                iEvent.TopicList = DrEvents
                                .GetChildRows("Topics")
                                .Select(Topic =>
                                {
                                    var meetingTopic = new MobileMeetingTopic1
                                    {
                                        TopicList = iEvent,
                                        Code = Topic["TopicCode"].GetNullAsEmptyString(),
                                        Description = Topic["TopicDescription"].GetNullAsEmptyString()
                                    };
                                    meetingTopic.SubcodeList = Topic.GetChildRows("Subtopics")
                                    .Select(Subtopic => new MobileMeetingSubtopic1
                                    {
                                        Code = Subtopic["SubtopicCode"].GetNullAsEmptyString(),
                                        Description = Subtopic["SubtopicDescription"].GetNullAsEmptyString(),
                                        SubcodeList = meetingTopic
                                    }).ToList();
                                    return meetingTopic;
                                }).ToList();
                iEvent.QuickLinkList = DrEvents
                                    .GetChildRows("QuickLinks")
                                    .Select(QuickLink => new MobileQuickLink1
                                    {
                                        QuickLinkList = iEvent,
                                        Name = QuickLink["DISPLAY_LABEL"].GetNullAsEmptyString(),
                                        URL = QuickLink["URL_PATH"].GetNullAsEmptyString()
                                    }).ToList();

                // Each event is priced alone against every rate structure in QRS. Only the whole
                // string is trimmed, and empty parts are dropped. For example, "A,,B" gives
                // ["A","B"], and "A, B" gives ["A"," B"].
                var productIds = new string[] { productId.ToString() };
                var QRsCollection = (QRS.Trim().Split(new char[] { ',' }, StringSplitOptions.RemoveEmptyEntries));
                var data = ApplicationDataCache.get_GetWebEnabledProductsWithPriceFromCache(productIds, QRsCollection, currency, currency, listRateStructure, memberRateStructure);
                // When the cache returns rows, only the first one is used, and it supplies all
                // five price fields. Otherwise YourPrice falls back to the row price, and both
                // rate code fields stay unset.
                if (data.Count > 0)
                {
                    iEvent.Price = data[0].ListPrice;
                    iEvent.MemberPrice = data[0].MemberPrice;
                    iEvent.YourPrice = data[0].YourPrice;
                    iEvent.YourPriceRateCode = data[0].YourPriceRateCode;
                    iEvent.YourPriceRateStructure = data[0].YourPriceRateStructure;
                }
                else
                {
                    iEvent.YourPrice = iEvent.Price;
                }
                #region "Normalize Event Date properties based on the Timezone"
                #region "UTC conversion of StartDate and EndDate according the TimeZone"
                // An event with no known zone passes an empty offset here.
                if (iEvent.StartDateTime.HasValue)
                {
                    iEvent.UTCStartDateTime = iEvent.StartDateTime.Value.ConvertFromTimeZoneToUTC(utcOffset);
                }
                if (iEvent.EndDateTime.HasValue)
                {
                    iEvent.UTCEndDateTime = iEvent.EndDateTime.Value.ConvertFromTimeZoneToUTC(utcOffset);
                }
                #endregion
                #endregion

                #region "Set Event Type as Workshop(S) for sessions & Webinar(W) forwebinars and Conference(M) for meetings"

                // There are only two outcomes: "M" for conferences and "S" for everything else.
                // The product_type_code value loaded above is never kept.
                if (iEvent.IsConference == true)
                {
                    iEvent.EventType = "M";
                }
                else
                {
                    iEvent.EventType = "S";
                }
                #endregion

                #region "Set Member Price as Price if member price is null or zero"

                // This runs after the cache pricing, so a zero member price from either source
                // becomes the list price. For example, Price 100 with MemberPrice 0 gives
                // MemberPrice 100.
                if (iEvent.MemberPrice == 0)
                {
                    iEvent.MemberPrice = iEvent.Price;
                }
                #endregion

                #region "Set conference tracks list"
                // For each track row, the raw code goes to ConferenceTrackList together with its
                // SESSION_TRACK description. A display form goes to the ConferenceTracks string.
                // An event with no track rows leaves ConferenceTrackList untouched.
                string subStrTrackDescr = null;
                foreach (var drTracks in DrEvents.GetChildRows("Tracks"))
                {

                    // A code that equals its own upper-case form is proper-cased, and a mixed-case
                    // code is kept as it is. Codes with no letters also pass this test.
                    if (drTracks["session_track_code"].GetNullAsEmptyString().Equals(drTracks["session_track_code"].GetNullAsEmptyString().ToUpper()))
                    {
                        subStrTrackDescr = drTracks["session_track_code"].GetNullAsEmptyString().ConvertToProperCase();
                    }
                    else
                    {
                        subStrTrackDescr = drTracks["session_track_code"].GetNullAsEmptyString();
                    }

                    // The ", " separator is appended after every code. The trailing one is removed
                    // after the loop.
                    iEvent.ConferenceTracks = string.Concat(iEvent.ConferenceTracks, subStrTrackDescr, ", ");

                    if (iEvent.ConferenceTrackList.IsNull())
                    {
                        iEvent.ConferenceTrackList = new List<MobileTracks1>
                            {
                                new MobileTracks1
                                {
                                    ConferenceTrackList = iEvent,
                                    Tracks = drTracks["session_track_code"].GetNullAsEmptyString(),
                                    Descr = GetTrackDescription(drTracks["session_track_code"].GetNullAsEmptyString())
                                }
                            };
                    }
                    else
                    {
                        iEvent.ConferenceTrackList.Add(new MobileTracks1
                        {
                            ConferenceTrackList = iEvent,
                            Tracks = drTracks["session_track_code"].GetNullAsEmptyString(),
                            Descr = GetTrackDescription(drTracks["session_track_code"].GetNullAsEmptyString())
                        });
                    }
                }
                // TrimEnd removes every trailing comma and space, including any that end the last
                // code itself.
                iEvent.ConferenceTracks = iEvent.ConferenceTracks.TrimEnd(new char[] { ',', ' ' });
                #endregion

                #region "Set Session's Locations if Location Others info is available"

                // The builder is shared across events. Without Clear, each event's location would
                // include all the earlier ones.
                conferenceTrack.Clear();
                // For sessions, Location is rebuilt from the location field and the facility
                // rooms. Each part is prefixed with "\, ", the iCalendar escape for a comma. For
                // example, "Hall A" with room "room 2" gives "\, Hall A\, Room 2". With neither
                // value present, Location becomes empty and label_name is lost.
                if (iEvent.IsConference == false)
                {
                    if (DrEvents["location"].GetNullAsEmptyString().Length > 0)
                    {
                        conferenceTrack.Append("\\, ");
                        conferenceTrack.Append(DrEvents["location"].GetNullAsEmptyString());
                    }

                    foreach (var drFacilityRooms in DrEvents.GetChildRows("FacilityRooms"))
                    {
                        conferenceTrack.Append("\\, ");
                        conferenceTrack.Append(drFacilityRooms["facility_room"].GetNullAsEmptyString().ConvertToProperCase());
                    }
                    iEvent.Location = conferenceTrack.ToString();
                }
                #endregion

                #region "Verify and Set attributes based on existing events in Meeting response"

                // Only the first event for each product id is kept. A later row with the same id
                // has already been fully built and priced, and is then discarded.
                existingEvent = eventsList.Where(c => c.ProductID == iEvent.ProductID).FirstOrDefault();
                if (existingEvent == null)
                {
                    eventsList.Add(iEvent);
                }
                #endregion
            }
            #endregion

            #region "initialize iTopic dto"

            MobileMeetingTopic1 iTopic = null;
            // Table 8 holds calendar-wide topic counts rather than per-event data. Its subtopic
            // counts come through the "TopicSubtopicCount" relation.
            foreach (DataRow DrTopics in odsEvents.Tables[8].Rows)
            {
                iTopic = new MobileMeetingTopic1
                {
                    TopicListCount = iCalendar,
                    Code = DrTopics["TopicCode"].GetNullAsEmptyString(),
                    Description = DrTopics["TopicDescription"].GetNullAsEmptyString(),
                    Count = DrTopics["TopicCount"].GetInt()
                };
                iTopic.SubcodeList = DrTopics
                                    .GetChildRows("TopicSubtopicCount")
                                    .Select(Subtopic => new MobileMeetingSubtopic1
                                    {
                                        SubcodeList = iTopic,
                                        Code = Subtopic["SubtopicCode"].GetNullAsEmptyString(),
                                        Description = Subtopic["SubtopicDescription"].GetNullAsEmptyString(),
                                        Count = Subtopic["SubtopicCount"].GetInt(),
                                    }).ToList();
                iCalendar.TopicListCount.Add(iTopic);
            }
            #endregion

            #region "initialize iLocation dto"

            MobileMeetingLocationList1 dtLocation = null;
            // Table 11 rows give per-state event counts, and they have no child relation.
            foreach (DataRow DrLocation in odsEvents.Tables[11].Rows)
            {
                dtLocation = new MobileMeetingLocationList1
                {
                    LocationListCount = iCalendar,
                    Code = DrLocation["StateCode"].GetNullAsEmptyString(),
                    Description = DrLocation["StateDescription"].GetNullAsEmptyString(),
                    Count = DrLocation["Count"].GetInt()
                };
                iCalendar.LocationListCount.Add(dtLocation);
            }
            #endregion

            #region "initialize Custom Calendar based on table 13 - Custom Calendar"
            MobilePersonalAppointment1 dtCustomCalendar = null;
            // Table 12 rows are personal appointments. Their start and end dates stay strings,
            // with no parsing or time zone handling.
            foreach (DataRow DrLocation in odsEvents.Tables[12].Rows)
            {
                dtCustomCalendar = new MobilePersonalAppointment1
                {
                    AppintmentList = iCalendar,
                    Title = DrLocation["Title"].GetNullAsEmptyString(),
                    Description = DrLocation["Description"].GetNullAsEmptyString(),
                    Location = DrLocation["Location"].GetNullAsEmptyString(),
                    StartDate = DrLocation["StartDate"].GetNullAsEmptyString(),
                    EndDate = DrLocation["EndDate"].GetNullAsEmptyString()
                };
                iCalendar.AppintmentList.Add(dtCustomCalendar);
            }
            #endregion

            // The events are attached only after all rows are processed. Each event already points
            // back to this calendar through its own EventList property.
            iCalendar.EventList = eventsList;
            response.Add(iCalendar);
            return response;
        }

        private List<MobileSpeaker1> GetSpeakers(DataRow[] rowSpeakers, MobileIEvents1 iEvent)
        {
            // The speakers list keeps the order in which each customer first appeared. speakerMap
            // only gives lookup by customer key.
            var speakers = new List<MobileSpeaker1>();
            var speakerMap = new SortedList<CustomerKey, MobileSpeaker1>();
            MobileSpeaker1 speaker = null;
            foreach (var item in rowSpeakers)
            {
                var key = new CustomerKey(item["Master_Customer_Id"].GetNullAsEmptyString(), item["Sub_Customer_Id"].GetInt());
                // TryGetValue sets speaker to null when the key is absent. That null drives the
                // branch below.
                speakerMap.TryGetValue(key, out speaker);

                var session = new MobileSessionDetails1
                {
                    SessionId = item["Session_Id"].GetInt(),
                    ShortName = item["Session_Short_Name"].GetNullAsEmptyString(),
                    LongName = item["Session_Long_Name"].GetNullAsEmptyString()
                };

                // Profile fields come only from a speaker's first row, and later rows add only
                // sessions. For example, rows (A,0,s1), (A,0,s2), (B,0,s3) give two speakers,
                // where A holds s1 and s2.
                if (speaker == null)
                {
                    speaker = new MobileSpeaker1();
                    speaker.SpeakersList = iEvent;
                    speaker.MasterCustomerID = item["Master_Customer_Id"].GetNullAsEmptyString();
                    speaker.SubCustomerID = item["Sub_Customer_Id"].GetInt();
                    speaker.Name = item["Label_Name"].GetNullAsEmptyString();
                    speaker.FirstName = item["First_Name"].GetNullAsEmptyString();
                    speaker.LastName = item["Last_Name"].GetNullAsEmptyString();
                    speaker.JobTitle = item["Primary_Job_Title"].GetNullAsEmptyString();
                    speaker.Employer = item["Employer"].GetNullAsEmptyString();
                    speaker.ImageURL = (item["ImageId"].GetNullAsEmptyString() != string.Empty) ? ModExtensions.URLCombine(ConfigHelper.MobileCustomerImages, item["ImageId"].GetNullAsEmptyString() + ".profile.png") : null;
                    speaker.EmailAddress = item["Primary_Email_Address"].GetNullAsEmptyString();
                    speaker.URL = item["Primary_URL"].GetNullAsEmptyString();
                    session.SessionList = speaker;
                    speaker.SessionList = new List<MobileSessionDetails1> { session };
                    speakers.Add(speaker);
                    speakerMap.Add(key, speaker);
                }
                else
                {
                    session.SessionList = speaker;
                    speaker.SessionList.Add(session);
                }
                speaker = null;
            }
            return speakers;
        }

        private static string GetTrackDescription(string trackCode)
        {
            // An unknown code yields an empty description rather than null.
            IApplicationCode trackAppCode = ApplicationDataCache.get_ApplicationCode("MTG", "SESSION_TRACK", trackCode);
            return trackAppCode != null ? trackAppCode.Description : string.Empty;
        }

        /// <summary>
        /// All event relations join on column 0 of table 0. Relations are created with constraints,
        /// so every child row's column 0 must match an event key, or adding the relation throws.
        /// The positional indexer throws for a missing index rather than returning null, so the
        /// result must include tables 0 to 10.
        /// </summary>
        private void CreateChildTableRelations(ref DataSet odsEvents)
        {
            if (odsEvents.Tables.Count > 0 && odsEvents.Tables[0] != null)
            {
                var eventTable = odsEvents.Tables[0];

                DataRelation dt = null;

                // A primary key requires unique values in column 0. Duplicate event keys make this
                // assignment throw.
                eventTable.PrimaryKey = new DataColumn[] { eventTable.Columns[0] };

                //Create Parent Child relations for Materials
                if (odsEvents.Tables[1] != null)
                {
                    dt = new DataRelation("Materials", eventTable.Columns[0], odsEvents.Tables[1].Columns[0]);
                    odsEvents.Relations.Add(dt);
                }

                // Create Parent Child relations for Speakers
                if (odsEvents.Tables[2] != null)
                {
                    dt = new DataRelation("Speakers", eventTable.Columns[0], odsEvents.Tables[2].Columns[0]);
                    odsEvents.Relations.Add(dt);
                }

                // Create Parent Child relations for Sponsors
                if (odsEvents.Tables[3] != null)
                {
                    dt = new DataRelation("Sponsors", eventTable.Columns[0], odsEvents.Tables[3].Columns[0]);
                    odsEvents.Relations.Add(dt);
                }

                // Create Parent Child relations for Topics
                if (odsEvents.Tables[4] != null && odsEvents.Tables[5] != null)
                {

                    // Table 4 is keyed on columns 0 and 1, so the same topic code can appear under
                    // several events. The composite "Subtopics" relation below needs this key as
                    // its parent side.
                    odsEvents.Tables[4].PrimaryKey = new DataColumn[] { odsEvents.Tables[4].Columns[0], odsEvents.Tables[4].Columns[1] };
                    dt = new DataRelation("Topics", eventTable.Columns[0], odsEvents.Tables[4].Columns[0]);
                    odsEvents.Relations.Add(dt);

                    dt = new DataRelation("Subtopics",
                        new DataColumn[] { odsEvents.Tables[4].Columns[0], odsEvents.Tables[4].Columns[1] },
                        new DataColumn[] { odsEvents.Tables[5].Columns[0], odsEvents.Tables[5].Columns[1] });
                    odsEvents.Relations.Add(dt);

                }

                //Create Parent Child relations for Tracks
                if (odsEvents.Tables[6] != null)
                {
                    dt = new DataRelation("Tracks", eventTable.Columns[0], odsEvents.Tables[6].Columns[0]);
                    odsEvents.Relations.Add(dt);
                }

                //Create Parent Child relations for Additional Locations
                if (odsEvents.Tables[7] != null)
                {
                    dt = new DataRelation("FacilityRooms", eventTable.Columns[0], odsEvents.Tables[7].Columns[0]);
                    odsEvents.Relations.Add(dt);
                }

                //Create Parent Child relations for TopicSubtopicCount
                if (odsEvents.Tables[8] != null && odsEvents.Tables[9] != null)
                {
                    // The topic-count table is keyed on column 0 alone, and table 9 rows attach to
                    // it by that column. These tables are not joined to the events.
                    odsEvents.Tables[8].PrimaryKey = new DataColumn[] { odsEvents.Tables[8].Columns[0] };
                    dt = new DataRelation("TopicSubtopicCount", odsEvents.Tables[8].Columns[0], odsEvents.Tables[9].Columns[0]);
                    odsEvents.Relations.Add(dt);
                }

                //Create parent child relations for QuickLinks
                if (odsEvents.Tables[10] != null)
                {
                    dt = new DataRelation("QuickLinks", eventTable.Columns[0], odsEvents.Tables[10].Columns[0]);
                    odsEvents.Relations.Add(dt);
                }
            }
        }
        #region Gets
        /// <summary>
        /// Sets up the Stored Procedure request to discover the set of meetings available
        /// </summary>
        /// <param name="orgID">The Organization ID</param>
        /// <param name="orgUnitID">The Organization Unit ID</param>
        /// <param name="fromMonth">The first month to search</param>
        /// <param name="toMonth">The last month to search</param>
        /// <returns><c>IStoredProcedureRequest</c> for use in meeting discovery</returns>
        private IStoredProcedureRequest GetSPRequest(string spName, string OrgID, string OrgUnitID,
                                                              int? FromMonth, int? ToMonth, int IsMember, string MasterCustomerId, int? SubCustomerId,
                                                              int? StartIndex, int? PageSize, long? MeetingID)
        {
            // With no positive page size, the request asks for up to 10000 rows starting at 1.
            // PageSize 20 with StartIndex 3 sends 3 and 20. PageSize 20 with no StartIndex sends
            // 0, not 1.
            var rowsPerPage = 10000;
            var startIndex = 1;
            var outputTotalCount = 0;
            var request = new StoredProcedureRequest(spName);

            request.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ORG_ID", OrgID, ParameterDirection.Input));
            request.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ORG_UNIT_ID", OrgUnitID, ParameterDirection.Input));
            // Missing months are sent as 0.
            request.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_START_MONTH", FromMonth.HasValue ? FromMonth.Value : 0, ParameterDirection.Input));
            request.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_END_MONTH", ToMonth.HasValue ? ToMonth.Value : 0, ParameterDirection.Input));
            request.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ISMEMBER", IsMember, ParameterDirection.Input));
            // MasterCustomerId is passed as given, null included.
            request.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_MCID", MasterCustomerId, ParameterDirection.Input));
            request.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_SCID", SubCustomerId.HasValue ? SubCustomerId.Value : 0, ParameterDirection.Input));
            if (PageSize.HasValue)
            {
                if ((PageSize ?? 0) > 0)
                {
                    rowsPerPage = PageSize ?? 0;
                    startIndex = StartIndex ?? 0;
                }
            }
            request.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_START_INDEX", startIndex, ParameterDirection.Input));
            request.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ROWS_PER_PAGE", rowsPerPage, ParameterDirection.Input));
            // A missing meeting id is sent as 0.
            request.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_MEETINGID", MeetingID.GetValueOrDefault(), ParameterDirection.Input));
            // outputTotalCount is only the output parameter's starting value. This method never
            // reads it back.
            request.InvocationParameters.Add(new StoredProcedureParameterItem("@OP_TOTAL_COUNT", outputTotalCount, ParameterDirection.Output));
            return request;
        }
        #endregion
    }
}
