/*
 * Assembles what a meeting registration view needs for one product and customer. DoProcess reads
 * the default and member rate structures and the base currency from the application data cache,
 * resolves the ship-to customer, settles the qualified rate structures and copies the cached
 * product detail into the output. If exactly one existing registration is found, the order fields
 * are copied and the saved order lines are loaded once through GetSavedDetailLinesFromOrder for
 * the daily, session and related lookups. The rate list from BuildYourMeetingRates then decides
 * whether the order's rate replaces the computed price. Daily rates, daily products, badges and
 * the included package complete the output.
 */
using System;
using System.Linq;
using System.Data;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Business.Base.Interfaces;
using System.Globalization;
using Microsoft.Http;
using Milerel.DataServices.Common;
using CALNENIX.API.ApplicationInfo;
using CALNENIX.API.WebInfo;
using CALNENIX.API;
using CALNENIX.API.CachedApplicationData;
using CALNENIX.Interfaces;
using CALNENIX.DataAccess;
using Milerel.DataServices.Business.Base.Helpers.Helpers;
using Milerel.Logging;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    internal class MtgRegCustomerProductList : IServiceOperationManager
    {
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();
        /// <summary>
        /// The cast on the entity runs before the try block, so an entity of another type throws
        /// InvalidCastException unwrapped. A null entity passes the cast and fails on the first
        /// field read, inside the try.
        /// </summary>
        public BusinessEntity DoProcess(Milerel.Persistence.IBocStateProvider provider, BusinessEntity entity)
        {
            _logger.Trace("MtgRegCustomerProductList called");
            MtgRegCustomerProductListOutput output = new MtgRegCustomerProductListOutput();
            var meeitingCustomerProductApiInput = (MtgRegCustomerProductListInput)entity;
            // These cache reads also run outside the try block, so their failures reach the caller
            // unwrapped. Both rate structures and the base currency are reused by every price
            // lookup below.
            var structure = CALNENIX.API.CachedApplicationData.ApplicationDataCache.DefaultRateStructure(ProductHelpers.OrgId, ProductHelpers.OrgUnitId).RateStructure;
            var memberRateStructure = CALNENIX.API.CachedApplicationData.ApplicationDataCache.MemberRateStructure(ProductHelpers.OrgId, ProductHelpers.OrgUnitId).RateStructure; ;
            var organizationBaseCurrency = CALNENIX.API.CachedApplicationData.ApplicationDataCache.ApplicationOrganization(ProductHelpers.OrgId).CurrencyCodeString;
            try
            {
                var masterCustomerId = meeitingCustomerProductApiInput.MasterCustomerID;
                var subCustomerId = meeitingCustomerProductApiInput.SubCustomerID;
                // Ship-to ids start as the ordering customer's ids and are replaced only by a
                // non-empty ShipMasterCustomerID and a ShipSubCustomerID of zero or more. For
                // example, an empty ship master with ship sub -1 leaves the ship-to equal to the
                // orderer.
                var shipMasterCustomerId = meeitingCustomerProductApiInput.MasterCustomerID;
                var shipSubCustomerId = meeitingCustomerProductApiInput.SubCustomerID;
                if (!string.IsNullOrEmpty(meeitingCustomerProductApiInput.ShipMasterCustomerID))
                {
                    shipMasterCustomerId = meeitingCustomerProductApiInput.ShipMasterCustomerID;
                }
                if (meeitingCustomerProductApiInput.ShipSubCustomerID != null && meeitingCustomerProductApiInput.ShipSubCustomerID >= 0)
                {
                    shipSubCustomerId = (int)meeitingCustomerProductApiInput.ShipSubCustomerID;
                }
                // When the caller passes no qualified rate structures, they are computed from both
                // the ship-to and the ordering customers. A passed value is used exactly as given.
                if (string.IsNullOrEmpty(meeitingCustomerProductApiInput.QualifiedRateStructures))
                {
                    _logger.Trace("GetQualifiedRateStructure called from MtgRegCustomerProductList Service operation. Qualifiedstructres should have been passed as input paratmeter, this will degrade  perfomance");
                    output.QualifiedRateStructures = ProductHelpers.GetQualifiedRateStructure(shipMasterCustomerId, shipSubCustomerId, masterCustomerId, subCustomerId);
                }
                else
                {
                    _logger.Trace("Qualifiedstructres been passed as input paratmeter to MtgRegCustomerProductList Service operation");
                    output.QualifiedRateStructures = meeitingCustomerProductApiInput.QualifiedRateStructures;
                }
                // Only the first product-info entry is used. An empty result throws, and the catch
                // below turns that into the wrapped exception.
                var meetingProductDetail = ProductHelpers.GetProductInfo(meeitingCustomerProductApiInput.ProductID.ToString(CultureInfo.InvariantCulture), output.QualifiedRateStructures, structure, memberRateStructure, meeitingCustomerProductApiInput.CurrencyCode, organizationBaseCurrency)[0];
                output.GroupProductID = meetingProductDetail.ProductId;
                output.ProductName = meetingProductDetail.ShortName;
                output.ShortDescription = meetingProductDetail.WebShortDescription;
                output.MemberPrice = meetingProductDetail.MemberPrice;
                output.ListPrice = meetingProductDetail.ListPrice;
                // This starts false and becomes true only when a daily product list is built
                // further down.
                output.IsDailyProductExists = false;
                var currencyConversionHelper = new WebCurrencyConversionHelper(meeitingCustomerProductApiInput.CurrencyCode);
                output.CurrencySymbol = currencyConversionHelper.CurrencySymbol;
                // The symbol and precision come from the requested currency code, not the
                // organization base currency.
                output.Precision = (short)currencyConversionHelper.CurrencyPrecision;
                output.ShortDescription = meetingProductDetail.WebShortDescription;
                output.LongDescription = meetingProductDetail.WebLongDescription;
                output.MeetingBeginDate = meetingProductDetail.MeetingStartDate;
                output.MeetingEndDate = meetingProductDetail.MeetingEndDate;
                output.TimeZone = GetTimZoneId(meetingProductDetail.MeetingTimeZone);
                output.BadgePreviewFormat = meetingProductDetail.BadgeFormat;
                output.DisplayBadgePreview = meetingProductDetail.DisplayBadgOnWebFlag;
                output.MeetingBadgeConfigID = meetingProductDetail.MeetingBadgeConfigMasterId;
                output.FacilityName = meetingProductDetail.FacilityName;
                output.RegistrationEndDate = meetingProductDetail.MeetingLastRegistrationDate;
                output.TimeZoneID = meetingProductDetail.TimeZoneId;
                // A session room, with null treated as empty, takes priority over the meeting
                // location.
                if (meetingProductDetail.SessionRoom.GetNullAsEmptyString().Length > 0)
                    output.Location = meetingProductDetail.SessionRoom;
                else
                    output.Location = meetingProductDetail.MeetingLocation;
                
                output.MtgIncludedComponents = ProductHelpers.UpdateProductComponents(Convert.ToString(output.GroupProductID));

                // your price?
                output.YourPrice = meetingProductDetail.YourPrice;
                output.YourPriceRateCode = meetingProductDetail.YourPriceRateCode;
                output.YourPriceRateStructure = meetingProductDetail.YourPriceRateStructure;
                // The rate code is looked up in the MTG subsystem, and both descriptions fall back
                // to an empty string when the cache has no entry. These values may be replaced
                // below if an existing order's rate qualifies.
                output.YourRateCodeDescr = GetRateCodeDescription(output.YourPriceRateCode, "MTG");
                output.YourRateStructureDescr = GetRateStructureDescription(output.YourPriceRateStructure);
                output.TotalFreeBadges = meetingProductDetail.YourPriceMaxBadges;
                output.QuestionaireTitle = meetingProductDetail.QuestionnaireTitle;
                output.IsSimpleMeeting = meetingProductDetail.IsSimpleMeeting;
                output.DisplayEmergencyContact = meetingProductDetail.DisplayEmergencyContact;
                output.DisplaySpecialNeeds = meetingProductDetail.DisplaySpecialNeedsControl;
                output.TwitterHashTag = meetingProductDetail.TwitterHashtag;
                // Line breaks in the facility address become "|" so the address travels as one
                // line; "Hall A\r\nMain St" becomes "Hall A|Main St".
                output.FacilityAddress = meetingProductDetail.FacilityAddress.Replace("\r\n", "|");

                output.MembersOnly = meetingProductDetail.MembersOnlyFlag;
                output.DisplayContactInformation = meetingProductDetail.WebDisplayRegistrantContactInfoFlag;
                output.ShowEmployeesToNonManagersFlag = meetingProductDetail.ShowEmployeesToNonManagersFlag;
                output.AllowRegistrationOfOthers = meetingProductDetail.AllowRegistrationOfOthersFlag;
                output.AllowGroupPurchase = meetingProductDetail.AllowGroupPurchase;






                // The lookup uses the ship-to customer. The customer counts as registered only
                // when the first table holds exactly one row, so zero or several rows leave
                // OrderNumber unset and skip every order-based step below.
                var alreadyRegisterMeetingInfo = MeetingHelper.AlreadyRegisteredMeetingInfo(meeitingCustomerProductApiInput.ProductID, shipMasterCustomerId, shipSubCustomerId);
                if (alreadyRegisterMeetingInfo.Tables.Count > 0 && alreadyRegisterMeetingInfo.Tables[0].Rows.Count == 1)
                {
                    // The stored amount and rate structure are kept only when the ship-to customer
                    // is the ordering customer. The resolved ship-to ids are compared, so ids that
                    // defaulted to the orderer count as the same customer.
                    if (string.Equals(masterCustomerId, shipMasterCustomerId, StringComparison.InvariantCultureIgnoreCase) && subCustomerId == shipSubCustomerId)
                    {
                        output.OrderAmount = Convert.ToDecimal(alreadyRegisterMeetingInfo.Tables[0].Rows[0]["ACTUAL_TOTAL_AMOUNT"]);
                        output.OrderRateStructure = alreadyRegisterMeetingInfo.Tables[0].Rows[0]["RATE_STRUCTURE"].GetNullAsEmptyString();
                    }
                    else
                    {
                        // for different shipment lets overwrite ACTUAL_TOTAL_AMOUNT and RATE_STRUCTURE
                        output.OrderAmount = output.YourPrice;
                        output.OrderRateStructure = output.QualifiedRateStructures;
                    }
                    output.IsAlreadyRegistered = true;
                    output.OrderNumber = alreadyRegisterMeetingInfo.Tables[0].Rows[0]["ORDER_NO"].GetNullAsEmptyString();
                    // A DBNull ORDER_LINE_NO makes Convert.ToInt32 throw, and the whole call fails
                    // through the catch.
                    output.OrderLineNumber = Convert.ToInt32(alreadyRegisterMeetingInfo.Tables[0].Rows[0]["ORDER_LINE_NO"]);
                    output.OrderRateCode = alreadyRegisterMeetingInfo.Tables[0].Rows[0]["RATE_CODE"].GetNullAsEmptyString();
                    output.OrderCurrencyCode = alreadyRegisterMeetingInfo.Tables[0].Rows[0]["CURRENCY_CODE"].GetNullAsEmptyString();

                    // The sub id is narrowed to short for the query, so a value above 32767 throws
                    // OverflowException. The returned view is passed unchanged to the daily,
                    // session and related lookups.
                    var savedDetailLinesorder = GetSavedDetailLinesFromOrder(output.OrderNumber, shipMasterCustomerId, Convert.ToInt16(shipSubCustomerId));

                    // saved meeting badges to show on front end && saved orders
                    output.SavedMeetingBadges = MeetingHelper.GetSavedMeetingBadges(output.OrderNumber);

                    // Get the saved daily, session and related products.
                    output.SavedDailyProducts = MeetingHelper.GetSavedDailyProducts(output.OrderNumber, Convert.ToInt32(output.OrderLineNumber), savedDetailLinesorder);
                    output.SavedSessionProducts = MeetingHelper.GetSavedSessionProducts(output.OrderNumber, Convert.ToInt32(output.OrderLineNumber), savedDetailLinesorder);
                    output.SavedRelatedProducts = MeetingHelper.GetSavedRelatedProducts(output.OrderNumber, Convert.ToInt32(output.OrderLineNumber), savedDetailLinesorder);
                }

                // build all the qualified rates for the meeting
                output.MtgQualifiedRateList = BuildYourMeetingRates(meeitingCustomerProductApiInput.ProductID, output.YourPriceRateStructure, organizationBaseCurrency, meeitingCustomerProductApiInput.CurrencyCode, "MTG");
                // if the customer has already registered - then get rate info from the order
                if (!string.IsNullOrEmpty(output.OrderNumber))
                {
                    // The order's price is adopted only when its rate structure and rate code pair
                    // is among the qualified rates. Otherwise the computed price stays, while the
                    // Order fields still describe the existing order.
                    var alReadyRegistedOrderRateCode = output.MtgQualifiedRateList.FirstOrDefault(o => o.RateStructure == output.OrderRateStructure && o.RateCode == output.OrderRateCode);
                    if (alReadyRegistedOrderRateCode != null)
                    {
                        output.YourPrice = output.OrderAmount;
                        output.YourPriceRateCode = output.OrderRateCode;
                        output.YourPriceRateStructure = output.OrderRateStructure;
                        output.YourRateCodeDescr = GetRateCodeDescription(output.YourPriceRateCode, "MTG");
                        // The structure description and the free badge count come from the
                        // matching rate entry rather than from a fresh cache lookup.
                        output.YourRateStructureDescr = alReadyRegistedOrderRateCode.RateStructureDescription;
                        output.TotalFreeBadges = alReadyRegistedOrderRateCode.TotalFreeBadges;
                    }
                }
                // Daily rate codes are the MTG RATE codes whose Option1 is "DAILY". They are kept
                // only when some qualified rate has that code, then joined with commas: daily
                // codes A and B with only B qualified give "B", and none give an empty string.
                var dailyRates=CALNENIX.API.CachedApplicationData.ApplicationDataCache.ApplicationCodes("MTG", "RATE");
                var supportedDailyRatesList=dailyRates.Cast<IApplicationCode>().Where(x=>x.Option1=="DAILY").Select(y=>y.Code).ToList();
                output.SupportedDailyRates = string.Join(",", supportedDailyRatesList.Where(p => (output.MtgQualifiedRateList.FirstOrDefault(o => o.RateCode == p) != null)).AsEnumerable());
                // check if the product has a daily product for registration
                if (meetingProductDetail.ProductTypeCodeString == "M" && ProductHelpers.CheckIfYourPriceHasDailyRates("MTG", meeitingCustomerProductApiInput.ProductID, meeitingCustomerProductApiInput.CurrencyCode, organizationBaseCurrency, meetingProductDetail.YourPriceRateStructure,""))
                {
                    // get Daily list of products
                    _logger.Trace("ProductHelpers.GetListOfDailyProducts method called ");
                    // Daily products are listed under the parent product, not the requested
                    // product.
                    var dailyProductList = ProductHelpers.GetListOfDailyProducts("MTG", meetingProductDetail.ParentProduct);
                    if (dailyProductList != null && dailyProductList.Count > 0)
                    {
                        output.DailyProducts = ProductHelpers.BuildDailyProductListForCustomer(dailyProductList, output.QualifiedRateStructures, structure, memberRateStructure, meeitingCustomerProductApiInput.CurrencyCode, organizationBaseCurrency);
                        output.IsDailyProductExists = true;
                    }
                }
                //Badges
                _logger.Trace("MeetingHelper.GetBadgeProductsForMeeting method called ");
                // Badges are looked up for every product type, also through the parent product.
                // They are priced with the same rate structures and currencies as the main
                // product.
                var badgeProductList = MeetingHelper.GetBadgeProductsForMeeting(meetingProductDetail.ParentProduct);
                if (badgeProductList != null && badgeProductList.Count > 0)
                {
                    output.MtgBadges = MeetingHelper.GetBadgeProductsForCustomer(badgeProductList, output.QualifiedRateStructures, structure, memberRateStructure, meeitingCustomerProductApiInput.CurrencyCode, organizationBaseCurrency);
                }

                //Added for rates - CALNENIX_MtgAndEducationRates_New
                if (meetingProductDetail.ProductTypeCodeString == "M")
                {
                    var prodRatePkg = CALNENIX.API.CachedApplicationData.ApplicationDataCache.RateCodePackageComponent(meeitingCustomerProductApiInput.ProductID, meetingProductDetail.YourPriceRateStructure, meetingProductDetail.YourPriceRateCode);
                    if (prodRatePkg != null)
                    {
                        output.IncludedPackage = prodRatePkg.Item3;
                    }
                    else
                    {
                        output.IncludedPackage = string.Empty;
                    }
                }
                return output;
            }
            catch (Exception exp)
            {
                // Every failure inside the try is rethrown as a new exception whose message embeds
                // the original exception's full text, stack trace included.
                throw ValidationHelpers.CreateException("DoProcess -MtgRegCustomerProductList: Error encountered while fetching Mtg Registration for Customer." + exp.ToString());
            }
        }

        /// <summary>
        /// Reads the order's detail lines for one ship-to customer, excluding lines with status C
        /// or P. Each line gets its daily flag from a left join to the meeting product table, which
        /// is null for non-meeting products. The query text is built by formatting, with string
        /// values passed through EscapeSqlValue and the short sub id inserted as a number. The
        /// first returned table's default view is handed back.
        /// </summary>
        private static DataView GetSavedDetailLinesFromOrder(string orderNumber, string masterCustomerId, short subCustomerId)
        {
            _logger.Trace(string.Format("Begin GetSavedDetailLinesFromOrder : Order Number# {0} ", orderNumber));
            string sqlQuery = string.Empty;
            sqlQuery = string.Format("select od.product_id, od.description,od.order_line_no,od.related_line_no,od.actual_total_amount,od.rate_code,od.rate_structure,od.subsystem, od.product_type_code, od.order_qty, p.daily_flag  from order_detail od " +
                                  " left outer join mtg_product p on p.product_id = od.product_id " +
                                  "Where  od.order_no = '{0}' and od.line_status_code not in ('C', 'P') and od.ship_master_customer_id = '{1}' and od.ship_sub_customer_id = {2}",
                                  EscapeSqlValue(orderNumber), EscapeSqlValue(masterCustomerId), subCustomerId);
            IRequest req = new SimpleRequest("SavedDetailLinesFromOrder", sqlQuery, null);
            var results = CALNENIX.Global.App.GetData(req);
            var dt = results.Unpack();
            _logger.Trace(string.Format("End GetSavedDetailLinesFromOrder : Order Number# {0} ", orderNumber));
            return dt.Tables[0].DefaultView;
        }

        /// <summary>
        /// Each single quote is doubled so the value stays inside its quoted literal: it's becomes
        /// it''s. Null comes back as null, which string.Format renders as empty, giving ''.
        /// </summary>
        private static string EscapeSqlValue(string value)
        {
            return value == null ? null : value.Replace("'", "''");
        }

        // Build Meeting Rates
        private EntityCollection<PriceItem> BuildYourMeetingRates(Int64 productId, string rateStructure, string baseCurrency, string reqCurrency, string subsystem)
        {
            // The empty collection is replaced by the projection below. Each cached price row for
            // the product and rate structure, in the requested currency with the base currency
            // also supplied, maps one-to-one to a PriceItem in the order the cache returns.
            EntityCollection<PriceItem> yourPriceList = new EntityCollection<PriceItem>();
            // get the list of rates for the member
            var rateCodeList = CALNENIX.API.CachedApplicationData.ApplicationDataCache.LoadProductPricesFromCacheByCurrency(productId.ToString(), rateStructure, baseCurrency, reqCurrency);

            yourPriceList = (from x in rateCodeList
                             select new PriceItem
                                {
                                    RateCode = x.RateCode,
                                    RateStructure = x.RateStructure,
                                    Description = x.RateCodeDescr,
                                    RateCodePriority = x.RateCodeSortOrder,
                                    Price = x.Price,
                                    IsDefault = x.IsDefault,
                                    TotalFreeBadges = x.MaxBadges,
                                    ComparisonPrice = x.ComparisonPrice,
                                    PriceEndDate = x.PriceEndDate,
                                    PriceInBaseCurrency = x.PriceInBaseCurrency
                                }).ToEntityCollection();
            return yourPriceList;
        }




        /// <summary>
        /// The structure is looked up under the shared organization and unit ids; an unknown
        /// structure gives an empty string.
        /// </summary>
        private string GetRateStructureDescription(string rateStructure)
        {
            var rateStructureDescr = ApplicationDataCache.RateStructure(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, rateStructure);
            if (rateStructureDescr != null)
            {
                return rateStructureDescr.Description;
            }
            else
            {
                return string.Empty;
            }
        }

        private string GetRateCodeDescription(string rateCode, string subsystem)
        {
            var rateCodeDescr = ApplicationDataCache.ApplicationCode(subsystem, "RATE", rateCode);
            if (rateCodeDescr != null)
            {
                return rateCodeDescr.Description;
            }
            else
            {
                return string.Empty;
            }
        }

        /// <summary>
        /// Returns Option3 of the MTG TIME_ZONE code for the meeting's zone, which DoProcess writes
        /// to output.TimeZone. An unknown zone gives an empty string.
        /// </summary>
        private string GetTimZoneId(string MeetingTimeZone)
        {
            var TimeZoneId = CALNENIX.API.CachedApplicationData.ApplicationDataCache.ApplicationCode("MTG", "TIME_ZONE", MeetingTimeZone);
            if (TimeZoneId != null)
            {
                return TimeZoneId.Option3;
            }
            else
            {
                return string.Empty;
            }
        }
    }
}
