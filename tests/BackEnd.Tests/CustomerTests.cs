/*
 * Exercises customer operations end to end by sending an operation name and an input object to
 * Program.Run, then checking either the returned output or the rows left in
 * CALNENIX.StandIn.Database. Each test runs against its own temporary folder, built by the
 * constructor before the test and removed by Dispose after it, so a test's writes never reach a
 * later one. The constructor points the database at a copied customer.xml and makes that folder
 * the current directory. Relative paths such as data/files/... therefore resolve inside it, both
 * for the code under test and for the file assertions. Refusals show up as DataServiceException,
 * and a few lookups answer false or null instead.
 */
using System;
using System.Data;
using System.Data.Services;
using System.IO;
using System.Linq;
using DataServicesHost;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Xunit;
using BaseModel = Milerel.DataServices.EF.Model.Base.DataModel;

namespace BackEnd.Tests
{
    /// <summary>Customer operations through the host's dispatch, on a copy of data/customer.xml; the
    /// working folder is a copy of the host's upload folder and file store.</summary>
    public class CustomerTests : IDisposable
    {
        /// <summary>
        /// Master customer ids used as filter values throughout; they stay strings so the quoted
        /// filters in Rows match the stored text.
        /// </summary>
        const string Dana = "000000200100", Ann = "000000200200";
        /// <summary>
        /// The "N" format gives 32 hex digits without separators, so each test instance gets a
        /// distinct folder name under the temp path.
        /// </summary>
        readonly string _dir = Path.Combine(Path.GetTempPath(), "BackEnd.Tests." + Guid.NewGuid().ToString("N"));
        /// <summary>
        /// Captured before the constructor changes directory, so Dispose can return the process to
        /// where it started.
        /// </summary>
        readonly string _cwd = Directory.GetCurrentDirectory();

        /// <summary>
        /// xUnit builds a new instance for every test, so this copy-and-redirect runs once per test
        /// and each test starts from the same data.
        /// </summary>
        public CustomerTests()
        {
            string data = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data");
            // Contains tests the whole path, not just the folder name, so any file whose path
            // holds "uploads" or "files" is copied; customer.xml is copied on its own below.
            foreach (string f in Directory.GetFiles(data, "*", SearchOption.AllDirectories).Where(f => f.Contains("uploads") || f.Contains("files")))
            {
                // Dropping the data folder and its separator keeps the relative part, e.g.
                // <base>/data/files/RemoteImageFile/310.profile.png becomes
                // files/RemoteImageFile/310.profile.png, copied to
                // <temp>/data/files/RemoteImageFile/310.profile.png.
                string to = Path.Combine(_dir, "data", f.Substring(data.Length + 1));
                Directory.CreateDirectory(Path.GetDirectoryName(to));
                File.Copy(f, to);
            }
            File.Copy(Path.Combine(data, "customer.xml"), Path.Combine(_dir, "customer.xml"));
            // Done before the directory change so the database uses the full path of the copy,
            // never the shipped file.
            CALNENIX.StandIn.Database.File = Path.Combine(_dir, "customer.xml");
            Directory.SetCurrentDirectory(_dir);
        }

        public void Dispose()
        {
            // Leaves the temporary folder before deleting it, so the process is not left with a
            // removed working directory.
            Directory.SetCurrentDirectory(_cwd);
            // Recursive delete removes the copied files together with anything the test wrote.
            Directory.Delete(_dir, true);
        }

        /// <summary>
        /// Reads the database state directly with a DataTable.Select filter expression; string ids
        /// must be wrapped in single quotes by the caller, numeric ids need none.
        /// </summary>
        static DataRow[] Rows(string table, string filter)
        {
            return CALNENIX.StandIn.Database.Data.Tables[table].Select(filter);
        }

        [Fact]
        public void GetCusCertifications_counts_the_requirements_not_yet_satisfied()
        {
            var output = (GetCusCertificationsOutput)Program.Run("GetCusCertifications", new GetCusCertificationsInput { MasterCustomerId = Dana });
            // Certifications come back in id order 71, 72 for this customer.
            Assert.Equal(new long[] { 71, 72 }, output.Certifications.Select(c => c.CertificationId));
            // Counts only requirements still open: certification 71 has two left and 72 has none,
            // which reads as 0 rather than null.
            Assert.Equal(new int?[] { 2, 0 }, output.Certifications.Select(c => c.RemainingRequirementsCount));
            Assert.Equal("Certified Public Accountant", output.Certifications.First().CertificationCodeDescription);
        }

        [Fact]
        public void GetCusCertificationDetails_lists_requirements_with_their_options_and_refuses_an_unknown_application()
        {
            var input = new GetCusCertificationDetailsInput { MasterCustomerId = Dana, CertificationId = 71, CertificationCode = "CPA", ApplicationDate = new DateTime(2025, 3, 1) };
            var output = (CrtCusCertificationInfo)Program.Run("GetCusCertificationDetails", input);
            // Requirements are listed as R1, R2, R3 for certification 71.
            Assert.Equal(new[] { "R1", "R2", "R3" }, output.Requirements.Select(r => r.RequirementId));
            // Each requirement carries its options; R3 has none and still comes with an empty list
            // rather than null, since Count is read from it.
            Assert.Equal(new[] { 2, 1, 0 }, output.Requirements.Select(r => r.Details.Count));

            // Only the certification id changes, so the refusal comes from the unknown id 73 and
            // not from the other fields.
            input.CertificationId = 73;
            Assert.Throws<DataServiceException>(() => Program.Run("GetCusCertificationDetails", input));
        }

        [Fact]
        public void SaveCustomerSubAuditInfo_creates_answers_stamped_with_the_open_batch_that_GetCustomerAuditInfo_reads()
        {
            // Ann starts with no audit answers, so this save has to create the record rather than
            // update one.
            var saved = (GeneralBooleanOutput)Program.Run("SaveCustomerSubAuditInfo", new SaveCustomerSubAuditInfoInput { MasterCustomerId = Ann, SubCustomerId = 0, IndustryCode = "MFG", PersonalInfo = "Cycling" });
            Assert.True(saved.ReturnValue);
            // The new record is stamped with the qualification batch from the data, not from the
            // input, which carries no batch.
            Assert.Equal("WEB-2026-12", Rows("CustomerAuditDefaults", "MasterCustomerId = '" + Ann + "'").Single()["QualificationBatch"]);

            // Reads back through the operation itself, proving the saved values are found by
            // master id and sub customer 0.
            var read = (GetCustomerAuditInfoOutput)Program.Run("GetCustomerAuditInfo", new GetCustomerAuditInfoInput { MasterCustomerId = Ann, SubCustomerId = 0 });
            Assert.Equal("MFG", read.IndustryCode);
            Assert.Equal("Cycling", read.PersonalInfo);
            // The question text comes from the stored data and is returned alongside the answer.
            Assert.Equal("What do you do in your spare time?", read.PersonalInfoQuestion);
        }

        [Fact]
        public void SaveCustomerSubAuditInfo_without_a_sub_customer_updates_the_record_of_sub_customer_0()
        {
            // SubCustomerId is left at its default; Single then proves the existing record was
            // updated and no second one was added.
            var saved = (GeneralBooleanOutput)Program.Run("SaveCustomerSubAuditInfo", new SaveCustomerSubAuditInfoInput { MasterCustomerId = Dana, IndustryCode = "MFG" });
            Assert.True(saved.ReturnValue);
            Assert.Equal("MFG", Rows("CustomerAuditDefaults", "MasterCustomerId = '" + Dana + "'").Single()["IndustryCode"]);
        }

        [Fact]
        public void GetBiographyInfo_gives_a_web_address_a_scheme_only_when_it_lacks_one()
        {
            var dana = (GetBiographyInfoOutput)Program.Run("GetBiographyInfo", new GetBiographyInfoInput { CustomerID = Dana, SubCustomerID = 0 });
            var ann = (GetBiographyInfoOutput)Program.Run("GetBiographyInfo", new GetBiographyInfoInput { CustomerID = Ann, SubCustomerID = 0 });
            Assert.Equal("http://www.harboraudit.example", dana.CustomerURL);
            Assert.Equal("http://brookmotors.example", ann.CustomerURL);
            Assert.Equal("Harbor Audit LLC", dana.EmployerName);
        }

        [Fact]
        public void GetCusInvolvementInfo_lists_the_involvements_of_a_known_customer_only()
        {
            var output = (CusInvolvements)Program.Run("GetCusInvolvementInfo", new CusInvolvementInfoInput { MasterCustomerId = Dana, SubCustomerId = 0, OrgId = "OBNORA", OrgUnitId = "OBNORA" });
            // Both involvements of Dana are listed, in this order.
            Assert.Equal(new[] { "Regular Membership", "Audit Committee" }, output.Involvements.Select(i => i.Membership));
            // The grace date of the first involvement comes from the data and is returned as is.
            Assert.Equal(new DateTime(2027, 1, 31), output.Involvements.First().GraceDate);
            // An unknown customer yields null rather than an empty list, so the result is checked
            // before any cast.
            Assert.Null(Program.Run("GetCusInvolvementInfo", new CusInvolvementInfoInput { MasterCustomerId = "000000999999", OrgId = "OBNORA", OrgUnitId = "OBNORA" }));
        }

        [Fact]
        public void GetPrimaryAddresses_keeps_the_addresses_its_conditions_select()
        {
            // Runs the search and keeps only the address ids; Value assumes every returned address
            // has an id.
            Func<CustomerPrimaryAddressesInput, long[]> ids = i => ((CustomerPrimaryAddressesOutput)Program.Run("GetPrimaryAddresses", i)).Addresses.Select(a => a.CustomerAddressId.Value).ToArray();
            // City and country together select 501 and 504; 503 matches too but is held back as a
            // bad address.
            Assert.Equal(new long[] { 501, 504 }, ids(new CustomerPrimaryAddressesInput { City = "Springfield", Country = "USA" }));
            // The flag lets the bad address 503 through, in id order between the other two.
            Assert.Equal(new long[] { 501, 503, 504 }, ids(new CustomerPrimaryAddressesInput { City = "Springfield", Country = "USA", IncludeBadAddresses = true }));
            // A company name on its own is enough to search on and here selects only 504.
            Assert.Equal(new long[] { 504 }, ids(new CustomerPrimaryAddressesInput { CompanyName = "Tools" }));
        }

        [Fact]
        public void DeleteCusRelatedDocument_deletes_a_document_of_the_customer_and_reports_an_unknown_one()
        {
            // Document 902 belongs to Dana, so it is removed.
            var output = (DeleteCusRelatedDocumentOutput)Program.Run("DeleteCusRelatedDocument", new DeleteCusRelatedDocumentInput { MasterCustomerId = Dana, CusRelatedDocumentId = 902 });
            Assert.True(output.IsDocumentDeleted);
            // Only 901 is left; ids are stored as long, so the expected values are boxed longs to
            // compare equal.
            Assert.Equal(new object[] { 901L }, Rows("CustomerRelatedDocuments", "MasterCustomerId = '" + Dana + "'").Select(r => r["CustomerRelatedDocumentId"]));

            // An unknown document id is reported through the flag rather than thrown, unlike most
            // refusals in this class.
            var unknown = (DeleteCusRelatedDocumentOutput)Program.Run("DeleteCusRelatedDocument", new DeleteCusRelatedDocumentInput { MasterCustomerId = Dana, CusRelatedDocumentId = 903 });
            Assert.False(unknown.IsDocumentDeleted);
        }

        [Fact]
        public void DeleteCusImage_unlinks_the_image_deletes_its_record_and_its_file()
        {
            // Dana's profile image is number 310 in the data.
            var output = (DeleteCusImageOutput)Program.Run("DeleteCusImage", new DeleteCusImageInput { MasterCustomerId = Dana });
            Assert.True(output.IsImageDeleted);
            // The customer's link is cleared to DBNull, not left pointing at a removed row.
            Assert.True(Rows("Customers", "MasterCustomerId = '" + Dana + "'").Single().IsNull("IMAGE_ID"));
            Assert.Empty(Rows("APP_IMAGE", "IMAGE_ID = 310"));
            // The path is relative, so it checks the copy in the temporary folder, under
            // RemoteImageFile.
            Assert.False(File.Exists("data/files/RemoteImageFile/310.profile.png"));
        }

        [Fact]
        public void UploadCusImage_stores_the_upload_under_a_new_image_number_and_refuses_a_bad_file_name()
        {
            // The file name is a 32-character prefix, an underscore and the real name; the file
            // itself is read from data/uploads/<prefix>/portrait.png.
            var input = new UploadCusImageInput { MasterCustomerId = Ann, RelatedFileName = "0123456789abcdef0123456789abcdef_portrait.png" };
            Assert.True(((UploadCusImageOutput)Program.Run("UploadCusImage", input)).IsImageUploaded);
            byte[] upload = File.ReadAllBytes("data/uploads/0123456789abcdef0123456789abcdef/portrait.png");
            // The image is numbered 312 from the fixture data, and the customer is linked to it.
            Assert.Equal(312L, Rows("Customers", "MasterCustomerId = '" + Ann + "'").Single()["IMAGE_ID"]);
            // The row holds the exact bytes of the uploaded file.
            Assert.Equal(upload, (byte[])Rows("APP_IMAGE", "IMAGE_ID = 312").Single()["BITMAP_IMAGE"]);
            // The stored copy goes under MembershipImage as <number>.profile.png, the same naming
            // as the image deleted above.
            Assert.Equal(upload, File.ReadAllBytes("data/files/MembershipImage/312.profile.png"));

            // Without the prefix part the name cannot be split into folder and file, and the
            // upload is refused.
            input.RelatedFileName = "portrait.png";
            Assert.Throws<DataServiceException>(() => Program.Run("UploadCusImage", input));
        }

        [Fact]
        public void UploadCusImage_stores_its_image_row_which_DeleteCusImage_then_removes()
        {
            Program.Run("UploadCusImage", new UploadCusImageInput { MasterCustomerId = Ann, RelatedFileName = "0123456789abcdef0123456789abcdef_portrait.png" });
            // Re-setting the file makes the next assertions see the data as written to disk, not
            // only the copy held in memory.
            CALNENIX.StandIn.Database.File = CALNENIX.StandIn.Database.File; // read back what was written
            Assert.Single(Rows("APP_IMAGE", "IMAGE_ID = 312"));

            // Deleting straight after the upload shows the new row and link are found by the same
            // paths DeleteCusImage uses.
            Assert.True(((DeleteCusImageOutput)Program.Run("DeleteCusImage", new DeleteCusImageInput { MasterCustomerId = Ann })).IsImageDeleted);
            Assert.Empty(Rows("APP_IMAGE", "IMAGE_ID = 312"));
            Assert.True(Rows("Customers", "MasterCustomerId = '" + Ann + "'").Single().IsNull("IMAGE_ID"));
        }

        [Fact]
        public void SaveCusSegmentControl_changes_only_the_given_fields_adds_without_an_id_and_refuses_an_unknown_id()
        {
            // Only two fields are set on an existing control; the rest of the input stays at its
            // defaults.
            Program.Run("SaveCusSegmentControl", new SaveCusSegmentControlInput { CustomerSegmentControlId = 41, CanAddMemberFlag = true, SegmentQualifier1 = "CHAPTER-EAST" });
            DataRow row = Rows("CustomerSegmentControls", "CustomerSegmentControlId = 41").Single();
            // The fields not given keep their stored values: CanPlaceOrderFlag stays true and
            // UserId keeps the stored user.
            Assert.Equal(new object[] { true, "CHAPTER-EAST", true, "DWHITFIELD" }, new[] { row["CanAddMemberFlag"], row["SegmentQualifier1"], row["CanPlaceOrderFlag"], row["UserId"] });

            // With no control id the save adds a row, which gets the next number, 43, in this
            // data.
            Program.Run("SaveCusSegmentControl", new SaveCusSegmentControlInput { MasterCustomerId = Ann, SubCustomerId = 0, SegmentRuleCodeString = "CHAPTER", UserId = "ABROOK" });
            Assert.Equal("ABROOK", Rows("CustomerSegmentControls", "CustomerSegmentControlId = 43").Single()["UserId"]);

            // An id that matches no stored row is refused rather than added.
            Assert.Throws<DataServiceException>(() => Program.Run("SaveCusSegmentControl", new SaveCusSegmentControlInput { CustomerSegmentControlId = 99 }));
        }

        [Fact]
        public void GetBestRateStructureForCustomer_joins_both_customers_structures_and_picks_a_member_rate()
        {
            var output = (GetBestRateStructureForCustomerOutput)Program.Run("GetBestRateStructureForCustomer", new GetBestRateStructureForCustomerInput
            {
                OrganizationId = "OBNORA", OrganizationUnitId = "OBNORA", ShipMasterCustomerId = Dana, BillMasterCustomerId = Ann, EffectiveDate = new DateTime(2026, 12, 1)
            });
            // Structures of the ship and bill customers are merged into one comma-separated list,
            // with no spaces.
            Assert.Equal("STUDENT,MEMBER,CORP,LIST", output.BestRateStructures);
            // From that list the member rate is chosen as MEMBER, while LIST is reported as the
            // default structure.
            Assert.Equal("MEMBER", output.MemberRate);
            Assert.Equal("LIST", output.DefaultRateStructure);
        }

        [Fact]
        public void MarkCustomerAddressAsBad_marks_each_named_address_and_refuses_an_empty_list()
        {
            var input = new CustomerAddressesInput();
            // Two addresses from two different customers go in one request.
            input.Addresses.Add(new MobileDeleteAddressInput { MasterCustomerID = Dana, SubCustomerID = 0, AddressType = "WORK", AddressId = 505 });
            input.Addresses.Add(new MobileDeleteAddressInput { MasterCustomerID = Ann, SubCustomerID = 0, AddressType = "HOME", AddressId = 502 });
            Assert.True(((GeneralBooleanOutput)Program.Run("MarkCustomerAddressAsBad", input)).ReturnValue);
            // Sorting makes the check independent of the order rows are stored in; 505 and 502 are
            // now the only BAD addresses.
            Assert.Equal(new object[] { 502L, 505L }, Rows("CustomerAddressDetails", "AddressStatusCode = 'BAD'").Select(r => r["CustomerAddressId"]).OrderBy(x => x));

            // A request with no addresses is refused, not treated as a success with nothing to do.
            Assert.Throws<DataServiceException>(() => Program.Run("MarkCustomerAddressAsBad", new CustomerAddressesInput()));
        }

        [Fact]
        public void MobileDeleteAddress_deletes_a_secondary_address_and_refuses_the_primary_one()
        {
            var input = new MobileDeleteAddressInput { MasterCustomerID = Dana, SubCustomerID = 0, AddressId = 506, AddressType = "SEASONAL" };
            // A successful delete answers with the customer's refreshed profile rather than a
            // flag.
            var profile = (MobileGetProfileOutput)Program.Run("MobileDeleteAddress", input);
            Assert.Equal("Dana Whitfield", profile.Entry.Single().DisplayName);
            // The seasonal address 506 is gone; 501 and 505 remain.
            Assert.Equal(new object[] { 501L, 505L }, Rows("CustomerAddressDetails", "MasterCustomerId = '" + Dana + "'").Select(r => r["CustomerAddressId"]));

            // The same input is reused, now naming address 501, the primary home address.
            input.AddressId = 501; input.AddressType = "HOME";
            Assert.Throws<DataServiceException>(() => Program.Run("MobileDeleteAddress", input));
        }

        [Fact]
        public void MobileGetProfile_shapes_the_procedure_results_and_the_web_code_lists()
        {
            var output = (MobileGetProfileOutput)Program.Run("MobileGetProfile", new MobileGetProfileInput { MasterCustomerId = Dana, SubCustomerId = 0, ReqMasterCustomerId = Dana, ReqSubCustomerId = 0, RecordType = "I" });
            MobileFullProfile p = output.Entry.Single();
            // Address ids come back as strings in id order.
            Assert.Equal(new[] { "501", "505", "506" }, p.Addresses.Select(a => a.Id));
            // The primary address 505 is the one marked as not editable; 501 and 506 can be
            // edited.
            Assert.Equal(new bool?[] { true, false, true }, p.Addresses.Select(a => a.CanEdit));
            Assert.Equal(new[] { "dana@example.org", "dana.home@example.org" }, p.Emails.Select(e => e.Value));
            Assert.Equal("Mobile", p.PhoneNumbers.Last().TypeDesc);
            // The address type code list is joined as CODE:Description pairs separated by commas.
            Assert.Equal("HOME:Home,WORK:Work", output.AddressTypeList);
            // Name prefix codes keep the order of the web code list, MS before DR.
            Assert.Equal(new[] { "MS", "DR" }, output.NamePrefixCodeList.Select(c => c.Code));
        }

        [Fact]
        public void MobileAddUpdateProfile_saves_name_address_and_communication_changes()
        {
            var profile = new MobileFullProfile { MasterCustomerId = Dana, SubCustomerId = "0", Type = "I", DisplayName = "Dana Whitfield", IncludeInMobileDirectory = true, JobTitle = "Chief Audit Executive" };
            profile.Name.Add(new MobileProfileName { GivenName = "Dana", FamilyName = "Whitfield", MiddleName = "Rose", HonorificPrefix = "DR" });
            // The address carries CanEdit, so its fields may be written over address 505.
            profile.Addresses.Add(new MobileProfileAddresses { Id = "505", CanEdit = true, StreetAddress = "210 Harbor Way", Country = "CAN", Locality = "Toronto", Region = "ON", PostalCode = "M5J 2N8" });
            // The id names a communication by type and location; here it resolves to communication
            // 603.
            profile.Emails.Add(new MobileNameValues { Id = "EMAIL,HOME", Value = "dana.whitfield@example.net" });
            // The phone id resolves to 602; the typed number is split into parts.
            profile.PhoneNumbers.Add(new MobilePhoneNumbers { Id = "PHONE,CELL", Country = "USA", Value = "(312) 555-0188 x12" });
            Assert.NotNull(Program.Run("MobileAddUpdateProfile", profile));

            DataRow customer = Rows("Customers", "MasterCustomerId = '" + Dana + "'").Single();
            // Middle name, prefix code and directory flag land on the customer row.
            Assert.Equal(new object[] { "Rose", "DR", true }, new[] { customer["MiddleName"], customer["NamePrefixString"], customer["IncludeInWebMobileDirectoryFlag"] });
            // The job title is stored on the primary address record, not on the customer.
            Assert.Equal("Chief Audit Executive", Rows("PrimaryAddresses", "MasterCustomerId = '" + Dana + "'").Single()["JobTitle"]);
            Assert.Equal("210 Harbor Way", Rows("CustomerAddresses", "CustomerAddressId = 505").Single()["Address1"]);
            Assert.Equal("dana.whitfield@example.net", Rows("CustomerCommunications", "CustomerCommunicationId = 603").Single()["FormattedPhoneAddress"]);
            DataRow cell = Rows("CustomerCommunications", "CustomerCommunicationId = 602").Single();
            // (312) 555-0188 x12 becomes area code 312, number 5550188 with the hyphen removed,
            // and extension 12.
            Assert.Equal(new object[] { "312", "5550188", "12" }, new[] { cell["PhoneAreaCode"], cell["PhoneNumber"], cell["PhoneExtension"] });
        }

        [Fact]
        public void MobileAddUpdateProfile_saves_the_name_when_an_address_comes_without_its_can_edit_flag()
        {
            var profile = new MobileFullProfile { MasterCustomerId = Dana, SubCustomerId = "0", Type = "I", DisplayName = "Dana Whitfield" };
            profile.Name.Add(new MobileProfileName { GivenName = "Dana", FamilyName = "Whitfield", MiddleName = "Rose" });
            // No CanEdit is given, so the flag is null.
            profile.Addresses.Add(new MobileProfileAddresses { Id = "505", StreetAddress = "210 Harbor Way", Country = "CAN", Locality = "Toronto", Region = "ON", PostalCode = "M5J 2N8" });
            Assert.NotNull(Program.Run("MobileAddUpdateProfile", profile));

            Assert.Equal("Rose", Rows("Customers", "MasterCustomerId = '" + Dana + "'").Single()["MiddleName"]);
            // An address without the flag is left unchanged, yet the rest of the profile is still
            // saved.
            Assert.NotEqual("210 Harbor Way", Rows("CustomerAddresses", "CustomerAddressId = 505").Single()["Address1"]);
        }

        [Fact]
        public void MobileAddUpdateProfile_answers_with_the_customers_current_name_addresses_and_communications()
        {
            var profile = new MobileFullProfile { MasterCustomerId = Dana, SubCustomerId = "0", Type = "I", DisplayName = "Dana Whitfield" };
            profile.Name.Add(new MobileProfileName { GivenName = "Dana", FamilyName = "Whitfield-Lee" });
            // MarkForDelete removes the seasonal address; other fields are not needed for that.
            profile.Addresses.Add(new MobileProfileAddresses { Id = "506", Type = "SEASONAL", MarkForDelete = true });
            profile.Emails.Add(new MobileNameValues { Id = "EMAIL,HOME", MarkForDelete = true });
            // The response is the profile read after the save, so it shows the deletions and the
            // new family name.
            MobileFullProfile p = ((MobileGetProfileOutput)Program.Run("MobileAddUpdateProfile", profile)).Entry.Single();
            Assert.Equal("Whitfield-Lee", p.Name.Single().FamilyName);
            Assert.Equal(new[] { "501", "505" }, p.Addresses.Select(a => a.Id));
            Assert.Equal(new[] { "dana@example.org" }, p.Emails.Select(e => e.Value));
        }

        [Fact]
        public void MobileGetContactItemDetail_separates_the_activity_from_its_follow_ups()
        {
            var output = (MobileGetContactItemDetailOutput)Program.Run("MobileGetContactItemDetail", new MobileGetContactItemDetailInput { MasterCustomerId = Dana, SubCustomerId = 0, StaffId = "STAFF01", ActivityId = 7001 });
            // Only the requested activity 7001 is the detail; 7004, its follow-up, is listed
            // apart.
            Assert.Equal(new long?[] { 7001 }, output.ContactDetail.Select(a => a.ActivityId));
            Assert.Equal(new long?[] { 7004 }, output.Followup.Select(a => a.ActivityId));
        }

        [Fact]
        public void MobileGetContactListing_lists_one_staff_members_contacts_with_their_total()
        {
            var output = (BaseModel.MobileGetContactListingOutput)Program.Run("MobileGetContactListing", new BaseModel.MobileGetContactListingInput { MasterCustomerId = Dana, SubCustomerId = 0, StaffId = "STAFF01", StartIndex = 1, ItemsPerPage = 10 });
            // Staff STAFF01 has activities 7001 and 7004 for Dana; both fit on one page of ten.
            Assert.Equal(new long?[] { 7001, 7004 }, output.ContactList.Select(a => a.ActivityId));
            // The total counts all matching contacts, not only those on this page.
            Assert.Equal(2, output.TotalResults);
        }

        [Fact]
        public void MobileGetCustomerPreferences_reads_the_directory_flags()
        {
            var output = (BaseModel.MobileGetCustomerPreferencesOutputList)Program.Run("MobileGetCustomerPreferences", new BaseModel.MobileGetCustomerPreferencesInput { MasterCustomerId = Dana, SubCustomerId = 0 });
            // The two directory flags are read in stored order, the first set and the second
            // cleared.
            Assert.Equal(new bool?[] { true, false }, output.CustomerPreferencesList.Select(p => p.Value));
            Assert.Equal("OBNORA", output.OrgId);
        }

        [Fact]
        public void MobileGetPurchaseHistory_gives_the_subsystems_on_the_first_page_only()
        {
            var first = (MobileGetPurchaseHistoryOutput)Program.Run("MobileGetPurchaseHistory", new MobileGetPurchaseHistoryInput { MasterCustomerId = Dana, SubCustomerId = 0, StartIndex = 1 });
            // Order 1000101 appears twice, so the list has a line per purchase item rather than
            // per order.
            Assert.Equal(new[] { "1000101", "1000101", "1000140" }, first.PurchaseList.Select(p => p.OrderNo));
            Assert.Equal(3, first.TotalResults);
            // The subsystem list is built only when StartIndex is 1.
            Assert.Equal(new[] { "MBR", "SUB", "MTG" }, first.SubSystemList.Select(s => s.SubSystem));

            var later = (MobileGetPurchaseHistoryOutput)Program.Run("MobileGetPurchaseHistory", new MobileGetPurchaseHistoryInput { MasterCustomerId = Dana, SubCustomerId = 0, StartIndex = 2 });
            // Later pages still get the list, but empty rather than null.
            Assert.Empty(later.SubSystemList);
        }

        [Fact]
        public void CreateOrUpdateAddress_adds_a_primary_address_updates_a_known_one_and_refuses_an_unknown_one()
        {
            // A zero address id means a new address; PrimaryAddress asks for it to come first.
            var added = (SaveAddressOutput)Program.Run("CreateOrUpdateAddress", new SaveAddressInput { MasterCustomerId = Ann, SubCustomerId = 0, CustomerAddressId = 0, AddressTypeCode = "HOME", Address1 = "77 Orchard Lane", City = "Urbana", PrimaryAddress = true });
            // The new address is numbered 507 in this data.
            Assert.Equal(507L, added.CusAddressId);
            Assert.Equal("77 Orchard Lane", Rows("CustomerAddresses", "CustomerAddressId = 507").Single()["Address1"]);
            // Ordered by priority, the new primary address 507 now comes before Ann's existing
            // 502.
            Assert.Equal(new object[] { 507L, 502L }, Rows("CustomerAddressDetails", "MasterCustomerId = '" + Ann + "'").OrderBy(r => r["PrioritySeq"]).Select(r => r["CustomerAddressId"]));

            // Only the given fields change on address 505; the answer repeats its id.
            var updated = (SaveAddressOutput)Program.Run("CreateOrUpdateAddress", new SaveAddressInput { MasterCustomerId = Dana, SubCustomerId = 0, CustomerAddressId = 505, Address2 = "Suite 14", JobTitle = "Partner" });
            Assert.Equal(505L, updated.CusAddressId);
            Assert.Equal("Suite 14", Rows("CustomerAddresses", "CustomerAddressId = 505").Single()["Address2"]);

            // A non-zero id that matches no address is refused rather than created.
            Assert.Throws<DataServiceException>(() => Program.Run("CreateOrUpdateAddress", new SaveAddressInput { MasterCustomerId = Dana, SubCustomerId = 0, CustomerAddressId = 999 }));
        }

        [Fact]
        public void CreateOrUpdateAddress_writes_the_new_address_its_detail_points_to()
        {
            // Not marked primary; the id returned is the one used to look up both rows below.
            long id = ((SaveAddressOutput)Program.Run("CreateOrUpdateAddress", new SaveAddressInput { MasterCustomerId = Dana, SubCustomerId = 0, CustomerAddressId = 0, AddressTypeCode = "WORK", Address1 = "9 Mill Road", City = "Peoria" })).CusAddressId.Value;
            // Reloading shows that both the address and its detail reached the file.
            CALNENIX.StandIn.Database.File = CALNENIX.StandIn.Database.File; // read back what was written
            Assert.Equal("9 Mill Road", Rows("CustomerAddresses", "CustomerAddressId = " + id).Single()["Address1"]);
            // Exactly one detail row points at the new address.
            Assert.Single(Rows("CustomerAddressDetails", "CustomerAddressId = " + id));
        }

        [Fact]
        public void MobileAddNewContactRecord_numbers_a_new_follow_up_and_refuses_an_unknown_call_type()
        {
            // A zero activity id asks for a new record, filed as a follow-up to activity 7001.
            var input = new MobileContactActivityDetail { ActivityId = 0, MasterCustomerId = Dana, SubCustomerId = 0, CallTypeCode = "PHONE", Topic = "RENEWAL", Subject = "QUOTE", StaffUserId = "STAFF01", ActivityText = "Called back", ParentActivityId = 7001, ResolvedFlag = "Y" };
            // The new activity is numbered 7005, after the highest stored activity.
            Assert.Equal(7005L, ((MobileAddNewContactRecordOutput)Program.Run("MobileAddNewContactRecord", input)).NewActivityId);
            DataRow row = Rows("CustomerActivities", "CustomerActivityId = 7005").Single();
            // The Y flag is stored as boolean true and the parent link is kept.
            Assert.Equal(new object[] { "PHONE", 7001L, true }, new[] { row["CallTypeCode"], row["ParentActivityId"], row["ResolvedFlag"] });

            // Only the call type changes, so the refusal is due to the unknown code.
            input.CallTypeCode = "PIGEON";
            Assert.Throws<DataServiceException>(() => Program.Run("MobileAddNewContactRecord", input));
        }
    }
}
