using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Logging;
using Milerel.Persistence;
using System;
using CALNENIX.API.CachedApplicationData;
using CALNENIX.API.WebInfo;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    /// <summary>
    /// Returns name, description, prices, meeting dates and currency symbol for one product, priced
    /// for the given customer when one is known.
    /// </summary>
    class GetMeetingQuickInfo : IServiceOperationManager
    {
        #region constructor
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();
        #endregion

        #region methods
        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {
            _logger.Trace("GetMeetingQuickInfo called");

            var returnobj = new GetMeetingQuickInfoOutput();
            var input = (GetMeetingQuickInfoInput)entity;

            var rateStructure = string.Empty;
            var masterCustomerID = string.Empty;
            // Default and member rate structures plus the organization currency are read from
            // cache before the try, so a failure here is not wrapped by the catch below.
            var defaultRateStructure = ApplicationDataCache.get_DefaultRateStructure(ProductHelpers.OrgId, ProductHelpers.OrgUnitId).RateStructure;
            var memberRateStructure = ApplicationDataCache.get_MemberRateStructure(ProductHelpers.OrgId, ProductHelpers.OrgUnitId).RateStructure;
            var currency = ApplicationDataCache.get_ApplicationOrganization(ProductHelpers.OrgId).CurrencyCodeString;

            try
            {
                masterCustomerID = input.MasterCustomerID.GetNullAsEmptyString();
                rateStructure = defaultRateStructure;
                // A missing sub customer id is treated as 0.
                int? iSubCustomerID = 0;

                if (input.SubCustomerID.HasValue)
                    iSubCustomerID = input.SubCustomerID.Value;

                // With no master customer id the default rate structure is kept; otherwise the
                // customer's qualified rate structure replaces it.
                if (masterCustomerID.Length > 0)
                {
                    rateStructure = ProductHelpers.GetQualifiedRateStructure(masterCustomerID, Convert.ToInt32(iSubCustomerID), masterCustomerID, Convert.ToInt32(iSubCustomerID));
                }

                // Only the first returned product view is used; an empty result throws and is
                // reported through the catch.
                ITmarWebProductView product = ProductHelpers.GetProductInfo(input.ProductID.ToString(), rateStructure, defaultRateStructure, memberRateStructure, input.CurrencyCode, currency)[0];
                returnobj.ProductName = product.LongName;
                returnobj.Description = product.WebShortDescription;
                returnobj.MemberPrice = product.MemberPrice;
                returnobj.ListPrice = product.ListPrice;
                returnobj.YourPrice = product.YourPrice;
                returnobj.MeetingStartDate = product.MeetingStartDate;
                returnobj.MeetingEndDate = product.MeetingEndDate;
                returnobj.TimezoneCode = product.MeetingTimeZone;
                returnobj.ProductStatusCodeString = product.ProductStatusCodeString;

                var currencyHelper = new Helpers.Helpers.WebCurrencyConversionHelper(input.CurrencyCode);

                returnobj.CurrencySymbol = currencyHelper.CurrencySymbol;

                return returnobj;
            }
            catch (Exception ex)
            {
                // The full exception text, including stack trace, is appended to the message sent
                // back.
                throw ValidationHelpers.CreateException("DoProcess -GetMeetingQuickInfo: Error encountered while fetching Get Meeting Quick Info." + ex.ToString());
            }
        }

        #endregion
    }
}
