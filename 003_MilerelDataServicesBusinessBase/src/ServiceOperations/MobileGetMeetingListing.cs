    /*
     * Answers a mobile request for a page of meetings. DoProcess fills in organization and
     * membership defaults, builds a stored-procedure request through GetSPRequest, runs it and
     * passes the returned DataSet to BuildResponse. BuildResponse first links the result tables by
     * position with named DataRelations in CreateChildTableRelations. It then turns each meeting
     * row and its child rows into a MobileIEvents, priced against the rate-structure list that
     * DoProcess chose, calling GetSpeakers and GetTrackDescription for each meeting. Finally it
     * fills the calendar's topic, state and appointment summaries from later tables and returns
     * that one calendar in a collection.
     */
    using Milerel.DataServices.Business.Base.Helpers;
    using Milerel.DataServices.Common.Interfaces;
    using Milerel.DataServices.EF.Model.Base.DataModel;
    using Milerel.DataServices.Serialization;
    using Milerel.Logging;
    using Milerel.Persistence;
    using System;
    using System.Collections.Generic;
    using System.Data;
    using System.Data.Objects.DataClasses;
    using System.Linq;
    using System.Text;
    using CALNENIX.API.ApplicationInfo;
    using static CALNENIX.API.CachedApplicationData;
    using CALNENIX.SqlObjects;
    using CALNENIX.API.WebInfo;

    namespace Milerel.DataServices.Business.Base.ServiceOperations
    {
        /// <summary>
        /// Service operation whose only state is the static logger; each DoProcess call builds its
        /// own request, DataSet and response.
        /// </summary>
        internal class MobileGetMeetingListing : IServiceOperationManager
        {
            /// <summary>
            /// Expects o to be a MobileGetMeetingListingInput; the cast runs before the try block,
            /// so an InvalidCastException for any other entity is not logged here. NoDataFound ends
            /// false only when the procedure succeeded with at least one table.
            /// </summary>
            public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
            {
                var response = new MobileGetMeetingListingOutput();
                int IsMember = 0;
                var sQualifiedRateStructures = string.Empty;
                MobileGetMeetingListingInput input = (MobileGetMeetingListingInput)o;

                try
                {
                    // An empty OrgID replaces both OrgID and OrgUnitID with the configured
                    // defaults, so a supplied OrgUnitID is discarded in that case.
                    if (string.IsNullOrEmpty(input.OrgID))
                    {
                        input.OrgID = ConfigHelper.DefaultOrganizationId;
                        input.OrgUnitID = ConfigHelper.DefaultOrganizationUnitId;
                    }

                    // Membership is sent to the procedure as an int: null and true give 1, and
                    // only an explicit false leaves 0.
                    if (input.IsMember == null || input.IsMember == true)
                    {
                        IsMember = 1;
                    }

                    // StartIndex and ItemsPerPage become the procedure's paging values only when
                    // ItemsPerPage is positive; GetSPRequest applies the defaults otherwise.
                    var sp = GetSPRequest("MOBILE2_GET_MTG_LIST", input.OrgID, input.OrgUnitID, input.FromMonth, input.ToMonth, IsMember, input.MasterCustomerId, input.SubCustomerId, input.StartIndex, input.ItemsPerPage, input.MeetingID);


                    var sqlResult = CALNENIX.Global.App.Execute(sp);

                    // All three checks must pass before BuildResponse runs, because it indexes the
                    // DataSet's tables by position and by name.
                    if (sqlResult.Success && (sqlResult.DataSet != null) && sqlResult.DataSet.Tables.Count > 0)
                    {
                        response.NoDataFound = false;

                        // The rate structures used for pricing come from one of three sources,
                        // tried in order. With no MasterCustomerId, the default rate structure of
                        // the configured default organization and unit is used, not the input's.
                        // With a customer but no QualifiedRateStructures, a lookup runs for that
                        // customer, with a null SubCustomerId taken as 0. Otherwise the caller's
                        // string is used as given.
                        if (string.IsNullOrEmpty(input.MasterCustomerId))
                        {
                            //  No customer info so use default rate structure for org unit.
                            sQualifiedRateStructures = ApplicationDataCache.get_DefaultRateStructure(ConfigHelper.DefaultOrganizationId, ConfigHelper.DefaultOrganizationUnitId).RateStructure;
                        }
                        else if (string.IsNullOrEmpty(input.QualifiedRateStructures))
                        {
                            //  Get QRS.
                            sQualifiedRateStructures = ProductHelpers.GetQualifiedRateStructure(input.MasterCustomerId, input.SubCustomerId ?? 0, input.MasterCustomerId, input.SubCustomerId ?? 0);
                        }
                        else
                        {
                            sQualifiedRateStructures = input.QualifiedRateStructures;
                        }

                        response.ICalMeetingList = BuildResponse(sqlResult.DataSet, sQualifiedRateStructures);
                    }
                    else
                    {
                        response.NoDataFound = true;
                    }
                }
                catch (Exception ex)
                {
                    // The exception text and the input serialized as XML are logged. A new
                    // exception built from ex.ToString() is then thrown, so on failure the caller
                    // receives that exception and not this response.
                    response.NoDataFound = true;
                    _logger.ErrorException(string.Format("{0} Exception Occured in 'MobileGetMeetingListing' Service Operation{0}=============================", Environment.NewLine), ex);
                    _logger.Error(string.Format("{0} Input Parameters for 'MobileGetMeetingListing' Service Operation are :{0}============================={0}{1}", Environment.NewLine, input.ToSerializedXml()));
                    throw ValidationHelpers.CreateException(ex.ToString());
                }

                return response;
            }

            /// <summary>
            ///       The process that performs Build Response.
            /// </summary>
            /// <param name="odsEvents">
            ///       The DataSet odsEvents to process.
            /// </param>
            /// <param name="QRS">
            ///       The string QRS to process.
            /// </param>
            private EntityCollection<MobileICalendar> BuildResponse(DataSet odsEvents, string QRS)
            {
                // Everything returned hangs off a single MobileICalendar; when this method
                // returns, result holds exactly that one calendar.
                var result = new EntityCollection<MobileICalendar>();
                var meetingList = new EntityCollection<MobileIEvents>();
                MobileIEvents iEvent = null;
                MobileIEvents existingEvent = null;
                MobileMeetingTopic topic = null;
                MobileMeetingLocationList location = null;
                MobilePersonalAppointment apptmnt = null;
                MobileICalendar calendar = new MobileICalendar();
                string uTCStartDateTime = string.Empty;
                string uTCEndDateTime = string.Empty;
                // Buffer for the location text of non-conference meetings; it is shared across
                // rows and cleared before each use.
                var conferenceTacks = new StringBuilder();
                string BaseCurr = ProductHelpers.BaseCurrency;
                string listRateStructure = ProductHelpers.ListRateStructure;
                string memberRateStructure = ProductHelpers.MemberRateStructure;

                calendar.ProductID = "MilerelCalendar";

                // TotalCount comes from the table named ParameterReturnValues, second column of
                // its first row, with null read as zero.
                calendar.TotalCount = odsEvents.Tables["ParameterReturnValues"].Rows[0][1].GetNullAsZero();

                // Must run before the loop: every GetChildRows call below looks a relation up by
                // name, and GetChildRows throws for a name that was never added.
                CreateChildTableRelations(ref odsEvents);

                // Table 0 holds the meeting rows; every child table is reached through a relation
                // keyed on this table's first column.
                foreach (DataRow dtEvent in odsEvents.Tables[0].Rows)
                {
                    // ProductCode drives the image file name, the price lookup and the duplicate
                    // check at the end of the loop.
                    int ProductCode = dtEvent["MTG_Product_id"].GetInt();
                    // Reset for each row so that a meeting without Time_Zone_Code does not inherit
                    // the previous meeting's values.
                    uTCStartDateTime = string.Empty;
                    uTCEndDateTime = string.Empty;

                    if (dtEvent["Time_Zone_Code"].GetNullAsEmptyString() != string.Empty)
                    {
                        CALNENIX.API.ApplicationInfo.IApplicationCode iAppliCodeObject = null;
                        // The time-zone code is looked up under MTG/TIME_ZONE, and Option3 and
                        // Option4 of the cached entry are kept; an unknown code leaves both empty.
                        iAppliCodeObject = ApplicationDataCache.get_ApplicationCode("MTG", "TIME_ZONE", dtEvent["Time_Zone_Code"].GetNullAsEmptyString());

                        uTCStartDateTime = (iAppliCodeObject == null) ? string.Empty : iAppliCodeObject.Option3;
                        uTCEndDateTime = (iAppliCodeObject == null) ? string.Empty : iAppliCodeObject.Option4;
                    }

                    // IsConference, MembersOnly and Registered are true only for the exact text
                    // "Y", so null, "y" or anything else gives false. Null dates stay null and
                    // null prices start at 0. ImageURL combines the product image base with, for
                    // example, "1234.large.png" for product 1234. Material URLs combine the
                    // document base with the session id and file name, so 42 and "agenda.pdf" give
                    // "42/agenda.pdf". Sponsor images are null when ImageId is empty. TimeZoneCode
                    // takes the Option3 value found above.
                    iEvent = new MobileIEvents()
                    {
                        ProductID = ProductCode,
                        StartDateTime = dtEvent["start_date"] is DBNull ? default(DateTime?) : Convert.ToDateTime(dtEvent["start_date"].ToString()),
                        EndDateTime = dtEvent["end_date"] is DBNull ? default(DateTime?) : Convert.ToDateTime(dtEvent["end_date"].ToString()),
                        ShortName = dtEvent["short_name"].GetNullAsEmptyString(),
                        ShortDescription = dtEvent["text"].GetNullAsEmptyString(),
                        DtStamp = DateTime.UtcNow,
                        Location = dtEvent["label_name"].GetNullAsEmptyString(),
                        IsConference = (dtEvent["is_conference"] != DBNull.Value && dtEvent["is_conference"].ToString().Equals("Y")),
                        EventType = dtEvent["product_type_code"].GetNullAsEmptyString(),
                        ConferenceTracks = string.Empty,
                        Capacity = dtEvent["Capacity"].GetInt(),
                        WaitlistCapacity = dtEvent["wait_list_capacity"].GetInt(),
                        XbtProductID = dtEvent["related_product_id"] != DBNull.Value ? Convert.ToInt32(dtEvent["related_product_id"].ToString()) : 0,
                        XbtParentProduct = dtEvent["parent_product1"].GetNullAsEmptyString(),
                        XbtProductCode = dtEvent["product_code1"].GetNullAsEmptyString(),
                        Price = (dtEvent["price"] != DBNull.Value) ? Convert.ToDecimal(dtEvent["price"].ToString()) : 0,
                        MemberPrice = (dtEvent["memberprice"] != DBNull.Value) ? Convert.ToDecimal(dtEvent["memberprice"].ToString()) : 0,
                        LocationState = dtEvent["location_state"].GetNullAsEmptyString(),
                        LocationFullAddress = dtEvent["location_address"].GetNullAsEmptyString(),
                        MembersOnly = (dtEvent["members_only_flag"] != DBNull.Value && dtEvent["members_only_flag"].ToString().Equals("Y")),
                        MeetingTag = dtEvent["MeetingTag"].GetNullAsEmptyString(),
                        ImageURL = ConfigHelper.MobileProductImages.URLCombine(ProductCode + ".large.png"),
                        TimeZoneCode = uTCStartDateTime,
                        TwitterHashTag = dtEvent["TwitterHashTag"].GetNullAsEmptyString(),
                        EventFormat = dtEvent["EventFormat"].GetNullAsEmptyString(),
                        CommunityDiscussionURL = dtEvent["CommunityDiscussionURL"].GetNullAsEmptyString(),
                        Registered = dtEvent["Registered"].GetNullAsEmptyString().Equals("Y") ? true : false,
                        BadgeData = dtEvent["BadgeData"].GetNullAsEmptyString(),
                        MaterialList = dtEvent.GetChildRows("Materials").Select(Material => new MobileMaterial()
                        {
                            Id = Material["MTG_Product_id"].GetInt(),
                            SessionId = Material["Session_Product_id"].GetInt(),
                            SessionName = Material["Session_Name"].GetNullAsEmptyString(),
                            Title = Material["Name"].GetNullAsEmptyString(),
                            Description = Material["Description"].GetNullAsEmptyString(),
                            URL = ConfigHelper.ProductDocumentURL.URLCombine(Material["Session_Product_id"].GetInt().ToString() + '/' + Material["Name"].GetNullAsEmptyString())
                        }).ToEntityCollection(),
                        SpeakersList = GetSpeakers(dtEvent.GetChildRows("Speakers")),
                        SponsorList = dtEvent.GetChildRows("Sponsors").Select(Sponsor => new MobileSponsor()
                        {
                            MasterCustomerId = Sponsor["Master_Customer_Id"].GetNullAsEmptyString(),
                            SubCustomerId = Sponsor["Sub_Customer_Id"].GetInt(),
                            SponsorName = Sponsor["Label_Name"].GetNullAsEmptyString().ToString(),
                            ImageURL = Sponsor["ImageId"].GetNullAsEmptyString() != string.Empty ? ConfigHelper.MobileCustomerImages.URLCombine(Sponsor["ImageId"].GetNullAsEmptyString() + ".profile.png") : null
                        }).ToEntityCollection(),
                        TopicList = dtEvent.GetChildRows("Topics").Select(Topic => new MobileMeetingTopic()
                        {
                            Code = Topic["TopicCode"].GetNullAsEmptyString(),
                            Description = Topic["TopicDescription"].GetNullAsEmptyString(),
                            SubcodeList = Topic.GetChildRows("Subtopics").Select(Subtopic => new MobileMeetingSubtopic()
                            {
                                Code = Subtopic["SubtopicCode"].GetNullAsEmptyString(),
                                Description = Subtopic["SubtopicDescription"].GetNullAsEmptyString()
                            }).ToEntityCollection()
                        }).ToEntityCollection(),
                        QuickLinkList = dtEvent.GetChildRows("QuickLinks").Select(QuickLink => new MobileQuickLink()
                        {
                            Name = QuickLink["DISPLAY_LABEL"].GetNullAsEmptyString(),
                            URL = QuickLink["URL_PATH"].GetNullAsEmptyString()
                        }).ToEntityCollection()
                    };

                    //  Products in QRS
                    string[] qryString = { ProductCode.ToString() };
                    // Prices this one product code against the qualified rate structures. QRS is
                    // trimmed and split on commas with empty entries dropped, so "R1,,R2" yields
                    // two structures.
                    var rateStructure = ApplicationDataCache.get_GetWebEnabledProductsWithPriceFromCache(qryString, QRS.Trim().Split(new[] { ',' }, StringSplitOptions.RemoveEmptyEntries), BaseCurr, BaseCurr, listRateStructure, memberRateStructure);

                    // Only the first match is used, and it replaces the row's list and member
                    // prices. With no match, YourPrice falls back to the row's price column.
                    if (rateStructure.Count > 0)
                    {
                        iEvent.Price = rateStructure[0].ListPrice;
                        iEvent.MemberPrice = rateStructure[0].MemberPrice;
                        iEvent.YourPrice = rateStructure[0].YourPrice;
                        iEvent.YourPriceRateCode = rateStructure[0].YourPriceRateCode;
                        iEvent.YourPriceRateStructure = rateStructure[0].YourPriceRateStructure;
                    }
                    else
                    {
                        iEvent.YourPrice = iEvent.Price;
                    }

                    // Both conversions are passed the Option4 value found for the row's time zone;
                    // a row with no time-zone code passes the empty string.
                    if (iEvent.StartDateTime.HasValue) iEvent.UTCStartDateTime = iEvent.StartDateTime.Value.ConvertFromTimeZoneToUTC(uTCEndDateTime);
                    if (iEvent.EndDateTime.HasValue) iEvent.UTCEndDateTime = iEvent.EndDateTime.Value.ConvertFromTimeZoneToUTC(uTCEndDateTime);

                    // The EventType read from product_type_code is replaced here: conferences
                    // become "M" and everything else "S".
                    if (iEvent.IsConference == true)
                    {
                        iEvent.EventType = "M";
                    }
                    else
                    {
                        iEvent.EventType = "S";
                    }

                    // Runs after pricing, so a member price of 0 from either the row or the rate
                    // lookup is shown as the list price; for example, Price 100 and MemberPrice 0
                    // end as 100 and 100.
                    if (iEvent.MemberPrice == 0)
                    {
                        iEvent.MemberPrice = iEvent.Price;
                    };

                    string trackdescription = null;

                    // Each track row adds to both the comma-separated ConferenceTracks text and
                    // ConferenceTrackList; the list stays null for a meeting with no tracks.
                    foreach (DataRow rowTrack in dtEvent.GetChildRows("Tracks"))
                    {
                        // A code that ToUpper leaves unchanged (all upper case, or no letters at
                        // all) goes through ConvertToProperCase for the text. Other codes are used
                        // as they are, and the list entries keep the raw code either way.
                        if (rowTrack["session_track_code"].GetNullAsEmptyString().Equals(rowTrack["session_track_code"].GetNullAsEmptyString().ToUpper()))
                        {
                            trackdescription = rowTrack["session_track_code"].GetNullAsEmptyString().ConvertToProperCase();
                        }
                        else
                        {
                            trackdescription = rowTrack["session_track_code"].GetNullAsEmptyString();
                        }

                        iEvent.ConferenceTracks = iEvent.ConferenceTracks + trackdescription + ", ";

                        // ConferenceTrackList is created on the first track and appended to
                        // afterwards; each entry's Descr comes from GetTrackDescription and is
                        // empty for an unknown code.
                        if (iEvent.ConferenceTrackList == null)
                        {
                            iEvent.ConferenceTrackList = new EntityCollection<MobileTracks>()
                            {
                                new MobileTracks()
                                {
                                    Tracks = rowTrack["session_track_code"].GetNullAsEmptyString(),
                                    Descr = GetTrackDescription(rowTrack["session_track_code"].GetNullAsEmptyString())
                                }
                            };
                        }
                        else
                        {
                            string trackCode = rowTrack["session_track_code"].GetNullAsEmptyString();
                            string trackDescr = GetTrackDescription(rowTrack["session_track_code"].GetNullAsEmptyString());

                            var track = new MobileTracks()
                            {
                                Tracks = trackCode,
                                Descr = trackDescr
                            };

                            iEvent.ConferenceTrackList.Add(track);
                        }
                    }

                    // Every track appends ", ", and this trims the last one, so "A, B, " becomes
                    // "A, B"; with no tracks the text stays empty.
                    iEvent.ConferenceTracks = iEvent.ConferenceTracks.TrimEnd(',', ' ');

                    conferenceTacks.Clear();

                    // For a non-conference meeting, the label_name location is replaced by text
                    // built from the location column and the facility rooms, each preceded by a
                    // backslash and a comma. For example, location "Hall" and one room give "\,
                    // Hall\, " followed by the proper-cased room. With neither, Location becomes
                    // empty.
                    if (iEvent.IsConference == false)
                    {
                        if (dtEvent["location"].GetNullAsEmptyString().Length > 0)
                        {
                            conferenceTacks.Append("\\, ");
                            conferenceTacks.Append(dtEvent["location"].GetNullAsEmptyString());
                        }

                        foreach (DataRow rowFacilityRoom in dtEvent.GetChildRows("FacilityRooms"))
                        {
                            conferenceTacks.Append("\\, ");
                            conferenceTacks.Append(rowFacilityRoom["facility_room"].GetNullAsEmptyString().ConvertToProperCase());
                        }

                        iEvent.Location = conferenceTacks.ToString();
                    }

                    // A product already in meetingList is not added again, so only the first row
                    // for a ProductID is kept.
                    existingEvent = meetingList.Where(c => c.ProductID == iEvent.ProductID).FirstOrDefault();

                    if (existingEvent == null)
                    {
                        meetingList.Add(iEvent);
                    }
                }

                topic = null;

                // Table 8 holds topic counts for the whole calendar, with subtopic counts reached
                // from table 9 through the TopicSubtopicCount relation.
                foreach (DataRow row in odsEvents.Tables[8].Rows)
                {

                    topic = new MobileMeetingTopic()
                    {
                        Code = row["TopicCode"].GetNullAsEmptyString(),
                        Description = row["TopicDescription"].GetNullAsEmptyString(),
                        Count = row["TopicCount"].GetInt(),
                        SubcodeList = row.GetChildRows("TopicSubtopicCount").Select(Subtopic => new MobileMeetingSubtopic()
                        {
                            Code = Subtopic["SubtopicCode"].GetNullAsEmptyString(),
                            Description = Subtopic["SubtopicDescription"].GetNullAsEmptyString(),
                            Count = Subtopic["SubtopicCount"].GetInt()
                        }).ToEntityCollection()
                    };

                    calendar.TopicListCount.Add(topic);
                }

                location = null;

                // Table 11 holds meeting counts per state code.
                foreach (DataRow row in odsEvents.Tables[11].Rows)
                {
                    location = new MobileMeetingLocationList()
                    {
                        Code = row["StateCode"].GetNullAsEmptyString(),
                        Description = row["StateDescription"].GetNullAsEmptyString(),
                        Count = row["Count"].GetInt()
                    };

                    calendar.LocationListCount.Add(location);
                }

                apptmnt = null;

                // Table 12 holds personal appointments; their start and end dates are copied as
                // text and not parsed.
                foreach (DataRow row in odsEvents.Tables[12].Rows)
                {
                    apptmnt = new MobilePersonalAppointment()
                    {
                        Title = row["Title"].GetNullAsEmptyString(),
                        Description = row["Description"].GetNullAsEmptyString(),
                        Location = row["Location"].GetNullAsEmptyString(),
                        StartDate = row["StartDate"].GetNullAsEmptyString(),
                        EndDate = row["EndDate"].GetNullAsEmptyString()
                    };

                    calendar.AppintmentList.Add(apptmnt);
                }

                // The events are attached after the loop, once duplicate product rows have been
                // skipped.
                calendar.EventList = meetingList;
                result.Add(calendar);

                return result;
            }

            private EntityCollection<MobileSpeaker> GetSpeakers(DataRow[] rowSpeakers)
            {
                // Groups speaker rows by the pair Master_Customer_Id and Sub_Customer_Id. The
                // first row for a pair supplies the profile and one session, and later rows only
                // add their session. For example, rows (A,0,s1), (B,0,s2) and (A,0,s3) give A with
                // s1 and s3, and B with s2. The search is linear over the speakers already added.
                var lstspeak = new EntityCollection<MobileSpeaker>();
                MobileSpeaker speaker = null;

                foreach (var oRow in rowSpeakers)
                {
                    // A null Master_Customer_Id reads as empty, so such rows group together when
                    // their Sub_Customer_Id also matches.
                    speaker = lstspeak.Where(c => (c.MasterCustomerID == oRow["Master_Customer_Id"].GetNullAsEmptyString()) && (c.SubCustomerID == oRow["Sub_Customer_Id"].GetInt())).FirstOrDefault();

                    if (speaker == null)
                    {
                        speaker = new MobileSpeaker()
                        {
                            MasterCustomerID = oRow["Master_Customer_Id"].GetNullAsEmptyString(),
                            SubCustomerID = oRow["Sub_Customer_Id"].GetInt(),
                            Name = oRow["Label_Name"].GetNullAsEmptyString(),
                            FirstName = oRow["First_Name"].GetNullAsEmptyString(),
                            LastName = oRow["Last_Name"].GetNullAsEmptyString(),
                            JobTitle = oRow["Primary_Job_Title"].GetNullAsEmptyString(),
                            Employer = oRow["Employer"].GetNullAsEmptyString(),
                            ImageURL = oRow["ImageId"].GetNullAsEmptyString() != string.Empty ? ConfigHelper.MobileCustomerImages.URLCombine(oRow["ImageId"].GetNullAsEmptyString() + ".profile.png") : null,
                            EmailAddress = oRow["Primary_Email_Address"].GetNullAsEmptyString(),
                            URL = oRow["Primary_URL"].GetNullAsEmptyString(),
                            SessionList = new EntityCollection<MobileSessionDetails>()
                            {
                                new MobileSessionDetails()
                                {
                                    SessionId = oRow["Session_Id"].GetInt(),
                                    ShortName = oRow["Session_Short_Name"].GetNullAsEmptyString(),
                                    LongName = oRow["Session_Long_Name"].GetNullAsEmptyString()
                                }
                            }

                        };

                        lstspeak.Add(speaker);
                    }
                    else
                    {
                        speaker.SessionList.Add(new MobileSessionDetails()
                        {
                            SessionId = oRow["Session_Id"].GetInt(),
                            ShortName = oRow["Session_Short_Name"].GetNullAsEmptyString(),
                            LongName = oRow["Session_Long_Name"].GetNullAsEmptyString()
                        });
                    }

                    speaker = null;
                }

                return lstspeak;
            }

            private static string GetTrackDescription(string trackCode)
            {
                // Looked up under MTG/SESSION_TRACK; a code that is not in the cache gives an
                // empty description.
                IApplicationCode trackAppCode = ApplicationDataCache.get_ApplicationCode("MTG", "SESSION_TRACK", trackCode);
                return trackAppCode != null ? trackAppCode.Description : string.Empty;
            }

            private void CreateChildTableRelations(ref DataSet odsEvents)
            {
                // Tables are identified only by position, so the procedure must return them in
                // this order: meetings, materials, speakers, sponsors, topics, subtopics, tracks,
                // facility rooms, topic counts, subtopic counts and quick links. BuildResponse
                // also reads tables 11 and 12.
                if ((odsEvents.Tables.Count > 0) && (odsEvents.Tables[0] != null))
                {
                    DataRelation rel = null;

                    // Making column 0 the primary key requires its values to be unique and
                    // non-null; setting the key throws otherwise.
                    odsEvents.Tables[0].PrimaryKey = new DataColumn[] { odsEvents.Tables[0].Columns[0] };

                    if (odsEvents.Tables[1] != null)
                    {
                        // Each relation links a child table's first column to the meeting key. A
                        // DataRelation added this way also creates a foreign-key constraint, so
                        // the add throws if any child row's key has no matching meeting.
                        rel = new DataRelation("Materials", odsEvents.Tables[0].Columns[0], odsEvents.Tables[1].Columns[0]);
                        odsEvents.Relations.Add(rel);
                    }


                    if (odsEvents.Tables[2] != null)
                    {
                        rel = new DataRelation("Speakers", odsEvents.Tables[0].Columns[0], odsEvents.Tables[2].Columns[0]);
                        odsEvents.Relations.Add(rel);
                    }

                    if (odsEvents.Tables[3] != null)
                    {
                        rel = new DataRelation("Sponsors", odsEvents.Tables[0].Columns[0], odsEvents.Tables[3].Columns[0]);
                        odsEvents.Relations.Add(rel);
                    }

                    if ((odsEvents.Tables[4] != null) && (odsEvents.Tables[5] != null))
                    {
                        // Topics are keyed on their first two columns so that Subtopics can match
                        // on that pair, while the Topics relation joins meetings on column 0
                        // alone.
                        odsEvents.Tables[4].PrimaryKey = new DataColumn[] { odsEvents.Tables[4].Columns[0], odsEvents.Tables[4].Columns[1] };

                        rel = new DataRelation("Topics", odsEvents.Tables[0].Columns[0], odsEvents.Tables[4].Columns[0]);
                        odsEvents.Relations.Add(rel);

                        rel = new DataRelation("Subtopics",
                            new DataColumn[] { odsEvents.Tables[4].Columns[0], odsEvents.Tables[4].Columns[1] },
                            new DataColumn[] { odsEvents.Tables[5].Columns[0], odsEvents.Tables[5].Columns[1] }
                        );

                        odsEvents.Relations.Add(rel);
                    }

                    if (odsEvents.Tables[6] != null)
                    {
                        rel = new DataRelation("Tracks", odsEvents.Tables[0].Columns[0], odsEvents.Tables[6].Columns[0]);
                        odsEvents.Relations.Add(rel);
                    }

                    if (odsEvents.Tables[7] != null)
                    {
                        rel = new DataRelation("FacilityRooms", odsEvents.Tables[0].Columns[0], odsEvents.Tables[7].Columns[0]);
                        odsEvents.Relations.Add(rel);
                    }

                    if ((odsEvents.Tables[8] != null) && (odsEvents.Tables[9] != null))
                    {
                        // Topic counts are keyed on their first column alone, which must therefore
                        // be unique.
                        odsEvents.Tables[8].PrimaryKey = new DataColumn[] { odsEvents.Tables[8].Columns[0] };

                        rel = new DataRelation("TopicSubtopicCount", odsEvents.Tables[8].Columns[0], odsEvents.Tables[9].Columns[0]);
                        odsEvents.Relations.Add(rel);
                    }

                    if (odsEvents.Tables[10] != null)
                    {
                        rel = new DataRelation("QuickLinks", odsEvents.Tables[0].Columns[0], odsEvents.Tables[10].Columns[0]);
                        odsEvents.Relations.Add(rel);
                    }
                }
            }

            #region PRIVATE METHODS(s)

            private IStoredProcedureRequest GetSPRequest(string spName, string OrgID, string OrgUnitID, int? FromMonth, int? ToMonth, int IsMember, string MasterCustomerId, int? SubCustomerId, int? StartIndex, int? PageSize, long? MeetingID)
            {
                // By default the request fetches up to 10000 rows from index 1, and a positive
                // PageSize overrides both values. For example, PageSize null or 0 gives start 1
                // and 10000 rows; PageSize 20 with StartIndex 41 gives start 41 and 20 rows;
                // PageSize 20 with no StartIndex gives start 0.
                int RowsPerPageToGet = 10000;
                int StartRowIndex = 1;
                int OPTotalCountValue = 0;

                #region Invocation Parameters
                var sp = new StoredProcedureRequest(spName);
                sp.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ORG_ID", OrgID, ParameterDirection.Input));
                sp.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ORG_UNIT_ID", OrgUnitID, ParameterDirection.Input));
                // Null months are sent as 0, as are a null SubCustomerId and MeetingID further
                // down.
                sp.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_START_MONTH", FromMonth.HasValue ? FromMonth.Value : 0, ParameterDirection.Input));
                sp.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_END_MONTH", ToMonth.HasValue ? ToMonth.Value : 0, ParameterDirection.Input));
                sp.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ISMEMBER", IsMember, ParameterDirection.Input));
                sp.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_MCID", MasterCustomerId, ParameterDirection.Input));
                sp.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_SCID", SubCustomerId.HasValue ? SubCustomerId.Value : 0, ParameterDirection.Input));
                if (PageSize != null && PageSize > 0)
                {
                    RowsPerPageToGet = PageSize.GetValueOrDefault();
                    StartRowIndex = StartIndex.GetValueOrDefault();
                }

                sp.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_START_INDEX", StartRowIndex, ParameterDirection.Input));
                sp.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ROWS_PER_PAGE", RowsPerPageToGet, ParameterDirection.Input));
                // After the meeting id, the request declares @OP_TOTAL_COUNT as an output
                // parameter with an initial value of 0.
                sp.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_MEETINGID", MeetingID.GetValueOrDefault(), ParameterDirection.Input));

                // Output Paramters

                sp.InvocationParameters.Add(new StoredProcedureParameterItem("@OP_TOTAL_COUNT", OPTotalCountValue, ParameterDirection.Output));
                #endregion

                return sp;

            }

            #endregion

            #region FIELD(s)

            /// <summary>
            /// Shared by all instances and used only on DoProcess's error path.
            /// </summary>
            private static Logger _logger = LogManager.GetCurrentClassLogger();

            #endregion
        }
    }
