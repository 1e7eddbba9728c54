/*
 * Returns the donation products listed by the stored procedure usp_WEB_GetDonationsListing.
 * DoProcess wraps the items produced by GetDonationsListingItems. That method runs the procedure
 * through LoadDonationsFromDatabase and maps each row of the first result table to a
 * DonationsListingItem. GetDonationsListingItems is public, so it can also be called without going
 * through DoProcess.
 */
using System;
using System.Data;
using System.Data.Objects.DataClasses;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using System.Linq;
using Milerel.Logging;
using CALNENIX.SqlObjects;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    internal class GetDonationsListing : IServiceOperationManager
    {
        #region Private Class Variables

        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        #endregion Private Class Variables

        public BusinessEntity DoProcess(Milerel.Persistence.IBocStateProvider provider, BusinessEntity entity)
        {
            GetDonationsListingInput input = (GetDonationsListingInput)entity;

            EntityCollection<DonationsListingItem> donations = GetDonationsListingItems(input);

            return new GetDonationsListingOutput
                       {
                           ListingItems = donations
                       };
        }

        public EntityCollection<DonationsListingItem> GetDonationsListingItems(GetDonationsListingInput input)
        {
            var donationsListing = new EntityCollection<DonationsListingItem>();

            DataRowCollection rows = LoadDonationsFromDatabase(input);

            _logger.Debug("Converting output from DB to GetDonationsListingInput DTOs.");
            // Items are added in the order the procedure returns the rows; no sorting or
            // deduplication happens here.
            foreach (DataRow row in rows)
            {
                DonationsListingItem donationItem = CreateDonationsListingItem(row);
                donationsListing.Add(donationItem);
            }

            _logger.Debug("number of donations returned: {0}", donationsListing.Count);
            return donationsListing;
        }

        private DataRowCollection LoadDonationsFromDatabase(GetDonationsListingInput input)
        {
            _logger.Debug("Loading donations information from DB using usp_WEB_GetDonationsListing");

            // Org and org unit are always sent. The product class filter, product id filter and
            // currency code are added only when not null, so an omitted filter is simply absent
            // from the call.
            IStoredProcedureRequest request = new StoredProcedureRequest("usp_WEB_GetDonationsListing")
                .AddInputParam("ip_org_id", ProductHelpers.OrgId)
                .AddInputParam("ip_org_unit_id", ProductHelpers.OrgUnitId)
                .AddInputParamIfNotNull("ip_product_class_code_filter", input.ProductClassCodeFilter)
                .AddInputParamIfNotNull("ip_product_id_filter", input.ProductIdFilter)
                .AddInputParamIfNotNull("ip_currency_code", input.CurrencyCode);

            IQueryResult queryResult = CALNENIX.Global.App.Execute(request);
            // A failed call, or one that returned no tables, is passed to ThrowFriendlyMessage
            // with the operation name. Otherwise only the first table is read.
            if (!queryResult.Success || queryResult.DataSet.Tables.Count == 0)
            {
                ProductHelpers.ThrowFriendlyMessage(queryResult, "GetDonationsListing");
                return null;
            }

            return queryResult.DataSet.Tables[0].Rows;
        }

        /// <summary>
        /// Maps one result row by column name: the two product ids are read as long values and the
        /// remaining columns as strings.
        /// </summary>
        private DonationsListingItem CreateDonationsListingItem(DataRow row)
        {
            var donationItem = new DonationsListingItem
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
            return donationItem;
        }
    }
}
