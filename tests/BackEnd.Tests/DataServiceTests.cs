/*
 * Runs three data-service operations by name through Program.Run against a private copy of
 * data/Database.xml. xUnit builds a new instance for each test, so the constructor copies the
 * example file to a unique temporary path and points CALNENIX.StandIn.Database.File at it before
 * the test body runs. Dispose then deletes that copy. As a result, a write made by one test, such
 * as a cancelled order line, cannot change what another test reads.
 */
using System;
using System.Data.Services;
using System.IO;
using System.Linq;
using DataServicesHost;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Xunit;

namespace BackEnd.Tests
{
    /// <summary>Data-service operations, each run through the host's dispatch (006 -> 005 -> 003), on a
    /// copy of the host's example database.</summary>
    public class DataServiceTests : IDisposable
    {
        /// <summary>
        /// The Guid in "N" form is 32 hex digits without hyphens, which gives every test instance
        /// its own file name in the temp folder.
        /// </summary>
        readonly string _database = Path.Combine(Path.GetTempPath(), "BackEnd.Tests." + Guid.NewGuid().ToString("N") + ".xml");

        public DataServiceTests()
        {
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data/Database.xml"), _database);
            // The copy must exist before this setting is assigned, and the setting must be
            // assigned before any Program.Run call, since every operation reads through it.
            CALNENIX.StandIn.Database.File = _database;
        }

        public void Dispose()
        {
            File.Delete(_database);
        }

        [Fact]
        public void AuthorizeMilerelUser_authorizes()
        {
            // Program.Run returns a general result that is cast to the operation's output type; if
            // the dispatch returns another type, the cast throws InvalidCastException.
            var output = (AuthorizeMilerelUserOutput)Program.Run("AuthorizeMilerelUser", new AuthorizeMilerelUserInput { UserId = "JDOE" });
            Assert.True(output.Success);
        }

        [Fact]
        public void ConvertCurrencyAmountList_converts_each_amount_at_its_currency_rate()
        {
            var input = new ConvertCurrencyAmountListInput();
            input.AmountList.Add(new ConvertCurrencyAmountInput { AmountValue = 100m, BaseCurrencyCode = "USD", CurrencyCode = "CAD" });
            input.AmountList.Add(new ConvertCurrencyAmountInput { AmountValue = 250.50m, BaseCurrencyCode = "USD", CurrencyCode = "EUR" });

            var output = ((ConvertCurrencyAmountListOutput)Program.Run("ConvertCurrencyAmountList", input)).AmountList.ToList();

            Assert.Equal(new[] { "CAD", "EUR" }, output.Select(a => a.CurrencyCode));
            // The array is decimal? because AmountValue is nullable; the outputs must keep the
            // input order, so CAD comes first and EUR second.
            Assert.Equal(new decimal?[] { 135.00m, 230.46m }, output.Select(a => a.AmountValue));
        }

        [Fact]
        public void CancelOrder_cancels_one_line_and_refuses_an_unknown_order()
        {
            var output = (CancelOrderOutput)Program.Run("CancelOrder", new CancelOrderInput { OrderNumber = "1000002", OrderLineNumber = 2 });
            Assert.True(output.Result);

            // Repeating the same cancellation reports false through Result instead of throwing, so
            // a line that is already cancelled is not an error.
            var again = (CancelOrderOutput)Program.Run("CancelOrder", new CancelOrderInput { OrderNumber = "1000002", OrderLineNumber = 2 });
            Assert.False(again.Result);

            // An order number with no matching order raises DataServiceException even though no
            // line number is given.
            Assert.Throws<DataServiceException>(() => Program.Run("CancelOrder", new CancelOrderInput { OrderNumber = "9999999" }));
        }
    }
}
