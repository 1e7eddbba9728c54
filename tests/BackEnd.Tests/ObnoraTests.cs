using System;
using System.Data;
using System.Data.Services;
using System.IO;
using System.Linq;
using CALNENIX.API.Core.CCProcessingInterface;
using DataServicesHost;
using Milerel.DataServices.Common.Exceptions;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Xunit;

namespace BackEnd.Tests
{
    /// <summary>The OBNORA layer's operations (006), each run through the host's dispatch on a copy of
    /// data/obnora.xml.</summary>
    public class ObnoraTests : IDisposable
    {
        /// <summary>
        /// The GUID in "N" format is 32 hex digits with no hyphens, which gives each test instance
        /// its own file name under the temp folder.
        /// </summary>
        readonly string _database = Path.Combine(Path.GetTempPath(), "BackEnd.Tests." + Guid.NewGuid().ToString("N") + ".xml");

        public ObnoraTests()
        {
            // File.Copy without an overwrite argument throws if the target already exists; the
            // per-instance GUID name keeps the target new. The source path is resolved against the
            // test assembly's base directory, so data/obnora.xml has to be deployed next to the
            // test binaries.
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data/obnora.xml"), _database);
            // Database.File is static, so it is reassigned for every test. Operations run by
            // Program.Run then read and write the temp copy rather than whatever file an earlier
            // test left selected.
            CALNENIX.StandIn.Database.File = _database;
        }

        /// <summary>
        /// xUnit calls Dispose after each test method, so each temp copy lives for exactly one
        /// test.
        /// </summary>
        public void Dispose()
        {
            File.Delete(_database);
        }

        /// <summary>
        /// The rows come back sorted by CustomerRelationshipId, which lets the assertions address
        /// them by index: [0] holds the lowest id. The id is placed inside single quotes in the
        /// filter expression, so it is matched as a string.
        /// </summary>
        static DataRow[] Relationships(string masterCustomerId)
        {
            return CALNENIX.StandIn.Database.Data.Tables["CustomerRelationships"].Select("MasterCustomerId = '" + masterCustomerId + "'", "CustomerRelationshipId");
        }

        // ---- web membership application

        [Fact]
        public void AddMemberApplicationCustomer_stores_the_application_under_a_new_id_and_refuses_an_unknown_application_type()
        {
            // On this data set the operation is expected to assign id 504. The second assertion
            // confirms the name was written to the WebAppCustomer table under that id.
            var output = (AddMemberApplicationCustomerOutput)Program.Run("AddMemberApplicationCustomer", new AddMemberApplicationCustomerInput { ApplicationType = "MEMBER", Name = "Birch Labs LLC" });
            Assert.Equal(504, output.WebAppCustomerId);
            Assert.Equal("Birch Labs LLC", CALNENIX.StandIn.Database.Data.Tables["USR_OBNORA_WEBSVCS_WebAppCustomer"].Select("CustomerId = 504").Single()["Name"]);

            // Assert.Throws<Exception> passes only when the thrown type is exactly Exception, not
            // a subclass. An ApplicationType other than the accepted one is expected to fail with
            // a message that starts with "Error: ".
            var ex = Assert.Throws<Exception>(() => Program.Run("AddMemberApplicationCustomer", new AddMemberApplicationCustomerInput { ApplicationType = "ASSOCIATE", Name = "Birch Labs LLC" }));
            Assert.StartsWith("Error: ", ex.Message);
        }

        [Fact]
        public void AddMemberApplicationContact_adds_a_contact()
        {
            // ContactTypeConcat carries several contact types as one comma-separated value. Only
            // the Success flag is checked, not the stored rows.
            var output = (AddMemberApplicationContactOutput)Program.Run("AddMemberApplicationContact", new AddMemberApplicationContactInput { CustomerId = "502", Name = "Dana Birch", ContactTypeConcat = "MAIN,BILL", ServicesFlag = "Y", WebsiteFlag = "Y", SurveyFlag = "N" });
            Assert.True(output.Success);
        }

        [Fact]
        public void AddMemberApplicationSignature_signs_the_application()
        {
            var output = (AddMemberApplicationSignatureOutput)Program.Run("AddMemberApplicationSignature", new AddMemberApplicationSignatureInput { CustomerId = "502", SignatureDate = "2026-12-14" });
            Assert.True(output.Success);
        }

        [Fact]
        public void AddMemberApplicationUnion_adds_a_union()
        {
            var output = (AddMemberApplicationUnionOutput)Program.Run("AddMemberApplicationUnion", new AddMemberApplicationUnionInput { CustomerId = "502", UnionName = "Machinists", Local = "17" });
            Assert.True(output.Success);
        }

        // ---- web change requests and web regions

        [Fact]
        public void CreateWebRequestAddress_stores_the_request()
        {
            var output = (CreateWebRequestAddressOutput)Program.Run("CreateWebRequestAddress", new CreateWebRequestAddressInput { FirstName = "Ann", AddrLine1 = "14 Elm St", City = "Eugene" });
            Assert.True(output.Success);
        }

        [Fact]
        public void CreateWebRequestEmail_stores_the_request()
        {
            var output = (CreateWebRequestEmailOutput)Program.Run("CreateWebRequestEmail", new CreateWebRequestEmailInput { FirstName = "Ann", Email = "ann.acme@acme.example" });
            Assert.True(output.Success);
        }

        [Fact]
        public void WebCreateCusRegion_adds_the_region()
        {
            var output = (WebCreateCusRegionOutput)Program.Run("WebCreateCusRegion", new WebCreateCusRegionInput { CustomerId = "501", RegionCode = "WEST", StartDate = "2026-12-14" });
            Assert.True(output.Success);
        }

        [Fact]
        public void WebDeleteCusRegion_removes_the_region_that_WebCreateCusRegion_stores()
        {
            // The delete removes customer 501's NORTH region. The create that follows adds WEST,
            // and the final assertion requires WEST to be the only Region left for 501. That means
            // the delete must have taken out the NORTH row and the create must have added exactly
            // one row.
            var output = (WebDeleteCusRegionOutput)Program.Run("WebDeleteCusRegion", new WebDeleteCusRegionInput { CustomerId = "501", RegionCode = "NORTH", EndDate = "2026-12-31" });
            Assert.True(output.Success);
            Program.Run("WebCreateCusRegion", new WebCreateCusRegionInput { CustomerId = "501", RegionCode = "WEST", StartDate = "2026-12-14" });
            Assert.Equal(new object[] { "WEST" }, CALNENIX.StandIn.Database.Data.Tables["USR_OBNORA_WEBSVCS_WebRegion"].Select("CustomerId = '501'").Select(r => r["Region"]));
        }

        [Fact]
        public void A_procedure_call_missing_a_required_value_is_refused_with_the_procedures_message()
        {
            // Leaving out Email must make the call fail with a plain Exception whose message
            // starts with "Error: " and names the '@Email' parameter.
            var email = Assert.Throws<Exception>(() => Program.Run("CreateWebRequestEmail", new CreateWebRequestEmailInput { FirstName = "Ann" }));
            Assert.StartsWith("Error: ", email.Message);
            Assert.Contains("'@Email'", email.Message);

            // The delete is missing RegionCode and EndDate and is expected to throw
            // NotImplementedException naming '@Region'. The two procedures thus report a missing
            // value with different exact exception types, and this test pins both.
            var region = Assert.Throws<NotImplementedException>(() => Program.Run("WebDeleteCusRegion", new WebDeleteCusRegionInput { CustomerId = "501" }));
            Assert.Contains("'@Region'", region.Message);
        }

        // ---- rosters and segments

        [Fact]
        public void GetAffiliateRoster_pages_the_owners_roster_and_splits_census_codes()
        {
            // With PageSize 2 and PageNumber 1 the first two of the owner's three affiliates come
            // back, so page numbers start at 1 and TotalItems counts the whole roster, not just
            // the page.
            var roster = (AffiliateRoster)Program.Run("GetAffiliateRoster", new AffiliateRosterInput { SegmentOwnerMasterCustomerId = "000000100501", PageSize = 2, PageNumber = 1 });

            Assert.Equal(3, roster.TotalItems);
            Assert.Equal(new[] { "000000100601", "000000100602" }, roster.Items.Select(i => i.MasterCustomerId));
            var first = roster.Items.First();
            // The stored code list "KEY, BILL" is kept as-is. Each code is also mapped to its
            // description, and the descriptions are joined with ", " into the String property.
            Assert.Equal("KEY, BILL", first.CensusContactRelationshipCode);
            Assert.Equal("Key contact, Billing", first.CensusContactRelationshipCodeString);
            Assert.Equal(new bool?[] { true, false, true }, new[] { first.HasOBNORAServicesRelationship, first.HasOBNORASurveyInfoRelationship, first.HasOBNORAWebAccessRelationship });

            // Handing GetAffiliateRoster an input of another operation's type is refused with a
            // DataServiceException.
            Assert.Throws<DataServiceException>(() => Program.Run("GetAffiliateRoster", new WebCusSegControlsInput()));
        }

        [Fact]
        public void GetWebCusSegments_keeps_the_customers_rows_of_the_unit_or_all_units_and_the_asked_rules()
        {
            var input = new WebCusSegControlsInput { OrgId = "OBNORA", OrgUnitId = "OBNORA", MasterCustomerId = "000000100601", SubCustomerId = 0, SegmentRuleCodes = "EMPLOYEE,CHAPTER" };
            var segments = ((WebCusSegments)Program.Run("GetWebCusSegments", input)).Segments.ToList();

            // Only the rows of the two asked rule codes are returned, in id order 11 then 12. A
            // null CanPlaceOrderFlag stays null rather than being turned into false.
            Assert.Equal(new long?[] { 11, 12 }, segments.Select(s => s.CusSegmentControlID));
            Assert.Equal(new bool?[] { true, null }, segments.Select(s => s.CanPlaceOrderFlag));

            input.MasterCustomerId = "000000199999";
            // For a customer with no segment rows the operation returns null instead of an empty
            // list.
            Assert.Null(Program.Run("GetWebCusSegments", input));
        }

        // ---- relationships

        [Fact]
        public void OBNORAUpdateCustomerRelationships_ends_the_previous_main_contact_and_adds_the_new_one()
        {
            var input = new OBNORAUpdateCustomerRelationshipsInput
            {
                OrganizationId = "OBNORA", OrganizationUnitId = "OBNORA", MasterCustomerId = "000000100602", SubCustomerId = 0,
                RelatedMasterCustomerId = "000000100501", RelatedSubCustomerId = 0, RelationshipType = "EMPLOYMENT",
                RelationshipCode = "MAIN_CONTACT", ReciprocalCode = "EMPLOYER", MasterCustomerIdToEndRelationship = "000000100601", SubCustomerIdToEndRelationship = 0,
            };
            // The input names 100601 as the contact whose relationship under employer 100501 is to
            // end, and 100602 as the new main contact.
            Assert.True(((OBNORAUpdateCustomerRelationshipsOutput)Program.Run("OBNORAUpdateCustomerRelationships", input)).IsSuccess);

            var rows = Relationships("000000100501");
            // Row [0] is the existing relationship: it is ended as of yesterday and loses its
            // primary flag. Row [1], the added one, has a higher id, begins today and carries the
            // primary flag.
            Assert.Equal(DateTime.Today.AddDays(-1), (DateTime)rows[0]["EndDate"]);
            Assert.False((bool)rows[0]["PrimaryContactFlag"]);
            Assert.Equal(new object[] { "000000100602", DateTime.Today, true }, new[] { rows[1]["RelatedMasterCustomerId"], rows[1]["BeginDate"], rows[1]["PrimaryContactFlag"] });

            // Reusing the same input with a null SubCustomerId must fail with
            // InvalidOperationException, after the first call has already changed the data.
            input.SubCustomerId = null;
            Assert.Throws<InvalidOperationException>(() => Program.Run("OBNORAUpdateCustomerRelationships", input));
        }

        [Fact]
        public void OBNORAUpdateCustomerRelationships_ends_a_previous_main_contact_whose_sub_id_differs_from_the_employer()
        {
            // Builds a previous main contact whose RelatedSubCustomerId is 1 while the employer's
            // sub id is 0. The operation must match it by the SubCustomerIdToEndRelationship value
            // instead of reusing the employer's sub id.
            var table = CALNENIX.StandIn.Database.Data.Tables["CustomerRelationships"];
            var previous = table.Rows.Add();
            // ItemArray copies every column of the first row. The id and related customer are then
            // overwritten, so the clone differs only where the test needs it to.
            previous.ItemArray = table.Rows[0].ItemArray;
            previous["CustomerRelationshipId"] = 9;
            previous["RelatedMasterCustomerId"] = "000000100602";
            previous["RelatedSubCustomerId"] = 1;
            // AcceptChanges marks the added row as unchanged, so it looks like data loaded from
            // the file rather than a pending insert.
            previous.AcceptChanges();
            var input = new OBNORAUpdateCustomerRelationshipsInput
            {
                OrganizationId = "OBNORA", OrganizationUnitId = "OBNORA", MasterCustomerId = "000000100601", SubCustomerId = 0,
                RelatedMasterCustomerId = "000000100501", RelatedSubCustomerId = 0, RelationshipType = "EMPLOYMENT",
                RelationshipCode = "MAIN_CONTACT", ReciprocalCode = "EMPLOYER", MasterCustomerIdToEndRelationship = "000000100602", SubCustomerIdToEndRelationship = 1,
            };
            Assert.True(((OBNORAUpdateCustomerRelationshipsOutput)Program.Run("OBNORAUpdateCustomerRelationships", input)).IsSuccess);

            // The generic argument object makes xUnit compare the boxed DateTime with the boxed
            // cell value.
            Assert.Equal<object>(DateTime.Today.AddDays(-1), previous["EndDate"]);
            Assert.False((bool)previous["PrimaryContactFlag"]);
        }

        [Fact]
        public void OBNORAUpdateSurveyRelationships_keeps_ends_and_adds_the_survey_links_and_sets_the_title()
        {
            var input = new OBNORAUpdateSurveyRelationshipsInput
            {
                OrganizationId = "OBNORA", OrganizationUnitId = "OBNORA", MasterCustomerId = "000000100601", SubCustomerId = 0,
                RelatedMasterCustomerId = "000000100501", RelatedSubCustomerId = 0, JobTitleCodeString = "Operations director",
                OBNORAServicesRelationship = true, OBNORASurveyInfoRelationship = false, OBNORAWebAccessRelationship = true,
            };
            // The flags ask for the services and web access links to be kept or added and the
            // survey info link to be ended. The job title text is to be written onto the customer.
            Assert.True(((OBNORAUpdateSurveyRelationshipsOutput)Program.Run("OBNORAUpdateSurveyRelationships", input)).Success);

            var rows = Relationships("000000100601");
            // Sorted by id, the customer's relationships are one per code. Only SVY_INFO, whose
            // flag was false, gets an EndDate (yesterday); the other two stay open with DBNull.
            Assert.Equal(new[] { "SERVICES", "SVY_INFO", "WEB_ACCESS" }, rows.Select(r => (string)r["RelationshipCode"]));
            Assert.Equal(new object[] { DBNull.Value, DateTime.Today.AddDays(-1), DBNull.Value }, rows.Select(r => r["EndDate"]));
            Assert.Equal("Operations director", CALNENIX.StandIn.Database.Data.Tables["Customers"].Select("MasterCustomerId = '000000100601'")[0]["PrimaryJobTitle"]);
        }

        // ---- meetings and products

        [Fact]
        public void GetMeetingCalendar_pages_the_meetings_with_their_sponsors_and_credits()
        {
            // Page 1 of size 2 yields products 701 and 702, while TotalCount still reports all
            // three meetings.
            var calendar = (GetMeetingCalendarOutput)Program.Run("GetMeetingCalendar", new GetMeetingCalendarInput { PageNumber = 1, PageSize = 2 });

            Assert.Equal(3, calendar.TotalCount);
            var items = calendar.CalendarItems.ToList();
            Assert.Equal(new long?[] { 701, 702 }, items.Select(i => i.ProductID));
            // Sponsors and CE credits are nested lists on each calendar item, kept in the order
            // the assertions list them.
            Assert.Equal(new[] { "http://acme.example", "https://birch.example" }, items[0].MeetingSponsorItems.Select(s => s.SponsorURL));
            Assert.Equal(new decimal?[] { 1.5m, 12m }, items[0].MeetingCeCreditItems.Select(c => c.NumberOfCredits));
            Assert.Equal(new[] { true, true }, new[] { items[1].SoldOut, items[1].MembersOnly });
        }

        [Fact]
        public void GetMeetingNavigationBar_groups_the_facets_and_puts_other_locations_last()
        {
            var bar = (GetMeetingNavigationBarOutput)Program.Run("GetMeetingNavigationBar", new GetMeetingCalendarInput());

            // Location facets come in state order with "Other" forced to the end. The sponsor
            // facet's Count is the number of meetings under that sponsor.
            Assert.Equal(new[] { "OR", "WA", "Other" }, bar.NavigationBarLocationItems.Select(i => i.ItemId));
            Assert.Equal(new[] { "INPERSON", "WEB" }, bar.NavigationBarEventFormatItems.Select(i => i.ItemId));
            Assert.Equal(new int?[] { 1 }, bar.NavigationBarSponsorItems.Select(i => i.Count));
        }

        [Fact]
        public void GetMeetingDetail_gives_the_meeting_with_its_web_enabled_parts_and_prices()
        {
            // RateStructures is a comma list. LIST and MEMBER fill ListPrice and MemberPrice (650
            // and 450), and the active LIST sale price of 595 fills ListSalePrice.
            var detail = (GetMeetingDetailOutput)Program.Run("GetMeetingDetail", new GetMeetingDetailInput { ProductID = 701, CurrencyCode = "USD", RateStructures = "LIST,MEMBER" });

            Assert.Equal(200, detail.OperationResult);
            Assert.Equal(new[] { "Ann Acme", "Bo Baker" }, detail.RelatedCustomers.Select(c => c.CustomerName));
            Assert.Equal(new[] { "Hotel" }, detail.RelatedLinks.Select(l => l.DisplayLabel));
            // FileURL is formed as the product id, "|", and the stored file name.
            Assert.Equal(new[] { "701|sss27-agenda.pdf" }, detail.RelatedFiles.Select(f => f.FileURL));
            Assert.Equal(2, detail.RotatingImages.Count);
            Assert.Equal(new decimal?[] { 650m, 450m, 595m }, new[] { detail.ListPrice, detail.MemberPrice, detail.ListSalePrice });
        }

        [Fact]
        public void GetProductListingDetail_describes_a_stocked_product()
        {
            var detail = (ProductListingDetailOutput)Program.Run("GetProductListingDetail", new ProductListingDetailInput { ProductId = 801, CurrencyCode = "USD", RateStructures = "LIST,MEMBER" });

            Assert.Equal(200, detail.OperationResult);
            Assert.Equal("The Workplace Safety Handbook, 4th edition", detail.LongDescription);
            // Four items in stock are expected to set LimitedQuantityAvailable. CurrencySymbol is
            // looked up from CurrencyCode USD.
            Assert.Equal(4, detail.NumberInStock);
            Assert.True(detail.LimitedQuantityAvailable);
            Assert.Equal("$", detail.CurrencySymbol);
        }

        [Fact]
        public void A_product_that_is_gone_follows_its_301_relation_once_or_is_not_found()
        {
            var product = (ProductListingDetailOutput)Program.Run("GetProductListingDetail", new ProductListingDetailInput { ProductId = 802, CurrencyCode = "USD" });
            // Product 802 is gone but has a 301 relation, so the output carries 301 and the target
            // id 801 instead of the details. Product 803 has no such relation and yields 404.
            Assert.Equal(new int?[] { 301, 801 }, new[] { product.OperationResult, product.RedirectProductID });
            Assert.Equal(404, ((ProductListingDetailOutput)Program.Run("GetProductListingDetail", new ProductListingDetailInput { ProductId = 803, CurrencyCode = "USD" })).OperationResult);

            // 801 is no meeting, so the meeting page cannot follow the redirect
            Assert.Throws<BusinessException>(() => Program.Run("GetMeetingDetail", new GetMeetingDetailInput { ProductID = 802 }));
            // A product id with no product at all gives a 404 output rather than an exception.
            Assert.Equal(404, ((GetMeetingDetailOutput)Program.Run("GetMeetingDetail", new GetMeetingDetailInput { ProductID = 799 })).OperationResult);
        }

        // ---- receipts and payment

        [Fact]
        public void GetReceiptOrdersSummary_lists_the_lines_the_receipt_paid()
        {
            var summary = (ShoppingCartOrderSummaryOutput)Program.Run("GetReceiptOrdersSummary", new GetReceiptOrdersSummaryInput { ReceiptNumber = 50001 });

            Assert.Equal(new short?[] { 1, 2 }, summary.Details.Select(d => d.OrderLineNumber));
            Assert.Equal(new decimal?[] { 0m, -10m, 570m }, new[] { summary.BalanceAmount, summary.TotalAdjustment, summary.ReceiptAmount });
            // ReceiptType is the receipt type's description, and only the card's last four digits
            // are exposed.
            Assert.Equal(new[] { "Visa card", "1111", "Acme Tooling Inc" }, new[] { summary.ReceiptType, summary.PartialCrediCardNumber, summary.BillCustomerName });

            var one = (ShoppingCartOrderSummaryOutput)Program.Run("GetReceiptOrdersSummary", new GetReceiptOrdersSummaryInput { ReceiptNumber = 50001, InvoiceNo = "INV-9002" });
            Assert.Equal(new short?[] { 2 }, one.Details.Select(d => d.OrderLineNumber));

            // An unknown receipt number fails with a DataServiceException that quotes the number.
            var ex = Assert.Throws<DataServiceException>(() => Program.Run("GetReceiptOrdersSummary", new GetReceiptOrdersSummaryInput { ReceiptNumber = 59999 }));
            Assert.Contains("Receipt #59999 not found", ex.Message);
        }

        [Fact]
        public void GetReceiptOrdersSummary_lists_a_line_whose_product_is_not_loaded()
        {
            var products = CALNENIX.StandIn.Database.Data.Tables["Products"];
            // Removing product 801 from Products must not drop the receipt line that refers to it;
            // both lines are still listed.
            products.Rows.Remove(products.Select("ProductId = 801")[0]);
            var summary = (ShoppingCartOrderSummaryOutput)Program.Run("GetReceiptOrdersSummary", new GetReceiptOrdersSummaryInput { ReceiptNumber = 50001 });
            Assert.Equal(new short?[] { 1, 2 }, summary.Details.Select(d => d.OrderLineNumber));
        }

        [Fact]
        public void PayOrder_is_declined_unless_the_card_processor_approves_and_refuses_a_bad_line_number()
        {
            var input = new PayOrderInput
            {
                OrderNumber = "2000101", OrderLineNumbers = "3", MasterCustomerId = "000000100501", SubCustomerId = 0, ReceiptType = "VISA", CurrencyCode = "USD",
                CreditCardNumber = "4111111111111111", Cvv2 = "123", ExpirationMonth = 8, ExpirationYear = 2029, NameOnCard = "Ann Acme",
            };
            // CardProcessor.Approve is false at this point, so the processor declines. PayOrder
            // reports this through Success and ErrorMessage rather than by throwing.
            var declined = (PayOrderOutput)Program.Run("PayOrder", input);
            Assert.False(declined.Success);
            Assert.Contains("declined", declined.ErrorMessage);

            // Approve is static and shared by every test, so it is reset in the finally block even
            // when an assertion fails.
            CardProcessor.Approve = true;
            try
            {
                var paid = (PayOrderOutput)Program.Run("PayOrder", input);
                Assert.True(paid.Success);
                Assert.False(string.IsNullOrEmpty(paid.AuthorizationNumber));
                var receipt = CALNENIX.StandIn.Database.Data.Tables["ARReceipts"].Select("ReceiptNumber = " + paid.ReceiptNumber)[0];
                Assert.Equal(60m, receipt["ActualAmount"]);
            }
            finally
            {
                CardProcessor.Approve = false;
            }

            // A line number that is not numeric is refused with a DataServiceException instead of
            // a declined result.
            input.OrderLineNumbers = "three";
            var ex = Assert.Throws<DataServiceException>(() => Program.Run("PayOrder", input));
            Assert.Contains("Invalid order line number", ex.Message);
        }

        [Fact]
        public void PayOrder_goes_on_to_the_payment_when_the_session_holds_no_order()
        {
            // An OrderSessionStateKey that matches no stored session must not stop the payment.
            // The call still reaches the card processor, which declines because Approve is false.
            var input = new PayOrderInput
            {
                OrderSessionStateKey = "no-such-session", OrderNumber = "2000101", OrderLineNumbers = "3", MasterCustomerId = "000000100501", SubCustomerId = 0, ReceiptType = "VISA", CurrencyCode = "USD",
                CreditCardNumber = "4111111111111111", Cvv2 = "123", ExpirationMonth = 8, ExpirationYear = 2029, NameOnCard = "Ann Acme",
            };
            var output = (PayOrderOutput)Program.Run("PayOrder", input);
            Assert.Contains("declined", output.ErrorMessage);
        }
    }
}
