/*
 * Runs named business operations end to end through Program.Run and checks each typed result
 * against the rows of data/product.xml. The constructor gives every test its own copy of that
 * file, points the data layer at the copy and clears the context cache. This keeps saves made by
 * one test, such as new star ratings or abuse flags, out of the next test. Dispose deletes the
 * copy. The expected ids, counts, prices and names all come from the data file, so editing it can
 * change what these tests expect.
 */
using System;
using System.Data.Services;
using System.IO;
using System.Linq;
using DataServicesHost;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Xunit;
using BaseModel = Milerel.DataServices.EF.Model.Base.DataModel;

namespace BackEnd.Tests
{
    /// <summary>Product, catalogue and infrastructure operations, each run through the host's dispatch on a
    /// copy of data/product.xml (mail and cache folders are taken from the program's folder).</summary>
    public class ProductTests : IDisposable
    {
        /// <summary>
        /// xUnit builds a new instance of the class for each fact, so every test gets its own file
        /// name. The "N" format gives 32 hex digits without hyphens.
        /// </summary>
        readonly string _database = Path.Combine(Path.GetTempPath(), "BackEnd.Tests." + Guid.NewGuid().ToString("N") + ".xml");
        /// <summary>
        /// Master customer id shared by the customer-specific tests. Rows in the data file must
        /// carry this same id for those expectations to hold.
        /// </summary>
        const string Customer = "000000100234";

        public ProductTests()
        {
            // Sets the working directory to the program folder so relative paths resolve there and
            // not wherever the runner started. The SendEmail tests read the relative "mail"
            // folder.
            Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory;
            // File.Copy without overwrite throws if the target already exists, and the GUID name
            // keeps that from happening. Copying leaves the checked-in data file untouched by
            // tests that save.
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data/product.xml"), _database);
            // Must run after the copy so the data layer reads the fresh file and not an earlier
            // test's copy.
            CALNENIX.StandIn.Database.File = _database;
            // Clears the cache so this test's operations do not reuse contexts cached while
            // earlier tests ran against other copies.
            Milerel.DataServices.Business.Base.Helpers.ContextCache.Clear();
        }

        /// <summary>
        /// File.Delete does not throw when the file is already gone, so Dispose is harmless if the
        /// copy was never written.
        /// </summary>
        public void Dispose()
        {
            File.Delete(_database);
        }

        /// <summary>
        /// Dispatches by operation name and casts the untyped result. A result of another type
        /// fails with InvalidCastException, while null passes through as null.
        /// </summary>
        static T Run<T>(string operation, BusinessEntity input) where T : BusinessEntity
        {
            return (T)Program.Run(operation, input);
        }

        // ---------------------------------------------------------------- marketing lists

        [Fact]
        public void GetBoughtThisBoughtThat_lists_what_buyers_of_the_product_bought_highest_price_first()
        {
            // SortBy "price" orders the buyers' other products highest price first, giving 103,
            // 102, 104. TotalCount agrees with the three items returned.
            var output = Run<BaseModel.ProductMarketingOutput>("GetBoughtThisBoughtThat",
                new GetBoughtThisBoughtThatInput { ProductID = 101, SortBy = "price", RateStructures = "LIST", CurrencyCode = "USD" });
            Assert.Equal(new int?[] { 103, 102, 104 }, output.ProductItems.Select(i => i.ProductID));
            Assert.Equal(3, output.TotalCount);
        }

        [Fact]
        public void GetCusRelationshipSuggested_suggests_the_customers_products()
        {
            // The master id together with SubCustomerID 0 names the customer. The first item also
            // carries the currency symbol for display.
            var output = Run<BaseModel.ProductMarketingOutput>("GetCusRelationshipSuggested",
                new GetProductsByIDInput { ProductID = 101, MasterCustomerID = Customer, SubCustomerID = 0, RateStructures = "LIST" });
            Assert.Equal(new int?[] { 103, 104 }, output.ProductItems.Select(i => i.ProductID));
            Assert.Equal("$", output.ProductItems.First().CurrencySymbol);
        }

        [Fact]
        public void GetCrossSell_suggests_the_products_sold_with_the_product()
        {
            // Products sold with 101 come back in the order 102, 104.
            var output = Run<BaseModel.ProductMarketingOutput>("GetCrossSell", new GetProductsByIDInput { ProductID = 101, RateStructures = "LIST" });
            Assert.Equal(new int?[] { 102, 104 }, output.ProductItems.Select(i => i.ProductID));
        }

        [Fact]
        public void GetUpSell_suggests_dearer_products_priced_at_the_rate_structure()
        {
            // Priced at the MEMBER rate structure, exactly one product dearer than 102 is
            // returned, with YourPrice 30.
            var output = Run<BaseModel.ProductMarketingOutput>("GetUpSell", new GetProductsByIDInput { ProductID = 102, RateStructures = "MEMBER" });
            Assert.Equal(new decimal?[] { 30m }, output.ProductItems.Select(i => i.YourPrice));
        }

        [Fact]
        public void GetProfileSuggested_suggests_products_for_the_customers_roles()
        {
            // Roles is one comma-separated string. Products matching the AUTHOR or MEMBER roles
            // come back as 102 and 103.
            var output = Run<BaseModel.ProductMarketingOutput>("GetProfileSuggested", new GetProfileSuggestedInput { MasterCustomerID = Customer, Roles = "AUTHOR,MEMBER", RateStructures = "LIST" });
            Assert.Equal(new int?[] { 102, 103 }, output.ProductItems.Select(i => i.ProductID));
        }

        [Fact]
        public void GetPageContentSuggested_suggests_products_for_the_page_tags()
        {
            // A single page tag selects product 103 only.
            var output = Run<BaseModel.ProductMarketingOutput>("GetPageContentSuggested", new GetPageContentSuggestedInput { PageTags = "HYDROLOGY", RateStructures = "LIST" });
            Assert.Equal(new int?[] { 103 }, output.ProductItems.Select(i => i.ProductID));
        }

        [Fact]
        public void GetFeaturedCategory_lists_the_featured_products_of_a_category()
        {
            // Category and SubCategory together narrow the featured list to 104.
            var output = Run<BaseModel.ProductMarketingOutput>("GetFeaturedCategory", new GetFeaturedCategoryInput { Category = "BOOKS", SubCategory = "KITS", RateStructures = "LIST" });
            Assert.Equal(new int?[] { 104 }, output.ProductItems.Select(i => i.ProductID));
        }

        [Fact]
        public void GetFeaturedProduct_lists_the_featured_products()
        {
            // Both featured products are listed, including one marked members-only.
            var output = Run<BaseModel.ProductMarketingOutput>("GetFeaturedProduct", new GetFeaturedProductInput { RateStructures = "LIST" });
            Assert.Equal(new int?[] { 101, 103 }, output.ProductItems.Select(i => i.ProductID));
            // MembersOnly passes through per item: false for 101 and true for 103.
            Assert.Equal(new bool?[] { false, true }, output.ProductItems.Select(i => i.MembersOnly));
        }

        // ---------------------------------------------------------------- downloadable files

        [Fact]
        public void GetDcdFileInfo_prefers_the_order_line_falls_back_to_the_setup_and_refuses_an_unknown_file()
        {
            // With a ship customer who bought the file, the order line supplies the order number
            // and the download count of 3.
            var bought = Run<DcdFileInfo>("GetDcdFileInfo", new GetDcdFileInfoInput { FileId = 7002, ShipMasterCustomerId = Customer });
            Assert.Equal("2000001", bought.OrderNumber);
            Assert.Equal(3, bought.DownloadsCount);
            Assert.Equal("Safety Handbook", bought.DocumentTitle);

            // Without a customer no order line matches, so OrderNumber is null while the title
            // still comes from the file's setup.
            var setup = Run<DcdFileInfo>("GetDcdFileInfo", new GetDcdFileInfoInput { FileId = 7004 });
            Assert.Null(setup.OrderNumber);
            Assert.Equal("Conference Slides", setup.DocumentTitle);

            // Program.Run is called directly because the call throws before any result exists to
            // cast.
            var ex = Assert.Throws<DataServiceException>(() => Program.Run("GetDcdFileInfo", new GetDcdFileInfoInput { FileId = 7999 }));
            Assert.Contains("File #7999 not found", ex.Message);
        }

        [Fact]
        public void GetDcdFileInfoList_filters_the_customers_files_by_order_number_and_date()
        {
            // Here the keyword is an order number, and OrderDateFrom sets a lower date bound.
            // Files 7001 and 7002 pass both filters.
            var output = Run<GetDcdFileInfoListOutput>("GetDcdFileInfoList", new GetDcdFileInfoListInput
            { ShipMasterCustomerId = Customer, KeywordOrOrderNumber = "2000001", OrderDateFrom = new DateTime(2026, 1, 1) });
            Assert.Equal(new long?[] { 7001, 7002 }, output.FileInfos.Select(f => f.FileId));

            // A keyword that is not an order number still selects files. Here "annual" picks out
            // 7003 alone.
            var byTitle = Run<GetDcdFileInfoListOutput>("GetDcdFileInfoList", new GetDcdFileInfoListInput { ShipMasterCustomerId = Customer, KeywordOrOrderNumber = "annual" });
            Assert.Equal(new long?[] { 7003 }, byTitle.FileInfos.Select(f => f.FileId));
        }

        // ---------------------------------------------------------------- membership products

        [Fact]
        public void GetMemberBenefits_lists_free_components_then_the_subscriptions_of_the_rate()
        {
            // Each expected string joins BenefitProductId and Type, so 510 with "C" gives "510C".
            // Both "C" entries come before the "S" entry.
            var output = Run<GetMemberBenefitsOutputList>("GetMemberBenefits", new GetMemberBenefitsInput { MembershipProductId = 500 });
            Assert.Equal(new[] { "510C", "511C", "520S" }, output.ProductList.Select(p => p.BenefitProductId + p.Type));
            // The last entry, subscription 520, reports a digital edition as available.
            Assert.True(output.ProductList.Last().IsDigitalEditionAvailable);
        }

        [Fact]
        public void GetMemberSubProducts_lists_interest_groups_and_contributions()
        {
            var output = Run<GetMemberSubProductsOutputList>("GetMemberSubProducts", new GetMemberSubProductsInput { MembershipProductId = 500 });
            // Interest groups come back in the order 530, 531.
            Assert.Equal(new long?[] { 530, 531 }, output.SpecialInterestGroups.Select(p => p.SubProductId));
            // The two contributions differ in AllowDirectPriceUpdate: true for the first and false
            // for the second.
            Assert.Equal(new bool?[] { true, false }, output.Contributions.Select(p => p.AllowDirectPriceUpdate));
        }

        [Fact]
        public void GetMemberSubProducts_gives_the_groups_in_display_order()
        {
            // Edits the loaded table row in memory. Setting group 530's DISPLAY_ORDER to 3 moves
            // it behind 531, which shows that the order follows DISPLAY_ORDER and not the product
            // id.
            CALNENIX.StandIn.Database.Data.Tables["udf_GetSpecialInterestGroups"].Select("SIG_PRODUCT_ID = 530")[0]["DISPLAY_ORDER"] = 3;
            var output = Run<GetMemberSubProductsOutputList>("GetMemberSubProducts", new GetMemberSubProductsInput { MembershipProductId = 500 });
            Assert.Equal(new long?[] { 531, 530 }, output.SpecialInterestGroups.Select(p => p.SubProductId));
        }

        [Fact]
        public void GetZipLinkedChapters_gives_linked_chapters_searches_others_and_refuses_a_missing_product()
        {
            // Without SearchOtherChapters the customer's linked chapters 550 and 551 are returned.
            var linked = Run<GetZipLinkedChaptersOutputList>("GetZipLinkedChapters",
                new GetZipLinkedChaptersInput { MembershipProductId = 500, MasterCustomerId = Customer, SubCustomerId = 0 });
            Assert.Equal(new long?[] { 550, 551 }, linked.ProductList.Select(c => c.ChapterProductId));

            // SearchOtherChapters with the country and state filters returns only 553 and none of
            // the linked chapters.
            var other = Run<GetZipLinkedChaptersOutputList>("GetZipLinkedChapters", new GetZipLinkedChaptersInput
            { MembershipProductId = 500, MasterCustomerId = Customer, SubCustomerId = 0, SearchOtherChapters = true, CountryCodeFilter = "US", StateCodeFilter = "WI" });
            Assert.Equal(new long?[] { 553 }, other.ProductList.Select(c => c.ChapterProductId));

            // The input leaves out MembershipProductId, and the call is refused with a
            // DataServiceException.
            Assert.Throws<DataServiceException>(() => Program.Run("GetZipLinkedChapters", new GetZipLinkedChaptersInput { MasterCustomerId = Customer }));
        }

        // ---------------------------------------------------------------- catalogue

        [Fact]
        public void GetNavigationBar_groups_counts_by_category_and_topic()
        {
            // Each expected string joins Code and Count, so code INV with 3 products gives "INV3".
            var output = Run<BaseModel.NavigationBarOutput>("GetNavigationBar", new NavigationBarInput());
            Assert.Equal(new[] { "INV3", "MTG1" }, output.Categories.Select(c => c.Code + c.Count));
            // The first category's SubType lists its product classes BOOK and KIT.
            Assert.Equal(new[] { "BOOK", "KIT" }, output.Categories.First().SubType.Select(s => s.Code));
            // a topic without its own count adds up its sub-topics
            Assert.Equal(new[] { "GEO2", "HYD1" }, output.Topics.Select(c => c.Code + c.Count));
        }

        [Fact]
        public void GetProductListing_pages_the_search_sorted_by_name()
        {
            // NAME_DESC sorts names in reverse alphabetical order. A page size of 10 holds all
            // three matches, so TotalCount 3 equals the items shown.
            var output = Run<BaseModel.ProductListingOutput>("GetProductListing",
                new ProductListingInput { ProductType = "INV", SortType = "NAME_DESC", PageNumber = 1, PageSize = 10, RateStructures = "LIST" });
            Assert.Equal(3, output.TotalCount);
            Assert.Equal(new[] { "Starter Kit", "Pocket Atlas", "Field Guide" }, output.ListingItems.Select(i => i.ProductName));
        }

        [Fact]
        public void GetLegendIcons_lists_the_active_icons_of_the_type_and_subsystem()
        {
            // Only active icons of PRODUCT_ICON type in the INV subsystem are listed. The ImageURL
            // values are compared exactly, including the "|" between their parts.
            var output = Run<BaseModel.GetLegendIconsOutput>("GetLegendIcons", new GetLegendIconsInput { IconType = "PRODUCT_ICON", Subsystem = "INV" });
            Assert.Equal(new[] { "icons|new.png", "icons|sale.png" }, output.IconItems.Select(i => i.ImageURL));
        }

        [Fact]
        public void GetProductRelatedFiles_lists_the_web_files_and_gives_nothing_without_a_subsystem()
        {
            // With a subsystem code, the web files of product 101 are listed in the order shown.
            var output = Run<BaseModel.GetProductRelatedFilesOutput>("GetProductRelatedFiles", new GetProductRelatedFilesInput { ProductId = 101, SubsystemCode = "INV" });
            Assert.Equal(new[] { "101|chapter1.pdf", "101|toc.pdf" }, output.ProductRelatedFiles.Select(f => f.FileURL));
            // Leaving out SubsystemCode gives an empty list rather than an error.
            Assert.Empty(Run<BaseModel.GetProductRelatedFilesOutput>("GetProductRelatedFiles", new GetProductRelatedFilesInput { ProductId = 101 }).ProductRelatedFiles);
        }

        [Fact]
        public void GetProductRelatedLinks_lists_the_active_links()
        {
            // Only the active links are returned, here two labels.
            var output = Run<BaseModel.GetProductRelatedLinksOutput>("GetProductRelatedLinks", new GetProductRelatedLinksInput { ProductId = 101, SubsystemCode = "INV" });
            Assert.Equal(new[] { "Author page", "Errata" }, output.ProductRelatedLinks.Select(l => l.DisplayLabel));
        }

        [Fact]
        public void GetRelatedProductDetails_gives_current_cross_sell_relations_and_refuses_a_missing_product()
        {
            // Only current cross-sell relations count, and Single() asserts there is exactly one.
            var output = Run<BaseModel.ProductRelationsOutput>("GetRelatedProductDetails", new ProductRelationsInput { ProductId = 101, RateStructures = "LIST", BaseCurrency = "USD" });
            var relation = output.RelatedProducts.Single();
            Assert.Equal(105, relation.RelatedProductId);
            // Each relation carries the related product's details, again exactly one here.
            Assert.Equal("Annual Fund", relation.ProductDetails.Single().ProductName);

            // An empty input with no ProductId is refused with the "Invalid input product id"
            // message.
            var ex = Assert.Throws<DataServiceException>(() => Program.Run("GetRelatedProductDetails", new ProductRelationsInput()));
            Assert.Contains("Invalid input product id", ex.Message);
        }

        [Fact]
        public void GetProductListingDetail_names_the_customers_related_to_an_inventory_product()
        {
            // Single() requires exactly one linked customer for inventory product 101.
            var detail = Run<ProductListingDetailOutput>("GetProductListingDetail", new ProductListingDetailInput { ProductId = 101, CurrencyCode = "USD", RateStructures = "LIST" });
            Assert.Equal("Dr. Lee Park", detail.LinkedCustomers.Single().CustomerName);
        }

        [Fact]
        public void MobileGetProductList_prices_each_product_and_lists_the_classes_on_the_first_page()
        {
            // StartIndex 1 with 10 items per page covers all three products, and this first page
            // also carries the class list.
            var output = Run<MobileGetProductListOutput>("MobileGetProductList", new MobileGetProductListInput { StartIndex = 1, ItemsPerPage = 10 });
            Assert.Equal(3, output.TotalResults);
            Assert.Equal(new[] { "BOOK", "GIFT" }, output.PrdClassList.Select(c => c.ProductClassList));
            var products = output.ProductList.ToList();
            // Prices per product are 40, 25 and 0, in list order.
            Assert.Equal(new decimal?[] { 40m, 25m, 0m }, products.Select(p => p.Price));
            // Only the first product is flagged sold out.
            Assert.Equal(new bool?[] { true, false, false }, products.Select(p => p.SoldOut));
            // The third product, priced 0, offers "Donate Now" as its purchase action.
            Assert.Equal("Donate Now", products[2].purchaseActionTitle);
        }

        [Fact]
        public void MobileGetProductList_gives_a_member_the_member_price_and_others_the_list_price()
        {
            // With a customer given, the first product is priced for that customer. Without one it
            // gets the general price.
            var member = Run<MobileGetProductListOutput>("MobileGetProductList", new MobileGetProductListInput { StartIndex = 1, ItemsPerPage = 10, MasterCustomerId = Customer, SubCustomerId = 0 }).ProductList.First();
            var other = Run<MobileGetProductListOutput>("MobileGetProductList", new MobileGetProductListInput { StartIndex = 1, ItemsPerPage = 10 }).ProductList.First();
            // The values are compared boxed. Decimal equality ignores scale, so a stored 30.00
            // still equals 30m.
            Assert.Equal(new object[] { 30m, "MEMBER", "STD" }, new object[] { member.YourPrice, member.YourPriceRateStructure, member.YourPriceRateCode });
            // Without a customer, the first product falls back to 40 under the LIST rate
            // structure.
            Assert.Equal(new object[] { 40m, "LIST" }, new object[] { other.YourPrice, other.YourPriceRateStructure });
        }

        [Fact]
        public void MobileGetProductListWithSearch_returns_the_products_of_the_search_term()
        {
            // The term "guide" matches 101 and 104, and TotalResults counts only those two
            // matches.
            var output = Run<MobileGetProductListOutput>("MobileGetProductListWithSearch",
                new MobileGetProductListWithSearchInput { StartIndex = 1, ItemsPerPage = 10, SearchTerm = "guide", MasterCustomerId = Customer, SubCustomerId = 0 });
            Assert.Equal(new long?[] { 101, 104 }, output.ProductList.Select(p => p.ProductID));
            Assert.Equal(2, output.TotalResults);
        }

        [Fact]
        public void MobileGetRelationships_lists_the_customers_relationships_with_the_total()
        {
            // The customer's relationships come back in code order EMPLOYEE, SPOUSE, with
            // TotalResults 2.
            var output = Run<MobileGetRelationshipsOutput>("MobileGetRelationships", new MobileGetRelationshipsInput { MasterCustomerId = Customer, SubCustomerId = 0 });
            Assert.Equal(new[] { "EMPLOYEE", "SPOUSE" }, output.Relationships.Select(r => r.RelationshipCode));
            Assert.Equal(2, output.TotalResults);
        }

        // ---------------------------------------------------------------- star ratings

        [Fact]
        public void ProductStarRatingAddNew_stores_a_numbered_rating()
        {
            // Adding a rating returns the new rating's id, numbered 9104 here.
            var output = Run<ProductStarRatingIdParam>("ProductStarRatingAddNew", new ProductStarRatingAddNewInput
            { ProductId = 101, MasterCustomerId = Customer, SubCustomerId = 0, StarRating = 5, RatingTitle = "Recommended" });
            Assert.Equal(9104, output.ProductStarRatingId);
            // The new rating is saved to the XML copy itself, which is why each test needs its own
            // file.
            Assert.Contains("<RatingTitle>Recommended</RatingTitle>", File.ReadAllText(_database));
        }

        [Fact]
        public void ProductStarRatingReportAbuse_flags_a_rating_once()
        {
            var input = new ProductStarRatingReportAbuseInput { ProductStarRatingId = 9102, MasterCustomerId = Customer };
            // The first report on rating 9102 flags it and echoes its id.
            Assert.Equal(9102, Run<ProductStarRatingIdParam>("ProductStarRatingReportAbuse", input).ProductStarRatingId);
            // already flagged: nothing is saved and no id comes back
            Assert.Equal(0, Run<ProductStarRatingIdParam>("ProductStarRatingReportAbuse", input).ProductStarRatingId.GetValueOrDefault());
        }

        // ---------------------------------------------------------------- infrastructure

        [Fact]
        public void GetApplicationParameterValue_reads_a_runtime_switch_and_gives_empty_for_an_unknown_one()
        {
            // Takes a GeneralStringOutput as its input, with the parameter name in ReturnValue,
            // and answers in ReturnValue. An unknown name gives an empty string, not null.
            Assert.Equal("False", Run<GeneralStringOutput>("GetApplicationParameterValue", new GeneralStringOutput { ReturnValue = "MultipleConcurrentEmployers" }).ReturnValue);
            Assert.Equal("", Run<GeneralStringOutput>("GetApplicationParameterValue", new GeneralStringOutput { ReturnValue = "NoSuchParameter" }).ReturnValue);
        }

        [Fact]
        public void GetCacheStatus_reports_a_refresh_after_InvalidateCache_touched_the_file()
        {
            // The first call records the cache item's state, so the second call reports no refresh
            // needed.
            Run<GetCacheStatusOutput>("GetCacheStatus", new GetCacheStatusInput { CacheItemKey = "Products" });
            Assert.False(Run<GetCacheStatusOutput>("GetCacheStatus", new GetCacheStatusInput { CacheItemKey = "Products" }).RefreshNeeded);
            // The pause ensures the invalidation happens measurably later than the recorded state.
            System.Threading.Thread.Sleep(20);
            // KeysToInvalidate is filled through Add without being assigned first.
            var input = new InvalidateCacheInput();
            input.KeysToInvalidate.Add(new CacheKey { Key = "Products" });
            Assert.True(Run<InvalidateCacheOutput>("InvalidateCache", input).Success);
            // After the invalidation the same key reports that a refresh is needed.
            Assert.True(Run<GetCacheStatusOutput>("GetCacheStatus", new GetCacheStatusInput { CacheItemKey = "Products" }).RefreshNeeded);
        }

        [Fact]
        public void InvalidateCache_answers_nothing_when_a_key_is_not_monitored()
        {
            var input = new InvalidateCacheInput();
            input.KeysToInvalidate.Add(new CacheKey { Key = "RateStructures" });
            input.KeysToInvalidate.Add(new CacheKey { Key = "Countries" });
            // When the keys are not monitored, the operation returns null rather than an output
            // with Success false.
            Assert.Null(Program.Run("InvalidateCache", input));
        }

        [Fact]
        public void GetDataImportMetadata_returns_the_metadata_file()
        {
            // The input GeneralStringOutput is left empty, and the metadata file's text comes back
            // in ReturnValue.
            Assert.Contains("<Entity Name=\"Product\"", Run<GeneralStringOutput>("GetDataImportMetadata", new GeneralStringOutput()).ReturnValue);
        }

        [Fact]
        public void GetMetadata_returns_the_models_metadata_file()
        {
            // "T:" is the type prefix used in .NET XML documentation ids. The output must list the
            // ProductMarketingOutput type.
            Assert.Contains("T:Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductMarketingOutput", Run<GeneralStringOutput>("GetMetadata", new GeneralStringOutput()).ReturnValue);
        }

        [Fact]
        public void GetOnlineReportGenerateUrl_builds_the_address_of_the_report_kind()
        {
            // The space in the report name is escaped as %20. Each parameter becomes a query pair,
            // and WEBI-PDF yields format=PDF, with user left empty.
            var input = new GetOnlineReportGenerateUrlInput { ReportName = "Member Invoice", ReportType = "WEBI-PDF" };
            input.Params.Add(new GetOnlineReportGenerateUrlParam { ParamKey = "Year", ParamValue = "2026" });
            Assert.Equal("http://127.0.0.1:8080/reports/OBNORA/OBNORA/Member%20Invoice?Year=2026&format=PDF&user=",
                Run<GetOnlineReportGenerateUrlOutput>("GetOnlineReportGenerateUrl", input).Url);
            // The same input is reused, and an unknown report type yields an empty Url.
            input.ReportType = "UNKNOWN";
            Assert.Equal("", Run<GetOnlineReportGenerateUrlOutput>("GetOnlineReportGenerateUrl", input).Url);
        }

        [Fact]
        public void GetReportURL_returns_the_report_path_under_the_organisation()
        {
            // Instance true appends instance=Y to the report path, and Status comes back "OK".
            var output = Run<GetReportURLOutput>("GetReportURL", new GetReportURLInput { Name = "Dues Statement", Instance = true });
            Assert.Equal("http://127.0.0.1:8080/reports/OBNORA/OBNORA/Dues%20Statement?instance=Y", output.ReportURL);
            Assert.Equal("OK", output.Status);
        }

        static StoredProcedureRequest Request(string name, bool function, params string[] nameValues)
        {
            var request = new StoredProcedureRequest { StoredProcedureName = name, IsUserDefinedFunction = function };
            for (int i = 0; i < nameValues.Length; i += 2)
                request.SPParameterList.Add(new StoredProcedureParameter { Name = nameValues[i], Value = nameValues[i + 1], Direction = 1 });
            return request;
        }

        [Fact]
        public void GetStoredProcedureDataXML_returns_the_procedures_rows_as_xml()
        {
            // The rows come back as XML elements named after their columns, and the subsystem
            // filter keeps WEBCAST rows out.
            string data = Run<StoredProcedureOutput>("GetStoredProcedureDataXML", Request("WEB_GET_PRODUCT_COUNTS", false, "@SUBSYSTEM", "INV")).Data;
            Assert.Contains("<PRODUCT_CLASS>KIT</PRODUCT_CLASS>", data);
            Assert.DoesNotContain("WEBCAST", data);
            // An unknown procedure returns the text "No data found" rather than throwing.
            Assert.Equal("No data found", Run<StoredProcedureOutput>("GetStoredProcedureDataXML", Request("WEB_GET_NO_SUCH_PROCEDURE", false)).Data);
        }

        [Fact]
        public void GetStoredProcedureDataJSON_returns_a_functions_rows_as_json()
        {
            // The org_id parameter is passed with a null value. The JSON wraps the rows in an
            // array keyed by the function name, with ACTIVE_PRODUCTS unquoted as a number. The
            // comparison is exact, so property order and spacing matter.
            string data = Run<StoredProcedureOutput>("GetStoredProcedureDataJSON", Request("udf_GetProductClassSummary", true, "org_id", null, "product_class", "BOOK")).Data;
            Assert.Equal("{\"udf_GetProductClassSummary\":[{\"PRODUCT_CLASS\":\"BOOK\",\"DESCRIPTION\":\"Books and guides\",\"ACTIVE_PRODUCTS\":12},"
                + "{\"PRODUCT_CLASS\":\"KIT\",\"DESCRIPTION\":\"Starter kits\",\"ACTIVE_PRODUCTS\":4}]}", data);
        }

        [Fact]
        public void SendEmail_writes_the_message_to_the_mail_folder()
        {
            // The GUID makes the subject unique, so the assertion finds this test's message among
            // files left in the mail folder by earlier runs.
            string subject = "Order shipped " + Guid.NewGuid().ToString("N");
            Assert.True(Run<SendEmailOutput>("SendEmail", new SendEmailInput { To = "jdoe@example.org", FromEmail = "store@example.org", Subject = subject, Body = "Shipped." }).Status);
            // "mail" resolves against the working directory set in the constructor.
            Assert.Contains(Directory.GetFiles("mail"), f => File.ReadAllText(f).Contains("Subject: " + subject));
        }

        [Fact]
        public void SendEmail_reads_the_attachment_into_the_message_and_refuses_a_missing_one()
        {
            // The file is named but not yet written, so the first send must fail with an
            // IOException.
            string file = Path.Combine(Path.GetTempPath(), "agenda-" + Guid.NewGuid().ToString("N") + ".txt");
            var ex = Assert.Throws<IOException>(() => Program.Run("SendEmail", new SendEmailInput { To = "jdoe@example.org", Attachments = file }));
            Assert.StartsWith("Unable to access email attachment files", ex.Message);

            // Writes the six characters "Agenda". WriteAllText uses UTF-8 without a byte order
            // mark, so the file holds 6 bytes.
            File.WriteAllText(file, "Agenda");
            // The subject is set to the file path so the message can be found afterwards. The
            // finally block deletes the attachment even if the send fails.
            try { Assert.True(Run<SendEmailOutput>("SendEmail", new SendEmailInput { To = "jdoe@example.org", Subject = file, Attachments = file }).Status); }
            finally { File.Delete(file); }
            // The message must carry an attachment header with the file name and its size of 6
            // bytes, and also the attachment's encoded content.
            Assert.Contains(Directory.GetFiles("mail"), f => File.ReadAllText(f).Contains("Subject: " + file) && File.ReadAllText(f).Contains("X-Attachment: " + Path.GetFileName(file) + " (6 bytes)") && File.ReadAllText(f).Contains("QWdlbmRh"));
        }
    }
}
