using System;
using System.Data;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using CALNENIX.StandIn;
using DataServicesHost;
using Milerel.DataServices.Common.Exceptions;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Xunit;

namespace BackEnd.Tests
{
    /// <summary>Sign-in and customer profile operations, run through the host's dispatch on a copy of
    /// data/sso.xml; the SSO calls reach the sign-in stand-in over SOAP at the address that file names.</summary>
    public class SsoTests : IDisposable
    {
        /// <summary>
        /// The "N" format gives 32 hex digits with no hyphens, so every instance gets its own file
        /// name and parallel tests never share a database file.
        /// </summary>
        readonly string _database = Path.Combine(Path.GetTempPath(), "BackEnd.Tests." + Guid.NewGuid().ToString("N") + ".xml");

        /// <summary>The stand-in's address in this run: a free port, so that test runs side by side each have their own.</summary>
        static readonly string Address = "http://127.0.0.1:" + FreePort() + "/sso/service.asmx";

        /// <summary>
        /// Binds port 0 so that the OS picks an unused loopback port, then releases it and returns
        /// the number. The Address field is static, so this runs once and every test in the class
        /// uses the same port.
        /// </summary>
        static int FreePort()
        {
            var listener = new TcpListener(IPAddress.Loopback, 0);
            listener.Start();
            // LocalEndpoint holds the real port only after Start; before binding it would not name
            // the chosen port.
            int port = ((IPEndPoint)listener.LocalEndpoint).Port;
            listener.Stop();
            return port;
        }

        public SsoTests()
        {
            // Resolved against the test output directory, so data/sso.xml must be copied next to
            // the test assembly.
            string data = File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data/sso.xml"));
            // Replaces only the exact service.asmx address. Other addresses on the same host keep
            // port 8731, which is why the AutoLogin.aspx prefixes asserted further down still name
            // 8731.
            File.WriteAllText(_database, data.Replace("http://127.0.0.1:8731/sso/service.asmx", Address));
            // Must be set before the first Program.Run in the test, so that the operations read
            // and write this copy and not the shared source file.
            Database.File = _database;
        }

        public void Dispose()
        {
            File.Delete(_database);
        }

        /// <summary>
        /// Wraps the dispatcher and casts its result. A wrong output type throws
        /// InvalidCastException, while a null result passes through as null, which the third
        /// MobileGetAutheBusinessURL call relies on.
        /// </summary>
        static T Run<T>(string operation, BusinessEntity input) where T : BusinessEntity
        {
            return (T)Program.Run(operation, input);
        }

        /// <summary>
        /// Single throws when no row or more than one row matches. The cast to string also throws
        /// on a DBNull cell, so every row of the column must hold a string.
        /// </summary>
        static DataRow Row(string table, string column, string value)
        {
            return Database.Data.Tables[table].Rows.Cast<DataRow>().Single(r => (string)r[column] == value);
        }

        [Fact]
        public void Authenticate_answers_true()
        {
            Assert.True(Run<GeneralBooleanOutput>("Authenticate", new UserIdInput { UserId = "jdoe" }).ReturnValue);
        }

        [Fact]
        public void CheckIfEmailExistsInSSO_finds_only_a_known_address()
        {
            Assert.True(Run<GeneralBooleanOutput>("CheckIfEmailExistsInSSO", new EmailInput { EmailId = "asmith@example.org" }).ReturnValue);
            Assert.False(Run<GeneralBooleanOutput>("CheckIfEmailExistsInSSO", new EmailInput { EmailId = "nobody@example.org" }).ReturnValue);
        }

        [Fact]
        public void CheckIfUserIdExistsInSSO_finds_only_a_known_user()
        {
            Assert.True(Run<GeneralBooleanOutput>("CheckIfUserIdExistsInSSO", new UserIdInput { UserId = "jdoe" }).ReturnValue);
            Assert.False(Run<GeneralBooleanOutput>("CheckIfUserIdExistsInSSO", new UserIdInput { UserId = "jdoe2" }).ReturnValue);
        }

        [Fact]
        public void CheckIfUserIdExistsInSSO_and_CheckIfEmailExistsInSSO_know_no_user_when_the_vendor_password_is_wrong()
        {
            // Edits only this test's copy of the vendor row. Both lookups then answer false
            // instead of throwing, which shows that the vendor password is read from the data on
            // each call and a mismatch reads as "not found".
            Row("SSOVendors", "VendorUsername", "OBNWEB")["VendorPassword"] = "Changed2027";
            Assert.False(Run<GeneralBooleanOutput>("CheckIfUserIdExistsInSSO", new UserIdInput { UserId = "jdoe" }).ReturnValue);
            Assert.False(Run<GeneralBooleanOutput>("CheckIfEmailExistsInSSO", new EmailInput { EmailId = "asmith@example.org" }).ReturnValue);
        }

        [Fact]
        public void GetCustomerInfoFromTokenInSSO_gives_the_token_holders_identifier()
        {
            // Passes vendor credentials explicitly. The identifier comes back as master id and sub
            // id joined by '|'.
            var output = Run<GetCustomerInfoFromTokenInSSOOutput>("GetCustomerInfoFromTokenInSSO",
                new GetCustomerInfoFromTokenInSSOInput { CustomerToken = "TK-22B0C4", VendorUsername = "MOBILEAPP", VendorPassword = "Mobile77x" });
            Assert.Equal("000000100002|0", output.CustomerIdentifier);
        }

        [Fact]
        public void GetCustomerNameFromSSO_reports_a_disabled_account()
        {
            // Takes the vendor customer id in the same "master|sub" form that
            // GetCustomerInfoFromTokenInSSO returns. The disabled account still counts as a valid
            // user, so IsUserValid and IsAccountDisabled are both true.
            var output = Run<GetCustomerNameFromSSOOutput>("GetCustomerNameFromSSO", new GetCustomerNameFromSSOInput { VendorCustomerId = "000000100003|1" });
            Assert.Equal(new object[] { "bwayne", "bwayne@example.org", true, true },
                new object[] { output.UserName, output.EmailAddress, output.IsUserValid, output.IsAccountDisabled });
        }

        [Fact]
        public void GetSSOCustomerByToken_copies_name_and_email_only_for_an_existing_user()
        {
            var known = Run<GetSSOCustomerByTokenOutput>("GetSSOCustomerByToken", new GetSSOCustomerByTokenInput { CustomerToken = "TK-7F3A91" });
            Assert.Equal(new object[] { true, "jdoe", "jdoe@example.org" }, new object[] { known.UserExists, known.UserName, known.Email });

            // An unknown token gives UserExists false, and the name stays null because it is
            // copied only when the user exists.
            var unknown = Run<GetSSOCustomerByTokenOutput>("GetSSOCustomerByToken", new GetSSOCustomerByTokenInput { CustomerToken = "TK-000000" });
            Assert.Equal(new object[] { false, null }, new object[] { unknown.UserExists, unknown.UserName });
        }

        [Fact]
        public void Vendor_credentials_left_empty_fall_back_to_the_configured_account_and_wrong_ones_are_refused()
        {
            // A wrong password for a real vendor name is refused quietly with UserExists false,
            // not with an exception.
            var wrong = Run<GetSSOCustomerByTokenOutput>("GetSSOCustomerByToken",
                new GetSSOCustomerByTokenInput { CustomerToken = "TK-7F3A91", VendorUserName = "OBNWEB", VendorPassword = "guess" });
            Assert.False(wrong.UserExists);

            // A second vendor's own correct credentials are accepted for the same token, so
            // credentials are checked per vendor.
            var own = Run<GetSSOCustomerByTokenOutput>("GetSSOCustomerByToken",
                new GetSSOCustomerByTokenInput { CustomerToken = "TK-7F3A91", VendorUserName = "MOBILEAPP", VendorPassword = "Mobile77x" });
            Assert.True(own.UserExists);
        }

        [Fact]
        public void MobileGetAutheBusinessURL_builds_the_auto_login_address_of_the_page()
        {
            // With no vendor fields the URL uses vi=OBN01, the configured default vendor. Only the
            // prefix is asserted because the vt= value that follows is not fixed.
            var input = new MobileGetAutheBusinessURLInput { MasterCustomerId = "000000100001", SubCustomerId = 0, PageKey = "ShoppingCartPage", UserName = "jdoe", Password = "Secret123" };
            string url = Run<MobileGetAutheBusinessURLOutput>("MobileGetAutheBusinessURL", input).outputURL;
            Assert.StartsWith("http://127.0.0.1:8731/sso/AutoLogin.aspx?vi=OBN01&vt=", url);

            // Setting all four vendor fields on the same input switches the vi= value to the given
            // VendorId, MOB02.
            input.VendorUserName = "MOBILEAPP"; input.VendorPassword = "Mobile77x"; input.VendorId = "MOB02"; input.VendorBlock = "MOBILE";
            Assert.StartsWith("http://127.0.0.1:8731/sso/AutoLogin.aspx?vi=MOB02&vt=", Run<MobileGetAutheBusinessURLOutput>("MobileGetAutheBusinessURL", input).outputURL);

            // Without customer ids or credentials the dispatcher returns null rather than an
            // output or an exception.
            Assert.Null(Run<MobileGetAutheBusinessURLOutput>("MobileGetAutheBusinessURL", new MobileGetAutheBusinessURLInput { PageKey = "ShoppingCartPage" }));
        }

        [Fact]
        public void MobileIsUserRegistered_is_true_only_for_a_registered_product()
        {
            // Same customer, two products: 5002 is registered and 5001 is not, so the answer
            // depends on the product and not only on the customer.
            Assert.True(Run<MobileIsUserRegisteredOutput>("MobileIsUserRegistered", new MobileIsUserRegisteredInput { MasterCustomerID = "000000100002", SubCustomerID = 0, ProductID = 5002 }).UserRegistered);
            Assert.False(Run<MobileIsUserRegisteredOutput>("MobileIsUserRegistered", new MobileIsUserRegisteredInput { MasterCustomerID = "000000100002", SubCustomerID = 0, ProductID = 5001 }).UserRegistered);
        }

        [Fact]
        public void MobileValidateUserCredentials_signs_in_and_builds_the_profile()
        {
            var output = Run<MobileValidateUserCredentialsOutput>("MobileValidateUserCredentials", new MobileValidateUserCredentialsInput { UserName = "jdoe", Password = "Secret123" });
            var profile = output.Entry.Single();
            Assert.True(output.IsValidUser);
            // Id joins master and sub with '-', while UserKey joins them with '|' followed by
            // three more segments. The addresses come back in table order, primary first.
            Assert.Equal("000000100001-0", profile.Id);
            Assert.Equal("000000100001|0|OBNORA|OBNORA|OBNORA", profile.UserKey);
            Assert.Equal(new[] { "501:True:Home", "502:False:Work" }, profile.ProfileAddresses.Select(a => a.Id + ":" + a.Primary + ":" + a.TypeDesc));

            // The password differs from the right one only in letter case and is refused, so the
            // check is case-sensitive. Entry is still non-null but empty.
            var refused = Run<MobileValidateUserCredentialsOutput>("MobileValidateUserCredentials", new MobileValidateUserCredentialsInput { UserName = "jdoe", Password = "secret123" });
            Assert.False(refused.IsValidUser);
            Assert.Null(refused.Entry.FirstOrDefault());
        }

        [Fact]
        public void UpdateSSOEmail_changes_the_address_and_reports_the_services_refusal()
        {
            var output = Run<UpdateSSOEmailOutput>("UpdateSSOEmail", new UpdateSSOEmailInput { UserName = "jdoe", CustomerEmailAddress = "jane.doe@example.org" });
            Assert.True(output.IsUpdated);
            Assert.Equal("jane.doe@example.org", Row("SSOUsers", "UserName", "jdoe")["Email"]);

            var taken = Run<UpdateSSOEmailOutput>("UpdateSSOEmail", new UpdateSSOEmailInput { UserName = "jdoe", CustomerEmailAddress = "bwayne@example.org" });
            // A refusal sets IsUpdated false while operationResult stays true, so the call counts
            // as done and only the service said no. The message keeps a trailing '|' exactly as
            // asserted.
            Assert.Equal(new object[] { false, "Another user has this e-mail address.|", true }, new object[] { taken.IsUpdated, taken.Message, taken.operationResult });
        }

        [Fact]
        public void UpdateSSOPassword_needs_the_old_password()
        {
            // A wrong old password gives the same credentials message used for vendor failures,
            // with no exception.
            var wrong = Run<UpdateSSOPasswordOutput>("UpdateSSOPassword", new UpdateSSOPasswordInput { CustomerUsername = "jdoe", OldPassword = "Secret12", NewPassword = "Autumn2026" });
            Assert.Equal(new object[] { false, "Invalid Vendor or Customer Credentials" }, new object[] { wrong.IsUpdated, wrong.Message });

            var output = Run<UpdateSSOPasswordOutput>("UpdateSSOPassword", new UpdateSSOPasswordInput { CustomerUsername = "jdoe", OldPassword = "Secret123", NewPassword = "Autumn2026" });
            Assert.True(output.IsUpdated);
            // The new password is checked through a separate sign-in operation, which shows the
            // change is stored in the shared data copy.
            Assert.True(Run<MobileValidateUserCredentialsOutput>("MobileValidateUserCredentials", new MobileValidateUserCredentialsInput { UserName = "jdoe", Password = "Autumn2026" }).IsValidUser);
        }

        [Fact]
        public void UpdateSSOUsername_moves_the_email_along_with_an_email_user_name()
        {
            // When the old user name is the e-mail address, the stored e-mail follows the new
            // name. The second call shows that a plain user name change leaves the e-mail as it
            // was.
            var output = Run<UpdateSSOUsernameOutput>("UpdateSSOUsername",
                new UpdateSSOUsernameInput { CustomerEmailAddress = "asmith@example.org", OldUserName = "asmith@example.org", NewUserName = "anna.smith@example.org" });
            Assert.Equal(new object[] { true, "Username successfully updated" }, new object[] { output.IsUpdated, output.Message });
            Assert.Equal("anna.smith@example.org", Row("SSOUsers", "UserName", "anna.smith@example.org")["Email"]);

            Run<UpdateSSOUsernameOutput>("UpdateSSOUsername", new UpdateSSOUsernameInput { CustomerEmailAddress = "jdoe@example.org", OldUserName = "jdoe", NewUserName = "janedoe" });
            Assert.Equal("jdoe@example.org", Row("SSOUsers", "UserName", "janedoe")["Email"]);
        }

        [Fact]
        public void UpdateNameDemographic_changes_only_the_given_fields_and_needs_a_customer_number()
        {
            // LastName is not given and stays "Doe" in the assertion below, so only the fields
            // that are set are written.
            var output = Run<SaveCustomerOutput>("UpdateNameDemographic",
                new UpdateNameDemographicInput { MasterCustomerId = "000000100001", SubCustomerId = 0, FirstName = "Janet", PrimaryJobTitle = "Chief Engineer", BirthDate = new DateTime(1984, 3, 9) });
            Assert.Equal("000000100001", output.MasterCustomerId);
            DataRow customer = Row("Customers", "MasterCustomerId", "000000100001");
            Assert.Equal(new object[] { "Janet", "Doe", "Chief Engineer", new DateTime(1984, 3, 9) },
                new[] { customer["FirstName"], customer["LastName"], customer["PrimaryJobTitle"], customer["BirthDate"] });

            // Calls Program.Run directly because the exception comes from the dispatch itself and
            // no output is cast.
            var ex = Assert.Throws<RuntimeException>(() => Program.Run("UpdateNameDemographic", new UpdateNameDemographicInput { FirstName = "Janet" }));
            Assert.Equal("Customer number is empty", ex.Message);
        }

        /// <summary>
        /// Builds the smallest individual these tests need: one HOME address and one primary EMAIL
        /// communication. The e-mail also serves as the web user id.
        /// </summary>
        static SaveCustomerInput NewCustomer(string first, string last, string email, string password)
        {
            var input = new SaveCustomerInput { FirstName = first, LastName = last, WebUserId = email, WebPassword = password };
            input.Addresses.Add(new SaveAddressInput { AddressTypeCode = "HOME", Address1 = "5 Birch Lane", City = "Madison", State = "WI", PostalCode = "53703", CountryCode = "USA", PrioritySeq = 0 });
            input.Communication.Add(new CusCommunicationInput { CommTypeCode = "EMAIL", CommLocationCode = "HOME", FormattedPhoneAddress = email, PrimaryFlag = true });
            return input;
        }

        /// <summary>
        /// Returns every row of the table for the customer, in table order. Like Row, it needs a
        /// string in each row's MasterCustomerId.
        /// </summary>
        static DataRow[] Rows(string table, string masterCustomerId)
        {
            return Database.Data.Tables[table].Rows.Cast<DataRow>().Where(r => (string)r["MasterCustomerId"] == masterCustomerId).ToArray();
        }

        [Fact]
        public void CreateIndividual_saves_the_customer_with_its_consents_and_refuses_a_weak_password()
        {
            var input = NewCustomer("Maria", "Lopez", "mlopez@example.org", "Harbor2026");
            input.GDPRConsentOptInOptOuts.Add(new GDPRConsentData { DataCategory = "MARKETING", OptInOptOutFlag = true });
            input.GDPRConsentOptInOptOuts.Add(new GDPRConsentData { DataCategory = "PROFILING", OptInOptOutFlag = false });
            // The new customer gets the next master id after those already in sso.xml, with sub id
            // 0 and class INDIV. The consents are stored in the order they were given.
            var output = Run<SaveCustomerOutput>("CreateIndividual", input);
            Assert.Equal(new object[] { true, "000000200002", 0 }, new object[] { output.operationResult, output.MasterCustomerId, output.SubCustomerId });
            Assert.Equal("INDIV", Row("Customers", "MasterCustomerId", "000000200002")["CustomerClassCode"]);
            Assert.Equal(new[] { "MARKETING:True", "PROFILING:False" }, Rows("ApplicationGdprMasterConsentOptInOptOuts", "000000200002").Select(r => r["DataCategory"] + ":" + r["OptInOptOutFlag"]));

            // "harbor" is shorter than 8 characters and has no digit, so the customer is refused
            // with a BusinessException before anything is returned.
            var weak = Assert.Throws<BusinessException>(() => Program.Run("CreateIndividual", NewCustomer("Max", "Lopez", "max@example.org", "harbor")));
            Assert.Equal("The password must be at least 8 characters long and hold a letter and a digit.", weak.Message);
        }

        [Fact]
        public void SaveGuestCustomer_saves_a_guest_with_contact_switched_off_and_needs_a_password()
        {
            var output = Run<SaveCustomerOutput>("SaveGuestCustomer", NewCustomer("Tom", "Guest", "tguest@example.org", "Harbor2026"));
            DataRow guest = Row("Customers", "MasterCustomerId", output.MasterCustomerId);
            // A guest gets class GUEST and the guest flag, with e-mail and directory listing off
            // but internal mail on. Its single communication is marked do-not-call and its single
            // address detail is marked confidential.
            Assert.Equal(new object[] { "GUEST", true, false, false, true }, new[] { guest["CustomerClassCode"], guest["GuestCheckoutFlag"], guest["AllowEmailFlag"], guest["IncludeInDirectoryFlag"], guest["AllowInternalMailFlag"] });
            Assert.Equal(true, Rows("CustomerCommunications", output.MasterCustomerId).Single()["DoNotCallFlag"]);
            Assert.Equal(true, Rows("CustomerAddressDetails", output.MasterCustomerId).Single()["ConfidentialFlag"]);

            // An empty password is refused with its own message, separate from the strength rule.
            var ex = Assert.Throws<BusinessException>(() => Program.Run("SaveGuestCustomer", NewCustomer("Tim", "Guest", "tim@example.org", "")));
            Assert.Equal("User password is not provided", ex.Message);
        }

        [Fact]
        public void CreateCompany_saves_a_company_with_its_address()
        {
            // Only LastName is given, and it holds the company name. RecordType comes back as "C".
            var input = new SaveCustomerInput { LastName = "Gearworks Ltd" };
            input.Addresses.Add(new SaveAddressInput { AddressTypeCode = "WORK", Address1 = "77 Industrial Way", City = "Dayton", State = "OH", PostalCode = "45402", CountryCode = "USA", PrioritySeq = 0 });
            var output = Run<SaveCustomerOutput>("CreateCompany", input);
            DataRow company = Row("Customers", "MasterCustomerId", output.MasterCustomerId);
            Assert.Equal(new object[] { "C", "COMPANY", "Gearworks Ltd" }, new[] { company["RecordType"], company["CustomerClassCode"], company["LastName"] });
            Assert.Equal("Dayton", Rows("CustomerAddresses", output.MasterCustomerId).Single()["City"]);
        }

        [Fact]
        public void UpdateIndividual_changes_a_known_address_in_place_and_adds_a_new_one()
        {
            var input = new SaveCustomerInput { MasterCustomerId = "000000100001", SubCustomerId = 0, LastName = "Doe-Carter" };
            // CustomerAddressId 501 matches an existing address, so that row is rewritten in
            // place. The next address has no id and is added as a new row, which gets 602.
            input.Addresses.Add(new SaveAddressInput { CustomerAddressId = 501, AddressTypeCode = "HOME", Address1 = "14 Elm Street", City = "Springfield", State = "IL", PostalCode = "62702", CountryCode = "USA" });
            input.Addresses.Add(new SaveAddressInput { AddressTypeCode = "WORK", Address1 = "400 Main Street", City = "Chicago", State = "IL", PostalCode = "60601", CountryCode = "USA", PrioritySeq = 1 });
            Assert.Equal("000000100001", Run<SaveCustomerOutput>("UpdateIndividual", input).MasterCustomerId);
            Assert.Equal("Doe-Carter", Row("Customers", "MasterCustomerId", "000000100001")["LastName"]);
            Assert.Equal(new[] { "501:14 Elm Street", "602:400 Main Street" }, Rows("CustomerAddresses", "000000100001").Select(r => r["CustomerAddressId"] + ":" + r["Address1"]));
        }

        [Fact]
        public void UpdateIndividual_reports_a_first_save_as_done_and_UpdateNameDemographic_refuses_an_unknown_customer()
        {
            // Sending only a name change still reports operationResult true.
            Assert.True(Run<SaveCustomerOutput>("UpdateIndividual", new SaveCustomerInput { MasterCustomerId = "000000100001", SubCustomerId = 0, LastName = "Doe-Carter" }).operationResult);
            // A customer number that is present but matches no customer throws "Customer not
            // found", unlike the empty-number case.
            var ex = Assert.Throws<RuntimeException>(() => Program.Run("UpdateNameDemographic", new UpdateNameDemographicInput { MasterCustomerId = "000000999999", SubCustomerId = 0, FirstName = "Janet" }));
            Assert.Equal("Customer not found", ex.Message);
        }

        [Fact]
        public void CreateGDPRConsentService_changes_a_known_category_and_adds_a_new_one()
        {
            var input = new GDPRConsentInput();
            // MARKETING already exists for this customer, so it is updated and its OptInDate
            // becomes today. PROFILING is new and is added with an empty OptInDate because it is
            // an opt-out. NEWSLETTER is untouched and keeps its stored date, and the new row comes
            // after the existing ones.
            input.Consents.Add(new GDPRConsentData { MasterCustomerId = "000000100001", SubCustomerId = 0, DataCategory = "MARKETING", OptInOptOutFlag = true });
            input.Consents.Add(new GDPRConsentData { MasterCustomerId = "000000100001", SubCustomerId = 0, DataCategory = "PROFILING", OptInOptOutFlag = false });
            Assert.Null(Run<GDPRConsentOutput>("CreateGDPRConsentService", input).WarningMessage);
            Assert.Equal(new[] { "MARKETING:True:" + DateTime.Today.ToString("yyyy-MM-dd"), "NEWSLETTER:True:2025-05-01", "PROFILING:False:" },
                Rows("ApplicationGdprMasterConsentOptInOptOuts", "000000100001").Select(r => r["DataCategory"] + ":" + r["OptInOptOutFlag"] + ":" + (r["OptInDate"] is DateTime ? ((DateTime)r["OptInDate"]).ToString("yyyy-MM-dd") : "")));
        }

        [Fact]
        public void AddUpdateSocialEngagementData_stores_the_score_and_refuses_one_without_a_customer()
        {
            // The score is passed as a string. The assertion expects the stored row to get
            // CUS_Social_Score_ID 3, the next id after the rows already in sso.xml.
            var input = new AddUpdateSocialEngagementDataInput { MasterCustomerId = "000000100001", SubCustomerId = 0, SocialScoreTypeCode = "KLOUT", SocialScoreTypeSubCode = "SCORE", SocialScore = "85" };
            Assert.True(Run<GeneralBooleanOutput>("AddUpdateSocialEngagementData", input).ReturnValue);
            Assert.Equal("KLOUT/85", Database.Data.Tables["CRM360_Social_Data"].Select("CUS_Social_Score_ID = 3").Select(r => r["Social_Score_Type_Code"] + "/" + r["Social_Score"]).Single());

            // Reusing the same input without a master id gives ReturnValue false, not an
            // exception.
            input.MasterCustomerId = null;
            Assert.False(Run<GeneralBooleanOutput>("AddUpdateSocialEngagementData", input).ReturnValue);
        }
    }
}
