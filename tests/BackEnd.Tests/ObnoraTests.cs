using System;
using System.Data;
using System.Data.Services;
using System.IO;
using System.Linq;
using DataServicesHost;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Xunit;

namespace BackEnd.Tests
{
    /// <summary>The OBNORA layer's operations (006), each run through the host's dispatch on a copy of
    /// data/obnora.xml.</summary>
    public class ObnoraTests : IDisposable
    {
        readonly string _database = Path.Combine(Path.GetTempPath(), "BackEnd.Tests." + Guid.NewGuid().ToString("N") + ".xml");

        public ObnoraTests()
        {
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data/obnora.xml"), _database);
            CALNENIX.StandIn.Database.File = _database;
        }

        public void Dispose()
        {
            File.Delete(_database);
        }

        static DataRow[] Relationships(string masterCustomerId)
        {
            return CALNENIX.StandIn.Database.Data.Tables["CustomerRelationships"].Select("MasterCustomerId = '" + masterCustomerId + "'", "CustomerRelationshipId");
        }

        // ---- web membership application

        [Fact]
        public void AddMemberApplicationCustomer_returns_the_new_id_and_refuses_an_unknown_application_type()
        {
            var output = (AddMemberApplicationCustomerOutput)Program.Run("AddMemberApplicationCustomer", new AddMemberApplicationCustomerInput { ApplicationType = "MEMBER", Name = "Birch Labs LLC" });
            Assert.Equal(502, output.WebAppCustomerId);

            var ex = Assert.Throws<Exception>(() => Program.Run("AddMemberApplicationCustomer", new AddMemberApplicationCustomerInput { ApplicationType = "ASSOCIATE", Name = "Birch Labs LLC" }));
            Assert.StartsWith("Error: ", ex.Message);
        }

        [Fact]
        public void AddMemberApplicationContact_adds_a_contact()
        {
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
        public void WebDeleteCusRegion_removes_the_region()
        {
            var output = (WebDeleteCusRegionOutput)Program.Run("WebDeleteCusRegion", new WebDeleteCusRegionInput { CustomerId = "501", RegionCode = "NORTH", EndDate = "2026-12-31" });
            Assert.True(output.Success);
        }

        [Fact]
        public void A_procedure_call_missing_a_required_value_is_refused_with_the_procedures_message()
        {
            var email = Assert.Throws<Exception>(() => Program.Run("CreateWebRequestEmail", new CreateWebRequestEmailInput { FirstName = "Ann" }));
            Assert.StartsWith("Error: ", email.Message);
            Assert.Contains("'@Email'", email.Message);

            var region = Assert.Throws<NotImplementedException>(() => Program.Run("WebDeleteCusRegion", new WebDeleteCusRegionInput { CustomerId = "501" }));
            Assert.Contains("'@Region'", region.Message);
        }

        // ---- rosters and segments

        [Fact]
        public void GetAffiliateRoster_pages_the_owners_roster_and_splits_census_codes()
        {
            var roster = (AffiliateRoster)Program.Run("GetAffiliateRoster", new AffiliateRosterInput { SegmentOwnerMasterCustomerId = "000000100501", PageSize = 2, PageNumber = 1 });

            Assert.Equal(3, roster.TotalItems);
            Assert.Equal(new[] { "000000100601", "000000100602" }, roster.Items.Select(i => i.MasterCustomerId));
            var first = roster.Items.First();
            Assert.Equal("KEY, BILL", first.CensusContactRelationshipCode);
            Assert.Equal("Key contact, Billing", first.CensusContactRelationshipCodeString);
            Assert.Equal(new bool?[] { true, false, true }, new[] { first.HasOBNORAServicesRelationship, first.HasOBNORASurveyInfoRelationship, first.HasOBNORAWebAccessRelationship });

            Assert.Throws<DataServiceException>(() => Program.Run("GetAffiliateRoster", new WebCusSegControlsInput()));
        }

        [Fact]
        public void GetWebCusSegments_keeps_the_customers_rows_of_the_unit_or_all_units_and_the_asked_rules()
        {
            var input = new WebCusSegControlsInput { OrgId = "OBNORA", OrgUnitId = "OBNORA", MasterCustomerId = "000000100601", SubCustomerId = 0, SegmentRuleCodes = "EMPLOYEE,CHAPTER" };
            var segments = ((WebCusSegments)Program.Run("GetWebCusSegments", input)).Segments.ToList();

            Assert.Equal(new long?[] { 11, 12 }, segments.Select(s => s.CusSegmentControlID));
            Assert.Equal(new bool?[] { true, null }, segments.Select(s => s.CanPlaceOrderFlag));

            input.MasterCustomerId = "000000199999";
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
            Assert.True(((OBNORAUpdateCustomerRelationshipsOutput)Program.Run("OBNORAUpdateCustomerRelationships", input)).IsSuccess);

            var rows = Relationships("000000100501");
            Assert.Equal(DateTime.Today.AddDays(-1), (DateTime)rows[0]["EndDate"]);
            Assert.False((bool)rows[0]["PrimaryContactFlag"]);
            Assert.Equal(new object[] { "000000100602", DateTime.Today, true }, new[] { rows[1]["RelatedMasterCustomerId"], rows[1]["BeginDate"], rows[1]["PrimaryContactFlag"] });

            input.SubCustomerId = null;
            Assert.Throws<InvalidOperationException>(() => Program.Run("OBNORAUpdateCustomerRelationships", input));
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
            Assert.True(((OBNORAUpdateSurveyRelationshipsOutput)Program.Run("OBNORAUpdateSurveyRelationships", input)).Success);

            var rows = Relationships("000000100601");
            Assert.Equal(new[] { "SERVICES", "SVY_INFO", "WEB_ACCESS" }, rows.Select(r => (string)r["RelationshipCode"]));
            Assert.Equal(new object[] { DBNull.Value, DateTime.Today.AddDays(-1), DBNull.Value }, rows.Select(r => r["EndDate"]));
            Assert.Equal("Operations director", CALNENIX.StandIn.Database.Data.Tables["Customers"].Select("MasterCustomerId = '000000100601'")[0]["PrimaryJobTitle"]);
        }
    }
}
