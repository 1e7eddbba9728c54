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
        readonly string _database = Path.Combine(Path.GetTempPath(), "BackEnd.Tests.cart." + Guid.NewGuid().ToString("N") + ".xml");

        public CartTests()
        {
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data/cart.xml"), _database);
            CALNENIX.StandIn.Database.File = _database;
        }

        public void Dispose()
        {
            File.Delete(_database);
        }

        static DataRow[] Rows(string table, string where)
        {
            return CALNENIX.StandIn.Database.Data.Tables[table].Select(where, "");
        }

        static long[] CartIds(string where)
        {
            return Rows("WebShoppingCartItems", where).Select(r => Convert.ToInt64(r["WebShoppingCartItemId"])).OrderBy(i => i).ToArray();
        }

        [Fact]
        public void GetPaymentType_lists_card_types_and_allows_echeck_and_paypal_of_the_open_batch()
        {
            var output = (GetPaymentTypeOutput)Program.Run("GetPaymentType", new GetPaymentTypeInput { CurrencyCode = "USD" });
            Assert.Equal(new[] { "VISA", "MC" }, output.CreditCardTypes.Select(t => t.ReceiptType));
            Assert.Equal("WEB-2026-12", output.Batch);
            Assert.True(output.AllowECheck == true && output.PersonalIdentifierRequiredFlag == true && output.AllowPayPal == true);
            Assert.Equal("OBNPP", output.PayPalMerchant);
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
            Assert.Equal(new long?[] { 4001, 4002 }, output.ShoppingCartItems.Select(i => (long?)i.CartItemId));
        }

        [Fact]
        public void TransferCart_moves_guest_items_to_the_customer_at_a_rate_the_customer_qualifies_for()
        {
            var output = (TransferCartOutput)Program.Run("TransferCart", new TransferCartInput { GUID = "a1b2c3d4-guest", MasterCustomerId = "000100", SubCustomerId = 0 });
            Assert.True(output.Success);
            // 4005: no member price, unknown rate OLD -> list default STD; 4006: first member rate MBR
            var moved = Rows("WebShoppingCartItems", "WebShoppingCartItemId >= 4005").Select(r => r["MasterCustomerId"] + "/" + r["RateStructure"] + "/" + r["RateCode"] + "/" + r["PreferredCurrency"]);
            Assert.Equal(new[] { "000100/LIST/STD/CAD", "000100/MEMBER/MBR/CAD" }, moved);
        }

        [Fact]
        public void DeleteWebShoppingCartItems_removes_chosen_items_with_their_related_ones_or_refuses_without_a_customer()
        {
            var input = new DeleteWebShoppingCartItemsInput { MasterCustomerId = "000100", SubCustomerId = 0 };
            input.Items.Add(new DeleteWebShoppingCartItemInput { WebShoppingCartItemId = 4002 });
            Assert.True(((DeleteWebShoppingCartItemsOutput)Program.Run("DeleteWebShoppingCartItems", input)).Success);
            Assert.Equal(new long[] { 4001, 4004 }, CartIds("MasterCustomerId = '000100'"));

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

            long[] added = CartIds("MasterCustomerId = '000200'");
            Assert.Equal(2, added.Length);
            Assert.Equal(added[0], output.WebShoppingCartItemId);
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

            var items = ((AddListOfProductsToCartOutput)Program.Run("AddListOfProductsToCart", input)).WebShoppingCartItems.ToList();

            var products = items.Select(i => Convert.ToInt64(Rows("WebShoppingCartItems", "WebShoppingCartItemId = " + i.WebShoppingCartItemId)[0]["ProductId"]));
            Assert.Equal(new long[] { 610, 611, 500 }, products);
            Assert.Equal(items[0].WebShoppingCartItemId, items[1].RelatedWebShoppingCartItem);

            var empty = Assert.Throws<DataServiceException>(() => Program.Run("AddListOfProductsToCart", new AddListOfProductsToCartInput { MasterCustomerId = "000300" }));
            Assert.Contains("Product List is Empty", empty.Message);
        }

        [Fact]
        public void Upload_updates_the_workflow_data_of_a_cart_item_or_adds_it()
        {
            string data = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") + ".xml");
            File.WriteAllText(data, "<submission step=\"3\" />");
            try
            {
                Assert.Equal(0, Program.Main(new[] { "Upload", "WF-REG-7", "MeetingRegistration", "4002", data }));
                Assert.Equal(0, Program.Main(new[] { "Upload", "WF-JOIN-3", "JoinAndRegister", "4001", data }));
            }
            finally { File.Delete(data); }
            CALNENIX.StandIn.Database.File = _database;
            var rows = Rows("WEB_SHOPPING_CART_ITEM_WORKFLOW", "").Select(r => r["WEB_SHOPPING_CART_ITEM_ID"] + ":" + Encoding.UTF8.GetString((byte[])r["WORKFLOW_DATA"]));
            Assert.Equal(new[] { "4002:<submission step=\"3\" />", "4001:<submission step=\"3\" />" }, rows);
        }

        [Fact]
        public void CalculateShippingAndTaxForCart_prices_the_cart_for_the_ship_to_place_and_refuses_an_empty_cart()
        {
            var output = (CalculateShippingAndTaxForCartOutput)Program.Run("CalculateShippingAndTaxForCart", new CalculateShippingAndTaxForCartInput { AnonymousUserID = "a1b2c3d4-guest", ShipToCountry = "USA", ShipToPostalCode = "10001" });
            // lines 35.00 + 3 x 10.00 at the country's 5%; two books shipped at 7.50 a copy (1 + 3)
            Assert.Equal(new decimal?[] { 3.25m, 30.00m }, new[] { output.TotalTax, output.TotalShipping });
            Assert.Equal("USD", output.DisplayCurrency);

            var ex = Assert.Throws<DataServiceException>(() => Program.Run("CalculateShippingAndTaxForCart", new CalculateShippingAndTaxForCartInput { MasterCustomerId = "000999", SubCustomerId = 0 }));
            Assert.Contains("could not find shopping cart item(s)", ex.Message);
        }
    }
}
