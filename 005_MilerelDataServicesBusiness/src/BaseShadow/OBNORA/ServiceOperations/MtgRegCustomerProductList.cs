/*
 * Builds the meeting-registration view of one product for one customer and returns it as a single
 * output entity. Cached organization defaults supply the web and member rate structures and the
 * base currency, and product pricing is resolved against the customer's qualified rate structures.
 * When ship-to ids are given, they replace the requester's ids for pricing and for the order
 * lookup. If the customer already holds an order line for the meeting, its saved amount, rate and
 * lines are loaded, and a matching entry in the meeting rate list overrides the computed price.
 * Daily products, badge products and an included package are then added depending on the product
 * type.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.Persistence;
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.Objects.DataClasses;
using System.Linq;
using static CALNENIX.Global;
using CALNENIX.Interfaces;
using Milerel.DataServices.Business.Base.Helpers.Helpers;
using Milerel.Logging;
using CALNENIX.DataAccess;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    /// <summary>
    /// Holds no instance state, so each DoProcess call works only from its input entity and cached
    /// application data.
    /// </summary>
    class MtgRegCustomerProductList : IServiceOperationManager
    {

        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();
        /// <summary>
        /// Expects entity to be a MtgRegCustomerProductListInput and returns a
        /// MtgRegCustomerProductListOutput.
        /// </summary>
        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {
            _logger.Trace("MtgRegCustomerProductList called");
            MtgRegCustomerProductListOutput output = new MtgRegCustomerProductListOutput();
            MtgRegCustomerProductListInput request = (MtgRegCustomerProductListInput)entity;
            // These cache lookups and the input cast run before the try block, so their failures
            // reach the caller as they are rather than as the wrapped validation exception.
            string webRateStructure = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_DefaultRateStructure(ProductHelpers.OrgId, ProductHelpers.OrgUnitId).RateStructure;
            string memberRateStructure = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_MemberRateStructure(ProductHelpers.OrgId, ProductHelpers.OrgUnitId).RateStructure;
            string baseCurrency = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_ApplicationOrganization(ProductHelpers.OrgId).CurrencyCodeString;

            try
            {
                // The requester's ids are kept apart from the ship-to ids below. Both pairs go to
                // GetQualifiedRateStructure, and a later comparison between them decides whether
                // the saved order amount applies.
                string currentMasterCustomerId = request.MasterCustomerID;
                int currentSubCustomerId = request.SubCustomerID;

                string masterCustomerId = request.MasterCustomerID;
                int subCustomerId = request.SubCustomerID;

                if (!(string.IsNullOrEmpty(request.ShipMasterCustomerID)))
                {
                    masterCustomerId = request.ShipMasterCustomerID;
                }

                // A ship-to sub id of 0 is accepted; only a null or negative value falls back to
                // the requester, so -1 keeps request.SubCustomerID.
                if (request.ShipSubCustomerID.HasValue && request.ShipSubCustomerID >= 0)
                {
                    subCustomerId = request.ShipSubCustomerID.Value;
                }
                // Qualified structures passed in by the caller are used verbatim and skip the
                // lookup.
                if (string.IsNullOrEmpty(request.QualifiedRateStructures))
                {
                    _logger.Trace("GetQualifiedRateStructure called from MtgRegCustomerProductList Service operation. Qualifiedstructres should have been passed as input paratmeter, this will degrade  perfomance");
                    output.QualifiedRateStructures = ProductHelpers.GetQualifiedRateStructure(masterCustomerId, subCustomerId, currentMasterCustomerId, currentSubCustomerId);
                }
                else
                {
                    _logger.Trace("Qualifiedstructres been passed as input paratmeter to MtgRegCustomerProductList Service operation");
                    output.QualifiedRateStructures = request.QualifiedRateStructures;
                }

                // Every later read uses productInfo[0] as the product row; an empty result fails
                // inside the try block and surfaces as the wrapped validation exception.
                var productInfo = ProductHelpers.GetProductInfo(request.ProductID.ToString(), output.QualifiedRateStructures, webRateStructure, memberRateStructure, request.CurrencyCode, baseCurrency);

                output.GroupProductID = productInfo[0].ProductId;
                output.ProductName = productInfo[0].ShortName;
                output.ShortDescription = productInfo[0].WebShortDescription;
                output.MemberPrice = productInfo[0].MemberPrice;
                output.ListPrice = productInfo[0].ListPrice;
                // Starts false and becomes true only when daily products are actually found
                // further down.
                output.IsDailyProductExists = false;

                WebCurrencyConversionHelper webHelper = new WebCurrencyConversionHelper(request.CurrencyCode);
                output.CurrencySymbol = webHelper.CurrencySymbol;
                output.Precision = (short)webHelper.CurrencyPrecision;
                output.ShortDescription = productInfo[0].WebShortDescription;
                output.LongDescription = productInfo[0].WebLongDescription;
                output.MeetingBeginDate = productInfo[0].MeetingStartDate;
                output.MeetingEndDate = productInfo[0].MeetingEndDate;
                output.TimeZone = GetTimZoneId(productInfo[0].MeetingTimeZone);
                output.BadgePreviewFormat = productInfo[0].BadgeFormat;
                output.DisplayBadgePreview = productInfo[0].DisplayBadgOnWebFlag;
                output.MeetingBadgeConfigID = productInfo[0].MeetingBadgeConfigMasterId;
                output.FacilityName = productInfo[0].FacilityName;
                output.RegistrationEndDate = productInfo[0].MeetingLastRegistrationDate;
                output.TimeZoneID = productInfo[0].TimeZoneId;
                // A non-empty SessionRoom wins; a null or empty one falls back to MeetingLocation.
                if (productInfo[0].SessionRoom.GetNullAsEmptyString().Length > 0)
                {
                    output.Location = productInfo[0].SessionRoom;
                }
                else
                {
                    output.Location = productInfo[0].MeetingLocation;
                }

                output.MtgIncludedComponents = Milerel.DataServices.Business.Base.Helpers.ProductHelpers.UpdateProductComponents(Convert.ToString(output.GroupProductID)).AsAll<ProductComponent>();
                output.YourPrice = productInfo[0].YourPrice;
                output.YourPriceRateCode = productInfo[0].YourPriceRateCode;
                output.YourPriceRateStructure = productInfo[0].YourPriceRateStructure;
                // These your-price values are provisional and can be replaced by the saved order's
                // rate further down.
                output.YourRateCodeDescr = GetRateCodeDescription(output.YourPriceRateCode, "MTG");
                output.YourRateStructureDescr = GetRateStructureDescription(output.YourPriceRateStructure);
                output.TotalFreeBadges = productInfo[0].YourPriceMaxBadges;
                output.QuestionaireTitle = productInfo[0].QuestionnaireTitle;
                output.IsSimpleMeeting = productInfo[0].IsSimpleMeeting;
                output.DisplayEmergencyContact = productInfo[0].DisplayEmergencyContact;
                output.DisplaySpecialNeeds = productInfo[0].DisplaySpecialNeedsControl;
                output.TwitterHashTag = productInfo[0].TwitterHashtag;
                // Only CR-LF pairs become "|", so the address fits on one delimited line; a bare
                // LF is left as it is.
                output.FacilityAddress = productInfo[0].FacilityAddress.Replace("\r\n", "|");
                output.MembersOnly = productInfo[0].MembersOnlyFlag;
                output.DisplayContactInformation = productInfo[0].WebDisplayRegistrantContactInfoFlag;
                output.ShowEmployeesToNonManagersFlag = productInfo[0].ShowEmployeesToNonManagersFlag;
                output.AllowRegistrationOfOthers = productInfo[0].AllowRegistrationOfOthersFlag;
                output.AllowGroupPurchase = productInfo[0].AllowGroupPurchase;

                // Registration counts only when the first table has exactly one row; zero or
                // several rows leave IsAlreadyRegistered and all order fields unset.
                DataSet registeredInfo = MeetingHelper.AlreadyRegisteredMeetingInfo(request.ProductID, masterCustomerId, subCustomerId);
                if (registeredInfo.Tables.Count > 0 && registeredInfo.Tables[0].Rows.Count == 1)
                {
                    // The saved order amount and rate structure apply only when the requester
                    // registers themself; for someone else the current price and qualified
                    // structures are shown instead. The resolved ship-to ids are compared, so ids
                    // that defaulted to the requester count as the same customer.
                    if (string.Equals(request.MasterCustomerID, masterCustomerId, StringComparison.InvariantCultureIgnoreCase) && (request.SubCustomerID == subCustomerId))
                    {
                        output.OrderAmount = Convert.ToDecimal(registeredInfo.Tables[0].Rows[0]["ACTUAL_TOTAL_AMOUNT"]);
                        output.OrderRateStructure = registeredInfo.Tables[0].Rows[0]["RATE_STRUCTURE"].GetNullAsEmptyString();
                    }
                    else
                    {
                        output.OrderAmount = output.YourPrice;
                        output.OrderRateStructure = output.QualifiedRateStructures;
                    }

                    output.IsAlreadyRegistered = true;
                    // OrderNumber keys the detail-line query and later decides whether the saved
                    // rate may override your price.
                    output.OrderNumber = registeredInfo.Tables[0].Rows[0]["ORDER_NO"].GetNullAsEmptyString();
                    output.OrderLineNumber = Convert.ToInt32(registeredInfo.Tables[0].Rows[0]["ORDER_LINE_NO"]);
                    output.OrderRateCode = registeredInfo.Tables[0].Rows[0]["RATE_CODE"].GetNullAsEmptyString();
                    output.OrderCurrencyCode = registeredInfo.Tables[0].Rows[0]["CURRENCY_CODE"].GetNullAsEmptyString();
                    // Detail lines are read once and shared by the daily, session and related
                    // lookups; the ship-to ids limit them to lines shipped to this customer.
                    var detailLines = GetSavedDetailLinesFromOrder(output.OrderNumber, masterCustomerId, (short)subCustomerId);
                    output.SavedMeetingBadges = MeetingHelper.GetSavedMeetingBadges(output.OrderNumber);
                    output.SavedDailyProducts = MeetingHelper.GetSavedDailyProducts(output.OrderNumber, Convert.ToInt32(output.OrderLineNumber), detailLines);
                    output.SavedSessionProducts = MeetingHelper.GetSavedSessionProducts(output.OrderNumber, Convert.ToInt32(output.OrderLineNumber), detailLines);
                    output.SavedRelatedProducts = MeetingHelper.GetSavedRelatedProducts(output.OrderNumber, Convert.ToInt32(output.OrderLineNumber), detailLines);

                }

                // Lists the rate codes of the your-price rate structure, priced in the requested
                // currency, and serves as the reference for both the saved-rate match and the
                // supported daily rates.
                output.MtgQualifiedRateList = BuildYourMeetingRates(request.ProductID, output.YourPriceRateStructure, baseCurrency, request.CurrencyCode, "MTG");

                // Runs only when a registration row set OrderNumber. A list entry whose structure
                // and code both equal the order's replaces the price, rate, descriptions and free
                // badges; with no match the computed values stay. For a registrant other than the
                // requester, OrderRateStructure holds the qualified-structure string, so a match
                // needs an entry whose structure equals that whole string.
                if (!string.IsNullOrEmpty(output.OrderNumber))
                {
                    PriceItem price = null;
                    // Both fields use string ==, so the match is ordinal and case-sensitive.
                    price = output.MtgQualifiedRateList.FirstOrDefault(o => o.RateStructure == output.OrderRateStructure && o.RateCode == output.OrderRateCode);
                    if (price != null)
                    {
                        // YourPrice takes the order amount rather than the list price of the
                        // matched entry.
                        output.YourPrice = output.OrderAmount;
                        output.YourPriceRateCode = price.RateCode;
                        output.YourPriceRateStructure = price.RateStructure;
                        output.YourRateCodeDescr = GetRateCodeDescription(output.YourPriceRateCode, "MTG");
                        output.YourRateStructureDescr = price.RateStructureDescription;
                        output.TotalFreeBadges = price.TotalFreeBadges;
                    }
                }

                var dailyRates = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_ApplicationCodes("MTG", "RATE");
                // Keeps the codes of MTG RATE entries whose Option1 is exactly "DAILY", in cache
                // order.
                var dailyTypes = ((System.Collections.IEnumerable)dailyRates).Cast<CALNENIX.API.ApplicationInfo.IApplicationCode>().Where(x => x.Option1 == "DAILY").Select(y => y.Code).ToList();
                // Only daily codes that also occur in the meeting rate list are joined. With daily
                // codes A, B and C and a list holding B and C, the result is "B,C"; with no
                // overlap it is empty.
                output.SupportedDailyRates = string.Join(",", dailyTypes.Where(p => output.MtgQualifiedRateList.FirstOrDefault(o => o.RateCode == p) != null).AsEnumerable<string>());

                // Daily products apply only to type "M"; because of the && the daily-rate check
                // runs only for that type, against the your-price structure from productInfo.
                if (productInfo[0].ProductTypeCodeString == "M" && ProductHelpers.CheckIfYourPriceHasDailyRates("MTG", request.ProductID, request.CurrencyCode, baseCurrency, productInfo[0].YourPriceRateStructure, string.Empty))
                {
                    _logger.Trace("ProductHelpers.GetListOfDailyProducts method called ");
                    List<string> dailyProductLevel = ProductHelpers.GetListOfDailyProducts("MTG", productInfo[0].ParentProduct);
                    // A null or empty list leaves DailyProducts unset and IsDailyProductExists
                    // false.
                    if (dailyProductLevel != null && dailyProductLevel.Count > 0)
                    {
                        output.DailyProducts = ProductHelpers.BuildDailyProductListForCustomer(dailyProductLevel, output.QualifiedRateStructures, webRateStructure, memberRateStructure, request.CurrencyCode, baseCurrency).AsAll<DailyProductList>();
                        output.IsDailyProductExists = true;
                    }
                }

                _logger.Trace("MeetingHelper.GetBadgeProductsForMeeting method called ");
                // Badge products are looked up for every product type, keyed by the parent
                // product.
                List<string> badgeProductLevel = MeetingHelper.GetBadgeProductsForMeeting(productInfo[0].ParentProduct);
                if (badgeProductLevel != null && badgeProductLevel.Count > 0)
                {
                    output.MtgBadges = MeetingHelper.GetBadgeProductsForCustomer(badgeProductLevel, output.QualifiedRateStructures, webRateStructure, memberRateStructure, request.CurrencyCode, baseCurrency);
                }

                if (productInfo[0].ProductTypeCodeString == "M")
                {
                    // Uses the your-price structure and code from productInfo, not any values
                    // overridden by the saved order above.
                    var packageInfo = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_RateCodePackageComponent(request.ProductID, productInfo[0].YourPriceRateStructure, productInfo[0].YourPriceRateCode);

                    if (packageInfo != null)
                    {
                        // Item3 of the cached package entry supplies the included package; for a
                        // product type other than "M", IncludedPackage stays unset.
                        output.IncludedPackage = packageInfo.Item3;
                    }
                    else
                    {
                        output.IncludedPackage = string.Empty;
                    }
                }

            }
            catch (Exception ex)
            {
                // The original exception travels only as text, including its stack trace, appended
                // to the message.
                throw ValidationHelpers.CreateException("DoProcess -MtgRegCustomerProductList: Error encountered while fetching Mtg Registration for Customer." + ex.ToString());
            }
            return output;
        }


        #region "Private Methods"

        /// <summary>
        /// Returns the default view of the first result table: lines of the order whose status is
        /// neither C nor P and that are shipped to the given ids. The left join adds daily_flag
        /// from mtg_product, so lines with no meeting product still appear with a null flag.
        /// </summary>
        private static DataView GetSavedDetailLinesFromOrder(string orderNumber, string masterCustomerId, short subCustomerId)
        {
            _logger.Trace(string.Format("Begin GetSavedDetailLinesFromOrder : Order Number# {0} ", orderNumber));

            string strSql = string.Empty;
            // Text values are embedded through EscapeSqlLiteral, while the numeric sub id is
            // inserted as it is.
            strSql = string.Format(@"select od.product_id, od.description,od.order_line_no,od.related_line_no,od.actual_total_amount,od.rate_code,od.rate_structure,od.subsystem,
od.product_type_code, od.order_qty, p.daily_flag  from order_detail od  left outer join mtg_product p on p.product_id = od.product_id
Where  od.order_no = '{0}' and od.line_status_code not in ('C', 'P') 
and od.ship_master_customer_id = '{1}' and od.ship_sub_customer_id = {2}", EscapeSqlLiteral(orderNumber), EscapeSqlLiteral(masterCustomerId), subCustomerId);
            var request = new SimpleRequest("SavedDetailLinesFromOrder", strSql);
            IResultSet results = App.GetData(request);
            DataSet dataSet = results.Unpack();
            _logger.Trace(string.Format("End GetSavedDetailLinesFromOrder : Order Number# {0} ", orderNumber));
            return dataSet.Tables[0].DefaultView;
        }

        /// <summary>
        /// Doubles each single quote so the value stays inside its quoted literal, for example a'b
        /// becomes a''b; null is returned as null and formats as empty text.
        /// </summary>
        private static string EscapeSqlLiteral(string value)
        {
            return value == null ? null : value.Replace("'", "''");
        }

        /// <summary>
        /// Maps each cached price row for the product, structure and currencies to a PriceItem; an
        /// empty cache result yields an empty collection.
        /// </summary>
        private EntityCollection<PriceItem> BuildYourMeetingRates(long productId, string rateStructure, string baseCurrency, string reqCurrency, string subsystem)
        {
            EntityCollection<PriceItem> priceItems = new EntityCollection<PriceItem>();

            var yourpricelist = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_LoadProductPricesFromCacheByCurrency(productId.ToString(), rateStructure, baseCurrency, reqCurrency);
            priceItems = yourpricelist
                         .Select(x => new PriceItem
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

            return priceItems;
        }

        /// <summary>
        /// Returns the cached description of the structure, or an empty string when the
        /// organization has no such structure.
        /// </summary>
        private string GetRateStructureDescription(string rateStructure)
        {
            var structure = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_RateStructure(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, rateStructure);
            if (structure != null)
            {
                return structure.Description;
            }
            return string.Empty;
        }

        /// <summary>
        /// Returns the description of the code under the subsystem's RATE codes, or an empty string
        /// when the code is not found.
        /// </summary>
        private string GetRateCodeDescription(string rateCode, string subsystem)
        {
            var code = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_ApplicationCode(subsystem, "RATE", rateCode);
            if (code != null)
            {
                return code.Description;
            }
            return string.Empty;
        }
        /// <summary>
        /// Returns Option3 of the MTG TIME_ZONE code matching the meeting's zone, or an empty
        /// string when no code matches.
        /// </summary>
        private string GetTimZoneId(string MeetingTimeZone)
        {
            var timeZone = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_ApplicationCode("MTG", "TIME_ZONE", MeetingTimeZone);
            if (timeZone != null)
            {
                return timeZone.Option3;
            }
            return string.Empty;
        }
        #endregion



    }
}
