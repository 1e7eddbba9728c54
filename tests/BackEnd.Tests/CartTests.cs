using System;
using System.Data;
using System.Data.Services;
using System.IO;
using System.Linq;
using System.Text;
using DataServicesHost;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Xunit;

namespace BackEnd.Tests
{
    /// <summary>Cart and payment-setup operations through the host's dispatch, on a copy of data/cart.xml.</summary>
    public class CartTests : IDisposable
    {
        /// <summary>
        /// The file name is new for each instance. xUnit builds a new instance of the class for
        /// every test, so each test gets its own copy and sees none of another test's changes.
        /// </summary>
        readonly string _database = Path.Combine(Path.GetTempPath(), "BackEnd.Tests.cart." + Guid.NewGuid().ToString("N") + ".xml");

        /// <summary>
        /// The copy is made before Database.File is assigned, so the database is pointed at a file
        /// that already exists. File.Copy throws if data/cart.xml is missing from the test
        /// assembly's folder.
        /// </summary>
        public CartTests()
        {
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data/cart.xml"), _database);
            CALNENIX.StandIn.Database.File = _database;
        }

        /// <summary>
        /// xUnit calls this after each test. Only the copy is deleted; data/cart.xml itself is
        /// never written.
        /// </summary>
        public void Dispose()
        {
            File.Delete(_database);
        }

        /// <summary>
        /// Filters the in-memory table with a DataTable.Select expression such as "MasterCustomerId
        /// = '000100'". An unknown table name gives null from Tables, and the Select call then
        /// throws a NullReferenceException.
        /// </summary>
        static DataRow[] Rows(string table, string where)
        {
            return CALNENIX.StandIn.Database.Data.Tables[table].Select(where, "");
        }

        /// <summary>The rows as written to the database file.</summary>
        DataRow[] Stored(string table, string where)
        {
            var data = new DataSet();
            // ReadSchema applies the schema written inside the file, so columns come back with
            // their types and the typed checks below hold, such as comparing with 4004L or casting
            // ActualAmount to decimal.
            data.ReadXml(_database, XmlReadMode.ReadSchema);
            return data.Tables[table].Select(where);
        }

        static long[] CartIds(string where)
        {
            // Convert.ToInt64 accepts whatever integer type the column holds. Sorting makes the
            // comparison independent of the table's row order.
            return Rows("WebShoppingCartItems", where).Select(r => Convert.ToInt64(r["WebShoppingCartItemId"])).OrderBy(i => i).ToArray();
        }

        [Fact]
        public void GetPaymentType_lists_card_types_and_allows_echeck_and_paypal_of_the_open_batch_in_its_currencies()
        {
            // Program.Run returns object, so each output is cast to the type the operation is
            // expected to give; a different type fails the test with an InvalidCastException.
            var output = (GetPaymentTypeOutput)Program.Run("GetPaymentType", new GetPaymentTypeInput { CurrencyCode = "USD" });
            Assert.Equal(new[] { "VISA", "MC" }, output.CreditCardTypes.Select(t => t.ReceiptType));
            Assert.Equal("WEB-2026-12", output.Batch);
            Assert.True(output.AllowECheck == true && output.PersonalIdentifierRequiredFlag == true && output.AllowPayPal == true);
            Assert.Equal("OBNPP", output.PayPalMerchant);
            // With EUR, the same operation is expected to list no card types.
            Assert.Empty(((GetPaymentTypeOutput)Program.Run("GetPaymentType", new GetPaymentTypeInput { CurrencyCode = "EUR" })).CreditCardTypes);
        }

        [Fact]
        public void GetPayPalServerCredentials_reads_the_handler_and_merchant_parameters()
        {
            var output = (PayPalServerCredential)Program.Run("GetPayPalServerCredentials", new GetPayPalServerCredentialsInput { Merchant = "OBNPP" });
            Assert.Equal(new[] { "obnora_api", "sig-123", "sandbox" }, new[] { output.APIUserName, output.APISignature, output.Environment });
        }

        [Fact]
        public void MobileGetShoppingCartSummary_gives_top_level_items_outside_the_wish_list()
        {
            var output = (MobileGetShoppingCartSummaryOutput)Program.Run("MobileGetShoppingCartSummary", new MobileGetShoppingCartSummaryInput { MasterCustomerId = "000100", SubCustomerId = 0 });
            // 4004 is the wish-list item (it is the item left in the cart after an order is
            // saved), so only 4001 and 4002 are expected. Each id is cast to long? to match the
            // element type of the expected array.
            Assert.Equal(new long?[] { 4001, 4002 }, output.ShoppingCartItems.Select(i => (long?)i.CartItemId));
        }

        [Fact]
        public void TransferCart_moves_guest_items_to_the_customer_at_a_rate_the_customer_qualifies_for()
        {
            var output = (TransferCartOutput)Program.Run("TransferCart", new TransferCartInput { GUID = "a1b2c3d4-guest", MasterCustomerId = "000100", SubCustomerId = 0 });
            Assert.True(output.Success);
            // 4005: no member price, unknown rate OLD -> list default STD; 4006: first member rate MBR
            var moved = Rows("WebShoppingCartItems", "WebShoppingCartItemId >= 4005").Select(r => r["MasterCustomerId"] + "/" + r["RateStructure"] + "/" + r["RateCode"] + "/" + r["PreferredCurrency"]);
            // Each string reads customer/rate structure/rate code/currency, so both moved rows are
            // expected to be owned by 000100 and priced in CAD.
            Assert.Equal(new[] { "000100/LIST/STD/CAD", "000100/MEMBER/MBR/CAD" }, moved);
        }

        [Fact]
        public void DeleteWebShoppingCartItems_removes_chosen_items_with_their_related_ones_or_refuses_without_a_customer()
        {
            var input = new DeleteWebShoppingCartItemsInput { MasterCustomerId = "000100", SubCustomerId = 0 };
            input.Items.Add(new DeleteWebShoppingCartItemInput { WebShoppingCartItemId = 4002 });
            Assert.True(((DeleteWebShoppingCartItemsOutput)Program.Run("DeleteWebShoppingCartItems", input)).Success);
            // After 4002 is deleted, only 4001 and 4004 are expected to remain for 000100. Any
            // other item of that customer, such as one related to 4002, must go as well.
            Assert.Equal(new long[] { 4001, 4004 }, CartIds("MasterCustomerId = '000100'"));

            // An input that names neither a customer nor an anonymous user gets Success false and
            // a message. Other refusals in this class throw a DataServiceException instead.
            var none = (DeleteWebShoppingCartItemsOutput)Program.Run("DeleteWebShoppingCartItems", new DeleteWebShoppingCartItemsInput());
            Assert.False(none.Success);
            Assert.Equal("Customer Id and Anonymous User Id are Empty.", none.Message);
        }

        [Fact]
        public void AddShoppingCartItemAndQuestionnaire_adds_each_item_with_the_answers()
        {
            var input = new AddShoppingCartItemAndQuestionnaireInput { PreferredCurrency = "USD" };
            input.ShoppingCartItems.Add(new CartItemData { ProductId = 610, Quantity = 1, RateStructure = "MEMBER", RateCode = "EARLY", ShipMasterCustomerId = "000200", ShipSubCustomerId = 0, Subsystem = "MTG" });
            input.ShoppingCartItems.Add(new CartItemData { ProductId = 611, Quantity = 2, RateStructure = "LIST", RateCode = "STD", ShipMasterCustomerId = "000200", ShipSubCustomerId = 0, Subsystem = "MTG" });
            input.ShoppingCartItemQuestionnaires.Add(new CartItemQuestionnaire { QuestionText = "Meal preference", AnswerText = "Vegetarian" });

            var output = (AddShoppingCartItemAndQuestionnaireOutput)Program.Run("AddShoppingCartItemAndQuestionnaire", input);

            // The input names only the ship-to customer 000200, yet the rows are found by
            // MasterCustomerId, so the items are expected to belong to that customer. The count of
            // 2 also requires 000200 to have had no earlier cart items.
            long[] added = CartIds("MasterCustomerId = '000200'");
            Assert.Equal(2, added.Length);
            // Because the ids are sorted ascending, the output is expected to carry the smaller of
            // the two new ids.
            Assert.Equal(added[0], output.WebShoppingCartItemId);
            // The single questionnaire answer is expected once for each added item, linked to both
            // new ids.
            Assert.Equal(added, Rows("WebShoppingCartItemQuestionnaires", "AnswerText = 'Vegetarian'").Select(r => Convert.ToInt64(r["WebShoppingCartItemId"])).OrderBy(i => i));
        }

        [Fact]
        public void AddListOfProductsToCart_puts_other_products_before_memberships_with_sub_products_related_and_refuses_an_empty_list()
        {
            var input = new AddListOfProductsToCartInput { MasterCustomerId = "000300", SubCustomerId = 0, WorkflowId = "WF-JOIN-3", WorkflowName = "JoinAndRegister" };
            input.ProductList.Add(new CartItemProduct { ProductId = 500, Subsystem = "MBR", RateStructure = "LIST", RateCode = "STD", ShipMasterCustomerId = "000300", ShipSubCustomerId = 0 });
            var meeting = new CartItemProduct { ProductId = 610, Subsystem = "MTG", RateStructure = "LIST", RateCode = "STD", ShipMasterCustomerId = "000300", ShipSubCustomerId = 0 };
            meeting.SubProducts.Add(new CartItemSubProducts { ProductId = 611, Subsystem = "MTG", RateStructure = "LIST", RateCode = "STD" });
            input.ProductList.Add(meeting);

            // The items keep the order the operation returns them in, and the assertion below
            // checks that order.
            var items = ((AddListOfProductsToCartOutput)Program.Run("AddListOfProductsToCart", input)).WebShoppingCartItems.ToList();

            // Each output item is checked only through its id, so its ProductId is read from its
            // database row.
            var products = items.Select(i => Convert.ToInt64(Rows("WebShoppingCartItems", "WebShoppingCartItemId = " + i.WebShoppingCartItemId)[0]["ProductId"]));
            // The MBR product 500 was given first but is expected last. Meeting 610 is followed by
            // its sub-product 611.
            Assert.Equal(new long[] { 610, 611, 500 }, products);
            // Sub-product 611 is expected to point at the cart item of its parent 610.
            Assert.Equal(items[0].WebShoppingCartItemId, items[1].RelatedWebShoppingCartItem);

            // An empty product list throws instead of returning an output.
            var empty = Assert.Throws<DataServiceException>(() => Program.Run("AddListOfProductsToCart", new AddListOfProductsToCartInput { MasterCustomerId = "000300" }));
            Assert.Contains("Product List is Empty", empty.Message);
        }

        [Fact]
        public void AddListOfProductsToCart_deletes_the_earlier_items_of_the_same_workflow()
        {
            // Two runs share the workflow id WF-7, and each adds one product.
            foreach (long product in new long[] { 700, 701 })
            {
                var input = new AddListOfProductsToCartInput { MasterCustomerId = "000300", SubCustomerId = 0, WorkflowId = "WF-7", WorkflowName = "Renew" };
                input.ProductList.Add(new CartItemProduct { ProductId = product, Subsystem = "INV", RateStructure = "LIST", RateCode = "STD", ShipMasterCustomerId = "000300", ShipSubCustomerId = 0 });
                Program.Run("AddListOfProductsToCart", input);
            }
            // Only the second run's product is expected to remain. The value is 701L because
            // ProductId holds a long and Assert.Equal compares boxed values, so an int 701 would
            // not equal it.
            Assert.Equal(new object[] { 701L }, Rows("WebShoppingCartItems", "MasterCustomerId = '000300'").Select(r => r["ProductId"]));
        }

        [Fact]
        public void AddListOfProductsToCart_adds_chapter_benefits_as_their_own_products_and_leaves_out_removed_chapters()
        {
            // RemovedChapters names chapter product 902, which is to be left out of the cart.
            var input = new AddListOfProductsToCartInput { MasterCustomerId = "000300", SubCustomerId = 0, WorkflowId = "WF-JOIN-5", WorkflowName = "Join", RemovedChapters = "902" };
            var membership = new CartItemProduct { ProductId = 500, Subsystem = "MBR", RateStructure = "LIST", RateCode = "STD", ShipMasterCustomerId = "000300", ShipSubCustomerId = 0 };
            var sub = new CartItemSubProducts { ProductId = 510, Subsystem = "MBR", RateStructure = "LIST", RateCode = "STD" };
            sub.ChapterBenifits.Add(new ChapterBenefitCartItem { ProductId = 901, Subsystem = "CHP", RateStructure = "LIST", RateCode = "STD" });
            sub.ChapterBenifits.Add(new ChapterBenefitCartItem { ProductId = 902, Subsystem = "CHP", RateStructure = "LIST", RateCode = "STD" });
            membership.SubProducts.Add(sub);
            input.ProductList.Add(membership);

            Program.Run("AddListOfProductsToCart", input);

            // The membership, its sub-product and chapter benefit 901 are each expected as their
            // own row, in that order; 902 is absent.
            Assert.Equal(new object[] { 500L, 510L, 901L }, Rows("WebShoppingCartItems", "MasterCustomerId = '000300'").Select(r => r["ProductId"]));
        }

        [Fact]
        public void Upload_updates_the_workflow_data_of_a_cart_item_or_adds_it()
        {
            string data = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") + ".xml");
            File.WriteAllText(data, "<submission step=\"3\" />");
            try
            {
                // Main takes "Upload", a workflow id, a workflow name, a cart item id and the path
                // of a file whose text becomes the workflow data. It returns 0 on success.
                Assert.Equal(0, Program.Main(new[] { "Upload", "WF-REG-7", "MeetingRegistration", "4002", data }));
                Assert.Equal(0, Program.Main(new[] { "Upload", "WF-JOIN-3", "JoinAndRegister", "4001", data }));
            }
            finally { File.Delete(data); }
            CALNENIX.StandIn.Database.File = _database;
            var rows = Rows("WEB_SHOPPING_CART_ITEM_WORKFLOW", "").Select(r => r["WEB_SHOPPING_CART_ITEM_ID"] + ":" + Encoding.UTF8.GetString((byte[])r["WORKFLOW_DATA"]));
            // WORKFLOW_DATA holds bytes, which are decoded as UTF-8 to compare with the file's
            // text. The rows are compared in table order.
            Assert.Equal(new[] { "4002:<submission step=\"3\" />", "4001:<submission step=\"3\" />" }, rows);
        }

        [Fact]
        public void Upload_updates_only_the_workflow_data_of_the_given_cart_item()
        {
            string data = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") + ".xml");
            try
            {
                // The file is rewritten between the runs so that each cart item gets different
                // data. Both runs share workflow WF-REG-7, so the check below shows that the
                // second run touched only 4002's row.
                File.WriteAllText(data, "<submission step=\"2\" />");
                Assert.Equal(0, Program.Main(new[] { "Upload", "WF-REG-7", "MeetingRegistration", "4001", data }));
                File.WriteAllText(data, "<submission step=\"3\" />");
                Assert.Equal(0, Program.Main(new[] { "Upload", "WF-REG-7", "MeetingRegistration", "4002", data }));
            }
            finally { File.Delete(data); }
            CALNENIX.StandIn.Database.File = _database;
            var rows = Rows("WEB_SHOPPING_CART_ITEM_WORKFLOW", "").Select(r => r["WEB_SHOPPING_CART_ITEM_ID"] + ":" + Encoding.UTF8.GetString((byte[])r["WORKFLOW_DATA"]));
            // The row for 4002 comes before the one for 4001 even though 4001 was uploaded first.
            // 4001 keeps step 2 after 4002 was set to step 3.
            Assert.Equal(new[] { "4002:<submission step=\"3\" />", "4001:<submission step=\"2\" />" }, rows);
        }

        [Fact]
        public void CalculateShippingAndTaxForCart_prices_the_cart_for_the_ship_to_place_and_refuses_an_empty_cart()
        {
            // The guest cart is found by AnonymousUserID. With the amounts in the comment below,
            // tax is (35.00 + 30.00) × 0.05 = 3.25 and shipping is 4 × 7.50 = 30.00.
            var output = (CalculateShippingAndTaxForCartOutput)Program.Run("CalculateShippingAndTaxForCart", new CalculateShippingAndTaxForCartInput { AnonymousUserID = "a1b2c3d4-guest", ShipToCountry = "USA", ShipToPostalCode = "10001" });
            // lines 35.00 + 3 x 10.00 at the country's 5%; two books shipped at 7.50 a copy (1 + 3)
            Assert.Equal(new decimal?[] { 3.25m, 30.00m }, new[] { output.TotalTax, output.TotalShipping });
            Assert.Equal("USD", output.DisplayCurrency);

            // Customer 000999 has no cart items, and an empty cart makes the operation throw.
            var ex = Assert.Throws<DataServiceException>(() => Program.Run("CalculateShippingAndTaxForCart", new CalculateShippingAndTaxForCartInput { MasterCustomerId = "000999", SubCustomerId = 0 }));
            Assert.Contains("could not find shopping cart item(s)", ex.Message);
        }

        static string Cards(string customer)
        {
            // Each card becomes profile:number:expiry year-month:city, and cards are joined by ';'
            // in table order, for example "71:4111111111111111:2027-08:Chicago". The cast throws
            // if CCExpirationDate does not hold a DateTime.
            return string.Join(";", Rows("CustomerCreditCards", "MasterCustomerId = '" + customer + "'").Select(r => r["CustomerCreditCardProfileId"] + ":" + r["CCReferenceDecrypted"] + ":" + ((DateTime)r["CCExpirationDate"]).ToString("yyyy-MM") + ":" + r["CCCity"]));
        }

        [Fact]
        public void AddCustomerCreditCard_puts_the_new_card_in_place_of_the_customers_only_card()
        {
            var input = new CustomerCreditCardInput { MasterCustomerId = "000200", SubCustomerId = 0, ReceiptType = "MC", CreditCardNumber = "5105105105105100", ExpirationMonth = 6, ExpirationYear = 2029, BillingAddressStreet = "9 Elm Rd", BillingAddressCity = "Toronto" };
            Assert.True(((CustomerCreditCardOutput)Program.Run("AddCustomerCreditCard", input)).Success);
            // The only card expected for 000200 is profile 73, holding the new number, a June 2029
            // expiry and Toronto. The new card therefore takes the old card's place instead of
            // adding a row.
            Assert.Equal("73:5105105105105100:2029-06:Toronto", Cards("000200"));
        }

        [Fact]
        public void Cards_of_record_are_added_and_replaced_only_when_the_processor_approves_them()
        {
            var add = new NewCustomerCreditCardInput { MasterCustomerId = "000100", SubCustomerId = 0, CreditCardNumber = "4000056655665556", ExpirationMonth = 2, ExpirationYear = 2030, BillingAddressCity = "Chicago" };
            var replace = new UpdateCustomerCreditCardInput { MasterCustomerId = "000100", SubCustomerId = 0, CustomerCreditCardProfileId = 72, CreditCardNumber = "5200828282828210" };
            string before = Cards("000100");
            var declined = (CustomerCreditCardOutput)Program.Run("AddNewCardToCustomerSavedCreditCardsList", add);
            // NotEqual(true, …) lets Success be either false or empty.
            Assert.NotEqual(true, declined.Success);
            Assert.Equal("The card processor declined the card.", declined.AddCustomerCreditCardVI.Single().Message);
            Assert.NotEqual(true, ((CustomerCreditCardOutput)Program.Run("UpdateCustomerSavedCreditCard", replace)).Success);
            // After both declines, the customer's cards are unchanged.
            Assert.Equal(before, Cards("000100"));

            // Approve is static, so it is reset in finally; the other tests depend on cards being
            // declined by default.
            CALNENIX.API.Core.CCProcessingInterface.CardProcessor.Approve = true;
            try
            {
                Assert.True(((CustomerCreditCardOutput)Program.Run("AddNewCardToCustomerSavedCreditCardsList", add)).Success);
                Assert.True(((CustomerCreditCardOutput)Program.Run("UpdateCustomerSavedCreditCard", replace)).Success);
            }
            finally { CALNENIX.API.Core.CCProcessingInterface.CardProcessor.Approve = false; }
            // Profile 71 is unchanged. Profile 72 gets the new number but keeps its expiry and
            // city, since replace gives only the number. The added card gets profile 74, after the
            // existing 73, with a February 2030 expiry and Chicago.
            Assert.Equal("71:4111111111111111:2027-08:Chicago;72:5200828282828210:2028-02:Chicago;74:4000056655665556:2030-02:Chicago", Cards("000100"));
        }

        [Fact]
        public void UpdateCustomerSavedCreditCard_changes_only_what_the_input_gives()
        {
            var input = new UpdateCustomerCreditCardInput { MasterCustomerId = "000100", SubCustomerId = 0, CustomerCreditCardProfileId = 71, ExpirationMonth = 9, ExpirationYear = 2029, BillingAddressCity = "Evanston" };
            Assert.True(((CustomerCreditCardOutput)Program.Run("UpdateCustomerSavedCreditCard", input)).Success);
            // Only the expiry and the city change, and card 71's number stays. StartsWith leaves
            // the customer's other card out of the check.
            Assert.StartsWith("71:4111111111111111:2029-09:Evanston;", Cards("000100"));
        }

        [Fact]
        public void DeleteCardFromCustomerSavedCreditCardsList_deletes_one_card_and_refuses_an_unknown_customer()
        {
            var input = new DeleteCustomerCreditCardInput { MasterCustomerId = "000100", SubCustomerId = 0, CustomerCreditCardProfileId = 72 };
            Assert.True(((CustomerCreditCardOutput)Program.Run("DeleteCardFromCustomerSavedCreditCardsList", input)).Success);
            // Card 72 is gone and only 71 is left.
            Assert.Equal("71:4111111111111111:2027-08:Chicago", Cards("000100"));

            input.MasterCustomerId = "999999";
            // An unknown customer throws. A known customer with a wrong profile instead gets an
            // issue in the output, as the next test shows.
            var ex = Assert.Throws<DataServiceException>(() => Program.Run("DeleteCardFromCustomerSavedCreditCardsList", input));
            Assert.Contains("Invalid customer in DeleteCustomerCreditCardInput", ex.Message);
        }

        [Fact]
        public void A_card_profile_not_the_customers_is_refused_with_its_issue()
        {
            var delete = (CustomerCreditCardOutput)Program.Run("DeleteCardFromCustomerSavedCreditCardsList", new DeleteCustomerCreditCardInput { MasterCustomerId = "000100", SubCustomerId = 0, CustomerCreditCardProfileId = 73 });
            var update = (CustomerCreditCardOutput)Program.Run("UpdateCustomerSavedCreditCard", new UpdateCustomerCreditCardInput { MasterCustomerId = "000100", SubCustomerId = 0, CustomerCreditCardProfileId = 99, BillingAddressCity = "Evanston" });
            // Neither call may report success; Success may be false or empty.
            Assert.False(delete.Success == true || update.Success == true);
            Assert.Equal("The customer has no credit card of record with profile 73.", delete.AddCustomerCreditCardVI.Single().Message);
            Assert.Equal("The customer has no credit card of record with profile 99.", update.AddCustomerCreditCardVI.Single().Message);
            // Profile 73 belongs to another customer and must still exist after the refused
            // delete.
            Assert.Single(Rows("CustomerCreditCards", "CustomerCreditCardProfileId = 73"));
        }

        [Fact]
        public void MobileAddToCart_adds_the_web_product_at_the_customers_rate_structures()
        {
            var output = (MobileAddToCartOutput)Program.Run("MobileAddToCart", new MobileAddToCartInput { MasterCustomerId = "000200", SubCustomerId = 0, ProductId = 700, Qty = 2, RateStructure = "LIST", RateCode = "STD" });
            var row = Rows("WebShoppingCartItems", "WebShoppingCartItemId = " + output.CartItemId).Single();
            // The values are joined in the listed column order: customer, product, subsystem INV,
            // quantity 2, qualified rate structure LIST and currency USD. The subsystem and the
            // currency are not part of the input.
            Assert.Equal("000200/700/INV/2/LIST/USD", string.Join("/", new[] { "MasterCustomerId", "ProductId", "Subsystem", "Quantity", "QualifiedRateStructures", "PreferredCurrency" }.Select(c => row[c])));
        }

        static string Lines(ShoppingCartOrderSummaryOutput order)
        {
            // Each line reads number:product x quantity = total amount, and lines are joined by
            // ';'.
            return string.Join(";", order.Details.Select(d => d.OrderLineNumber + ":" + d.ProductID + "x" + d.Quantity + "=" + d.TotalAmount));
        }

        static CreateShoppingCartOrderInput CartOrder()
        {
            // A fresh session key for each call keeps this order apart from orders kept under any
            // other key.
            return new CreateShoppingCartOrderInput { MasterCustomerID = "000100", SubCustomerID = 0, OrderSessionStateKey = "cart-" + Guid.NewGuid().ToString("N") };
        }

        [Fact]
        public void CreateShoppingCartOrder_builds_an_order_of_the_cart_and_keeps_it_in_the_session_only()
        {
            var input = CartOrder();
            var order = (ShoppingCartOrderSummaryOutput)Program.Run("CreateShoppingCartOrder", input);
            // memberships first, then other products, then the items related to them; quantities from the cart
            Assert.Equal("1:500x1=150.00;2:610x2=700.00;3:611x1=45.00", Lines(order));
            // 150.00 + 700.00 + 45.00 = 895.00.
            Assert.Equal(895.00m, order.OrderBalance);
            // Stored reads the file, so an empty result shows the order was not written to the
            // database.
            Assert.Empty(Stored("OrderMasters", "OrderNumber = '" + order.OrderNumber + "'"));

            // Reading by session key alone is expected to return the same lines as the created
            // order.
            var kept = (ShoppingCartOrderSummaryOutput)Program.Run("GetShoppingCartOrder", new GetShoppingCartOrderInput { OrderSessionStateKey = input.OrderSessionStateKey });
            Assert.Equal(Lines(order), Lines(kept));
        }

        [Fact]
        public void CreateShoppingCartOrder_orders_an_item_that_MobileAddToCart_just_added()
        {
            Program.Run("MobileAddToCart", new MobileAddToCartInput { MasterCustomerId = "000200", SubCustomerId = 0, ProductId = 701, Qty = 3, RateStructure = "LIST", RateCode = "STD" });
            var order = (ShoppingCartOrderSummaryOutput)Program.Run("CreateShoppingCartOrder", new CreateShoppingCartOrderInput { MasterCustomerID = "000200", SubCustomerID = 0, OrderSessionStateKey = "cart-000200" });
            // Three of product 701 at 10.00 each give 30.00. The just-added item is the only line
            // of this customer's order.
            Assert.Equal("1:701x3=30.00", Lines(order));
        }

        [Fact]
        public void GetShoppingCartOrder_reads_a_stored_order_with_its_open_balance_and_refuses_an_unknown_one()
        {
            var order = (ShoppingCartOrderSummaryOutput)Program.Run("GetShoppingCartOrder", new GetShoppingCartOrderInput { OrderNumber = "2000001" });
            Assert.Equal("1:700x1=35.00;2:701x2=20.00", Lines(order));
            // The lines total 35.00 + 20.00 = 55.00, yet the expected balance is 45.00, so the
            // balance is the order's open amount rather than the sum of its lines.
            Assert.Equal(45.00m, order.OrderBalance);

            var ex = Assert.Throws<DataServiceException>(() => Program.Run("GetShoppingCartOrder", new GetShoppingCartOrderInput { OrderNumber = "2999999" }));
            Assert.Contains("Order #2999999 not found", ex.Message);
        }

        [Fact]
        public void GetShoppingCartOrder_lists_a_line_whose_product_is_not_loaded()
        {
            var products = CALNENIX.StandIn.Database.Data.Tables["Products"];
            // Only the in-memory product row for 701 is removed, and the order line that names it
            // must still be listed with its amounts.
            products.Rows.Remove(products.Select("ProductId = 701")[0]);
            var order = (ShoppingCartOrderSummaryOutput)Program.Run("GetShoppingCartOrder", new GetShoppingCartOrderInput { OrderNumber = "2000001" });
            Assert.Equal("1:700x1=35.00;2:701x2=20.00", Lines(order));
        }

        [Fact]
        public void UpdateShoppingCartOrder_bills_one_line_later_and_leaves_the_rest_due_now()
        {
            var create = CartOrder();
            Program.Run("CreateShoppingCartOrder", create);
            var order = (ShoppingCartOrderSummaryOutput)Program.Run("UpdateShoppingCartOrder", new UpdateShoppingCartOrderInput { OrderSessionStateKey = create.OrderSessionStateKey, OrderLineNumber = 2, BillMeLater = true });
            Assert.Equal(new decimal?[] { 700.00m, 195.00m }, new[] { order.BillMeLaterAmount, order.CurrentDueAmount });
        }

        static SaveShoppingCartOrderInput Payment(string key)
        {
            return new SaveShoppingCartOrderInput { OrderSessionStateKey = key, ReceiptType = "VISA", CreditCardNumber = "4111111111111111", ExpirationMonth = 8, ExpirationYear = 2027, CurrencyCode = "USD", PayorName = "Ann Lee" };
        }

        [Fact]
        public void SaveShoppingCartOrder_stores_the_order_and_its_receipt_only_when_the_card_is_approved()
        {
            var create = CartOrder();
            string number = ((ShoppingCartOrderSummaryOutput)Program.Run("CreateShoppingCartOrder", create)).OrderNumber;

            // The processor declines by default, so the first save gives an issue and writes no
            // order.
            var declined = (CreateOrderOutput)Program.Run("SaveShoppingCartOrder", Payment(create.OrderSessionStateKey));
            Assert.Equal("The card was declined.", declined.CreateOrderVI.Single().Message);
            Assert.Empty(Stored("OrderMasters", "OrderNumber = '" + number + "'"));

            CALNENIX.API.Core.CCProcessingInterface.CardProcessor.Approve = true;
            CreateOrderOutput saved;
            try { saved = (CreateOrderOutput)Program.Run("SaveShoppingCartOrder", Payment(create.OrderSessionStateKey)); }
            finally { CALNENIX.API.Core.CCProcessingInterface.CardProcessor.Approve = false; }
            // The saved order keeps the number CreateShoppingCartOrder gave it, along with all
            // three of its lines.
            Assert.Equal(number + "/1,2,3", saved.OrderNumber + "/" + saved.OrderLineNumbers);
            Assert.Equal(3, Stored("OrderDetails", "OrderNumber = '" + number + "'").Length);
            // Single requires the file to hold exactly one receipt after the save, for the full
            // balance of 895.00.
            Assert.Equal(895.00m, (decimal)Stored("ARReceipts", "").Single()["ActualAmount"]);
            // the ordered items leave the cart; the wish list stays
            Assert.Equal(new object[] { 4004L }, Stored("WebShoppingCartItems", "MasterCustomerId = '000100'").Select(r => r["WebShoppingCartItemId"]));
        }

        [Fact]
        public void CreateAndSaveShoppingCartOrderForSimpleProducts_pays_the_kept_order_of_a_known_customer()
        {
            var create = CartOrder();
            string number = ((ShoppingCartOrderSummaryOutput)Program.Run("CreateShoppingCartOrder", create)).OrderNumber;
            var input = new CreateAndSaveOrderForSimpleProductsInput { MasterCustomerID = "000100", SubCustomerID = 0, OrderNumber = number, OrderSessionStateKey = create.OrderSessionStateKey, CreditCardNumber = "4111111111111111", ExpirationMonth = 8, ExpirationYear = 2027, CurrencyCode = "USD", PayorName = "Ann Lee" };

            // The same input is sent twice: declined first, then approved. It pays the order kept
            // under the session key CreateShoppingCartOrder used.
            Assert.Equal("The card was declined.", ((CreateOrderOutput)Program.Run("CreateAndSaveShoppingCartOrderForSimpleProducts", input)).CreateOrderVI.Single().Message);
            Assert.Empty(Stored("OrderMasters", "OrderNumber = '" + number + "'"));

            CALNENIX.API.Core.CCProcessingInterface.CardProcessor.Approve = true;
            CreateOrderOutput paid;
            try { paid = (CreateOrderOutput)Program.Run("CreateAndSaveShoppingCartOrderForSimpleProducts", input); }
            finally { CALNENIX.API.Core.CCProcessingInterface.CardProcessor.Approve = false; }
            Assert.Equal(number + "/1,2,3", paid.OrderNumber + "/" + paid.OrderLineNumbers);
            // After payment, exactly one stored order row carries the number.
            Assert.Single(Stored("OrderMasters", "OrderNumber = '" + number + "'"));
            Assert.Equal(895.00m, (decimal)Stored("ARReceipts", "").Single()["ActualAmount"]);
        }
    }
}
