/*
 * Builds the list of donation causes for display. DoProcess casts the input and wraps the items
 * from GetDonationsListingItems in the output. That method asks LoadDonationsFromDatabase for rows
 * from the usp_WEB_GetDonationsListing stored procedure and turns each row into a
 * DonationsListingItem through CreateDonationsListingItem, keeping the order the procedure
 * returns.
 */
using System;
using System.Linq;
using System.Text;
using System.Data.Objects.DataClasses;
using System.Data;
using static CALNENIX.Global;

using Milerel.DataServices.Common.Interfaces;
using Milerel.Persistence;
using Milerel.Logging;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.DataServices.Business.Base.Helpers;

using CALNENIX.SqlObjects;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
	using static ModExtensions;

    class GetDonationsListing : IServiceOperationManager
    {
        static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {
            var input = (GetDonationsListingInput)entity;

			var listingItems = GetDonationsListingItems(input);

			var output = new GetDonationsListingOutput
			{
				ListingItems = listingItems
			};
			

            return output;
        }

		/// <summary>
		/// Public, so callers can get the item collection without going through DoProcess; the
		/// collection is empty when the procedure returns no rows.
		/// </summary>
		public EntityCollection<DonationsListingItem> GetDonationsListingItems(GetDonationsListingInput input)
		{
			var output = new EntityCollection<DonationsListingItem>();
			
			var dataFromDb = LoadDonationsFromDatabase(input);
			_logger.Debug("Converting output from DB to GetDonationsListingInput DTOs.");
			foreach (DataRow row in dataFromDb)
			{
				var outputItem = CreateDonationsListingItem(row);
				output.Add(outputItem);
			}
			_logger.Debug("number of donations returned: {0}", output.Count);
			return output;
		}

		private DataRowCollection LoadDonationsFromDatabase(GetDonationsListingInput input)
		{
			_logger.Debug("Loading donations information from DB using usp_WEB_GetDonationsListing");
			// Organization and unit ids are always sent, while the product class, product id and
			// currency filters go through AddInputParamIfNotNull instead of AddInputParam.
			var spRequest = new StoredProcedureRequest("usp_WEB_GetDonationsListing")
				.AddInputParam("ip_org_id", ProductHelpers.OrgId)
				.AddInputParam("ip_org_unit_id", ProductHelpers.OrgUnitId)
				.AddInputParamIfNotNull("ip_product_class_code_filter", input.ProductClassCodeFilter)
				.AddInputParamIfNotNull("ip_product_id_filter", input.ProductIdFilter)
				.AddInputParamIfNotNull("ip_currency_code", input.CurrencyCode);
				

			var queryResults = App.Execute(spRequest);

			// A failed call or a result with no tables is handed to
			// ProductHelpers.ThrowFriendlyMessage with the operation name; otherwise only the
			// first table's rows are used.
			if (!queryResults.Success || queryResults.DataSet.Tables.Count == 0)
			{
				ProductHelpers.ThrowFriendlyMessage(queryResults, "GetDonationsListing");
				return null;
			}
			var dataBaseResults = queryResults.DataSet.Tables[0];
			return dataBaseResults.Rows;
		}

		/// <summary>
		/// Maps one row by column name: both product ids are read as long values and the text
		/// columns through GetString, using the row helpers imported from ModExtensions.
		/// </summary>
		private DonationsListingItem CreateDonationsListingItem(DataRow row)
		{
			var listingItem = new DonationsListingItem
			{
				CashProductId = row.GetValue<long>("CASH_PRODUCT_ID"),
				PledgeProductId = row.GetValue<long>("PLEDGE_PRODUCT_ID"),
				ProductCode = row.GetString("PRODUCT_CODE"),
				ProductClassCode = row.GetString("PRODUCT_CLASS_CODE"),
				CauseName = row.GetString("CAUSE_NAME"),
				Description = row.GetString("DESCRIPTION"),
				LargeImageFileName = row.GetString("LARGE_IMAGE_FILE_NAME"),
				LongDescription = row.GetString("LONG_DESCRIPTION")
			};
			return listingItem;
		}
    }
}
