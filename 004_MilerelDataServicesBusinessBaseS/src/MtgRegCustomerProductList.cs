/*
 * Builds the meeting-registration view of one product for a customer. It works out which customer
 * the registration is looked up for, gathers qualified rate structures and product details from
 * cached application data, and copies them onto an output entity. If that customer already holds
 * exactly one registration for the product, the saved order amount, rate and detail lines are
 * added. The order's rate then replaces the computed your-price when it appears in the meeting
 * rate list. Daily-rate support, daily products, badge products and the included package are
 * filled last, and the private helpers read descriptions, prices and time zones from the same
 * cache.
 */
using System;
using System.Data;
using System.Linq;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Common.Utilities;
using CALNENIX;
using CALNENIX.API.ApplicationInfo;
using CALNENIX.API.CachedApplicationData;
using CALNENIX.DataAccess;
using CALNENIX.SqlObjects;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.DataServices.Business.Base.Helpers.Helpers;
using Milerel.Logging;
using System.Data.Objects.DataClasses;

namespace Milerel.DataServices.Business.BaseShadow.Base.ServiceOperations
{
    /// <summary>
    /// Implementation class for MtgRegCustomerProductList
    /// </summary>
    internal class MtgRegCustomerProductList : IServiceOperationManager
    {
        #region Private Fields

        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        #endregion

        /// <summary>
        /// Expects entity to be a MtgRegCustomerProductListInput, since any other type fails the
        /// cast before the try block, and returns the filled MtgRegCustomerProductListOutput.
        /// </summary>
        public BusinessEntity DoProcess(Milerel.Persistence.IBocStateProvider provider, BusinessEntity entity)
        {
            _logger.Trace("MtgRegCustomerProductList called");
            EF.Model.Base.DataModel.MtgRegCustomerProductListOutput output = new EF.Model.Base.DataModel.MtgRegCustomerProductListOutput();

            EF.Model.Base.DataModel.MtgRegCustomerProductListInput input = (EF.Model.Base.DataModel.MtgRegCustomerProductListInput)entity;
            // The default and member rate structures and the organization currency are read
            // outside the try block, so a failure here propagates without the wrapping done in the
            // catch.
            var rateStructure = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_DefaultRateStructure(ProductHelpers.OrgId, ProductHelpers.OrgUnitId).RateStructure;
            var memberRateStructure = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_MemberRateStructure(ProductHelpers.OrgId, ProductHelpers.OrgUnitId).RateStructure;
            string orgCurrency = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_ApplicationOrganization(ProductHelpers.OrgId).CurrencyCodeString;

            try
            {
                // mc and sc keep the input's own customer, while masterCustomerID and
                // subCustomerID below may switch to the ship-to customer; both pairs are passed to
                // GetQualifiedRateStructure.
                string mc = input.MasterCustomerID;
                int sc = input.SubCustomerID;
                
                string masterCustomerID = input.MasterCustomerID;
                int subCustomerID = input.SubCustomerID;

                if (!string.IsNullOrEmpty(input.ShipMasterCustomerID))
                    masterCustomerID = input.ShipMasterCustomerID;

       
                // A ship sub-customer of 0 still replaces the original; only null or a negative
                // value leaves the input's sub-customer in place.
                if ((input.ShipSubCustomerID != null && input.ShipSubCustomerID >= 0))
                    subCustomerID = input.ShipSubCustomerID.Value;

                // Qualified rate structures supplied by the caller are used as given; only when
                // they are null or empty are they computed from the effective and original
                // customers.
                if (string.IsNullOrEmpty(input.QualifiedRateStructures))
                {
                    _logger.Trace("GetQualifiedRateStructure called from MtgRegCustomerProductList Service operation. Qualifiedstructres should have been passed as input paratmeter, this will degrade  perfomance");
                    output.QualifiedRateStructures = ProductHelpers.GetQualifiedRateStructure(masterCustomerID, subCustomerID, mc, sc);

                }
                else
                {
                    _logger.Trace("Qualifiedstructres been passed as input paratmeter to MtgRegCustomerProductList Service operation");
                    output.QualifiedRateStructures = input.QualifiedRateStructures;

                }

                // Only the first product view returned is used; an empty result throws inside the
                // try and is rethrown as a validation exception.
                CALNENIX.API.WebInfo.ITmarWebProductView prod = ProductHelpers.GetProductInfo(input.ProductID.ToString(),output.QualifiedRateStructures,rateStructure,memberRateStructure,input.CurrencyCode, orgCurrency)[0];
                output.GroupProductID = prod.ProductId;
                output.ProductName = prod.ShortName;
                output.ShortDescription = prod.WebShortDescription;
                output.MemberPrice = prod.MemberPrice;
                output.ListPrice = prod.ListPrice;
                // Starts false and becomes true only when a non-empty daily product list is found
                // further down.
                output.IsDailyProductExists = false;
                var currencyHelper = new WebCurrencyConversionHelper(input.CurrencyCode);
                output.CurrencySymbol = currencyHelper.CurrencySymbol;
                // Precision is the currency helper's precision narrowed to a nullable short.
                output.Precision = (short?)currencyHelper.CurrencyPrecision; 
                output.ShortDescription = prod.WebShortDescription;
                output.LongDescription = prod.WebLongDescription;
                output.MeetingBeginDate = prod.MeetingStartDate;
                output.MeetingEndDate = prod.MeetingEndDate;
                output.TimeZone = GetTimZoneId(prod.MeetingTimeZone);
                output.BadgePreviewFormat = prod.BadgeFormat;
                output.DisplayBadgePreview = prod.DisplayBadgOnWebFlag;
                output.MeetingBadgeConfigID = prod.MeetingBadgeConfigMasterId;
                output.FacilityName = prod.FacilityName;
                output.RegistrationEndDate = prod.MeetingLastRegistrationDate;
                output.TimeZoneID = prod.TimeZoneId;
                // The session room is shown when it has text, with null treated as empty;
                // otherwise the meeting location is used.
                output.Location = prod.SessionRoom.GetNullAsEmptyString().Length > 0 ? prod.SessionRoom : prod.MeetingLocation;
                output.MtgIncludedComponents = ProductHelpers.UpdateProductComponents(Convert.ToString(output.GroupProductID));
                output.YourPrice = prod.YourPrice;
                output.YourPriceRateCode = prod.YourPriceRateCode;
                output.YourPriceRateStructure =  prod.YourPriceRateStructure;
                // Rate code descriptions come from the MTG RATE code table, and an unknown code
                // yields an empty string.
                output.YourRateCodeDescr = GetRateCodeDescription(output.YourPriceRateCode, "MTG");
                output.YourRateStructureDescr = GetRateStructureDescription(output.YourPriceRateStructure);
                output.TotalFreeBadges = prod.YourPriceMaxBadges;
                output.QuestionaireTitle = prod.QuestionnaireTitle;
                output.IsSimpleMeeting = prod.IsSimpleMeeting;
                output.DisplayEmergencyContact = prod.DisplayEmergencyContact; 
                output.DisplaySpecialNeeds = prod.DisplaySpecialNeedsControl; 
                output.TwitterHashTag = prod.TwitterHashtag; 
                // Windows line breaks in the address become pipe separators, so "1 Main
                // St\r\nSuite 2" becomes "1 Main St|Suite 2".
                output.FacilityAddress = prod.FacilityAddress.Replace("\r\n", "|");
                output.MembersOnly = prod.MembersOnlyFlag;
                output.DisplayContactInformation = prod.WebDisplayRegistrantContactInfoFlag; 
                output.ShowEmployeesToNonManagersFlag = prod.ShowEmployeesToNonManagersFlag; 
                output.AllowRegistrationOfOthers = prod.AllowRegistrationOfOthersFlag; 
                output.AllowGroupPurchase = prod.AllowGroupPurchase;

                DataSet alreadyRegisteredMeetingInfoDs =MeetingHelper.AlreadyRegisteredMeetingInfo(input.ProductID, masterCustomerID, subCustomerID);
                // A registration is recognised only when the first table holds exactly one row;
                // zero or several rows leave every order field unset and OrderNumber empty.
                if (alreadyRegisteredMeetingInfoDs.Tables.Count > 0 && alreadyRegisteredMeetingInfoDs.Tables[0].Rows.Count == 1)
                {

                    // When the effective customer is the input customer (master compared
                    // case-insensitively, sub exactly), the saved amount and rate structure come
                    // from the order row; when a different ship-to customer is in effect, the
                    // current your-price and qualified rate structures are used instead.
                    if (String.Equals(input.MasterCustomerID, masterCustomerID, StringComparison.InvariantCultureIgnoreCase) && input.SubCustomerID == subCustomerID)
                    {
                        output.OrderAmount = Convert.ToDecimal(alreadyRegisteredMeetingInfoDs.Tables[0].Rows[0]["ACTUAL_TOTAL_AMOUNT"]);
                        output.OrderRateStructure = alreadyRegisteredMeetingInfoDs.Tables[0].Rows[0]["RATE_STRUCTURE"].GetNullAsEmptyString();
                    }
                    else
                    {
                        output.OrderAmount = output.YourPrice;
                        output.OrderRateStructure = output.QualifiedRateStructures;
                    }
                    output.IsAlreadyRegistered = true;
                    output.OrderNumber = alreadyRegisteredMeetingInfoDs.Tables[0].Rows[0]["ORDER_NO"].GetNullAsEmptyString();
                    output.OrderLineNumber = Convert.ToInt32(alreadyRegisteredMeetingInfoDs.Tables[0].Rows[0]["ORDER_LINE_NO"]);
                    output.OrderRateCode = alreadyRegisteredMeetingInfoDs.Tables[0].Rows[0]["RATE_CODE"].GetNullAsEmptyString();
                    output.OrderCurrencyCode = alreadyRegisteredMeetingInfoDs.Tables[0].Rows[0]["CURRENCY_CODE"].GetNullAsEmptyString();
                    // Detail lines are loaded once for the ship-to customer and passed, with the
                    // order line number, to the daily, session and related product lookups.
                    DataView detailLinesDataView = GetSavedDetailLinesFromOrder(output.OrderNumber, masterCustomerID, (short)subCustomerID);
                    output.SavedMeetingBadges = MeetingHelper.GetSavedMeetingBadges(output.OrderNumber);
                    output.SavedDailyProducts = MeetingHelper.GetSavedDailyProducts(output.OrderNumber, Convert.ToInt32(output.OrderLineNumber), detailLinesDataView);
                    output.SavedSessionProducts = MeetingHelper.GetSavedSessionProducts(output.OrderNumber, Convert.ToInt32(output.OrderLineNumber), detailLinesDataView);
                    output.SavedRelatedProducts = MeetingHelper.GetSavedRelatedProducts(output.OrderNumber, Convert.ToInt32(output.OrderLineNumber), detailLinesDataView);
                }

                // Rates are priced for the product's your-price rate structure, with the
                // organization currency as base and the input currency as the requested currency.
                output.MtgQualifiedRateList = BuildYourMeetingRates(input.ProductID, output.YourPriceRateStructure, orgCurrency, input.CurrencyCode, "MTG");

                // Overwriting your price rates and badges if already registered.

                if (string.IsNullOrEmpty(output.OrderNumber) == false)
                {
                    // Only a rate whose structure and code both equal the saved order's replaces
                    // the your-price fields: the price becomes the saved order amount rather than
                    // the list price, and the structure description comes from the rate item. With
                    // no match, the product's own your-price values remain.
                    PriceItem priceItem = null;
                    priceItem = output.MtgQualifiedRateList.FirstOrDefault(o => o.RateStructure == output.OrderRateStructure && o.RateCode == output.OrderRateCode);
                    if (priceItem != null)
                    {
                        output.YourPrice = output.OrderAmount;
                        output.YourPriceRateCode = priceItem.RateCode;
                        output.YourPriceRateStructure = priceItem.RateStructure;
                        output.YourRateCodeDescr = GetRateCodeDescription(output.YourPriceRateCode,"MTG");
                        output.YourRateStructureDescr = priceItem.RateStructureDescription;
                        output.TotalFreeBadges = priceItem.TotalFreeBadges;
                    }
                }

                // Collects every MTG RATE code whose Option1 is DAILY.
                var dailyRateList = CALNENIX.API.CachedApplicationData.ApplicationDataCache
                .get_ApplicationCodes("MTG", "RATE")
                    .Cast<IApplicationCode>()
                    .Where(x=> x.Option1 == "DAILY")
                    .Select(y=>y.Code).ToList();

                // Keeps the daily codes that occur as a rate code in the meeting rate list, joined
                // by commas; for example, daily codes D1, D2 and D3 with only D1 and D3 in the
                // list give "D1,D3", and no matches give an empty string.
                output.SupportedDailyRates = string.Join(",",dailyRateList.Where(p=> output.MtgQualifiedRateList.FirstOrDefault(o=>o.RateCode==p) !=null).AsEnumerable());


                // Daily products are loaded only for products of type M whose your-price rate
                // structure has daily rates.
                if (prod.ProductTypeCodeString == "M" && ProductHelpers.CheckIfYourPriceHasDailyRates("MTG", input.ProductID, input.CurrencyCode, orgCurrency, prod.YourPriceRateStructure, ""))
                {
                    _logger.Trace("ProductHelpers.GetListOfDailyProducts method called ");
                    var dailyProducts = ProductHelpers.GetListOfDailyProducts("MTG", prod.ParentProduct);
                    if (dailyProducts != null && dailyProducts.Count > 0)
                    {
                        output.DailyProducts = ProductHelpers.BuildDailyProductListForCustomer(dailyProducts, output.QualifiedRateStructures, rateStructure, memberRateStructure, input.CurrencyCode, orgCurrency);
                        output.IsDailyProductExists = true;
                    }

                }
                _logger.Trace("MeetingHelper.GetBadgeProductsForMeeting method called ");
                // Badge products are looked up by the parent product and priced with the same rate
                // structures and currencies as the meeting.
                var meetingBadge = MeetingHelper.GetBadgeProductsForMeeting(prod.ParentProduct);

                if (meetingBadge != null && meetingBadge.Count > 0)
                {
                    output.MtgBadges = MeetingHelper.GetBadgeProductsForCustomer(meetingBadge, output.QualifiedRateStructures, rateStructure, memberRateStructure, input.CurrencyCode, orgCurrency);

                }

                if (prod.ProductTypeCodeString == "M")
                {
                    // For type M products, Item3 of the package found for the your-price structure
                    // and code becomes the included package, or an empty string when there is
                    // none; other types leave it unset.
                    var package = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_RateCodePackageComponent(input.ProductID,prod.YourPriceRateStructure, prod.YourPriceRateCode);
                    if (package != null)
                        output.IncludedPackage = package.Item3;
                    else
                        output.IncludedPackage = string.Empty;
                }
                return output;
            }
            catch (Exception ex)
            {
                // Any failure inside the try is rethrown as the exception built by
                // ValidationHelpers, with the full text of the original exception appended to the
                // message.
                throw ValidationHelpers.CreateException(string.Concat("DoProcess -MtgRegCustomerProductList: Error encountered while fetching Mtg Registration for Customer.", ex.ToString()));
            }
        }
 
        /// <summary>
        /// This method is retrieving the order detail lines information for specified order number.
        /// </summary>
        /// <param name="orderNumber">Order Number</param>
        /// <returns>Saved order detail lines</returns>
        private static DataView GetSavedDetailLinesFromOrder(string orderNumber, string masterCustomerId, short subCustomerId)
        {
            _logger.Trace(string.Format("Begin GetSavedDetailLinesFromOrder : Order Number# {0} ", orderNumber));
            string strSql = string.Empty;

            // Selects the order's detail lines for the ship-to customer, leaving out lines with
            // status C or P and adding daily_flag from mtg_product where a matching row exists.
            // Text values are escaped first, while the sub-customer is a number and is inserted as
            // is.
            strSql = string.Format("select od.product_id, od.description,od.order_line_no,od.related_line_no,od.actual_total_amount,od.rate_code,od.rate_structure,od.subsystem, od.product_type_code, od.order_qty, p.daily_flag   from order_detail od " +
             "left outer join mtg_product p on p.product_id = od.product_id Where  od.order_no = '{0}' and od.line_status_code not in ('C', 'P') and od.ship_master_customer_id = '{1}' and od.ship_sub_customer_id = {2}", EscapeSqlLiteral(orderNumber), EscapeSqlLiteral(masterCustomerId), subCustomerId);

            SimpleRequest request = new SimpleRequest("SavedDetailLinesFromOrder", strSql, null);
            CALNENIX.Interfaces.IResultSet result = CALNENIX.Global.App.GetData(request);
            DataSet orderDetailDataSet = result.Unpack();
            _logger.Trace(string.Format("End GetSavedDetailLinesFromOrder : Order Number# {0} ", orderNumber));
            // Returns the default view of the first result table.
            return orderDetailDataSet.Tables[0].DefaultView;
        }

        private static string EscapeSqlLiteral(string value)
        {
            // Doubles each single quote so the value stays inside its SQL string literal, so ab'c
            // becomes ab''c; null is returned as null, which string.Format then inserts as empty
            // text.
            return value == null ? null : value.Replace("'", "''");
        }
 
        private EntityCollection<PriceItem> BuildYourMeetingRates(long productId, string rateStructure, string baseCurrency, string reqCurrency,string subsystem)
        {
            EntityCollection<PriceItem> result = new EntityCollection<PriceItem>();
            // Prices come from the cache for this product and one rate structure, and each row
            // becomes a PriceItem carrying its code, structure, description, sort priority,
            // prices, default flag, end date and free badge count.
            var rateResult = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_LoadProductPricesFromCacheByCurrency(productId.ToString(), rateStructure, baseCurrency, reqCurrency);

            result = rateResult.Select(x => new PriceItem()
            {
                RateCode = x.RateCode,
                RateStructure = x.RateStructure,
                Description = x.RateCodeDescr,
                RateCodePriority = x.RateCodeSortOrder,
                Price = x.Price,
                IsDefault = x.IsDefault,
                TotalFreeBadges = x.MaxBadges,
                ComparisonPrice =x.ComparisonPrice,
                PriceEndDate=x.PriceEndDate,
                PriceInBaseCurrency = x.PriceInBaseCurrency
            }).ToEntityCollection<EF.Model.Base.DataModel.PriceItem>();
 
            return result;

        }

        private string GetRateStructureDescription(string rateStructure)
        {
            // Looks the structure up for the helpers' organization and unit, and a missing
            // structure gives an empty description.
            var rateStructures = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_RateStructure(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, rateStructure);

            if (rateStructures != null)
            {
                return rateStructures.Description;
            }

            return string.Empty;
        }

        private string GetRateCodeDescription(string rateCode, string subsystem)
        {
            CALNENIX.API.ApplicationInfo.IApplicationCode rateCodedescription = ApplicationDataCache.get_ApplicationCode(subsystem, "RATE", rateCode);

            if (rateCodedescription != null)
            {
                return rateCodedescription.Description;
            }

            return string.Empty;

        }

        private string GetTimZoneId(string MeetingTimeZone)
        {
            // Returns Option3 of the MTG TIME_ZONE code entry as the time-zone id, or an empty
            // string when the code is unknown.
            CALNENIX.API.ApplicationInfo.IApplicationCode timeZoneId = ApplicationDataCache.get_ApplicationCode("MTG", "TIME_ZONE", MeetingTimeZone);

            if (timeZoneId != null)
            {
                return timeZoneId.Option3;
            }

            return string.Empty;
        }

    }
}
