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
    /// <summary>Order, donation and receipt operations through the host's dispatch, on a copy of data/order.xml.</summary>
    public class OrderTests : IDisposable
    {
        /// <summary>
        /// The ".order." part and the per-instance GUID keep these files apart from each other and
        /// from the other test class's temp files.
        /// </summary>
        readonly string _database = Path.Combine(Path.GetTempPath(), "BackEnd.Tests.order." + Guid.NewGuid().ToString("N") + ".xml");

        public OrderTests()
        {
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data/order.xml"), _database);
            CALNENIX.StandIn.Database.File = _database;
        }

        public void Dispose()
        {
            // Approve must be reset here because the payment tests set it to true with no finally
            // block of their own; without this the next test would see card approvals.
            CardProcessor.Approve = false;
            File.Delete(_database);
        }

        /// <summary>
        /// Single throws unless exactly one row matches, so every use also asserts that the filter
        /// picks out a unique row.
        /// </summary>
        static DataRow Row(string table, string where)
        {
            return CALNENIX.StandIn.Database.Data.Tables[table].Select(where).Single();
        }

        /// <summary>
        /// Each line renders as ProductId|RelatedLineNumber|OrderQuantity|ActualTotalAmount, in
        /// OrderLineNumber order. A top-level line has DBNull in RelatedLineNumber, which prints as
        /// empty, giving "500||1|120.0". Decimals keep the scale they were stored with, so 30m
        /// prints "30" while priced amounts print "30.0".
        /// </summary>
        static string[] Lines(string order)
        {
            return CALNENIX.StandIn.Database.Data.Tables["OrderDetails"].Select("OrderNumber = '" + order + "'", "OrderLineNumber")
                .Select(r => r["ProductId"] + "|" + r["RelatedLineNumber"] + "|" + r["OrderQuantity"] + "|" + r["ActualTotalAmount"]).ToArray();
        }

        [Fact]
        public void GetCurrencyCodes_lists_the_currencies_of_the_open_web_batch()
        {
            var output = (GetCurrencyCodesOutput)Program.Run("GetCurrencyCodes", new GetCurrencyCodesInput());
            // The currencies come back in the batch's order, USD first, with each code's
            // description.
            Assert.Equal(new[] { "USD US Dollar", "CAD Canadian Dollar", "EUR Euro" }, output.CurrencyCodes.Select(c => c.CurrencyCode + " " + c.Description));
        }

        [Fact]
        public void GetMembershipOrderPreview_prices_the_membership_with_its_sub_products()
        {
            var input = new Milerel.DataServices.EF.Model.Base.DataModel.GetMembershipOrderPreviewInput { MasterCustomerId = "000000100234", SubCustomerId = 0, MembershipProductId = 500, RateStructure = "LIST", RateCode = "STD", CurrencyCode = "USD" };
            input.SubProducts.Add(new Milerel.DataServices.EF.Model.Base.DataModel.GetMembershipOrderPreviewSubInput { ProductId = 730, Quantity = 1 });
            var output = (Milerel.DataServices.EF.Model.Base.DataModel.GetMembershipOrderPreviewOutput)Program.Run("GetMembershipOrderPreview", input);
            // Membership 500 and sub-product 730 are both priced at LIST/STD and sum to 185.
            // RateStructures lists each product with its structure as product|structure, joined by
            // "~".
            Assert.Equal(185m, output.Amount);
            Assert.Equal("500|LIST~730|LIST", output.RateStructures);
        }

        [Fact]
        public void CreateOrder_saves_lines_and_sub_lines_priced_at_their_rate_structure()
        {
            var input = new CreateOrderInput { BillMasterCustomerID = "000000100234", BillSubCustomerID = 0, RateCode = "STD" };
            // The main line asks for MEMBER. The sub line and the second line give no structure,
            // so their prices come from the structure the operation picks for them.
            var main = new CreateOrderLineInput { ProductId = 500, Quantity = 1, RateStructure = "MEMBER" };
            main.SubOrderLines.Add(new CreateSubOrderLineInput { ProductId = 730, Quantity = 1 });
            input.OrderLines.Add(main);
            input.OrderLines.Add(new CreateOrderLineInput { ProductId = 720, Quantity = 2 });

            var output = (CreateOrderOutput)Program.Run("CreateOrder", input);

            Assert.Equal("1000007", output.OrderNumber);
            Assert.Equal(new[] { "500||1|120.0", "730|1|1|35.0", "720||2|40.0" }, Lines("1000007"));
        }

        [Fact]
        public void UpdateOrder_adds_a_sub_product_under_the_parent_products_line_and_refuses_an_unknown_order()
        {
            var output = (OrderNumberParam)Program.Run("UpdateOrder", new UpdateOrderInput { OrderNumber = "1000001", ParentProductID = 500, SubProductID = 740, Quantity = 1, MarketCode = "SPRING" });
            Assert.Equal("1000001", output.OrderNumber);
            Assert.Equal("740|1|1|30.0", Lines("1000001").Last());
            Assert.Equal("SPRING", Row("OrderDetails", "OrderNumber = '1000001' AND OrderLineNumber = 5")["MarketCode"]);

            // An order number with no order is refused with a BusinessException that quotes the
            // number.
            var ex = Assert.Throws<BusinessException>(() => Program.Run("UpdateOrder", new UpdateOrderInput { OrderNumber = "9999999", SubProductID = 740 }));
            Assert.Contains("Order 9999999 is not found", ex.Message);
        }

        [Fact]
        public void UpdateOrder_refuses_a_sub_product_it_cannot_add()
        {
            // Giving RelatedLineNumber 9, a line the order does not have, instead of a parent
            // product makes the add fail with a BusinessException.
            Assert.Throws<BusinessException>(() => Program.Run("UpdateOrder", new UpdateOrderInput { OrderNumber = "1000001", RelatedLineNumber = 9, SubProductID = 740 }));
        }

        [Fact]
        public void GetCusDonationHistory_lists_the_active_donation_lines_in_the_date_range_and_OTHER_those_outside_fundraising()
        {
            var input = new GetCusDonationHistoryInput { BillMasterCustomerId = "000000100234", BillSubCustomerId = 0, OrderDateFrom = new DateTime(2026, 1, 1), OrderDateTo = new DateTime(2026, 12, 31) };
            var output = (GetCusDonationHistoryOutput)Program.Run("GetCusDonationHistory", input);
            // Only active donation lines of the bill-to customer ordered within the range are
            // listed. Each carries its fund description and the currency symbol.
            Assert.Equal(new[] { "1000001/3 Building Appeal $", "1000003/1 General Operating Fund $", "1000003/2 Scholarship Fund $" },
                output.DonationHistoryOrderDetails.Select(d => d.OrderNumber + "/" + d.OrderLineNumber + " " + d.DonationDescription + " " + d.CurrencySymbol));

            // With ProductTypeCode set to OTHER, the same range yields only product 820.
            input.ProductTypeCode = "OTHER";
            output = (GetCusDonationHistoryOutput)Program.Run("GetCusDonationHistory", input);
            Assert.Equal(new long?[] { 820 }, output.DonationHistoryOrderDetails.Select(d => (long?)d.ProductId));
        }

        [Fact]
        public void GetDonationsListing_lists_the_causes_of_the_class()
        {
            var output = (GetDonationsListingOutput)Program.Run("GetDonationsListing", new GetDonationsListingInput { ProductClassCodeFilter = "GENERAL", CurrencyCode = "USD" });
            // Each cause pairs a cash product with a pledge product, shown as cash/pledge ids.
            Assert.Equal(new[] { "General Fund 800/801", "Building Appeal 820/821" }, output.ListingItems.Select(i => i.CauseName + " " + i.CashProductId + "/" + i.PledgeProductId));
        }

        [Fact]
        public void GetTributeCardInfo_reads_the_lines_tribute_and_refuses_an_unknown_line()
        {
            var output = (DonationTributeCardInfo)Program.Run("GetTributeCardInfo", new OrderAndLineNumbers { OrderNumber = "1000003", OrderLineNumbers = "1" });
            Assert.Equal(new[] { "MRS", "Anne", "Walker", "In memory of Robert Walker" },
                new[] { output.TributeAcknowledgementToPrefixString, output.TributeAcknowledgementToFirstName, output.TributeAcknowledgementToLastName, output.TributeMessage });

            // An unknown line number fails with a message about the OrderNumber, not the line.
            var ex = Assert.Throws<DataServiceException>(() => Program.Run("GetTributeCardInfo", new OrderAndLineNumbers { OrderNumber = "1000003", OrderLineNumbers = "9" }));
            Assert.Contains("OrderNumber is not valid.", ex.Message);
        }

        [Fact]
        public void UpdateDonationTributeCardInfo_writes_each_listed_lines_tribute()
        {
            var input = new TributeCardInput { OverrideValidation = true };
            input.TributeDetail.Add(new DonationTributeCardInfo { OrderNumber = "1000003", OrderLineNumber = 1, TributeAcknowledgementToFirstName = "Mary", TributeMessage = "In memory of John Smith" });
            input.TributeDetail.Add(new DonationTributeCardInfo { OrderNumber = "1000003", OrderLineNumber = 2, TributeAcknowledgementToFirstName = "Paul", TributeMessage = "In honour of Paul Jones" });

            var output = (GeneralStringOutput)Program.Run("UpdateDonationTributeCardInfo", input);

            // The expected return value is the operation's fixed success text, spelling included.
            Assert.Equal("The Records save sucessfully.", output.ReturnValue);
            CALNENIX.StandIn.Database.File = _database;
            // Both tribute rows are read back in line order, showing that every entry in
            // TributeDetail was written and not just the first.
            Assert.Equal(new object[] { "Mary", "Paul" }, CALNENIX.StandIn.Database.Data.Tables["OrderFundRaisingDetails"].Select("", "OrderLineNumber").Select(r => r["TributeAcknowledgementToFirstName"]));
            Assert.Equal(true, Row("OrderFundRaisingDetails", "OrderLineNumber = 2")["IsAddressValidated"]);
        }

        [Fact]
        public void GetCustomerOrderBalance_reads_the_balance_of_the_bill_to_customer()
        {
            var output = (GetCustomerOrderBalanceOutput)Program.Run("GetCustomerOrderBalance", new GetCustomerOrderBalanceInput { MasterCustomerId = "000000100234", SubCustomerId = 0 });
            Assert.Equal(480m, output.OrderBalance);
        }

        [Fact]
        public void GetPaymentAmountBasedonOrderLines_adds_the_open_balances_of_the_lines()
        {
            var input = new OrderNumberParam();
            input.MultipleOrders.Add(new OrderLine { OrderNumber = "1000001", OrderLineNumber = 1 });
            input.MultipleOrders.Add(new OrderLine { OrderNumber = "1000003", OrderLineNumber = 2 });
            var output = (GetPaymentAmountOutput)Program.Run("GetPaymentAmountBasedonOrderLines", input);
            Assert.Equal(350m, output.PaymentAmount);
            Assert.Equal("USD", output.CurrencyCode);
        }

        [Fact]
        public void ReverseReceipt_reverses_once_and_refuses_an_unknown_receipt()
        {
            // A successful reversal returns true and sets the receipt's status code to "R".
            Assert.True(((ReverseReceiptOutput)Program.Run("ReverseReceipt", new ReverseReceiptInput { ReceiptNumber = 5001 })).Result);
            Assert.Equal("R", Row("ARReceipts", "ReceiptNumber = 5001")["ReceiptStatusCode"]);

            // Receipt 5003 cannot be reversed. The operation returns false with a message rather
            // than throwing.
            var again = (ReverseReceiptOutput)Program.Run("ReverseReceipt", new ReverseReceiptInput { ReceiptNumber = 5003 });
            Assert.False(again.Result);
            Assert.Equal("Error reversing receipt", again.Message);

            // A receipt number with no receipt does throw, with this exact message.
            var ex = Assert.Throws<DataServiceException>(() => Program.Run("ReverseReceipt", new ReverseReceiptInput { ReceiptNumber = 9999 }));
            Assert.Equal("Invalid receipt number", ex.Message);
        }

        [Fact]
        public void TransferReceipt_records_a_line_to_line_transfer()
        {
            var output = (TransferReceiptOutput)Program.Run("TransferReceipt", new TransferReceiptInput { ReceiptNumber = 5001, FromOrderNumber = "1000001", FromOrderLineNumber = 1, ToOrderNumber = "1000002", ToOrderLineNumber = 2 });
            Assert.True(output.Result);
            CALNENIX.StandIn.Database.File = _database;
            var receipt = Row("ARReceipts", "ReceiptNumber = 5001");
            // xUnit compares these boxed values by type as well as value. The line numbers must be
            // stored as Int32 and the amount as the decimal 150.0.
            Assert.Equal(new object[] { "LINE", "1000001", 1, "1000002", 2, 150.0m },
                new[] { receipt["XferTransferMode"], receipt["XferOrderNumberFrom"], receipt["XferOrderLineNumberFrom"], receipt["XferOrderNumberTo"], receipt["XferOrderLineNumberTo"], receipt["ActualAmount"] });
        }

        [Fact]
        public void SetOrderDetailLineRenewCCStatus_renews_the_line_by_the_customers_card_and_refuses_an_unknown_line()
        {
            // Turning on auto-renewal by card sets the line's RenewToCCFlag and AutoPayMethodCode
            // "CC". It also copies card profile 2's number into the order's CC info row.
            var input = new SetOrderDetailLineRenewCCStatusInput { OrderNumber = "1000001", OrderLineNumber = 1, RenewCCFlag = true, CustomerCreditCardProfileId = 2, ReceiptTypeCode = "VISA" };
            Assert.True(((GeneralBooleanOutput)Program.Run("SetOrderDetailLineRenewCCStatus", input)).ReturnValue);
            var line = Row("OrderDetails", "OrderNumber = '1000001' AND OrderLineNumber = 1");
            Assert.Equal(new object[] { true, "CC" }, new[] { line["RenewToCCFlag"], line["AutoPayMethodCode"] });
            Assert.Equal("4111111111111111", Row("OrderDetailCCInfoList", "OrderNumber = '1000001'")["CCReferenceDecrypted"]);

            // For a line the order does not have, the operation returns false instead of throwing.
            input.OrderLineNumber = 9;
            Assert.False(((GeneralBooleanOutput)Program.Run("SetOrderDetailLineRenewCCStatus", input)).ReturnValue);
        }

        [Fact]
        public void MobileApplyPaymentAndSaveOrder_previews_then_pays_by_the_card_of_record_only_when_approved()
        {
            var input = new MobileApplyPaymentAndSaveOrderInput { MasterCustomerID = "000000100234", SubCustomerID = 0, ProductID = 720, Quantity = 2, CusAddressID = 302, CusAddressType = "WORK", ConfirmOrder = false };
            // With ConfirmOrder false the call only previews the purchase: two units of product
            // 720 total 40, and no payment is attempted.
            var preview = (MobileApplyPaymentAndSaveOrderOutput)Program.Run("MobileApplyPaymentAndSaveOrder", input);
            Assert.Equal(new object[] { "Association Journal", 40m, "$" }, new object[] { preview.ProductName, preview.TotalAmount, preview.CurrencySymbol });

            input.ConfirmOrder = true;
            // Confirming while Approve is false fails authorization. The newest order, found by
            // sorting OrderNumber descending, is left with status "C".
            var ex = Assert.Throws<BusinessException>(() => Program.Run("MobileApplyPaymentAndSaveOrder", input));
            Assert.Contains("Credit Card Authorization Failed", ex.Message);
            Assert.Equal("C", CALNENIX.StandIn.Database.Data.Tables["OrderMasters"].Select("", "OrderNumber DESC").First()["OrderStatusCode"]);

            CardProcessor.Approve = true;
            var paid = (MobileApplyPaymentAndSaveOrderOutput)Program.Run("MobileApplyPaymentAndSaveOrder", input);
            // Once approved, the card of record shows only its last four digits, and the ship
            // address is built from address 302.
            Assert.Equal(new object[] { "************1111", "500 Market Street, Suite 4, Salem OR 97301" }, new object[] { paid.CCard, paid.shipAddress });
            // Row's Single check means exactly one receipt has an authorization, so the earlier
            // failed attempt left no authorized receipt.
            var receipt = Row("ARReceipts", "CCAuthorization IS NOT NULL");
            Assert.Equal(new object[] { 40m, "WEB-2026-12", "000000100234" }, new[] { receipt["ActualAmount"], receipt["BatchId"], receipt["MasterCustomerId"] });
        }

        [Fact]
        public void MobileApplyPaymentAndSaveOrder_pays_for_a_meeting_without_a_ship_address()
        {
            CardProcessor.Approve = true;
            var paid = (MobileApplyPaymentAndSaveOrderOutput)Program.Run("MobileApplyPaymentAndSaveOrder", new MobileApplyPaymentAndSaveOrderInput { MasterCustomerID = "000000100234", SubCustomerID = 0, ProductID = 610, ConfirmOrder = true });
            // Meeting 610 is bought without an address, so shipAddress stays null while the card
            // is still charged.
            Assert.Equal(new object[] { "Annual Conference 2027", "************1111", null }, new object[] { paid.ProductName, paid.CCard, paid.shipAddress });
        }
        [Fact]
        public void GetIndividualMembershipRenewalInfo_describes_the_renewal_with_its_rates_chapters_groups_and_offered_gifts()
        {
            var output = (RenewalOutput)Program.Run("GetIndividualMembershipRenewalInfo", new RenewalInput { OrderNumber = "1000006", CurrencyCode = "USD" });

            var national = output.NationalMemberships.Single();
            Assert.Equal(new object[] { 1, "Ms. Jane Doe", true }, new object[] { national.OrderLineNumber, national.ShipCustomerLabelName, national.AutoRenew });
            Assert.Equal(new[] { "STD 150.0 True", "2YR 280.0 False" }, national.MembershipRates.Select(r => r.RateCode + " " + r.Price + " " + r.IsDefault));
            // Of the additional benefits, 760 is flagged as opted out and 720 is not.
            Assert.Equal(new[] { "720 False", "760 True" }, national.AdditionalBenefits.Select(b => b.ProductId + " " + b.OptedOut));
            Assert.Equal(new long?[] { 730 }, output.Chapters.Select(c => c.ChapterProductId));
            Assert.Equal(new long?[] { 750 }, output.SpecialInterestGroups.Select(g => g.ProductId));
            Assert.Equal(new[] { "800:GIFT25,GIFT50", "820:" }, output.Gifts.Select(g => g.ProductId + ":" + string.Join(",", g.GiftRates.Select(r => r.RateCode))));
            Assert.Equal(new object[] { 200.0m, "$200.00" }, new object[] { output.TotalAmount, output.TotalAmountFormatted });

            // Order 1000001 has no original order number, so it cannot be renewed and is refused
            // with this message.
            var ex = Assert.Throws<DataServiceException>(() => Program.Run("GetIndividualMembershipRenewalInfo", new RenewalInput { OrderNumber = "1000001", CurrencyCode = "USD" }));
            Assert.Equal("Order should have original order number in order to be renewed", ex.Message);
        }

        [Fact]
        public void GetIndividualMembershipRenewalInfo_offers_the_rate_in_the_users_currency_when_it_is_priced_in_others_too()
        {
            var prices = CALNENIX.StandIn.Database.Data.Tables["ProductPricingList"];
            var cad = prices.NewRow();
            // The values follow the column order of ProductPricingList: product, rate structure,
            // rate code, price, currency, date. The CAD row goes in front of the USD row and the
            // EUR row after it, so picking the first or last matching row would give the wrong
            // price.
            cad.ItemArray = new object[] { 500, "LIST", "STD", 200m, "CAD", new DateTime(2026, 1, 1) };
            prices.Rows.InsertAt(cad, 0);
            prices.Rows.Add(500, "LIST", "STD", 140m, "EUR", new DateTime(2026, 1, 1));

            var output = (RenewalOutput)Program.Run("GetIndividualMembershipRenewalInfo", new RenewalInput { OrderNumber = "1000006", CurrencyCode = "USD" });

            // Only the USD price of 150 is offered, so rates are chosen by the requested currency
            // and not by row position.
            Assert.Equal(new[] { "STD 150.0 True", "2YR 280.0 False" }, output.NationalMemberships.Single().MembershipRates.Select(r => r.RateCode + " " + r.Price + " " + r.IsDefault));
        }

        [Fact]
        public void GetIndividualMembershipRenewalInfo_offers_the_rates_when_the_renewal_cycle_began_before_today()
        {
            var lines = CALNENIX.StandIn.Database.Data.Tables["OrderDetails"];
            // Every line of the renewal order is given a CycleBeginDate earlier than today.
            // AcceptChanges makes the edit look like loaded data.
            foreach (DataRow line in lines.Select("OrderNumber = '1000006'"))
                line["CycleBeginDate"] = new DateTime(2026, 11, 2);
            lines.AcceptChanges();

            var output = (RenewalOutput)Program.Run("GetIndividualMembershipRenewalInfo", new RenewalInput { OrderNumber = "1000006", CurrencyCode = "USD" });

            Assert.Equal(new[] { "STD 150.0 True", "2YR 280.0 False" }, output.NationalMemberships.Single().MembershipRates.Select(r => r.RateCode + " " + r.Price + " " + r.IsDefault));
        }

        [Fact]
        public void UpdateRenewalOrder_changes_rate_auto_renewal_gifts_and_chapters_of_the_stored_renewal_order()
        {
            var input = new UpdateRenewalOrderInput { OrderNumber = "1000006", CurrencyCode = "USD", AutoRenew = false };
            input.NationalMemberships.Add(new UpdateRenewalNationalMembership { OrderLineNumber = 1, RateStructure = "LIST", RateCode = "2YR" });
            input.Gifts.Add(new UpdateRenewalGift { ProductId = 800, RateStructure = "LIST", RateCode = "GIFT50" });
            input.Gifts.Add(new UpdateRenewalGift { ProductId = 820, RateStructure = "LIST", RateCode = "GIFT25", Amount = 30m });
            input.Chapters.Add(new RenewalSubProductItem { ProductId = 740, RateStructure = "LIST", RateCode = "STD" });

            var output = (UpdateRenewalOrderOutput)Program.Run("UpdateRenewalOrder", input);

            Assert.True(output.operationResult);
            CALNENIX.StandIn.Database.File = _database;
            Assert.Equal(new[] { "500|1|1|280.0", "730|1|1|35.0", "750|1|1|15.0", "800||1|50.0", "820||1|30", "740|1|1|30.0" }, Lines("1000006"));
            Assert.Equal(new object[] { false, false, false }, CALNENIX.StandIn.Database.Data.Tables["OrderDetails"].Select("OrderNumber = '1000006' AND OrderLineNumber <= 3").Select(r => r["RenewToCCFlag"]));
        }

        [Fact]
        public void UpdateRenewalOrder_moving_the_ship_address_adds_back_the_chapter_the_new_address_links()
        {
            // Moving the ship address from 301 to 302 is expected to re-evaluate the chapter
            // linked to the address.
            var input = new UpdateRenewalOrderInput { OrderNumber = "1000006", CurrencyCode = "USD", ShipMasterCustomerId = "000000100234", ShipSubCustomerId = 0, ShipAddressIdOld = 301, ShipAddressIdNew = 302 };
            Program.Run("UpdateRenewalOrder", input);
            CALNENIX.StandIn.Database.File = _database;
            Assert.Equal(new[] { "500|1|1|150.0", "750|1|1|15.0", "730|1|1|35.0" }, Lines("1000006"));
        }

        [Fact]
        public void GetCheckedoutOrderSummary_sums_the_top_level_lines_and_lists_the_orders_receipts_and_refuses_no_order()
        {
            var output = (Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderSummaryOutput)Program.Run("GetCheckedoutOrderSummary", new OrderAndLineNumbers { OrderNumber = "1000001", OrderLineNumbers = "1,2" });
            Assert.Equal(new long?[] { 500, 610 }, output.Details.Select(d => (long?)d.ProductID));
            // TotalPrice sums only the top-level lines asked for, products 500 and 610, to 245.
            // The receipts paid on the order are listed with 25 and 150.
            Assert.Equal(245m, output.TotalPrice);
            Assert.Equal(new decimal?[] { 25m, 150m }, output.PaidRecieptDetails.Select(r => (decimal?)r.ReceiptAmount));

            // An input with no OrderNumber is refused with this exact message.
            var ex = Assert.Throws<DataServiceException>(() => Program.Run("GetCheckedoutOrderSummary", new OrderAndLineNumbers()));
            Assert.Equal("OrderNumber can not be null.", ex.Message);
        }

        [Fact]
        public void GetDonationOrderSummary_describes_the_donation_line_of_the_order()
        {
            var output = (Milerel.DataServices.EF.Model.Base.DataModel.DonationOrderSummaryOutput)Program.Run("GetDonationOrderSummary", new OrderAndLineNumbers { OrderNumber = "1000003", OrderLineNumbers = "1" });
            // The long literal 800L is needed because the boxed ProductId must match by type as
            // well as value.
            Assert.Equal(new object[] { 800L, 100.0m, "Ms. Jane Doe", "General Operating Fund" }, new object[] { output.ProductId, output.GiftAmount, output.CustomerLabelName, output.FundDescription });
            Assert.Equal(new[] { "Visa 100.0 1111" }, output.PaymentDetails.Select(p => p.ReceiptType + " " + p.ReceiptAmount + " " + p.PartialCrediCardNumber));
        }

        [Fact]
        public void GetCusHistoricalOrder_lists_the_customers_products_by_descending_price()
        {
            var output = (Milerel.DataServices.EF.Model.Base.DataModel.ProductMarketingOutput)Program.Run("GetCusHistoricalOrder",
                new GetCusHistoricalOrderInput { MasterCustomerID = "000000100234", SubCustomerID = 0, TopCount = 5, RateStructures = "LIST", CurrencyCode = "USD", SortBy = "price" });
            // SortBy "price" orders the customer's past products by descending price, 150, 95 and
            // then 20.
            Assert.Equal(new[] { "500 150.0", "610 95.0", "720 20.0" }, output.ProductItems.Select(i => i.ProductID + " " + i.YourPrice));
        }

        [Fact]
        public void GetGroupPurchaseSummary_prices_the_meeting_for_each_customer_at_the_rate_structures_they_qualify_for()
        {
            var input = new GetGroupPurchaseSummaryInput { ProductId = 610, BillMasterCustomerId = "000000100777", BillSubCustomerId = 0, CurrencyCode = "USD" };
            input.CustomerList.Add(new GroupCustomerList { ShipMasterCustomerId = "000000100234", ShipSubCustomerId = 0 });
            input.CustomerList.Add(new GroupCustomerList { ShipMasterCustomerId = "000000100777", ShipSubCustomerId = 0 });

            var output = (GetGroupPurchaseSummaryOutput)Program.Run("GetGroupPurchaseSummary", input);

            // Each ship-to customer is priced at the best rate structure they qualify for: 100234
            // at MEMBER for 80, and 100777 only at LIST for 95. Both are reported as registered.
            Assert.Equal(new[] { "000000100234 MEMBER 80.0 True", "000000100777 LIST 95.0 True" },
                output.ProductByCustomerList.Select(c => c.ShipMasterCustomerId + " " + c.YourPriceRateStructure + " " + c.YourPrice + " " + c.IsUserRegistered));
            // The meeting's remaining seats are reported once for the whole group, 88.
            Assert.Equal(88, output.TotalMTGSeatsRemaining);
        }
    }
}
