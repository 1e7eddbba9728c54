/*
 * Drives meeting, session, exhibitor, award, committee and directory operations by name through
 * Program.Run, plus one through Program.Main, against a fresh copy of data/meeting.xml for each
 * test. The constructor copies the file to a unique temp path and sets
 * CALNENIX.StandIn.Database.File. Some tests then edit rows of CALNENIX.StandIn.Database.Data
 * directly to set up a case, such as deleting reservation or track rows or blanking dates. Other
 * tests read those tables back to check what an operation wrote. Run<T> casts each result to the
 * expected output type, and Dispose deletes the copy.
 */
using System;
using System.Data.Services;
using System.IO;
using System.Linq;
using DataServicesHost;
using Milerel.DataServices.Serialization;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Xunit;
using Base = Milerel.DataServices.EF.Model.Base.DataModel;
using Dto = Milerel.DataServices.Business.Base.DTOs;

namespace BackEnd.Tests
{
    /// <summary>Meeting, exhibitor, award and committee operations, each run through the host's dispatch
    /// on a copy of the host's meeting database (data/meeting.xml).</summary>
    public class MeetingTests : IDisposable
    {
        readonly string _database = Path.Combine(Path.GetTempPath(), "BackEnd.Tests." + Guid.NewGuid().ToString("N") + ".xml");

        public MeetingTests()
        {
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data/meeting.xml"), _database);
            CALNENIX.StandIn.Database.File = _database;
        }

        public void Dispose()
        {
            File.Delete(_database);
        }

        /// <summary>
        /// Casting through object lets T be any type, including one the compiler cannot relate to
        /// Run's declared result; a wrong T fails only at run time with InvalidCastException.
        /// </summary>
        static T Run<T>(string operation, Milerel.DataServices.Common.Interfaces.BusinessEntity input)
        {
            return (T)(object)Program.Run(operation, input);
        }

        // ---- meetings

        [Fact]
        public void GenerateICSFile_prints_the_calendar_of_the_invitation()
        {
            // Main writes the calendar to standard output, so Console.Out is swapped for a
            // StringWriter to capture it.
            var output = new StringWriter();
            var stdout = Console.Out;
            Console.SetOut(output);
            // Main receives the database as a db= argument, then the operation name and the
            // invitation key. A return value of 0 is expected, and finally restores the console
            // even when this assertion fails.
            try { Assert.Equal(0, Program.Main(new[] { "db=" + _database, "GenerateICSFile", "ICS-811" })); }
            finally { Console.SetOut(stdout); }
            Assert.Contains("SUMMARY:Opening keynote", output.ToString());
        }

        [Fact]
        public void GetExhibitorProductForMeeting_finds_the_exhibition_of_the_meeting()
        {
            // The operation name and the input and output type names put their words in different
            // orders; dispatch goes by the string alone.
            var output = Run<GetExhibitorForMeetingProductOutput>("GetExhibitorProductForMeeting", new GetExhibitorForMeetingProductInput { MeetingProductId = 812 });
            Assert.Equal(912, output.ExhibitorProductId);
            Assert.Equal("EXPO27-TABLE", output.ProductCode);
        }

        [Fact]
        public void GetHotelReservationURL_prefers_a_new_reservation()
        {
            // The input is a bare OrderLine. The line already has a hotel reservation, so its own
            // URL is expected instead of a booking link.
            var output = Run<GeneralStringOutput>("GetHotelReservationURL", new OrderLine { OrderNumber = "2000810", OrderLineNumber = 1 });
            Assert.Equal("https://127.0.0.1/hotel/R-78", output.ReturnValue);
        }

        [Fact]
        public void GetHotelReservationURL_adds_the_reservation_row_of_a_line_without_one()
        {
            foreach (var r in CALNENIX.StandIn.Database.Data.Tables["OrderDetailHotels"].Select("OrderNumber = '2000810' AND OrderLineNumber = 1")) r.Delete();
            var output = Run<GeneralStringOutput>("GetHotelReservationURL", new OrderLine { OrderNumber = "2000810", OrderLineNumber = 1 });
            Assert.Equal("https://127.0.0.1/hotel/book?event=SUMMIT27&customer=000000100234-0", output.ReturnValue);
        }

        [Fact]
        public void GetMeetingQuickInfo_prices_for_the_customer_and_refuses_an_unknown_product()
        {
            // Passing a customer gives that customer's price (350) and the symbol of the requested
            // currency.
            var output = Run<GetMeetingQuickInfoOutput>("GetMeetingQuickInfo", new GetMeetingQuickInfoInput { ProductID = 810, MasterCustomerID = "000000100234", SubCustomerID = 0, CurrencyCode = "USD" });
            Assert.Equal("Spring Summit 2027", output.ProductName);
            Assert.Equal(350m, output.YourPrice);
            Assert.Equal("$", output.CurrencySymbol);
            // With no customer given, only the symbol is checked; it follows CurrencyCode, so CAD
            // gives C$.
            Assert.Equal("C$", Run<GetMeetingQuickInfoOutput>("GetMeetingQuickInfo", new GetMeetingQuickInfoInput { ProductID = 810, CurrencyCode = "CAD" }).CurrencySymbol);

            // Product 999 does not exist; the DataServiceException message must contain the quoted
            // text.
            var ex = Assert.Throws<DataServiceException>(() => Program.Run("GetMeetingQuickInfo", new GetMeetingQuickInfoInput { ProductID = 999, CurrencyCode = "USD" }));
            Assert.Contains("Product is not a valid product", ex.Message);
        }

        [Fact]
        public void GetMeetingSessionDateList_and_Dates_spread_each_session_over_its_days()
        {
            // Both operations are expected to give the same three days, 12 to 14 May 2027, in
            // ascending order, for the sessions of meeting 810.
            var list = Run<GetMeetingSessionDateListOutput>("GetMeetingSessionDateList", new GetMeetingSessionsInput { MeetingProductId = 810 });
            var dates = Run<GetMeetingSessionDatesOutput>("GetMeetingSessionDates", new GetMeetingSessionDatesInput { MeetingProductId = 810 });
            var days = new DateTime?[] { new DateTime(2027, 5, 12), new DateTime(2027, 5, 13), new DateTime(2027, 5, 14) };
            Assert.Equal(days, list.StartDates.Select(d => d.SessionDate));
            Assert.Equal(days, dates.SessionDates.Select(d => d.SessionDate));
        }

        [Fact]
        public void GetMeetingSessionTracks_lists_the_tracks()
        {
            var output = Run<GetMeetingSessionTracksOutput>("GetMeetingSessionTracks", new GetMeetingSessionTracksInput());
            // The order of the track codes is asserted, so a change in how tracks are sorted
            // breaks this test.
            Assert.Equal(new[] { "CLIN", "RES", "LEAD" }, output.SessionTracks.Select(t => t.TrackCode));
        }

        [Fact]
        public void GetMeetingSessions_lists_the_sessions_of_the_day_with_their_presenters()
        {
            // Only sessions of meeting 810 on 12 May 2027 are counted, which gives 2.
            var output = Run<GetMeetingSessionsOutput>("GetMeetingSessions", new GetMeetingSessionsInput { MeetingProductId = 810, DateToSearch = new DateTime(2027, 5, 12) });
            Assert.Equal(2, output.SessionCount);
            var keynote = output.Sessions.First();
            // The first session keeps two presenters in order, by label name. Its times are
            // formatted with zero padding and AM/PM, start then end, for example "09:00 AM - 10:30
            // AM".
            Assert.Equal(new[] { "Dr. Ana Ruiz", "Tom Becker" }, keynote.SessionPresenterList.Select(p => p.LabelName));
            Assert.Equal("09:00 AM - 10:30 AM", keynote.SessionStartEndTime);
            Assert.True(output.Sessions.Last().SoldOut);
        }

        [Fact]
        public void MeetingRegistration_puts_the_meeting_and_its_badges_in_the_cart_and_replaces_them_on_a_change()
        {
            // One meeting product with two badges, shipped to the same customer who registers.
            var product = new CartItemProduct { ProductId = 810, Subsystem = "MTG", RateStructure = "MEMBER", RateCode = "EARLY", Quantity = 1, ShipMasterCustomerId = "000000100234", ShipSubCustomerId = 0 };
            product.MeetingBadges.Add(new CartItemMeetingBadges { BadgeTypeCode = "ATTENDEE", FirstName = "Jane" });
            product.MeetingBadges.Add(new CartItemMeetingBadges { BadgeTypeCode = "GUEST", FirstName = "John" });
            var input = new MeetingRegistrationInput { MasterCustomerId = "000000100234", SubCustomerId = 0 };
            input.MtgProductList.Add(product);
            var output = Run<MeetingRegistrationOutput>("MeetingRegistration", input);
            Assert.True(output.Result);
            // 7002 is the id of the new cart item, and every badge row written must point to it;
            // the column holds a long, hence 7002L.
            Assert.Equal(7002, output.ShoppingCartItemId);
            var badges = CALNENIX.StandIn.Database.Data.Tables["WebShoppingCartItemBadges"].Select();
            Assert.Equal(new object[] { "ATTENDEE", "GUEST" }, badges.Select(b => b["BadgeTypeCode"]));
            Assert.All(badges, b => Assert.Equal(7002L, b["WebShoppingCartItemId"]));

            // Setting CartItemId turns the second call into a change of the same item. The id
            // stays 7002, the cart keeps a single row for product 810, and the badge table still
            // has two rows, so the old badges are replaced rather than added to.
            input.CartItemId = 7002;
            Assert.Equal(7002, Run<MeetingRegistrationOutput>("MeetingRegistration", input).ShoppingCartItemId);
            Assert.Single(CALNENIX.StandIn.Database.Data.Tables["WebShoppingCartItems"].Select("ProductId = 810"));
            Assert.Equal(2, CALNENIX.StandIn.Database.Data.Tables["WebShoppingCartItemBadges"].Select().Length);
        }

        [Fact]
        public void MtgRegCustomerProductList_gives_prices_rates_badges_and_components_of_the_meeting_to_members_and_others()
        {
            // Customer 000000100234 qualifies for MEMBER and LIST, returned as one comma-separated
            // string, and its price and rate description come from MEMBER.
            var output = Run<MtgRegCustomerProductListOutput>("MtgRegCustomerProductList", new MtgRegCustomerProductListInput { ProductID = 810, MasterCustomerID = "000000100234", CurrencyCode = "USD" });
            Assert.Equal("MEMBER,LIST", output.QualifiedRateStructures);
            Assert.Equal(350m, output.YourPrice);
            Assert.Equal("Member rates", output.YourRateStructureDescr);
            // Rate codes come in the order EARLY, STD.
            Assert.Equal(new[] { "EARLY", "STD" }, output.MtgQualifiedRateList.Select(r => r.RateCode));
            // The single badge costs this customer 60, while customer 000000100777 pays 80 for the
            // same badge. FacilityAddress joins its lines with '|'.
            Assert.Equal(60m, output.MtgBadges.Single().YourPrice);
            Assert.Equal(2, output.MtgIncludedComponents.Count);
            Assert.Equal("1 Harbor Way|Boston MA", output.FacilityAddress);
            Assert.Equal(80m, Run<MtgRegCustomerProductListOutput>("MtgRegCustomerProductList", new MtgRegCustomerProductListInput { ProductID = 810, MasterCustomerID = "000000100777", CurrencyCode = "USD" }).MtgBadges.Single().YourPrice);
        }

        [Fact]
        public void MtgRegCustomerSessionProductList_lists_the_sessions_that_can_go_to_the_cart()
        {
            var input = new MtgRegCustomerSessionProductListInput { MasterCustomerID = "000000100234", QualifiedRateStructures = "MEMBER", CurrencyCode = "USD", IsDailyProductSelected = false };
            input.CustomerSelectedProducts.Add(new MtgRegCustomerSelectedProduct { SelectedProductID = 810 });
            // This output is checked as serialized XML text rather than through typed properties.
            var output = Program.Run("MtgRegCustomerSessionProductList", input).ToSerializedXml();
            // Sessions 8101 and 8102 must appear and 8103 must not, together with component 8111
            // and a presenter's name.
            Assert.Contains("<ProductID>8101</ProductID>", output);
            Assert.Contains("<ProductID>8102</ProductID>", output);
            Assert.DoesNotContain("<ProductID>8103</ProductID>", output);
            Assert.Contains("<ComponentProductID>8111</ComponentProductID>", output);
            Assert.Contains("<CustomerName>Dr. Ana Ruiz</CustomerName>", output);
        }

        [Fact]
        public void MobileGetMeetingAgenda_takes_current_session_and_meeting_times()
        {
            // The first agenda item must start at 9:30 on 12 May 2027, and the next two items
            // carry different locations, Cafe and Harbor Hotel.
            var output = Run<MobileGetMeetingAgendaOutput>("MobileGetMeetingAgenda", new MobileGetMeetingAgendaInput { MeetingID = 810, MasterCustomerID = "000000100234", SubCustomerID = 0 });
            var agenda = output.AgendaList.ToList();
            Assert.Equal(new DateTime(2027, 5, 12, 9, 30, 0), agenda[0].StartDate);
            Assert.Equal("Cafe", agenda[1].Location);
            Assert.Equal("Harbor Hotel", agenda[2].Location);
        }

        [Fact]
        public void MobileGetMeetingListing_and_its_second_version_build_the_calendar()
        {
            var input = new MobileGetMeetingListingInput { MasterCustomerId = "000000100234", SubCustomerId = 0, IsMember = true };
            // One calendar is returned; its TotalCount is a decimal (2m).
            var calendar = Run<MobileGetMeetingListingOutput>("MobileGetMeetingListing", input).ICalMeetingList.Single();
            Assert.Equal(2m, calendar.TotalCount);
            // The first event is the summit: event type M, member price 350, UTC start at noon on
            // 12 May 2027.
            var summit = calendar.EventList.First();
            Assert.Equal("M", summit.EventType);
            Assert.Equal(350m, summit.YourPrice);
            Assert.Equal(new DateTime(2027, 5, 12, 12, 0, 0), summit.UTCStartDateTime);
            // Commas in the location are escaped with a backslash, as in iCalendar text values,
            // and the empty leading part is kept, which is why the text begins with "\,".
            Assert.Equal(@"\, Austin\, Room 4B", calendar.EventList.Last().Location);

            // MobileGetMeetingListing1 takes the same input but returns the DTO type; only its
            // event count is compared.
            var second = Run<Dto.MobileGetMeetingListingOutput1>("MobileGetMeetingListing1", input).ICalMeetingList.Single();
            Assert.Equal(2, second.EventList.Count);
        }

        [Fact]
        public void MobileGetMeetingListing_and_its_second_version_take_a_meeting_without_dates()
        {
            // Blanking start_date and end_date of meeting 811 in MOBILE2_GET_MTG_LIST checks that
            // both versions then give a null UTC start instead of throwing.
            foreach (var r in CALNENIX.StandIn.Database.Data.Tables["MOBILE2_GET_MTG_LIST"].Select("MTG_Product_id = 811")) { r["start_date"] = DBNull.Value; r["end_date"] = DBNull.Value; }
            var input = new MobileGetMeetingListingInput { MasterCustomerId = "000000100234", SubCustomerId = 0, IsMember = true };
            Assert.Null(Run<MobileGetMeetingListingOutput>("MobileGetMeetingListing", input).ICalMeetingList.Single().EventList.Last().UTCStartDateTime);
            Assert.Null(Run<Dto.MobileGetMeetingListingOutput1>("MobileGetMeetingListing1", input).ICalMeetingList.Single().EventList.Last().UTCStartDateTime);
        }

        [Fact]
        public void Meeting_and_session_lists_leave_the_description_of_an_unknown_track_empty()
        {
            // Deleting the RES code from ApplicationCodes leaves one track without a description.
            foreach (var r in CALNENIX.StandIn.Database.Data.Tables["ApplicationCodes"].Select("Type = 'SESSION_TRACK' AND Code = 'RES'")) r.Delete();
            var meetings = new MobileGetMeetingListingInput { MasterCustomerId = "000000100234", SubCustomerId = 0, IsMember = true };
            // All four operations must give "Leadership" and then an empty string, so a missing
            // code yields "" rather than null or an exception.
            var expected = new[] { "Leadership", "" };
            Assert.Equal(expected, Run<MobileGetMeetingListingOutput>("MobileGetMeetingListing", meetings).ICalMeetingList.Single().EventList.First().ConferenceTrackList.Select(t => t.Descr));
            Assert.Equal(expected, Run<Dto.MobileGetMeetingListingOutput1>("MobileGetMeetingListing1", meetings).ICalMeetingList.Single().EventList.First().ConferenceTrackList.Select(t => t.Descr));

            var sessions = new MobileGetMeetingSessionListInput { MeetingID = 810, IsMember = true, StartIndex = 1, ItemsPerPage = 5, MasterCustomerId = "000000100234", SubCustomerId = 0 };
            Assert.Equal(expected, Run<MobileGetMeetingSessionListOutput>("MobileGetMeetingSessionList", sessions).SessionList.First().Track.Select(t => t.Descr));
            Assert.Equal(expected, Run<Dto.MobileGetMeetingSessionListOutput1>("MobileGetMeetingSessionList1", sessions).SessionList.First().Track.Select(t => t.Descr));
        }

        [Fact]
        public void MobileGetMeetingSessionList_and_its_second_version_group_rows_by_session()
        {
            // ItemsPerPage is left unset here, unlike the paging test further on.
            var input = new MobileGetMeetingSessionListInput { MeetingID = 810, IsMember = true, StartIndex = 1, MasterCustomerId = "000000100234", SubCustomerId = 0 };
            var output = Run<MobileGetMeetingSessionListOutput>("MobileGetMeetingSessionList", input);
            // The three sessions are counted once each, although the keynote has two speakers and
            // two tracks.
            Assert.Equal(3, output.TotalResults);
            var keynote = output.SessionList.First();
            Assert.Equal(2, keynote.Speakers.Count);
            // The keynote's tracks come out as LEAD, then RES.
            Assert.Equal(new[] { "LEAD", "RES" }, keynote.Track.Select(t => t.Tracks));
            Assert.Equal(60m, output.SessionList.Last().Price);

            // The second version is given the same input; it returns 2 sessions and 2 session
            // dates.
            var second = Run<Dto.MobileGetMeetingSessionListOutput1>("MobileGetMeetingSessionList1", input);
            Assert.Equal(2, second.SessionList.Count);
            Assert.Equal(2, second.SessionDates.Count);
        }

        [Fact]
        public void MobileGetMeetingSessionList1_keeps_each_page_apart()
        {
            // One item per page: page 1 must carry session dates.
            var input = new MobileGetMeetingSessionListInput { MeetingID = 810, IsMember = true, StartIndex = 1, ItemsPerPage = 1, MasterCustomerId = "000000100234", SubCustomerId = 0 };
            Assert.NotEmpty(Run<Dto.MobileGetMeetingSessionListOutput1>("MobileGetMeetingSessionList1", input).SessionDates);
            // On page 2 the StartIndex is echoed back and SessionDates is empty, so dates from
            // page 1 are not carried into it.
            input.StartIndex = 2;
            var second = Run<Dto.MobileGetMeetingSessionListOutput1>("MobileGetMeetingSessionList1", input);
            Assert.Equal(2, second.StartIndex);
            Assert.Empty(second.SessionDates);
        }

        [Fact]
        public void MobileGetSessionDetail_prices_the_session_for_the_customer()
        {
            // Session 8101 is priced for this customer at 25, under the MEMBER rate structure.
            var output = Run<MobileGetSessionDetailOutput>("MobileGetSessionDetail", new MobileGetSessionDetailInput { sessionID = 8101, MasterCustomerId = "000000100234", SubCustomerId = 0 });
            Assert.Equal(25m, output.SessionDetail.First().YourPrice);
            Assert.Equal("MEMBER", output.SessionDetail.First().YourPriceRateStructure);
        }

        [Fact]
        public void MobileGetSessionDetail_gives_one_session_with_all_its_speakers()
        {
            var output = Run<MobileGetSessionDetailOutput>("MobileGetSessionDetail", new MobileGetSessionDetailInput { sessionID = 8101, MasterCustomerId = "000000100234", SubCustomerId = 0 });
            // Single() requires exactly one entry for the session, holding both speakers in id
            // order, rather than one entry per speaker.
            Assert.Equal(new[] { "000000200101", "000000200102" }, output.SessionDetail.Single().SpeakerList.Select(s => s.MasterCustomerID));
        }

        [Fact]
        public void MobileGetSessionList_lists_member_sessions_with_speakers()
        {
            // StartIndex starts at 0 here, while the MobileGetMeetingSessionList tests start at 1.
            // Only sessions 8101 and 8102 are listed, with a total of 2.
            var output = Run<MobileGetSessionListOutput>("MobileGetSessionList", new MobileGetSessionListInput { MeetingID = 810, IsMember = true, StartIndex = 0, ItemsPerPage = 10 });
            Assert.Equal(new long?[] { 8101, 8102 }, output.SessionList.Select(s => s.SessionID));
            Assert.Equal(2, output.SessionList.First().SpeakerList.Count);
            Assert.Equal(2, output.TotalResults);
        }

        [Fact]
        public void MobileGetStaffList_lists_the_staff_of_the_default_organization()
        {
            // An empty input still lists the staff, in StaffId order.
            var output = Run<MobileGetStaffListOutput>("MobileGetStaffList", new MobileGetStaffListInput());
            Assert.Equal(new[] { "STAFF01", "STAFF02" }, output.StaffList.Select(s => s.StaffId));
        }

        [Fact]
        public void MobileSearchMeetingRegistrants_finds_the_registrants_of_the_meeting()
        {
            // A staff search for meeting 810 finds two registrants; the first one's image URL is
            // checked in full.
            var output = Run<MobileSearchMeetingRegistrantsOutput>("MobileSearchMeetingRegistrants", new MobileSearchMeetingRegistrantsInput { ProductID = 810, MasterCustomerID = "000000100234", IsStaffMember = true, ItemsPerPage = 10 });
            Assert.Equal(2, output.TotalResults);
            Assert.Equal("http://127.0.0.1/images/customers/7101.profile.png", output.MeetingRegistrantsList.First().ImageURL);
        }

        // ---- exhibitors

        [Fact]
        public void MobileGetExhibitorData_and_its_second_version_fold_rows_per_exhibitor()
        {
            // The operation takes the exhibition id, its parent product and the product code.
            var input = new MobileGetExhibitorDataInput { XbtID = 910, XbtParentProduct = "EXPO27", XbtProductCode = "EXPO27-BOOTH" };
            var acme = Run<MobileGetExhibitorDataOutput>("MobileGetExhibitorData", input).ExhibitorList.First();
            // Rows are folded per exhibitor, so ACME ends up with each contact id (51, 52) and
            // each product id (61, 62) once, in order.
            Assert.Equal(new long?[] { 51, 52 }, acme.Contacts.Select(c => c.ID));
            Assert.Equal(new long?[] { 61, 62 }, acme.Products.Select(p => p.ID));
            Assert.Equal("http://127.0.0.1/logos/acme.png", acme.ExhibitorLogoImageURL);

            // The second version is checked as XML: its root element name and the second
            // exhibitor, Beta Labs.
            var second = Program.Run("MobileGetExhibitorData1", input).ToSerializedXml();
            Assert.Contains("<MobileGetExhibitorDataOutput1", second);
            Assert.Contains("<Name>Beta Labs</Name>", second);
        }

        [Fact]
        public void MobileGetExhibitorDetail_gives_contacts_products_and_signage()
        {
            // Details of exhibitor 910 for customer 000000300501: its name, 2 contacts and 2
            // products.
            var output = Run<MobileGetExhibitorDetailOutput>("MobileGetExhibitorDetail", new MobileGetExhibitorDetailInput { XbtID = 910, MasterCustomerId = "000000300501", SubCustomerId = 0 });
            Assert.Equal("ACME MEDICAL", output.ExhibitorName);
            Assert.Equal(2, output.XBTContacts.Count);
            Assert.Equal(2, output.XBTProducts.Count);
        }

        [Fact]
        public void MobileGetExhibitorListing_joins_product_texts_per_exhibitor()
        {
            // Product texts are joined with single spaces, and the repeated "Open MRI scanner"
            // shows that duplicates are kept. An exhibitor with one product gets just that text.
            var output = Program.Run("MobileGetExhibitorListing", new MobileGetExhibitorListingInput { XbtID = 910 }).ToSerializedXml();
            Assert.Contains("<SearchText>Open MRI scanner Open MRI scanner Low-dose CT</SearchText>", output);
            Assert.Contains("<SearchText>Pipettes</SearchText>", output);
        }

        [Fact]
        public void UpdateBoothInformation_assigns_the_first_booth_and_refuses_a_missing_order_number()
        {
            // Two booths are offered, and only the first, A-12, is assigned.
            var input = new UpdateBoothInfoInput { OrderNumber = "2000811", OrderLineNumber = 2 };
            input.BoothInfo.Add(new BoothItem { BoothNumber = "A-12", Location = "Hall A", Length = 10, Width = 12 });
            input.BoothInfo.Add(new BoothItem { BoothNumber = "A-14" });
            var output = Run<UpdateBoothInfoOutput>("UpdateBoothInformation", input);
            Assert.Equal("A-12", output.AssignedBoothNumber);
            // 1200 is the expected total for the assigned booth.
            Assert.Equal(1200m, output.TotalAmount);
            // The location of A-12 is written to the first ExhibitionProductBooths row.
            Assert.Equal("Hall A", CALNENIX.StandIn.Database.Data.Tables["ExhibitionProductBooths"].Rows[0]["LocationString"]);

            // An empty input is refused before any lookup, with this exact message.
            var ex = Assert.Throws<DataServiceException>(() => Program.Run("UpdateBoothInformation", new UpdateBoothInfoInput()));
            Assert.Equal("Order number is empty", ex.Message);
        }

        [Fact]
        public void UpdateBoothInformation_refuses_an_order_number_that_matches_no_order()
        {
            var input = new UpdateBoothInfoInput { OrderNumber = "2999999", OrderLineNumber = 2 };
            input.BoothInfo.Add(new BoothItem { BoothNumber = "A-12" });
            // An order number that matches no order raises BusinessException, not
            // DataServiceException. Assert.Throws matches the exact type, so a change of exception
            // class breaks these tests.
            var ex = Assert.Throws<Milerel.DataServices.Common.Exceptions.BusinessException>(() => Program.Run("UpdateBoothInformation", input));
            Assert.Contains("Order cannot be found", ex.Message);
        }

        // ---- awards

        [Fact]
        public void DeleteNomination_removes_the_nominee_nothing_else_refers_to()
        {
            // After nomination 4402 is deleted, only nominee 3301 remains and two nomination links
            // are left, so the nominee that only 4402 used is removed too.
            Assert.True(Run<GeneralBooleanOutput>("DeleteNomination", new DeleteNominationInput { NominationId = 4402 }).ReturnValue);
            var db = CALNENIX.StandIn.Database.Data;
            Assert.Equal(new object[] { 3301L }, db.Tables["AwardNominees"].Select().Select(r => r["AwardNomineeId"]));
            Assert.Equal(2, db.Tables["AwardNomineeNominations"].Select().Length);
        }

        [Fact]
        public void DeleteNominationAttachment_deletes_one_document_and_refuses_an_unknown_one()
        {
            // Document 5502 of nomination 4401 is deleted, leaving 5501 and 5503 in order; the ids
            // are stored as long.
            Assert.True(Run<GeneralBooleanOutput>("DeleteNominationAttachment", new DeleteNominationAttachmentInput { NominationId = 4401, AttachmentId = 5502 }).ReturnValue);
            Assert.Equal(new object[] { 5501L, 5503L }, CALNENIX.StandIn.Database.Data.Tables["AwardNomineeDocuments"].Select().Select(r => r["AwardNomineeDocumentId"]));

            // An unknown attachment id raises a message that embeds the id, for example "#5509".
            var ex = Assert.Throws<DataServiceException>(() => Program.Run("DeleteNominationAttachment", new DeleteNominationAttachmentInput { NominationId = 4401, AttachmentId = 5509 }));
            Assert.Equal("Nomination attachment #5509 not found", ex.Message);
        }

        [Fact]
        public void GetAwardsProgramNavigationBar_builds_type_category_and_subcategory_headers()
        {
            // Each item is flattened to a path: type, then category, then the subcategory or, if
            // there is none, the award id, with nulls dropped. For example, "HONOR/CLIN/78" is
            // award 78 under HONOR and CLIN, and "GRANT/80" is award 80 directly under GRANT.
            var items = Run<GetAwardsProgramNavigationBarOutput>("GetAwardsProgramNavigationBar", new GetAwardsProgramNavigationBarInput()).NavigationItems.ToList();
            // The expected order puts each header before the entries under it.
            Assert.Equal(new[] { "HONOR", "HONOR/RES", "HONOR/CLIN", "HONOR/CLIN/NURSE", "HONOR/CLIN/78", "GRANT", "GRANT/80" },
                items.Select(i => string.Join("/", new object[] { i.ProgramTypeCode, i.ProgramCategoryCode, i.ProgramCategorySubcode ?? (object)i.AwardId }.Where(x => x != null))));
        }

        [Fact]
        public void GetAwardsProgramListing_prices_the_programs_of_the_type_for_the_rate_structures()
        {
            // Only HONOR programs are listed, in award-code order. The first is priced at 30 for
            // MEMBER and requires payment.
            var items = Run<GetAwardsProgramListingOutput>("GetAwardsProgramListing", new GetAwardsProgramListingInput { CurrencyCode = "USD", RateStructuresString = "MEMBER", ProgramTypeCode = "HONOR" }).ListingItems;
            Assert.Equal(new[] { "CLINYEAR", "LIFETIME" }, items.Select(i => i.AwardCode));
            Assert.Equal(30m, items.First().YourPrice);
            Assert.True(items.First().PaymentRequired);
            // The GRANT type returns just OPENGRANT even when CurrencyCode is left unset.
            Assert.Equal("OPENGRANT", Run<GetAwardsProgramListingOutput>("GetAwardsProgramListing", new GetAwardsProgramListingInput { RateStructuresString = "MEMBER", ProgramTypeCode = "GRANT" }).ListingItems.Single().AwardCode);
        }

        [Fact]
        public void GetAwardsProgramListing_converts_the_prices_to_the_requested_currency()
        {
            // No type is given, so the first program overall is taken. Its prices come out in CAD:
            // list 65, member 39, and with LIST and MEMBER both allowed YourPrice equals the
            // member price.
            var item = Run<GetAwardsProgramListingOutput>("GetAwardsProgramListing", new GetAwardsProgramListingInput { CurrencyCode = "CAD", RateStructuresString = "LIST,MEMBER" }).ListingItems.First();
            Assert.Equal(new decimal?[] { 65m, 39m, 39m }, new[] { item.ListPrice, item.MemberPrice, item.YourPrice });
        }

        [Fact]
        public void GetAwardsProgramDetail_attaches_sponsors_conditions_links_and_files_and_refuses_an_unknown_award()
        {
            // The detail operation takes the listing input and returns a single listing item.
            // Sponsors, conditions and links keep their order, and there is one related file.
            var award = Run<AwardsProgramListingItem>("GetAwardsProgramDetail", new GetAwardsProgramListingInput { AwardId = 77, CurrencyCode = "USD", RateStructuresString = "MEMBER" });
            Assert.Equal(new[] { "Acme Medical", "City Hospital" }, award.Sponsors.Select(x => x.LabelName));
            Assert.Equal(new[] { "ELIG", "DOC" }, award.Conditions.Select(x => x.ConditionTypeCode));
            Assert.Equal(new[] { "Rules", "Past winners" }, award.RelatedLinks.Select(x => x.DisplayName));
            Assert.Equal("Nomination form (PDF)", award.RelatedFiles.Single().DisplayName);

            // An unknown award raises DataServiceException with this exact message, even with an
            // empty rate-structure string.
            var ex = Assert.Throws<DataServiceException>(() => Program.Run("GetAwardsProgramDetail", new GetAwardsProgramListingInput { AwardId = 99, RateStructuresString = "" }));
            Assert.Equal("Award #99 not found.", ex.Message);
        }

        [Fact]
        public void GetCustomerNominations_prices_each_award_fee()
        {
            // Two nominations: one award fee is 30 and the other is 0.
            var output = Run<GetCustomerNominationsOutput>("GetCustomerNominations", new GetCustomerNominationsInput { MasterCustomerId = "000000100234", PageNumber = 1, PageSize = 10, CurrencyCode = "USD", RateStructuresString = "MEMBER,LIST" });
            Assert.Equal(2, output.TotalCount);
            Assert.Equal(new decimal?[] { 30m, 0m }, output.NominationItems.Select(n => n.AwardNominationFee));
        }

        [Fact]
        public void GetCustomerReviews_pages_the_reviews_with_their_award_fee()
        {
            // Customer 000000100777 has two reviews, priced at LIST as 50 and 0.
            var output = Run<GetCustomerReviewsOutput>("GetCustomerReviews", new GetCustomerReviewsInput { MasterCustomerId = "000000100777", SubCustomerId = 0, PageNumber = 1, PageSize = 10, CurrencyCode = "USD", RateStructuresString = "LIST" });
            Assert.Equal(2, output.TotalCount);
            Assert.Equal(new decimal?[] { 50m, 0m }, output.ReviewItems.Select(r => r.AwardNominationFee));
        }

        [Fact]
        public void GetCustomerReviews_reads_the_review_dates_under_a_day_first_culture()
        {
            // The current culture is saved, set to en-GB, which reads dates day first, and
            // restored in finally so later tests are not affected.
            var culture = System.Threading.Thread.CurrentThread.CurrentCulture;
            System.Threading.Thread.CurrentThread.CurrentCulture = new System.Globalization.CultureInfo("en-GB");
            try
            {
                var output = Run<GetCustomerReviewsOutput>("GetCustomerReviews", new GetCustomerReviewsInput { MasterCustomerId = "000000100777", SubCustomerId = 0, PageNumber = 1, PageSize = 10, CurrencyCode = "USD", RateStructuresString = "LIST" });
                // Due dates must still come out as 15 and 25 March 2027 under this culture.
                Assert.Equal(new DateTime?[] { new DateTime(2027, 3, 15), new DateTime(2027, 3, 25) }, output.ReviewItems.Select(r => r.ReviewDueDate));
            }
            finally
            {
                System.Threading.Thread.CurrentThread.CurrentCulture = culture;
            }
        }

        // ---- committees and directory

        [Fact]
        public void AddCommitteeMembers_adds_each_member_to_the_committee()
        {
            // The committee already has member 000000100234, and the two new members are appended
            // in input order.
            var input = new AddCommitteeMembersInput { CommitteeMasterCustomerId = "000000900001", CommitteeSubCustomerId = 0 };
            input.CommitteeMembers.Add(new NewCommitteeMembers { MasterCustomerId = "000000100777", BeginDate = new DateTime(2027, 1, 1), PositionCode = "MEMBER" });
            input.CommitteeMembers.Add(new NewCommitteeMembers { MasterCustomerId = "000000200101", BeginDate = new DateTime(2027, 1, 1), PositionCode = "CHAIR", RepresentsMasterCustomerId = "000000500001" });
            Assert.True(Run<AddCommitteeMembersOutput>("AddCommitteeMembers", input).Success);
            var rows = CALNENIX.StandIn.Database.Data.Tables["CommitteeMembers"].Select();
            Assert.Equal(new object[] { "000000100234", "000000100777", "000000200101" }, rows.Select(r => r["MemberMasterCustomer"]));
            // The CHAIR's RepresentsMasterCustomerId is stored in the RepresentingMasterCustomer
            // column of the third row.
            Assert.Equal("000000500001", rows[2]["RepresentingMasterCustomer"]);
        }

        [Fact]
        public void AddCommitteeMembers_returns_the_validation_message_of_a_member_without_customer()
        {
            var input = new AddCommitteeMembersInput { CommitteeMasterCustomerId = "000000900001", CommitteeSubCustomerId = 0 };
            // This member has no MasterCustomerId.
            input.CommitteeMembers.Add(new NewCommitteeMembers { BeginDate = new DateTime(2027, 1, 1), PositionCode = "MEMBER" });
            // The missing customer is not thrown as an exception: Success is false and exactly one
            // validation message is returned.
            var output = Run<AddCommitteeMembersOutput>("AddCommitteeMembers", input);
            Assert.False(output.Success);
            Assert.Equal(new[] { "MemberMasterCustomer is required." }, output.ValidationMessages.Select(m => m.Message));
        }

        [Fact]
        public void GetCommRoster_lists_the_current_members()
        {
            // Names are formatted last, first ("Doe, Jane"), and TotalItems matches the two
            // members listed.
            var output = Run<CommitteeRoster>("GetCommRoster", new CommitteeRosterInput { CommitteeMasterCustomerId = "000000900001", CommitteeSubCustomerId = 0 });
            Assert.Equal(new[] { "Doe, Jane", "Roe, Rick" }, output.Items.Select(i => i.LastFirstName));
            Assert.Equal(2, output.TotalItems);
        }

        [Fact]
        public void GetCommitteeDefaults_gives_structures_and_the_members_employer()
        {
            // Position structures come in the order MEMBER, CHAIR, and the member's employer
            // supplies both the label name and the id of the represented customer.
            var output = Run<GetCommitteeDefaultsOutput>("GetCommitteeDefaults", new GetCommitteeDefaultsInput { CommitteeMasterCustomerId = "000000900001", MemberMasterCustomerId = "000000100234", MemberSubCustomerId = 0 });
            Assert.Equal(new[] { "MEMBER", "CHAIR" }, output.StructureList.Select(s => s.PositionCode));
            Assert.Equal("City Hospital", output.RepresentsLabelName);
            Assert.Equal("000000500001", output.RepresentingMasterCustomerId);
        }

        [Fact]
        public void GetCusCommunicationMethodList_describes_each_preferred_method()
        {
            // Each preferred method of the customer is given its description, in order.
            var output = Run<GetCusCommunicationMethodListOutput>("GetCusCommunicationMethodList", new GetCusCommunicationMethodListInput { MasterCustomerId = "000000100234", SubCustomerId = 0 });
            Assert.Equal(new[] { "E-mail", "Text message" }, output.CommunicationMethodList.Select(m => m.Description));
        }

        [Fact]
        public void GetMemberDirectorySearch_shows_the_result_columns_and_query_string()
        {
            // SpecificAddress is an empty string here; the next test leaves it unset. Parameters
            // are passed by name.
            var input = new GetMemberDirectorySearchInput { DirectoryId = 7, StartIndex = 1, PageSize = 10, SpecificAddress = "" };
            input.Params.Add(new GetMemberDirectorySearchParam { ParamName = "IP_SEARCH_TEXT", ParamValue = "MA" });
            input.Params.Add(new GetMemberDirectorySearchParam { ParamName = "IP_IDENTITY_MCID", ParamValue = "000000100234" });
            var output = Run<GetMemberDirectorySearchOutput>("GetMemberDirectorySearch", input);
            Assert.Equal(2, output.TotalCount);
            var first = output.Rows.First();
            // Each row's query string is built from the found customer's master and sub ids. The
            // result values follow the directory's column order.
            Assert.Equal("mcid=000000100234&scid=0", first.OutputQueryString);
            Assert.Equal(new[] { "Jane Doe", "Boston" }, first.Results.Select(r => r.ResultValue));
        }

        [Fact]
        public void GetMemberDirectorySearch_searches_without_an_address()
        {
            // The same search with SpecificAddress unset must still find both rows.
            var input = new GetMemberDirectorySearchInput { DirectoryId = 7, StartIndex = 1, PageSize = 10 };
            input.Params.Add(new GetMemberDirectorySearchParam { ParamName = "IP_SEARCH_TEXT", ParamValue = "MA" });
            input.Params.Add(new GetMemberDirectorySearchParam { ParamName = "IP_IDENTITY_MCID", ParamValue = "000000100234" });
            Assert.Equal(2, Run<GetMemberDirectorySearchOutput>("GetMemberDirectorySearch", input).TotalCount);
        }

        [Fact]
        public void GetMemberDirectoryDetail_fills_each_section_from_its_result_table()
        {
            var input = new GetMemberDirectoryDetailInput { DirectoryId = 7 };
            input.Params.Add(new GetMemberDirectoryDetailParam { ParamName = "mcid", ParamValue = "000000100234" });
            // Sections come in the order Contact, Committees; Contact holds one row and Committees
            // holds two.
            var sections = Run<GetMemberDirectoryDetailOutput>("GetMemberDirectoryDetail", input).Sections.ToList();
            Assert.Equal(new[] { "Contact", "Committees" }, sections.Select(s => s.SectionName));
            Assert.Equal(new[] { "Jane Doe", "Boston" }, sections[0].Rows.Single().Results.Select(r => r.ResultValue));
            Assert.Equal(2, sections[1].Rows.Count);
        }

        [Fact]
        public void GetMemberDirectoryStructure_reads_fields_and_their_options()
        {
            // This operation uses the input and output types of the Base data model and is cast
            // directly rather than through Run<T>.
            var output = (Base.GetMemberDirectoryStructureOutput)Program.Run("GetMemberDirectoryStructure", new Base.GetMemberDirectoryStructureInput { DirectoryId = 7 });
            Assert.Equal("Member Directory", output.DirectoryTitle);
            // The field option counts 0, 2 and 2 follow the field order of directory 7.
            Assert.Equal(new[] { 0, 2, 2 }, output.Fields.Select(f => f.Options.Count));
        }

        [Fact]
        public void GetSubgroupRoster_lists_the_chapter_members()
        {
            // Chapter members are listed by membership description, regular before student.
            var output = Run<SubgroupRoster>("GetSubgroupRoster", new SubgroupRosterInput { SegmentOwnerMasterCustomerId = "000000900010", SegmentOwnerSubCustomerId = 0 });
            Assert.Equal(new[] { "Regular Membership", "Student Membership" }, output.Items.Select(i => i.Membership));
        }

        [Fact]
        public void MobileDeleteCommunication_deletes_a_secondary_channel_and_refuses_a_primary_one()
        {
            // CommunicationId is a comma-joined pair such as PHONE,CELL. Deleting that secondary
            // channel leaves 3 rows and returns the profile in Entry.
            var output = Run<MobileGetProfileOutput>("MobileDeleteCommunication", new MobileDeleteCommunicationInput { MasterCustomerID = "000000100234", SubCustomerID = 0, CommunicationId = "PHONE,CELL" });
            Assert.NotNull(output.Entry);
            Assert.Equal(3, CALNENIX.StandIn.Database.Data.Tables["CustomerCommunications"].Select().Length);

            // PHONE,WORK is a primary record, so deleting it is refused and the table is not
            // changed further.
            var ex = Assert.Throws<DataServiceException>(() => Program.Run("MobileDeleteCommunication", new MobileDeleteCommunicationInput { MasterCustomerID = "000000100234", SubCustomerID = 0, CommunicationId = "PHONE,WORK" }));
            Assert.Contains("Cannot delete a primary communication record.", ex.Message);
        }
    }
}
