/*
 * Turns product data from search stored procedures and cached web product views into the listing,
 * detail, navigation, marketing and related-product outputs of the data services. A typical
 * listing runs a query request, reads PRODUCT_ID values from its first table, loads priced views
 * through ApplicationDataCache.GetWebEnabledProductsWithPriceFromCache, and maps each view to an
 * output item, adding subsystem flags, icons and rate-code price options. Currency, language and
 * rate-structure settings are read once into static fields and shared by every caller. OrgId and
 * OrgUnitId are taken from the authenticated user on each access. Several per-product lookups are
 * memoized through ContextCache, and a failed query result is turned into an exception by
 * ThrowFriendlyMessage.
 */
namespace Milerel.DataServices.Business.Base.Helpers
{
    #region using statements

    using Milerel.DataServices.Common.Extensions;
    using Milerel.DataServices.Common.Helpers;
    using Milerel.DataServices.EF.Model.Base.DataModel;
    using Milerel.Logging;
    using System;
    using System.Collections;
    using System.Collections.Generic;
    using System.Configuration;
    using System.Data;
    using System.Data.Objects.DataClasses;
    using System.Linq;
    using System.Net;
    using CALNENIX;
    using CALNENIX.API.ApplicationInfo;
    using CALNENIX.API.Base.OrderInfo;
    using CALNENIX.API.CachedApplicationData;
    using CALNENIX.API.Core;
    using CALNENIX.API.DataCache;
    using CALNENIX.API.DigitalContentDeliveryInfo;
    using CALNENIX.API.OrderInfo;
    using CALNENIX.API.ProductInfo;
    using CALNENIX.API.WebInfo;
    using CALNENIX.DataAccess;
    using CALNENIX.Interfaces;
    using CALNENIX.Services;
    using CALNENIX.SqlObjects;
    using StoredProcedureRequest = CALNENIX.SqlObjects.StoredProcedureRequest;
    using Milerel.DataServices.Common.MilerelAPIIntegration;
    using Milerel.DataServices.Common.Exceptions;
    using Milerel.DataServices.Common.Resources;
    using Milerel.DataServices.Serialization;
    using Milerel.DataServices.Business.OBNORA.Helpers;
    #endregion

    public partial class ProductHelpers
    {
        #region Private Fields
        /// <summary>
        /// Logs the failure when a related product's detail cannot be built, and logs unknown
        /// product ids in GetProductInfo.
        /// </summary>
        private static Logger _logger = LogManager.GetCurrentClassLogger();
        /// <summary>
        /// These backing fields are static, so a value resolved once is kept for the life of the
        /// process and shared by all requests and organizations. Most getters treat null as "not
        /// resolved yet", so a setting that is missing keeps being looked up again on later calls.
        /// </summary>
        private static string defaultCurrency;
        private static string defaultCurrencySymbol;
        private static string language;
        private static string listRateStructure;
        private static string memberRateStructure;
        private static string creditCardAuthorization;
        #endregion
        #region Members

        /// <summary>
        /// Uses the DefaultCurrency app setting, or the current user's organization currency when
        /// that setting is missing or empty. The cache test is for null only. An organization
        /// currency found for the first caller is therefore kept for all later callers. An empty
        /// setting with no organization found caches "" for good. A missing setting with no
        /// organization leaves null, so the lookup runs again next time.
        /// </summary>
        internal static string BaseCurrency
        {
            get
            {
                if (defaultCurrency == null)
                {
                    defaultCurrency = ConfigurationManager.AppSettings["DefaultCurrency"];

                    if (string.IsNullOrEmpty(defaultCurrency))
                    {
                        var org = ApplicationDataCache.ApplicationOrganization(OrgId);

                        if (org != null)
                        {
                            defaultCurrency = org.CurrencyCodeString;
                        }
                    }
                }

                return defaultCurrency;
            }
        }

        /// <summary>
        /// Computed once from BaseCurrency and kept, so it reflects whatever BaseCurrency was at
        /// the first access. Callers compare the requested currency with BaseCurrency and reuse
        /// this value to skip a currency lookup for the common case.
        /// </summary>
        internal static string BaseCurrencySymbol
        {
            get
            {
                if (defaultCurrencySymbol == null)
                {
                    defaultCurrencySymbol = GetCurrencySymbol(BaseCurrency);
                }

                return defaultCurrencySymbol;
            }
        }

        /// <summary>
        /// Joins the configured rate structures in the comma-separated form that callers later
        /// split. For example, list "LIST" and member "MEMBER" give "LIST,MEMBER". With only a
        /// member structure the result is "MEMBER"; otherwise the list value is returned, which may
        /// be null or empty. Calling the ListRateStructure getter in the condition fills the
        /// listRateStructure field before the field is read directly in the concatenation.
        /// </summary>
        internal static string DefaultRateStructures
        {
            get
            {
                if (!string.IsNullOrEmpty(ListRateStructure) && !string.IsNullOrEmpty(MemberRateStructure))
                {
                    return listRateStructure + "," + MemberRateStructure;
                }
                else
                    if (!string.IsNullOrEmpty(MemberRateStructure))
                {
                    return MemberRateStructure;
                }
                else
                    return ListRateStructure;
            }
        }

        /// <summary>
        /// A missing or empty setting becomes "ON". The field keeps the configured text as written,
        /// but the result is always upper-cased, so a setting of "off" is returned as "OFF".
        /// </summary>
        internal static string CreditCardAuthorization
        {
            get
            {
                if (string.IsNullOrEmpty(creditCardAuthorization))
                {
                    creditCardAuthorization = ConfigurationManager.AppSettings["CreditCardAuthorization"];
                }

                if (string.IsNullOrEmpty(creditCardAuthorization))
                {
                    creditCardAuthorization = "ON";
                }

                return creditCardAuthorization.ToUpper();
            }
        }

        /// <summary>
        /// The language that product views are matched against: a view passes when its
        /// LanguageShort and LanguageLong are each empty or equal to this value. The value is also
        /// passed as the LANGUAGE parameter to the marketing stored procedures.
        /// </summary>
        internal static string Language
        {
            get
            {
                if (language == null)
                {
                    language = ConfigurationManager.AppSettings["DefaultLanguage"];
                }

                return language;
            }
        }

        /// <summary>
        /// Rate structure used for the list price options and passed to the price cache as the list
        /// structure; cached only once it is non-null.
        /// </summary>
        internal static string ListRateStructure
        {
            get
            {
                if (listRateStructure == null)
                {
                    listRateStructure = ConfigurationManager.AppSettings["ListRateStructure"];
                }

                return listRateStructure;
            }
        }

        /// <summary>
        /// Rate structure used for the member price options and passed to the price cache as the
        /// member structure; cached only once it is non-null.
        /// </summary>
        internal static string MemberRateStructure
        {
            get
            {
                if (memberRateStructure == null)
                {
                    memberRateStructure = ConfigurationManager.AppSettings["MemberRateStructure"];
                }

                return memberRateStructure;
            }
        }

        /// <summary>
        /// Not cached: each access reads the current authenticated user, so stored-procedure
        /// parameters, collection lookups and discount lookups follow the caller's organization.
        /// </summary>
        internal static string OrgId
        {
            get { return Utils.CurrentOrgIdOfAuthnUser; }
        }

        /// <summary>
        /// Read on every access, like OrgId, and always passed alongside it.
        /// </summary>
        internal static string OrgUnitId
        {
            get { return Utils.CurrentOrgUnitIdOfAuthnUser; }
        }

        /// <summary>
        /// Maps cached product views to listing items and filters them on the way. A view is kept
        /// only when both of its language fields are empty or match Language, and its currency lock
        /// is empty or equals the requested code, compared case-sensitively. For example, with
        /// Language "ENG" a view whose LanguageShort is "FRA" is dropped, and a view locked to
        /// "EUR" is dropped when "USD" is requested. A null list yields an empty collection.
        /// </summary>
        internal static EntityCollection<ProductListingItem> FillProductListingItemFromWebProductInfo(ITmarWebProductViewList webProductInfos, string requestedCurrencyCode)
        {
            EntityCollection<ProductListingItem> productListingItems = new EntityCollection<ProductListingItem>();

            if (webProductInfos != null)
            {
                ProductListingItem productListingItem;

                foreach (ITmarWebProductView webProductInfo in webProductInfos)
                {
                    // The currency part of the condition is true for unlocked products, so only
                    // products locked to another currency are excluded.
                    if ((string.IsNullOrEmpty(webProductInfo.LanguageShort) || webProductInfo.LanguageShort == Language) &&
                        (string.IsNullOrEmpty(webProductInfo.LanguageLong) || webProductInfo.LanguageLong == Language) &&
                        (!string.IsNullOrEmpty(webProductInfo.CurrencyLockCode) ? webProductInfo.CurrencyLockCode.Equals(requestedCurrencyCode) : true))
                    {
                        productListingItem = ConvertTmarWebProductView(webProductInfo, requestedCurrencyCode);
                        productListingItems.Add(productListingItem);
                    }
                }
            }

            return productListingItems;
        }

        /// <summary>
        /// Maps positions begin to end-1 of an already prepared sequence and applies no language or
        /// currency filter, so callers must filter before calling. Each element must be an
        /// ITmarWebProductView, or the cast throws. end must not exceed the sequence length, or
        /// ElementAt throws ArgumentOutOfRangeException. When begin equals end the result is empty.
        /// </summary>
        internal static EntityCollection<ProductListingItem> FillProductListingItemFromWebProductInfo(IEnumerable<IBusinessObject> webProductInfos, string requestedCurrencyCode, int begin, int end)
        {
            EntityCollection<ProductListingItem> productListingItems = new EntityCollection<ProductListingItem>();

            if (webProductInfos != null)
            {
                for (int i = begin; i < end; i++)
                {
                    ITmarWebProductView webProductInfo = (ITmarWebProductView)webProductInfos.ElementAt(i);
                    ProductListingItem productListingItem = ConvertTmarWebProductView(webProductInfo, requestedCurrencyCode);
                    productListingItems.Add(productListingItem);
                }
            }

            return productListingItems;
        }


        /// <summary>
        /// Builds one listing item in a fixed order. First the copied prices and cleared flags,
        /// then the sale end date and currency symbol, then subsystem-specific flags, then the
        /// remaining display fields, icons and rate-code options. The subsystem updates run after
        /// the initializer so their flags overwrite the false and zero defaults. ProductId is
        /// narrowed to int here.
        /// </summary>
        internal static ProductListingItem ConvertTmarWebProductView(ITmarWebProductView pView, string requestedCurrencyCode)
        {
            //Init
            ProductListingItem listingItem = new ProductListingItem
            {
                ProductID = (int)pView.ProductId,
                ProductCode = pView.ProductCode,
                ProductName = pView.ShortName,
                Subsystem = pView.Subsystem,
                LargeImageFileName = pView.LargeImageFileName,
                SmallImageFileName = pView.SmallImageFileName,
                ListPrice = pView.ListPrice,
                ListSalePrice = pView.ListComparisonPrice,
                MemberPrice = pView.MemberPrice,
                MemberSalePrice = pView.MemberComparisonPrice,
                YourPrice = pView.YourPrice,
                YourSalePrice = pView.YourComparisonPrice,
                IsUmbrellaProduct = pView.ProductTypeCodeString == "U",
                NumberInStock = 0,
                Discontinued = false,
                MeetingCancelled = false,
                MeetingFull = false,
                BackorderAvailable = false,
                PreorderAvailable = false,
                MeetingWaitlistAvailable = false,
                MeetingLimitedSeatsAvailable = false,
                MeetingAvailableSeatsCount = 0,
                LimitedQuantityAvailable = false,
                ShoppingCartTag = string.Empty,
                Icons = null,
                ProductClassCode = string.Empty,
                CECredit = null
            };

            //calculate SalePriceEndDate
            //get correct sale price end date from Rate structure list/member/your price
            if (pView.ListSaleEndDate >= Global.ServerDateTime.Date)
            {
                // Takes the first of the list, member and your-price sale end dates that is today
                // or later. For example, if the server date is the 10th, the list sale ended on
                // the 5th and the member sale ends on the 12th, the item gets the 12th. When none
                // is current, SalePriceEndDate keeps its default.
                listingItem.SalePriceEndDate = pView.ListSaleEndDate;
            }
            else
                if (pView.MemberSaleEndDate >= Global.ServerDateTime.Date)
            {
                listingItem.SalePriceEndDate = pView.MemberSaleEndDate;
            }
            else
                    if (pView.YourSaleEndDate >= Global.ServerDateTime.Date)
            {
                listingItem.SalePriceEndDate = pView.YourSaleEndDate;
            }

            // A request in the base currency reuses the cached base symbol; any other code goes
            // through GetCurrencySymbol, which falls back to the code itself.
            listingItem.CurrencySymbol = requestedCurrencyCode == BaseCurrency ? BaseCurrencySymbol : GetCurrencySymbol(requestedCurrencyCode);

            // Package ("P") and umbrella ("U") products skip subsystem flags. Other types get
            // inventory, meeting or subscription data by subsystem, and any other subsystem keeps
            // the defaults set above.
            if ((pView.ProductTypeCodeString != "P") && (pView.ProductTypeCodeString != "U"))
            {
                if (pView.Subsystem == "INV")
                {
                    UpdateInventoryProductItem(listingItem, pView);
                }
                else if (pView.Subsystem == "MTG")
                {
                    UpdateMeetingProductItem(listingItem, pView);
                }
                else if (pView.Subsystem == "SUB")
                {
                    UpdateSubscriptionProductItem(listingItem, pView);
                }
            }

            //Packages
            if (pView.ProductTypeCodeString == "P")
            {
                // Only package products carry a discount percentage on the listing item.
                listingItem.PackageDiscountPercentage = pView.PackageDiscountPercent;
            }

            // A null or empty tag is stored as an empty string so consumers never see null here.
            listingItem.ShoppingCartTag = string.IsNullOrEmpty(pView.ShoppingCartTag) ? string.Empty : pView.ShoppingCartTag;
            listingItem.MembersOnly = pView.MembersOnlyFlag;
            listingItem.EligibleForFreeShipping = pView.EligibleForFreeShipping;
            listingItem.AvailableDate = pView.AvailableDate;
            listingItem.Rating = pView.AverageRating;
            listingItem.RatingCount = pView.RatingCount;
            listingItem.BeginDate = pView.MeetingStartDate;
            listingItem.GroupMinListPrice = pView.MinimumGroupListComparisonPrice;
            listingItem.GroupMaxListPrice = pView.MaximumGroupListComparisonPrice;
            listingItem.GroupMinMemberPrice = pView.MinimumGroupMemberComparisonPrice;
            listingItem.GroupMaxMemberPrice = pView.MaximumGroupMemberComparisonPrice;
            listingItem.DisplayGroupSalePrice = pView.DisplayGroupSalePriceFlag;
            listingItem.GroupSaleEndDate = pView.GroupSaleEndDate;
            listingItem.ProductClassCode = pView.ProductClassCodeString;
            // Must run after ProductClassCode is assigned above, since that value is passed in;
            // icons come from the cached icon resources for the product id.
            listingItem.Icons = UpdateProductIcons(Convert.ToString(listingItem.ProductID), listingItem.ProductClassCode, listingItem.Subsystem);
            // A missing continuing-education credit is normalized to an empty string.
            listingItem.CECredit = string.IsNullOrEmpty(pView.CECredit) ? string.Empty : pView.CECredit;
            listingItem.PageUrlMask = pView.PageUrlMask;

            // Runs last and, like the subsystem block, leaves package and umbrella products
            // without rate-code options.
            UpdatePriceRateOptions(listingItem, pView, requestedCurrencyCode);

            return listingItem;
        }

        /// <summary>
        /// Sets stock, preorder, discontinued, backorder and limited-quantity flags on a listing
        /// item from an inventory view; the meeting fields keep their defaults.
        /// </summary>
        internal static void UpdateInventoryProductItem(ProductListingItem productItem, ITmarWebProductView pView)
        {
            // Inventoried products show their available quantity. Products without inventory
            // tracking get the fixed value 99999.
            productItem.NumberInStock = pView.InventoryFlag ? pView.TotalAvailableInventory : 99999;

            // Preorder requires all three: a date is set (DateTime.MinValue means unset), it is
            // later than the normal available date, and it is still in the future by server time.
            if (pView.PreorderAvailableDate != DateTime.MinValue && pView.PreorderAvailableDate > pView.AvailableDate && pView.PreorderAvailableDate > Global.App.ServerDateTime)
            {
                productItem.PreorderAvailable = true;
            }

            // Only status "D" marks an inventory item discontinued in the listing.
            productItem.Discontinued = pView.ProductStatusCodeString == "D";

            productItem.BackorderAvailable = pView.AllowBackOrdersFlag;

            // The low-stock flag needs positive stock, a positive threshold, and stock at or below
            // the threshold. With threshold 5, stock 3 or 5 sets it, stock 6 does not, and stock 0
            // never does. It reads TotalAvailableInventory even for products that are not
            // inventoried.
            productItem.LimitedQuantityAvailable = pView.TotalAvailableInventory > 0 &&
                                pView.InventoryLimitedQuantityThreshold > 0 &&
                                !(pView.TotalAvailableInventory > pView.InventoryLimitedQuantityThreshold);
        }

        /// <summary>
        /// Derives full, cancelled, waitlist and limited-seat flags for a meeting listing item from
        /// capacity, registration and waitlist counts, and copies the location.
        /// </summary>
        internal static void UpdateMeetingProductItem(ProductListingItem productItem, ITmarWebProductView pView)
        {
            // Full when registrations reach or exceed capacity, so an overbooked meeting also
            // counts as full.
            productItem.MeetingFull = pView.MeetingCapacity <= pView.MeetingRegistrations;

            productItem.MeetingCancelled = pView.ProductStatusCodeString == "C";

            //check for the meeting registrations and waitlist flag
            bool isFullRegistrations = (pView.MeetingCapacity - pView.MeetingRegistrations == 0);
            // The waitlist is offered only when registrations exactly equal capacity and waitlist
            // places remain. An overbooked meeting, with registrations above capacity, does not
            // turn the waitlist flag on.
            bool isWaitListAllowed = ((pView.MeetingWaitListCapacity - pView.MeetingWaitListRegistrations > 0));

            if (isFullRegistrations && isWaitListAllowed)
            {
                productItem.MeetingWaitlistAvailable = true;
            }

            //check for the meeting registrations and limited seats flag
            int meetingAvailableSeats = pView.MeetingCapacity - pView.MeetingRegistrations;
            // Limited seats need open seats, a positive threshold, and open seats at or below the
            // threshold. With capacity 50, 46 registrations and threshold 5, 4 seats remain, so
            // the flag is set and the count is 4. With threshold 3 it is not set.
            bool showLimitedSeats = meetingAvailableSeats > 0 &&
                                        pView.MeetingLimitedSeatsThreshold > 0 &&
                                        !(pView.MeetingLimitedSeatsThreshold < meetingAvailableSeats);

            if (showLimitedSeats)
            {
                productItem.MeetingLimitedSeatsAvailable = true;
                productItem.MeetingAvailableSeatsCount = meetingAvailableSeats;
            }

            // A null location becomes an empty string.
            productItem.MeetingLocation = pView.MeetingLocation ?? string.Empty;
        }

        /// <summary>
        /// Copies the print and digital edition flags and the frequency for subscription listing
        /// items.
        /// </summary>
        internal static void UpdateSubscriptionProductItem(ProductListingItem productItem, ITmarWebProductView pView)
        {
            productItem.SubscriptionPrintEditionFlag = pView.SubscriptionPrintEditionFlag;
            productItem.SubscriptionDigitalEditionFlag = pView.SubscriptionDigitalEditionFlag;
            productItem.SubscriptionFrequency = pView.SubscriptionFrequency;
        }

        /// <summary>
        /// Loads three price option lists for the item, keyed on the configured list and member
        /// rate structures and on the product's own your-price rate structure. An empty structure
        /// gives an empty list. Package and umbrella products are skipped.
        /// </summary>
        internal static void UpdatePriceRateOptions(ProductListingItem productItem, ITmarWebProductView pView, string requestedCurrencyCode)
        {
            if (pView.ProductTypeCodeString != "P" && (pView.ProductTypeCodeString != "U"))
            {
                productItem.ListPriceRateOptions = GetMultipleRatecodesForRatestructure(pView.ProductId.ToString(), ListRateStructure, requestedCurrencyCode);
                productItem.MemberPriceRateOptions = GetMultipleRatecodesForRatestructure(pView.ProductId.ToString(), MemberRateStructure, requestedCurrencyCode);
                productItem.YourPriceRateOptions = GetMultipleRatecodesForRatestructure(pView.ProductId.ToString(), pView.YourPriceRateStructure, requestedCurrencyCode);
            }
        }

        /// <summary>
        /// Builds the category and topic navigation from one query result. Each row can name a
        /// facet with an optional sub-facet and a topic with an optional sub-topic. Rows are merged
        /// by code, so repeated codes collapse into one node.
        /// </summary>
        internal static NavigationBarOutput GenerateNavigationBar(QueryRequest queryRequest)
        {
            NavigationBarOutput output;

            // The query is run directly; a failed result goes to ThrowFriendlyMessage, which
            // always throws.
            IQueryResult queryResult = Global.App.Execute(queryRequest);

            if (queryResult.Success)
            {
                output = new NavigationBarOutput();

                // With no tables or no rows, an empty output is returned with Categories and
                // Topics left unassigned.
                if (queryResult.DataSet.Tables.Count > 0 && queryResult.DataSet.Tables[0].Rows.Count > 0)
                {
                    EntityCollection<ProductType> categories = new EntityCollection<ProductType>();
                    EntityCollection<ProductType> topics = new EntityCollection<ProductType>();

                    DataRowCollection rows = queryResult.DataSet.Tables[0].Rows;

                    for (int i = 0; i < rows.Count; i++)
                    {
                        DataRow nvRow = rows[i];
                        ProductType category, topic;
                        ProductSubType subCategory;
                        ProductSubType subTopic;

                        // Topic data is read only inside this check, so a row with a blank
                        // FACET_CODE contributes neither a category nor a topic.
                        var facetCode = nvRow["FACET_CODE"].GetNullAsEmptyString();

                        if (!string.IsNullOrEmpty(facetCode))
                        {
                            // Linear search of the categories built so far; the first row seen for
                            // a facet code supplies its description and count.
                            category = categories.Where(f => f.Code == facetCode).FirstOrDefault();

                            if (category == null)
                            {
                                // Count columns are converted through their string form. A
                                // database null becomes an empty string, and Convert.ToInt16 then
                                // throws FormatException. Values above 32767 throw
                                // OverflowException.
                                category = new ProductType
                                {
                                    Code = facetCode,
                                    Description = rows[i]["FACET_DESCRIPTION"].GetNullAsEmptyString(),
                                    Count = Convert.ToInt16(rows[i]["FACET_COUNT"].ToString())
                                };

                                categories.Add(category);
                            }

                            var subFacetCode = nvRow["SUB_FACET_CODE"].GetNullAsEmptyString();

                            if (!string.IsNullOrEmpty(subFacetCode))
                            {
                                // Sub-facets are merged inside their parent category. A repeated
                                // sub-facet code keeps the first row's count and does not add to
                                // it.
                                subCategory = category.SubType.Where(f => f.Code == subFacetCode).FirstOrDefault();

                                if (subCategory == null)
                                {
                                    subCategory = new ProductSubType
                                    {
                                        Code = subFacetCode,
                                        Description = rows[i]["SUB_FACET_DESCRIPTION"].GetNullAsEmptyString(),
                                        Count = Convert.ToInt16(rows[i]["SUB_FACET_COUNT"].ToString())
                                    };

                                    category.SubType.Add(subCategory);
                                }
                            }

                            var topicCode = nvRow["TOPIC"].GetNullAsEmptyString();

                            if (!string.IsNullOrEmpty(topicCode))
                            {
                                // Topics are merged by code in a separate list from categories, so
                                // the same topic appearing under several facets becomes a single
                                // topic node.
                                topic = topics.Where(f => f.Code == topicCode).FirstOrDefault();

                                // TOPIC_COUNT is read on every row, but it sets Count only when
                                // the topic is created. On later rows it only decides whether
                                // sub-topic counts are rolled up below.
                                var topicCount = Convert.ToInt16(rows[i]["TOPIC_COUNT"].ToString());

                                if (topic == null)
                                {
                                    topic = new ProductType
                                    {
                                        Code = topicCode,
                                        Description = rows[i]["TOPIC_DESCRIPTION"].GetNullAsEmptyString(),
                                        Count = topicCount,
                                        DisplayOrder = Convert.ToInt16(rows[i]["TOPIC_DISPLAY_ORDER"].ToString()),
                                    };

                                    topics.Add(topic);
                                }

                                var subTopicCode = nvRow["SUB_TOPIC"].GetNullAsEmptyString();

                                if (!string.IsNullOrEmpty(subTopicCode))
                                {
                                    // Sub-topics are merged inside their topic. Unlike sub-facets,
                                    // a repeated sub-topic adds the new row's count to the
                                    // existing one.
                                    subTopic = topic.SubType.Where(f => f.Code == subTopicCode).FirstOrDefault();

                                    if (subTopic == null)
                                    {
                                        subTopic = new ProductSubType
                                        {
                                            Code = subTopicCode,
                                            Description = rows[i]["SUB_TOPIC_DESCRIPTION"].GetNullAsEmptyString(),
                                            Count = Convert.ToInt16(rows[i]["SUB_TOPIC_COUNT"].ToString()),
                                            DisplayOrder = Convert.ToInt16(rows[i]["SUB_TOPIC_DISPLAY_ORDER"].ToString()),
                                        };

                                        topic.SubType.Add(subTopic);
                                    }
                                    else
                                    {
                                        // Example: two rows for sub-topic A with counts 3 and 2
                                        // leave A with a count of 5.
                                        subTopic.Count += Convert.ToInt16(rows[i]["SUB_TOPIC_COUNT"].ToString());
                                    }

                                    // When the row reports a zero topic count, the topic's count
                                    // is built from its sub-topics, except the one coded
                                    // "UNCATEGORIZED" in any letter case. For example, rows with
                                    // sub-topics A 3, B 2 and UNCATEGORIZED 4 under a zero-count
                                    // topic give the topic a count of 5.
                                    if (topicCount == 0 && subTopicCode.ToUpper() != "UNCATEGORIZED") //UNCATEGORIZED = NoTS set in P12 for not found topic
                                    {
                                        topic.Count += Convert.ToInt16(rows[i]["SUB_TOPIC_COUNT"].ToString());
                                    }
                                }
                            }
                        }
                    }

                    // Categories and Topics are assigned only when non-empty, so consumers see
                    // them unset rather than as empty collections.
                    if (categories.Count > 0)
                    {
                        output.Categories = categories;
                    }

                    if (topics.Count > 0)
                    {
                        output.Topics = topics;
                    }
                }
            }
            else
            {
                // ThrowFriendlyMessage never returns normally, so a failed query surfaces as an
                // exception.
                ThrowFriendlyMessage(queryResult, "GenerateNavigationBar");
                return null;
            }

            return output;
        }

        /// <summary>
        /// Produces one page of search results. It runs the query, takes the PRODUCT_IDs for the
        /// requested page, loads their priced views from the cache, filters them, and optionally
        /// reorders that page by sortType. TotalCount always counts every row of the query, not
        /// just the page.
        /// </summary>
        internal static ProductListingOutput GenerateProductListing(QueryRequest queryRequest, int pageNumber, int pageSize,
                                                                        string rateStructures, string requestedCurrencyCode, string sortType = "")
        {
            ProductListingOutput output;

            IQueryResult queryResult = Global.App.Execute(queryRequest);

            if (queryResult.Success)
            {
                output = new ProductListingOutput
                {
                    ListingItems = new EntityCollection<ProductListingItem>(),
                    TotalCount = 0
                };

                if (queryResult.DataSet.Tables.Count > 0 && queryResult.DataSet.Tables[0].Rows.Count > 0)
                {
                    EntityCollection<ProductListingItem> webItems = new EntityCollection<ProductListingItem>();

                    DataRowCollection row = queryResult.DataSet.Tables[0].Rows;
                    // The total reflects all matching rows before paging and before the language
                    // and currency filters, so it can exceed the number of items actually listed.
                    output.TotalCount = queryResult.DataSet.Tables[0].Rows.Count;

                    int begin, end;

                    // Paging is applied to the raw rows before any product data is loaded, so only
                    // the page's ids are sent to the cache.
                    GetBeginAndEndForLoop(queryResult.DataSet.Tables[0].Rows.Count, pageSize, pageNumber, out begin, out end);

                    // Example: 45 rows, page size 20, page 3 gives begin 40 and end 45, so five
                    // ids are taken.
                    string[] productIdsFromSearch = new string[end - begin];

                    for (int i = 0; i < end - begin; i++)
                    {
                        productIdsFromSearch[i] = row[begin + i]["PRODUCT_ID"].ToString();
                    }

                    // The rate structures arrive as a comma-separated string; whitespace at the
                    // ends is trimmed and empty entries are dropped before the cache lookup.
                    ITmarWebProductViewList cachedWebProductInfo = ApplicationDataCache.GetWebEnabledProductsWithPriceFromCache(productIdsFromSearch,
                                                                                    rateStructures.Trim().Split(new char[] { ',' }, StringSplitOptions.RemoveEmptyEntries),
                                                                                    requestedCurrencyCode, BaseCurrency, ListRateStructure, MemberRateStructure);

                    // Lazy filter that keeps the same language and currency-lock rules as the
                    // unsorted path, because the position-based fill used for sorted data does not
                    // filter.
                    IEnumerable<ITmarWebProductView> webProducts = cachedWebProductInfo.Cast<ITmarWebProductView>().Where(p =>
                        (string.IsNullOrEmpty(p.LanguageShort) || p.LanguageShort == Language) &&
                        (string.IsNullOrEmpty(p.LanguageLong) || p.LanguageLong == Language) &&
                        (string.IsNullOrEmpty(p.CurrencyLockCode) || p.CurrencyLockCode.Equals(requestedCurrencyCode)));

                    IOrderedEnumerable<ITmarWebProductView> pVInfo = null;

                    // now sor the data based on sortType
                    switch (sortType)
                    {
                        case "NAME_ASC":
                            pVInfo = webProducts.OrderBy(t => t.ShortName);
                            break;
                        case "NAME_DESC":
                            pVInfo = webProducts.OrderByDescending(t => t.ShortName);
                            break;
                        case "RATING_DESC":
                            pVInfo = webProducts.OrderByDescending(t => t.AverageRating);
                            break;
                        case "RATING_ASC":
                            pVInfo = webProducts.OrderBy(t => t.AverageRating);
                            break;
                        case "EVENT_DATE":
                            // Event order is newest start date first, then earliest start time,
                            // then latest end date, then earliest end time.
                            pVInfo = webProducts.OrderByDescending(t => t.MeetingStartDate.Date).ThenBy(t => t.MeetingStartTime).ThenByDescending(t => t.MeetingEndDate.Date).ThenBy(t => t.MeetingEndTime);
                            break;
                    }

                    // An empty or unknown sortType leaves pVInfo null. The cached order is then
                    // kept, and the filtering overload applies the language and currency checks
                    // itself.
                    if (pVInfo != null)
                    {
                        // Only the current page's products were loaded, so every sorted element is
                        // mapped. Sorting reorders this page only.
                        output.ListingItems = FillProductListingItemFromWebProductInfo(pVInfo, requestedCurrencyCode, 0, pVInfo.Count());
                    }
                    else
                    {
                        output.ListingItems = FillProductListingItemFromWebProductInfo(cachedWebProductInfo, requestedCurrencyCode);
                    }


                }
            }
            else
            {
                ThrowFriendlyMessage(queryResult, "GenerateProductListing");
                return null;
            }

            return output;
        }

        /// <summary>
        /// Builds the full detail for one product. It loads the product's priced view, checks the
        /// currency lock and language, and then fills prices, subsystem-specific data, components,
        /// icons, rate options, keywords and SEO fields. When the product is missing or locked to
        /// another currency, the result carries only a 404 or 301 status. When the product exists
        /// but its language does not match, the method returns null.
        /// </summary>
        internal static ProductListingDetailOutput GenerateProductListingDetail(int productId, string rateStructures, string requestedCurrencyCode)
        {
            ProductListingDetailOutput data = null;
            // The cache takes an array of ids, so the single id is wrapped in a one-element array.
            string[] irsproductid = new string[] { productId.ToString() };

            ITmarWebProductViewList webProductInfos = ApplicationDataCache.GetWebEnabledProductsWithPriceFromCache(irsproductid,
                                                                            rateStructures.Trim().Split(new char[] { ',' }, StringSplitOptions.RemoveEmptyEntries),
                                                                            requestedCurrencyCode, BaseCurrency, ListRateStructure, MemberRateStructure);

            // The currency lock is checked on the first returned view only.
            if (webProductInfos != null && webProductInfos.Count > 0 && ProductIsNotLockedInDifferentCurrency(requestedCurrencyCode, webProductInfos))
            {
                ITmarWebProductView webProductInfo = webProductInfos[0];

                // A language mismatch leaves data null, which differs from the not-found status
                // object built in the else branch.
                if ((string.IsNullOrEmpty(webProductInfo.LanguageShort) || webProductInfo.LanguageShort == Language) &&
                    (string.IsNullOrEmpty(webProductInfo.LanguageLong) || webProductInfo.LanguageLong == Language))
                {
                    // Creates the output with ProductID and IsUmbrellaProduct set and, for
                    // umbrella products, with its option lists and child-product mappings already
                    // filled.
                    data = GetNewListingItem(webProductInfo.ProductId, webProductInfo.ProductTypeCodeString, requestedCurrencyCode, rateStructures);

                    // Init minimum
                    data.OperationResult = (int)HttpStatusCode.OK;
                    data.ProductCode = webProductInfo.ProductCode;
                    data.ParentProduct = webProductInfo.ParentProduct;
                    data.ProductName = webProductInfo.ShortName;
                    data.EligibleForFreeShipping = webProductInfo.EligibleForFreeShipping;
                    data.OriginalShortDescription = webProductInfo.WebShortDescription;
                    data.OriginalLongDescription = webProductInfo.WebLongDescription;

                    // Prefer web attributes over ERP
                    if (string.IsNullOrEmpty(webProductInfo.WebShortDescription))
                    {
                        data.ShortDescription = webProductInfo.ShortName;
                    }
                    else
                    {
                        data.ShortDescription = webProductInfo.WebShortDescription;
                    }

                    if (string.IsNullOrEmpty(webProductInfo.WebLongDescription))
                    {
                        data.LongDescription = webProductInfo.LongName;
                    }
                    else
                    {
                        data.LongDescription = webProductInfo.WebLongDescription;
                    }

                    data.Subsystem = webProductInfo.Subsystem;
                    data.ListPrice = webProductInfo.ListPrice;
                    data.ListSalePrice = webProductInfo.ListComparisonPrice;
                    data.MemberPrice = webProductInfo.MemberPrice;
                    data.MemberSalePrice = webProductInfo.MemberComparisonPrice;
                    data.YourPrice = webProductInfo.YourPrice;
                    data.YourSalePrice = webProductInfo.YourComparisonPrice;
                    data.FacilityAddress = webProductInfo.FacilityAddress;
                    data.Location = webProductInfo.MeetingLocation;
                    data.QuestionaireTitle = webProductInfo.QuestionnaireTitle;

                    //calculate SalePriceEndDate
                    //get correct sale price end date from Rate structure list/member/your price
                    if (webProductInfo.ListSaleEndDate >= Global.ServerDateTime.Date)
                    {
                        // Same rule as for listing items: the first of the list, member or
                        // your-price sale end dates that is today or later is used; otherwise the
                        // date keeps its default.
                        data.SalePriceEndDate = webProductInfo.ListSaleEndDate;
                    }
                    else
                        if (webProductInfo.MemberSaleEndDate >= Global.ServerDateTime.Date)
                    {
                        data.SalePriceEndDate = webProductInfo.MemberSaleEndDate;
                    }
                    else
                            if (webProductInfo.YourSaleEndDate >= Global.ServerDateTime.Date)
                    {
                        data.SalePriceEndDate = webProductInfo.YourSaleEndDate;
                    }

                    // A base-currency request reuses the cached base symbol.
                    if (requestedCurrencyCode == BaseCurrency)
                    {
                        data.CurrencySymbol = BaseCurrencySymbol;
                    }
                    else
                    {
                        data.CurrencySymbol = GetCurrencySymbol(requestedCurrencyCode);
                    }

                    data.NumberInStock = 0;
                    // The detail first marks status "C" or "D" as discontinued. For inventory
                    // products, UpdateInventoryProductDetailItem later overwrites this with a
                    // check for "D" alone.
                    data.Discontinued = webProductInfo.ProductStatusCodeString == "C" || webProductInfo.ProductStatusCodeString == "D";
                    data.ProductRenewableFlag = webProductInfo.RenewableFlag;
                    data.MeetingCancelled = false;
                    data.MeetingFull = false;
                    data.BackorderAvailable = false;
                    data.FlexibleGift = false;
                    data.RecurringGift = false;
                    data.PreorderAvailable = false;
                    data.MeetingWaitlistAvailable = false;
                    data.MeetingLimitedSeatsAvailable = false;
                    data.MeetingAvailableSeatsCount = 0;
                    data.LimitedQuantityAvailable = false;
                    // Reads the code from the product class object, so that object must be present
                    // on the view.
                    data.ProductClassCode = webProductInfo.ProductClassCode.Code;
                    data.AddToCartFlag = webProductInfo.AddToCartFlag;

                    // Packages
                    if ((webProductInfo.ProductTypeCodeString != "P") && (webProductInfo.ProductTypeCodeString != "U"))
                    {
                        // Only non-package, non-umbrella products get subsystem-specific detail;
                        // the branches are exclusive and any other subsystem adds nothing here.
                        if (webProductInfo.Subsystem == "INV")
                        {
                            UpdateInventoryProductDetailItem(data, webProductInfo);
                        }
                        else if (webProductInfo.Subsystem == "MTG")
                        {
                            UpdateMeetingProductDetailItem(data, webProductInfo);
                        }
                        else if (webProductInfo.Subsystem == "FND")
                        {
                            // Gift products are marked flexible when the product record allows
                            // direct price updates, and recurring when the view allows recurring
                            // gifts.
                            data.FlexibleGift = GetDirectPriceUpdateFlag(webProductInfo.ProductId);
                            data.RecurringGift = webProductInfo.AllowRecurringGiftFlag;
                        }
                        else if (webProductInfo.Subsystem == "SUB")
                        {
                            data.SubscriptionPrintEditionFlag = webProductInfo.SubscriptionPrintEditionFlag;
                            data.SubscriptionDigitalEditionFlag = webProductInfo.SubscriptionDigitalEditionFlag;
                            data.SubscriptionFrequency = webProductInfo.SubscriptionFrequency;
                        }
                        else if (webProductInfo.Subsystem == "ECD")
                        {
                            // Digital content products get their ISBN, the currently valid
                            // download files, and related customers for the "ECD" subsystem.
                            data.DigitalContentDeliveryIsbn = webProductInfo.DigitalContentDeliveryIsbn;
                            data.ECDDownloadFiles = UpdateECDDownloadFilesInformation(Convert.ToString(data.ProductID));
                            data.LinkedCustomers = MeetingHelper.GetRelatedCustomerList(Convert.ToInt64(data.ProductID), "ECD", false);
                        }
                    }
                    else if (webProductInfo.ProductTypeCodeString == "P")
                    {
                        // Package products carry their discount percentage; umbrella products
                        // reach neither branch.
                        data.PackageDiscountPercentage = webProductInfo.PackageDiscountPercent;
                    }

                    // The condition is false only for an umbrella subscription product. For
                    // example, a "SUB" product of type "U" gets no components, while "SUB" with
                    // type "P" and "INV" with type "U" both do.
                    if ((webProductInfo.Subsystem != "SUB") || ((webProductInfo.Subsystem == "SUB") && webProductInfo.ProductTypeCodeString != "U"))
                    {
                        data.Components = UpdateProductComponents(Convert.ToString(data.ProductID));
                    }

                    // Umbrella inventory products get their related customers here because the
                    // inventory detail update above runs only for non-umbrella products.
                    if ((webProductInfo.Subsystem == "INV") && (webProductInfo.ProductTypeCodeString == "U"))
                    {
                        data.LinkedCustomers = MeetingHelper.GetRelatedCustomerList(Convert.ToInt64(data.ProductID), "INV", false);
                    }

                    data.ShoppingCartTag = string.IsNullOrEmpty(webProductInfo.ShoppingCartTag) ? string.Empty : webProductInfo.ShoppingCartTag;
                    data.MembersOnly = webProductInfo.MembersOnlyFlag;
                    data.Rating = webProductInfo.AverageRating;
                    data.RatingCount = webProductInfo.RatingCount;
                    data.BeginDate = webProductInfo.MeetingStartDate;
                    data.EndDate = webProductInfo.MeetingEndDate;
                    data.ShippingMessage = webProductInfo.WebShippingMessageCode.Description;
                    data.SmallImageFileName = webProductInfo.SmallImageFileName;
                    data.LargeImageFileName = webProductInfo.LargeImageFileName;
                    data.Alternate1SmallImageFileName = webProductInfo.Alt1SmallImageFileName;
                    data.Alternate1LargeImageFileName = webProductInfo.Alt1LargeImageFileName;
                    data.Alternate2SmallImageFileName = webProductInfo.Alt2SmallImageFileName;
                    data.Alternate2LargeImageFileName = webProductInfo.Alt2LargeImageFileName;
                    data.GroupMinListPrice = webProductInfo.MinimumGroupListComparisonPrice;
                    data.GroupMaxListPrice = webProductInfo.MaximumGroupListComparisonPrice;
                    data.GroupMinMemberPrice = webProductInfo.MinimumGroupMemberComparisonPrice;
                    data.GroupMaxMemberPrice = webProductInfo.MaximumGroupMemberComparisonPrice;
                    data.DisplayGroupSalePrice = webProductInfo.DisplayGroupSalePriceFlag;
                    data.GroupSaleEndDate = webProductInfo.GroupSaleEndDate;
                    data.AllowGroupPurchase = webProductInfo.AllowGroupPurchase;
                    data.ProductIcons = UpdateProductIcons(Convert.ToString(data.ProductID), data.ProductClassCode, data.Subsystem);
                    data.CECredit = string.IsNullOrEmpty(webProductInfo.CECredit) ? string.Empty : webProductInfo.CECredit;
                    // The credit list is fetched only when a credit value is present; otherwise
                    // CECredits stays null.
                    data.CECredits= !string.IsNullOrEmpty(data.CECredit) ? MeetingHelper.GetCECreditList(webProductInfo.ProductId) : null;
                    data.ProductTypeCode = webProductInfo.ProductTypeCodeString;

                    // Resolves to the detail overload, which fills ListPriceOptions,
                    // MemberPriceOptions and YourPriceOptions for non-package, non-umbrella
                    // products.
                    UpdatePriceRateOptions(data, webProductInfo, requestedCurrencyCode);

                    // Keywords come from ContextCache under a per-product key, so the database is
                    // queried only when no entry exists yet.
                    data.Keywords = GetKeywordsForProduct(productId);
                    data.SEOTitleContent = webProductInfo.SEOTitleContent;
                    data.SEODescriptionContent = webProductInfo.SEODescriptionContent;
                    data.SEOTwitterUsername = webProductInfo.SEOTwitterUsername;
                    data.SEOKeywordsContent = webProductInfo.SEOKeywordsContent;
                    data.PageURLMask = webProductInfo.PageUrlMask;
                    data.DefaultImageAltText = webProductInfo.DefaultImageAltText;
                    data.Alt1ImageAltText = webProductInfo.Alt1ImageAltText;
                    data.Alt2ImageAltText = webProductInfo.Alt2ImageAltText;
                    // ProductID was set by GetNewListingItem, so Value is present here.
                    data.ProductSEOAdditionalMetadata = GetSEOAdditionalMetadata(data.ProductID.Value);
                    data.DCDPreorderAvailableDate = webProductInfo.DCDPreorderAvailableDate;

                }
            }
            else
            {
                // A missing product whose relations include a 301 redirect gets status 301 and the
                // target id; otherwise the status is 404 and RedirectProductID stays null.
                var redirectId = Get301RelatedProductId(productId);

                data = new ProductListingDetailOutput
                {
                    OperationResult = !redirectId.HasValue ? (int)HttpStatusCode.NotFound : (int)HttpStatusCode.MovedPermanently,
                    RedirectProductID = redirectId.HasValue ? (int?)redirectId : null

                };
            }
            return data;
        }

        /// <summary>
        /// Returns the product's keywords joined by commas, memoized in ContextCache under
        /// "Keywords_" followed by the product id.
        /// </summary>
        internal static string GetKeywordsForProduct(int productId)
        {
            return ContextCache.GetOrAdd<string>
            (
                key: "Keywords_" + productId,
                addFunc: () => GetKeywordsForProductFromDB(productId)
            );
        }

        /// <summary>
        /// Loads the keyword rows filtered by product id and joins them with ", ". For example,
        /// keywords "a" and "b" give "a, b", and no rows gives an empty string.
        /// </summary>
        internal static string GetKeywordsForProductFromDB(int productId)
        {
            IProductKeywords productKeywords = Collections.Get<IProductKeywords>();
            productKeywords.Filter.Add("ProductId", CALNENIX.Enumerations.QueryOperatorEnum.Equals, productId.ToString());
            productKeywords.Fill();

            var keywordsList = productKeywords.Cast<IProductKeyword>().Select((IProductKeyword keyword) => keyword.Keyword);

            return string.Join(", ", keywordsList);
        }

        /// <summary>
        /// Loads the product's SEO metadata rows and maps each to a name and content item. The
        /// index pairing only walks the collection by position. Nothing runs until
        /// ToEntityCollection enumerates the query.
        /// </summary>
        internal static EntityCollection<ProductSEOAdditionalMetadataItem> GetSEOAdditionalMetadata(int productId)
        {
            var metadata = Collections.Get<IProductSEOMetadataList>();
            metadata.Filter.Add("ProductId", CALNENIX.Enumerations.QueryOperatorEnum.Equals, productId.ToString());
            metadata.Fill();

            var metadataList = Enumerable.Range(0, metadata.Count)
                                        .Select(index => new { index, entity = metadata[index] })
                                        .Select(groupIndex => new ProductSEOAdditionalMetadataItem
                                        {
                                            Name = groupIndex.entity.Name,
                                            Content = groupIndex.entity.Content
                                        });

            return metadataList.ToEntityCollection();
        }

        /// <summary>
        /// True when the first view has no currency lock or is locked to the requested currency;
        /// callers must ensure the list is non-empty.
        /// </summary>
        private static bool ProductIsNotLockedInDifferentCurrency(string requestedCurrencyCode, ITmarWebProductViewList webProductInfos)
        {
            return (string.IsNullOrEmpty(webProductInfos[0].CurrencyLockCode) || (webProductInfos[0].CurrencyLockCode == requestedCurrencyCode));
        }

        /// <summary>
        /// Fills inventory detail: stock, preorder date, discontinued and backorder flags, ISBN,
        /// next receipt date, the low-stock flag, quantity discounts and related customers. It
        /// follows the same stock, preorder and low-stock rules as the listing version.
        /// </summary>
        internal static void UpdateInventoryProductDetailItem(ProductListingDetailOutput productDetailItem, ITmarWebProductView pView)
        {
            productDetailItem.NumberInStock = pView.InventoryFlag ? pView.TotalAvailableInventory : 99999;
            if (pView.PreorderAvailableDate != DateTime.MinValue && pView.PreorderAvailableDate > pView.AvailableDate && pView.PreorderAvailableDate > Global.App.ServerDateTime)
            {
                productDetailItem.PreorderAvailable = true;
                // Unlike the listing item, the detail also exposes the preorder date when preorder
                // is available.
                productDetailItem.PreorderAvailableDate = pView.PreorderAvailableDate;
            }
            // Overwrites the earlier "C" or "D" check: an inventory item is discontinued only with
            // status "D".
            productDetailItem.Discontinued = pView.ProductStatusCodeString == "D";
            productDetailItem.BackorderAvailable = pView.AllowBackOrdersFlag;
            productDetailItem.InventoryIsbn = pView.InventoryIsbn;
            // Goes through Convert.ToDateTime, so the value must convert to a date.
            productDetailItem.NextInventoryAvailableDate = Convert.ToDateTime(pView.NextInvReceiptDate);

            productDetailItem.LimitedQuantityAvailable = pView.TotalAvailableInventory > 0 &&
                                pView.InventoryLimitedQuantityThreshold > 0 &&
                                !(pView.TotalAvailableInventory > pView.InventoryLimitedQuantityThreshold);

            // Must run after ProductClassCode, ProductCode and ParentProduct are set on the
            // detail, since the discount lookup reads them from it.
            productDetailItem.QuantityDiscounts = UpdateInventoryQuantityDiscounts(productDetailItem);

            // A missing ProductID is passed as 0.
            productDetailItem.LinkedCustomers = MeetingHelper.GetRelatedCustomerList(Convert.ToInt64(productDetailItem.ProductID ?? 0), "INV", false);
        }

        /// <summary>
        /// Looks up inventory quantity discounts using the detail's class code, product code and
        /// parent product.
        /// </summary>
        internal static EntityCollection<ProductQuantityDiscount> UpdateInventoryQuantityDiscounts(ProductListingDetailOutput productDetailItem)
        {
            return UpdateQuantityDiscounts(productDetailItem.ProductClassCode, "INV", productDetailItem.ProductCode, productDetailItem.ParentProduct);
        }

        /// <summary>
        /// Combines organization-wide web discounts that apply to the subsystem and product class
        /// with discounts attached to the specific product. A product-level discount whose id is
        /// already among the applicable general ones is skipped. When the organization has no web
        /// discounts at all, the result is null and product-level discounts are not checked.
        /// </summary>
        internal static EntityCollection<ProductQuantityDiscount> UpdateQuantityDiscounts(string productClassCode, string subSystem,
            string productCode = null, string parentProduct = null)
        {
            IEnumerable<DiscountDTO> productDiscounts = ApplicationDataCache.ProductDiscountsForWeb(OrgId, OrgUnitId);

            if (!productDiscounts.Any())
            {
                return null;
            }

            List<ProductQuantityDiscount> applicableFromAssociationDiscounts = new List<ProductQuantityDiscount>();
            List<DiscountDTO> applier = new List<DiscountDTO>();

            foreach (DiscountDTO dPDisc in productDiscounts)
            {
                // A discount applies when it is active and its subsystem and product class are
                // each blank or equal to the requested ones. For example, an active discount with
                // blank subsystem and class "BOOK" applies to any "BOOK" product.
                if (dPDisc.ActiveFlag && (string.IsNullOrEmpty(dPDisc.Subsystem) || (dPDisc.Subsystem == subSystem))
                    && (string.IsNullOrEmpty(dPDisc.ProductClassCode) || (dPDisc.ProductClassCode == productClassCode)))
                {
                    applicableFromAssociationDiscounts.Add(ConvertDiscount(dPDisc));
                    applier.Add(dPDisc);
                }
            }

            // Ids of the discounts already taken, used to skip the same discount when it also
            // appears at product level.
            var arrProductDiscountIds = applier
                                        .Select(x => x.DiscountId)
                                        .ToArray();

            IEnumerable<ProductQuantityDiscount> prdSpecificDiscounts = new List<ProductQuantityDiscount>();

            // Product-level discounts are looked up only when both the product code and the parent
            // product are given.
            if ((productCode != null) && (parentProduct != null))
            {
                IEnumerable<DiscountDTO> productIdLevelDiscounts = ApplicationDataCache.ProductDiscountsForProduct(OrgId, OrgUnitId, subSystem, parentProduct, productCode);

                // Each product-level discount is converted and its ProductIds set to the product
                // code, a semicolon and the parent product, for example "ABC;PARENT". The
                // assignment inside Select runs only when the sequence is enumerated by Union
                // below.
                var convertedProductSpecificDiscountDTO = productIdLevelDiscounts
                                                        .Where(discount => !arrProductDiscountIds.Contains(discount.DiscountId))
                                                        .Select(discount => new { discount, converted = ConvertDiscount(discount) })
                                                        .Select(a => new { a, converted = a.converted.ProductIds = productCode + ";" + parentProduct })
                                                        .Select(a => a.a.converted);

                prdSpecificDiscounts = convertedProductSpecificDiscountDTO;
            }

            // Union and Distinct use the default equality of ProductQuantityDiscount.
            return applicableFromAssociationDiscounts.Union(prdSpecificDiscounts).Distinct().ToEntityCollection();
        }

        /// <summary>
        /// Copies a cached discount into the output shape; null text fields become empty strings.
        /// </summary>
        private static ProductQuantityDiscount ConvertDiscount(DiscountDTO pDisc)
        {
            return new ProductQuantityDiscount
            {
                Percentage = pDisc.Percentage,
                QuantityFrom = pDisc.QuantityFrom,
                QuantityTo = pDisc.QuantityTo,
                Description = pDisc.Description.GetNullAsEmptyString(),
                Subsystem = pDisc.Subsystem.GetNullAsEmptyString(),
                ProductClassCode = pDisc.ProductClassCode.GetNullAsEmptyString(),
                ActiveFlag = pDisc.ActiveFlag,
                CanDisplayOnline = pDisc.CanDisplayOnline
            };
        }

        /// <summary>
        /// Converts an entity discount. The percentage is rounded to two places with default
        /// banker's rounding, so 12.345 becomes 12.34 and 12.355 becomes 12.36. Subsystem and class
        /// codes are read from their code objects, which must be present.
        /// </summary>
        private static ProductQuantityDiscount ConvertDiscount(IProductDiscount pDisc)
        {
            return new ProductQuantityDiscount
            {
                Percentage = Math.Round(pDisc.DiscountPercentage.GetNullAsDecimal(), 2),
                QuantityFrom = pDisc.QuantityFrom,
                QuantityTo = pDisc.QuantityTo,
                Description = pDisc.Description.GetNullAsEmptyString(),
                Subsystem = pDisc.Subsystem.Code.GetNullAsEmptyString(),
                ProductClassCode = pDisc.ProductClassCode.Code.GetNullAsEmptyString(),
                ActiveFlag = pDisc.ActiveFlag,
                CanDisplayOnline = pDisc.QuantityDiscountDisplayForOnlineCustomersFlag
            };
        }

        /// <summary>
        /// Sets the same full, cancelled, waitlist and limited-seat flags as the listing version,
        /// from the same counts. Example: capacity 20, 20 registrations and waitlist 10 with 4 used
        /// gives full with waitlist available.
        /// </summary>
        internal static void UpdateMeetingProductDetailItem(ProductListingDetailOutput productDetailItem, ITmarWebProductView pView)
        {
            productDetailItem.MeetingFull = pView.MeetingCapacity <= pView.MeetingRegistrations;

            productDetailItem.MeetingCancelled = pView.ProductStatusCodeString == "C";

            //check for the meeting registrations and waitlist flag
            bool isFullRegistrations = (pView.MeetingCapacity - pView.MeetingRegistrations == 0);
            bool isWaitListAllowed = ((pView.MeetingWaitListCapacity - pView.MeetingWaitListRegistrations > 0));

            if (isFullRegistrations && isWaitListAllowed)
            {
                productDetailItem.MeetingWaitlistAvailable = true;
            }

            //check for the meeting registrations and limited seats flag
            int meetingAvailableSeats = pView.MeetingCapacity - pView.MeetingRegistrations;
            bool showLimitedSeats = meetingAvailableSeats > 0 &&
                                        pView.MeetingLimitedSeatsThreshold > 0 &&
                                        !(pView.MeetingLimitedSeatsThreshold < meetingAvailableSeats);

            if (showLimitedSeats)
            {
                productDetailItem.MeetingLimitedSeatsAvailable = true;
                productDetailItem.MeetingAvailableSeatsCount = meetingAvailableSeats;
            }
        }

        /// <summary>
        /// Detail counterpart of the listing rate-option update, writing to ListPriceOptions,
        /// MemberPriceOptions and YourPriceOptions.
        /// </summary>
        internal static void UpdatePriceRateOptions(ProductListingDetailOutput productDetailItem, ITmarWebProductView pView, string requestedCurrencyCode)
        {
            if (pView.ProductTypeCodeString != "P" && (pView.ProductTypeCodeString != "U"))
            {
                productDetailItem.ListPriceOptions = GetMultipleRatecodesForRatestructure(pView.ProductId.ToString(), ListRateStructure, requestedCurrencyCode);
                productDetailItem.MemberPriceOptions = GetMultipleRatecodesForRatestructure(pView.ProductId.ToString(), MemberRateStructure, requestedCurrencyCode);
                productDetailItem.YourPriceOptions = GetMultipleRatecodesForRatestructure(pView.ProductId.ToString(), pView.YourPriceRateStructure, requestedCurrencyCode);
            }
        }

        /// <summary>
        /// Returns the download files set up for a digital content product, skipping files whose
        /// ValidTo date has passed. It returns null when no setups exist, and an empty collection
        /// when all of them have expired.
        /// </summary>
        internal static EntityCollection<ProductECDDownloadFile> UpdateECDDownloadFilesInformation(string productId)
        {
            IDigitalContentDeliverySetupList ecommDesc = (IDigitalContentDeliverySetupList)Global.GetCollection(OrgId, OrgUnitId,
                CALNENIX.Enumerations.NamespaceEnum.DigitalContentDeliveryInfo, "DigitalContentDeliverySetupList");

            ecommDesc.Filter.Add("ProductId", productId);
            ecommDesc.Fill();

            if (ecommDesc != null && ecommDesc.Count > 0)
            {
                var downloadFileDetails = new List<ProductECDDownloadFile>();
                foreach (IDigitalContentDeliverySetup pDCDSetup in ecommDesc)
                {
                    bool isValid = true;
                    // A ValidTo of DateTime.MinValue counts as no end date. Otherwise the file is
                    // dropped once its date is before today; a file valid to today is still
                    // listed. ValidFrom is copied but not checked.
                    if (ModExtensions.GetNullAsDateTime(pDCDSetup.ValidTo) != DateTime.MinValue && ModExtensions.GetNullAsDateTime(pDCDSetup.ValidTo).Date < Global.ServerDateTime.Date)
                    {
                        isValid = false;
                    }

                    if (isValid)
                    {
                        downloadFileDetails.Add(new ProductECDDownloadFile()
                        {
                            FileID = pDCDSetup.FileId,
                            FileName = pDCDSetup.FileName,
                            DocumentTitle = pDCDSetup.DocumentTitle,
                            Description = pDCDSetup.Description,
                            ValidFrom = ModExtensions.GetNullAsDateTime(pDCDSetup.ValidFrom),
                            ValidTo = ModExtensions.GetNullAsDateTime(pDCDSetup.ValidTo),                            
                            LimitedDownloads = pDCDSetup.LimitedDownloadsFlag,
                            DownloadsAllowed = pDCDSetup.DownloadsAllowed,
                            AllowedTimeToDownload = pDCDSetup.AllowedTimeToDownload,
                            TimeToDownloadUnitCode = pDCDSetup.TimeToDownloadUnitCodeString,
                            Size = pDCDSetup.ContentSize,
                            AccessDownloadFlag = pDCDSetup.AccessDownloadFlag,
                            AccessViewFlag = pDCDSetup.AccessViewFlag,
                            AllowPrintFlag = pDCDSetup.AllowPrintFlag
                        });
                    }
                }

                return downloadFileDetails.ToEntityCollection();
            }

            return null;
        }

        /// <summary>
        /// Maps cached component rows, each a set of named property values, to component items.
        /// Each row must carry ComponentProductID, ShortName, ActiveFlag and PrioritySeq, or
        /// FirstOrDefault returns null and reading PropertyValue throws. An empty id gives null,
        /// and no components give an empty collection.
        /// </summary>
        internal static EntityCollection<ProductComponent> UpdateProductComponents(string productId)
        {
            if (string.IsNullOrEmpty(productId))
            {
                return null;
            }

            APIReturnCollection productComponents = ApplicationDataCache.GetProductComponentsFromCache(productId, false);

            List<ProductComponent> productComponentsList = new List<ProductComponent>();

            if (productComponents != null && productComponents.Count > 0)
            {
                foreach (var productComponent in productComponents)
                {
                    productComponentsList.Add(new ProductComponent
                    {
                        ComponentProductID = Convert.ToInt64(productComponent.FirstOrDefault(o => o.PropertyName == "ComponentProductID").PropertyValue),
                        ShortName = Convert.ToString(productComponent.FirstOrDefault(o => o.PropertyName == "ShortName").PropertyValue),
                        ActiveFlag = Convert.ToBoolean(productComponent.FirstOrDefault(o => o.PropertyName == "ActiveFlag").PropertyValue),
                        PrioritySeq = Convert.ToInt64(productComponent.FirstOrDefault(o => o.PropertyName == "PrioritySeq").PropertyValue)
                    });
                }
            }

            return productComponentsList.ToEntityCollection();
        }

        /// <summary>
        /// Maps the product's cached icon resources, read as named properties like the components,
        /// and orders them by SortOrder. An empty id gives null, and a product without icons gives
        /// an empty collection.
        /// </summary>
        internal static EntityCollection<ProductIcon> UpdateProductIcons(string productId, string productClassCode, string subsystem)
        {
            if (string.IsNullOrEmpty(productId))
            {
                return null;
            }

            List<ProductIcon> productIcons = new List<ProductIcon>();

            APIReturnCollection productIconResources = ApplicationDataCache.GetProductIconsFromCache(productId, false);

            if (productIconResources != null && productIconResources.Count > 0)
            {
                foreach (var icon in productIconResources)
                {
                    productIcons.Add(new ProductIcon
                    {
                        ResourceId = Convert.ToString(icon.FirstOrDefault(o => o.PropertyName == "ResourceId").PropertyValue),
                        ResourceName = Convert.ToString(icon.FirstOrDefault(o => o.PropertyName == "ResourceFileName").PropertyValue),
                        ResourceType = Convert.ToString(icon.FirstOrDefault(o => o.PropertyName == "ResourceTypeCode").PropertyValue),
                        ResourceSizeCode = Convert.ToString(icon.FirstOrDefault(o => o.PropertyName == "ImageResizeCode").PropertyValue),
                        ToolTipText = Convert.ToString(icon.FirstOrDefault(o => o.PropertyName == "TooltipText").PropertyValue),
                        SubFolder = Convert.ToString(icon.FirstOrDefault(o => o.PropertyName == "Subfolder").PropertyValue),
                        Description = Convert.ToString(icon.FirstOrDefault(o => o.PropertyName == "Description").PropertyValue),
                        SortOrder = Convert.ToInt32(icon.FirstOrDefault(o => o.PropertyName == "SortOrder").PropertyValue),
                    });
                }
            }

            // OrderBy is stable, so icons with equal SortOrder keep their cached order.
            return productIcons.OrderBy(icns => icns.SortOrder).ToEntityCollection();
        }

        /// <summary>
        /// Lists the product's continuing-education credits whose credit type is an active,
        /// web-available application code, using the code's display order. An empty id gives null,
        /// and a product with no credit rows gives null.
        /// </summary>
        internal static EntityCollection<ProductEducationCredits> UpdateEducationCredits(string productId)
        {
            if (string.IsNullOrEmpty(productId))
            {
                return null;
            }

            IProductEducationCEs eduProductCredits = (IProductEducationCEs)Global.GetCollection(OrgId, OrgUnitId,
                CALNENIX.Enumerations.NamespaceEnum.ProductInfo, "ProductEducationCEs");

            eduProductCredits.Filter.Add("ProductId", productId);
            eduProductCredits.Fill();

            if (eduProductCredits != null && eduProductCredits.Count > 0)
            {
                List<ProductEducationCredits> eduProdList = new List<ProductEducationCredits>();

                foreach (IProductEducationCE credit in eduProductCredits)
                {
                    // Educational credit descrptions
                    var code = ApplicationDataCache.ApplicationCode("TRN", "CE_CREDIT_TYPE", credit.CECreditTypeCodeString);

                    // Credits whose type code is unknown, inactive or hidden from the web are left
                    // out; the description is the raw type code.
                    if ((code != null) && (code.ActiveFlag) && (code.AvailableToWebFlag))
                    {
                        eduProdList.Add(new ProductEducationCredits()
                        {
                            Credits = credit.CECredits,
                            Description = credit.CECreditTypeCodeString,
                            DisplayOrder = code.DisplayOrder
                        });
                    }
                }

                return eduProdList.ToEntityCollection();
            }

            return null;
        }

        /// <summary>
        /// Returns the related product id of the first relation typed "301REDIRECT", compared
        /// ignoring case, or null when there is none.
        /// </summary>
        internal static long? Get301RelatedProductId(long productId)
        {
            IProductRelations prdRelations = (IProductRelations)Global.GetCollection(OrgId, OrgUnitId, CALNENIX.Enumerations.NamespaceEnum.ProductInfo, "ProductRelations");
            prdRelations.Filter.Add("ProductId", productId.ToString());
            prdRelations.Fill();

            var prdRelation = Enumerable.Range(0, prdRelations.Count)
                                        .Select(index => new { index, rel = prdRelations[index] })
                                        .Where(a => string.Equals(a.rel.RelationTypeCodeString, "301REDIRECT", StringComparison.InvariantCultureIgnoreCase))
                                        .Select(a => a.rel)
                                        .FirstOrDefault();

            return prdRelation != null ? prdRelation.RelatedProductId : (long?)null;
        }

        /// <summary>
        /// Returns the product's related links memoized under "RelatedLinksList_" followed by the
        /// product id; a null list from the database is passed on as null.
        /// </summary>
        internal static EntityCollection<ProductRelatedLink> GetRelatedLinksList(long ProductId, string SubsystemCode)
        {
            var relatedLinks = ContextCache.GetOrAdd<List<ProductRelatedLink>>
            (
                    key: "RelatedLinksList_" + ProductId,
                    addFunc: () => GetRelatedLinksListFromDB(ProductId, SubsystemCode)
            );

            if (relatedLinks == null) return null;

            return relatedLinks.ToEntityCollection();
        }

        /// <summary>
        /// Queries the active, web-enabled related links of a product with the link-type code from
        /// the given subsystem. Results are ordered by type display order, type description and
        /// sort order. The product id is numeric and the subsystem code is quote-escaped before it
        /// goes into the SQL text.
        /// </summary>
        internal static List<ProductRelatedLink> GetRelatedLinksListFromDB(long ProductId, string SubsystemCode)
        {
            List<ProductRelatedLink> relatedLinkList = null;
            string query = string.Format(@"SELECT DISTINCT RL.PRODUCT_ID,DISPLAY_LABEL,URL_PATH,DESCRIPTION,PLACEMENT_CODE,AC.DESCR AS URL_DESCR ,SORT_ORDER, AC.DISPLAY_ORDER
                                      FROM PRODUCT_RELATED_LINK RL
		                                    INNER JOIN WEB_PRODUCT_INFO WP ON WP.PRODUCT_ID = RL.PRODUCT_ID 
                                                AND RL.WEB_ENABLED_FLAG = 'Y' 
                                                AND RL.ACTIVE_FLAG = 'Y' 
											INNER JOIN APP_CODE AC ON   AC.SUBSYSTEM = '{1}' AND AC.TYPE = 'URL_TYPE' AND AC.CODE = RL.URL_TYPE
	                                  WHERE RL.PRODUCT_ID = {0} ORDER BY AC.DISPLAY_ORDER ASC, URL_DESCR ASC, SORT_ORDER ASC", ProductId, EscapeSqlLiteral(SubsystemCode));
            // Any failure while querying or reading rows is rethrown as RuntimeException with the
            // original as inner exception.
            try
            {
                SimpleRequest request = new SimpleRequest("RelatedLinksList", query, null);

                IResultSet resultSet = CALNENIX.Global.App.GetData(request);

                DataSet data = resultSet.Unpack();

                // No rows leaves the result null rather than an empty list.
                if (data.Tables[0].Rows.Count > 0)
                {
                    relatedLinkList = new List<ProductRelatedLink>();
                    foreach (DataRow dr in data.Tables[0].Rows)
                    {
                        ProductRelatedLink ProductRelatedLink = new ProductRelatedLink();
                        ProductRelatedLink.ProductID = Convert.ToInt64(dr["PRODUCT_ID"]);
                        ProductRelatedLink.DisplayLabel = dr["DISPLAY_LABEL"].GetNullAsEmptyString();
                        ProductRelatedLink.URL = dr["URL_PATH"].GetNullAsEmptyString();
                        ProductRelatedLink.Description = dr["DESCRIPTION"].GetNullAsEmptyString();
                        ProductRelatedLink.PlacementCode = dr["PLACEMENT_CODE"].GetNullAsEmptyString();
                        ProductRelatedLink.Caption = dr["URL_DESCR"].GetNullAsEmptyString();
                        relatedLinkList.Add(ProductRelatedLink);
                    }
                }
            }
            catch (Exception ex)
            {
                throw new RuntimeException("Could not retrieve Related Links List:. See log for details", ex);
            }

            return relatedLinkList;
        }

        /// <summary>
        /// Returns the product's related files memoized under "RelatedFiles_" followed by the
        /// product id, passing null through.
        /// </summary>
        internal static EntityCollection<ProductRelatedFile> GetRelatedFilesList(long ProductId)
        {
            var relatedFiles = ContextCache.GetOrAdd<List<ProductRelatedFile>>
            (
                    key: "RelatedFiles_" + ProductId,
                    addFunc: () => GetRelatedFilesListFromDB(ProductId)
            );

            if (relatedFiles == null) return null;

            return relatedFiles.ToEntityCollection();
        }

        /// <summary>
        /// Queries the active, web-enabled files of a product with their file-type description.
        /// Results are ordered by type display order, type description and sort order. It returns
        /// null when there are none.
        /// </summary>
        internal static List<ProductRelatedFile> GetRelatedFilesListFromDB(long ProductId)
        {
            List<ProductRelatedFile> relatedFileList = null;
            string query = string.Format(@"SELECT PF.PRODUCT_ID,AC.DESCR AS FILE_TYPE_DESCR,PF.FILE_SPEC,DISPLAY_NAME,DESCRIPTION 
                                      FROM PRODUCT_FILE PF
		                                    INNER JOIN WEB_PRODUCT_INFO WP ON WP.PRODUCT_ID = PF.PRODUCT_ID 
                                                AND PF.WEB_ENABLED_FLAG = 'Y' 
                                                AND PF.ACTIVE_FLAG = 'Y' 
											INNER JOIN APP_CODE AC ON  AC.SUBSYSTEM = 'ORD' AND AC.TYPE = 'FILE_TYPE_CODE' AND AC.CODE = PF.FILE_TYPE_CODE
	                                  WHERE PF.PRODUCT_ID= {0} ORDER BY AC.DISPLAY_ORDER ASC, FILE_TYPE_DESCR ASC, SORT_ORDER ASC", ProductId);
            try
            {
                SimpleRequest request = new SimpleRequest("RelatedLinksList", query, null);

                IResultSet resultSet = CALNENIX.Global.App.GetData(request);

                DataSet data = resultSet.Unpack();

                if (data.Tables[0].Rows.Count > 0)
                {
                    relatedFileList = new List<ProductRelatedFile>();
                    foreach (DataRow dr in data.Tables[0].Rows)
                    {
                        ProductRelatedFile ProductRelatedFiles = new ProductRelatedFile();
                        ProductRelatedFiles.ProductID = Convert.ToInt64(dr["PRODUCT_ID"]);
                        ProductRelatedFiles.FileType = dr["FILE_TYPE_DESCR"].GetNullAsEmptyString();
                        // FileURL is the product id and the file spec joined by a pipe, for
                        // example "123|guide.pdf".
                        ProductRelatedFiles.FileURL = string.Format("{0}|{1}", Convert.ToInt64(dr["PRODUCT_ID"]), dr["FILE_SPEC"].GetNullAsEmptyString());
                        ProductRelatedFiles.DisplayName = dr["DISPLAY_NAME"].GetNullAsEmptyString();
                        ProductRelatedFiles.Description = dr["DESCRIPTION"].GetNullAsEmptyString();
                        relatedFileList.Add(ProductRelatedFiles);
                    }
                }
            }
            catch (Exception ex)
            {
                // Failures are wrapped in RuntimeException with the original kept as inner
                // exception.
                throw new RuntimeException("Could not retrieve Related Files List:. See log for details", ex);
            }

            return relatedFileList;
        }

        /// <summary>
        /// Memoizes related products per product, rate structures and currency, for example
        /// "UpdateRelatedProducts_12_LIST,MEMBER_USD", because the embedded prices depend on all
        /// three.
        /// </summary>
        internal static EntityCollection<ProductRelation> UpdateRelatedProducts(string productId, string rateStructures, string requestedCurrency)
        {
            var relatedProducts = ContextCache.GetOrAdd<List<ProductRelation>>
            (
               key: $"UpdateRelatedProducts_{productId}_{rateStructures}_{requestedCurrency}",
               addFunc: () => UpdateRelatedProductsFromDB(productId, rateStructures, requestedCurrency)
           );

            if (relatedProducts == null) return null;

            return relatedProducts.ToEntityCollection();
        }

        /// <summary>
        /// Builds cross-sell entries for a product. Each current "CROSS" relation is expanded into
        /// a full detail of the related product, and a trimmed copy is attached. The result is null
        /// for an empty id or a product without relations. A related product whose detail throws is
        /// logged and left out.
        /// </summary>
        internal static List<ProductRelation> UpdateRelatedProductsFromDB(string productId, string rateStructures, string requestedCurrency)
        {
            if (string.IsNullOrEmpty(productId))
            {
                return null;
            }

            IProductRelations prdRelations = (IProductRelations)Global.GetCollection(OrgId, OrgUnitId, CALNENIX.Enumerations.NamespaceEnum.ProductInfo, "ProductRelations");

            prdRelations.Filter.Add("ProductId", productId);
            prdRelations.Fill();

            if (prdRelations != null && prdRelations.Count > 0)
            {
                var prdRelationField = new List<ProductRelation>();
                ProductRelation PR = null;

                foreach (IProductRelation xsell in prdRelations)
                {
                    // The relation type is compared case-sensitively, and the relation must pass
                    // both date-validity checks.
                    if (xsell.RelationTypeCodeString.Equals("CROSS") && xsell.IsStartDateValid && xsell.IsEndDateValid)
                    {
                        PR = new ProductRelation()
                        {
                            RelatedProductId = xsell.RelatedProductId,
                            StartDate = xsell.StartDate,
                            ExpirationDate = xsell.ExpirationDate,
                            ShortDescr = xsell.Description,
                            RelationType = xsell.RelationTypeCodeString,
                            ProductDetails = new EntityCollection<ProductRelatedDetails>()
                        };

                        ProductListingDetailOutput xSellPrdDetail = null;

                        try
                        {
                            // The related id is narrowed to int for the detail lookup.
                            xSellPrdDetail = GenerateProductListingDetail(Convert.ToInt32(PR.RelatedProductId), rateStructures, requestedCurrency);
                        }
                        catch (Exception dex)
                        {
                            _logger.ErrorException(string.Format("Was not able to get product details for related product id {0}", PR.RelatedProductId), dex);
                        }


                        // GenerateProductListingDetail returns null only on a language mismatch. A
                        // missing related product comes back as an object carrying just a 404
                        // status, and is still added here.
                        if (xSellPrdDetail != null)
                        {
                            ProductRelatedDetails prlProduct = GenerateRelatedProductDetails(xSellPrdDetail);

                            if (prlProduct != null)
                            {
                                PR.ProductDetails.Add(prlProduct);
                                prdRelationField.Add(PR);
                            }
                        }
                    }
                }

                return prdRelationField;
            }

            return null;
        }

        /// <summary>
        /// Builds an icon from an application code and, when the code has a resource, from that
        /// resource's file, type, size code, tooltip and folder. It returns null for an unknown
        /// code.
        /// </summary>
        private static ProductIcon PopulateIconFromAppCode(string subsystem, string type, string code)
        {
            IApplicationCode appCode = ApplicationDataCache.ApplicationCode(subsystem, type, code);

            if (appCode != null)
            {
                var resource = new ProductIcon
                {
                    Description = appCode.Description,
                    Subsystem = appCode.SubsystemString
                };

                if (appCode.ResourceInfo != null)
                {
                    IApplicationResource resInfo = appCode.ResourceInfo;
                    resource.ResourceId = resInfo.ResourceId;
                    resource.ResourceName = resInfo.FileName;
                    resource.ResourceType = resInfo.ResourceTypeCodeString;
                    resource.ResourceSizeCode = resInfo.ImageResizeCodeString;
                    resource.ToolTipText = resInfo.TooltipText;
                    resource.SubFolder = resInfo.Subfolder;
                }

                return resource;
            }

            return null;
        }

        /// <summary>
        /// Variant of the listing for price sorting. It loads every matching product first, drops
        /// language duplicates, sorts with CompareWebProductView, and only then takes the requested
        /// page. TotalCount is the full row count.
        /// </summary>
        internal static ProductListingOutput GenerateProductListingSortedByPrice(QueryRequest queryRequest, int pageNumber, int pageSize,
                                                                        string rateStructures, string requestedCurrencyCode, bool SortAscending)
        {
            ProductListingOutput output;

            IQueryResult queryResult = Global.App.Execute(queryRequest);

            if (queryResult.Success)
            {
                output = new ProductListingOutput
                {
                    ListingItems = new EntityCollection<ProductListingItem>(),
                    TotalCount = 0
                };

                if (queryResult.DataSet.Tables.Count > 0 && queryResult.DataSet.Tables[0].Rows.Count > 0)
                {
                    DataRowCollection row = queryResult.DataSet.Tables[0].Rows;
                    output.TotalCount = row.Count;

                    // All ids are collected here, not just one page, because the whole result must
                    // be sorted before paging.
                    string[] productIdsFromSearch = new string[queryResult.DataSet.Tables[0].Rows.Count];

                    for (int i = 0; i < queryResult.DataSet.Tables[0].Rows.Count; i++)
                    {
                        productIdsFromSearch[i] = row[i]["PRODUCT_ID"].ToString();
                    }

                    ITmarWebProductViewList cachedWebProductInfo = ApplicationDataCache.GetWebEnabledProductsWithPriceFromCache(productIdsFromSearch,
                    rateStructures.Trim().Split(new char[] { ',' }, StringSplitOptions.RemoveEmptyEntries),
                    requestedCurrencyCode, BaseCurrency, ListRateStructure, MemberRateStructure);

                    // The cached list must be a BindingList<IBusinessObject> at runtime, or this
                    // cast throws InvalidCastException.
                    System.Collections.ObjectModel.Collection<IBusinessObject> li = (System.ComponentModel.BindingList<IBusinessObject>)cachedWebProductInfo;
                    var li2 = li.Count;
                    if (li2 > 0)
                    {
                        IOrderedEnumerable<IBusinessObject> boInfo;

                        if (SortAscending)
                        {
                            // RemoveDuplicatesBasedOnLanguage is applied with the configured
                            // Language before ordering; the descending branch uses the same
                            // comparer reversed.
                            boInfo = li.RemoveDuplicatesBasedOnLanguage(Language).OrderBy(o => o, new CompareWebProductView());
                        }
                        else
                        {
                            boInfo = li.RemoveDuplicatesBasedOnLanguage(Language).OrderByDescending(o => o, new CompareWebProductView());
                        }

                        int begin, end;

                        // Paging is computed on the sorted, de-duplicated count, so pages follow
                        // price order across the whole result.
                        GetBeginAndEndForLoop(boInfo.Count(), pageSize, pageNumber, out begin, out end);

                        output.ListingItems = FillProductListingItemFromWebProductInfo(boInfo, requestedCurrencyCode, begin, end);
                    }
                }
            }
            else
            {
                ThrowFriendlyMessage(queryResult, "GenerateProductListingSortedByPrice");
                return null;
            }

            return output;
        }

        /// <summary>
        /// Fills a meeting detail's prices, sale end date and currency symbol from the cached view
        /// of its product. A null rateStructures falls back to DefaultRateStructures, and a null
        /// currency falls back to BaseCurrency.
        /// </summary>
        internal static void GenerateMeetingProductPrices(GetMeetingDetailOutput meetingDetail, string rateStructures, string requestedCurrencyCode)
        {

            // A missing ProductID is sent as an empty id string.
            string[] productIdsFromSearch = new string[1] { meetingDetail.ProductID.HasValue ? Convert.ToString(meetingDetail.ProductID) : "" };

            ITmarWebProductViewList cachedWebProductInfo = ApplicationDataCache.GetWebEnabledProductsWithPriceFromCache(productIdsFromSearch,
                                       (rateStructures ?? DefaultRateStructures).Trim().Split(new char[] { ',' }, StringSplitOptions.RemoveEmptyEntries),
                                       requestedCurrencyCode ?? BaseCurrency, BaseCurrency, ListRateStructure, MemberRateStructure);

            if (cachedWebProductInfo != null)
            {
                // Every returned view writes to the same fields, so when several come back the
                // last one wins.
                foreach (ITmarWebProductView pVInfo in cachedWebProductInfo)
                {
                    meetingDetail.ListPrice = pVInfo.ListPrice;
                    meetingDetail.ListSalePrice = pVInfo.ListComparisonPrice;
                    meetingDetail.MemberPrice = pVInfo.MemberPrice;
                    meetingDetail.MemberSalePrice = pVInfo.MemberComparisonPrice;
                    meetingDetail.YourPrice = pVInfo.YourPrice;
                    meetingDetail.YourSalePrice = pVInfo.YourComparisonPrice;

                    //calculate SalePriceEndDate
                    //get correct sale price end date from Rate structure list/member/your price
                    if (pVInfo.ListSaleEndDate >= Global.ServerDateTime.Date)
                    {
                        meetingDetail.SalePriceEndDate = pVInfo.ListSaleEndDate;
                    }
                    else if (pVInfo.MemberSaleEndDate >= Global.ServerDateTime.Date)
                    {
                        meetingDetail.SalePriceEndDate = pVInfo.MemberSaleEndDate;
                    }
                    else if (pVInfo.YourSaleEndDate >= Global.ServerDateTime.Date)
                    {
                        meetingDetail.SalePriceEndDate = pVInfo.YourSaleEndDate;
                    }

                    // A null requested currency counts as the base currency and gets the base
                    // symbol.
                    meetingDetail.CurrencySymbol = (requestedCurrencyCode ?? BaseCurrency) == BaseCurrency ? BaseCurrencySymbol : GetCurrencySymbol(requestedCurrencyCode);
                }
            }
        }

        /// <summary>
        /// Builds marketing items for the products named in a query result. It keeps only views
        /// matching Language, and when sortByPrice is set it orders them by your price, highest
        /// first. TotalCount is the number of items produced, not the number of rows.
        /// </summary>
        internal static ProductMarketingOutput GenerateProductMarketing(QueryRequest queryRequest, string requestedCurrencyCode, string rateStructures, bool sortByPrice)
        {
            ProductMarketingOutput output;
            DataRowCollection retDataTable;
            IQueryResult queryResult = Global.App.Execute(queryRequest);

            if (queryResult.Success)
            {
                output = new ProductMarketingOutput();

                if (queryResult.DataSet.Tables.Count > 0 && queryResult.DataSet.Tables[0].Rows.Count > 0)
                {
                    List<ProductMarketingItem> productItemslist = new List<ProductMarketingItem>();

                    retDataTable = queryResult.DataSet.Tables[0].Rows;

                    string[] productIdsFromSearch = new string[retDataTable.Count];

                    // Rows whose PRODUCT_ID is null are skipped; this replaces the array allocated
                    // on the line before.
                    productIdsFromSearch = queryResult.DataSet.Tables[0].Rows.Cast<DataRow>().Where(row => !row.IsNull("PRODUCT_ID")).Select(row => row["PRODUCT_ID"].ToString()).ToArray();

                    ITmarWebProductViewList cachedWebProductInfo = ApplicationDataCache.GetWebEnabledProductsWithPriceFromCache(productIdsFromSearch,
                    rateStructures.Trim().Split(new char[] { ',' }, StringSplitOptions.RemoveEmptyEntries),
                    requestedCurrencyCode, BaseCurrency, ListRateStructure, MemberRateStructure);

                    if (cachedWebProductInfo != null)
                    {
                        foreach (ITmarWebProductView webProductInfo in cachedWebProductInfo)
                        {
                            // Only the language is checked here; currency-locked products are not
                            // filtered out of marketing items.
                            if ((string.IsNullOrEmpty(webProductInfo.LanguageShort) || webProductInfo.LanguageShort == Language) &&
                                (string.IsNullOrEmpty(webProductInfo.LanguageLong) || webProductInfo.LanguageLong == Language))
                            {
                                var item = new ProductMarketingItem();

                                item.ProductID = Convert.ToInt32(webProductInfo.ProductId);
                                item.ProductCode = webProductInfo.ProductCode;
                                item.ProductName = webProductInfo.ShortName;
                                item.MemberPrice = webProductInfo.MemberPrice;
                                item.ListPrice = webProductInfo.ListPrice;
                                item.YourPrice = webProductInfo.YourPrice;
                                item.LargeImageFileName = webProductInfo.LargeImageFileName;
                                item.SmallImageFileName = webProductInfo.SmallImageFileName;
                                item.YourComparisonPrice = webProductInfo.YourComparisonPrice;
                                item.ListComparisonPrice = webProductInfo.ListComparisonPrice;
                                item.MemberComparisonPrice = webProductInfo.MemberComparisonPrice;
                                item.Subsystem = webProductInfo.Subsystem;

                                //calculate SalePriceEndDate
                                //get correct sale price end date from Rate structure list/member/your price
                                if (webProductInfo.ListSaleEndDate >= Global.ServerDateTime.Date)
                                {
                                    item.SalePriceEndDate = webProductInfo.ListSaleEndDate;
                                }
                                else
                                    if (webProductInfo.MemberSaleEndDate >= Global.ServerDateTime.Date)
                                {
                                    item.SalePriceEndDate = webProductInfo.MemberSaleEndDate;
                                }
                                else
                                        if (webProductInfo.YourSaleEndDate >= Global.ServerDateTime.Date)
                                {
                                    item.SalePriceEndDate = webProductInfo.YourSaleEndDate;
                                }

                                item.CurrencySymbol = requestedCurrencyCode == BaseCurrency ? BaseCurrencySymbol : GetCurrencySymbol(requestedCurrencyCode);
                                item.IsUmbrellaProduct = webProductInfo.ProductTypeCodeString == "U";
                                item.MembersOnly = webProductInfo.MembersOnlyFlag;
                                item.GroupMinListPrice = webProductInfo.MinimumGroupListComparisonPrice;
                                item.GroupMaxListPrice = webProductInfo.MaximumGroupListComparisonPrice;
                                item.GroupMinMemberPrice = webProductInfo.MinimumGroupMemberComparisonPrice;
                                item.GroupMaxMemberPrice = webProductInfo.MaximumGroupMemberComparisonPrice;
                                item.DisplayGroupSalePrice = webProductInfo.DisplayGroupSalePriceFlag;
                                item.GroupSaleEndDate = webProductInfo.GroupSaleEndDate;

                                // Without price sorting, items are appended to output.ProductItems
                                // in cache order. With it, they are gathered first and assigned
                                // after sorting.
                                if (!sortByPrice)
                                {
                                    output.ProductItems.Add(item);
                                }
                                else
                                {
                                    productItemslist.Add(item);
                                }
                            }
                        }

                        if (sortByPrice)
                        {
                            // List.Sort is not stable, so items with equal prices may come out in
                            // any order; a null price counts as 0.
                            productItemslist.Sort(ComparePriceDescending);
                            output.ProductItems = productItemslist.ToEntityCollection();
                        }
                    }

                    // Counts items after the language filter. Example: 10 rows of which 3 have
                    // another language give 7.
                    output.TotalCount = output.ProductItems.Count;
                }
                else
                {
                    output.TotalCount = 0;
                }
            }
            else
            {
                ThrowFriendlyMessage(queryResult, "GenerateProductMarketing");
                return null;
            }

            return output;
        }

        /// <summary>
        /// Builds a marketing stored-procedure call with language, organization, organization unit
        /// and master customer. SUB_CUSTOMER_ID and TOP_COUNT are added only when given, so the
        /// procedure sees them as absent otherwise.
        /// </summary>
        internal static IStoredProcedureRequest GetDefaultProductMarketingSPRequest(string spName, string masterCustomerID, int? subCustomerID, int? topCount)
        {
            IStoredProcedureRequest request = new StoredProcedureRequest(spName);
            request.InvocationParameters.Add(new StoredProcedureParameterItem("LANGUAGE", Language, ParameterDirection.Input));
            request.InvocationParameters.Add(new StoredProcedureParameterItem("ORG_ID", OrgId, ParameterDirection.Input));
            request.InvocationParameters.Add(new StoredProcedureParameterItem("ORG_UNIT_ID", OrgUnitId, ParameterDirection.Input));
            request.InvocationParameters.Add(new StoredProcedureParameterItem("MASTER_CUSTOMER_ID", masterCustomerID, ParameterDirection.Input));

            if (subCustomerID != null)
            {
                request.InvocationParameters.Add(new StoredProcedureParameterItem("SUB_CUSTOMER_ID", subCustomerID.Value, ParameterDirection.Input));
            }
            if (topCount != null)
            {
                request.InvocationParameters.Add(new StoredProcedureParameterItem("TOP_COUNT", topCount.Value, ParameterDirection.Input));
            }
            return request;
        }

        /// <summary>
        /// True only when exactly one product record is found and that record allows direct price
        /// updates.
        /// </summary>
        internal static bool GetDirectPriceUpdateFlag(long productID)
        {
            IProducts prdInfo = (IProducts)Global.GetCollectionReadOnly(OrgId, OrgUnitId, CALNENIX.Enumerations.NamespaceEnum.ProductInfo, "Products");
            prdInfo.Fill(productID);

            if (prdInfo.Count == 1)
            {
                return prdInfo[0].DirectPriceUpdateFlag;
            }

            return false;
        }

        /// <summary>
        /// Lists the rate codes and prices of one product under one rate structure in the requested
        /// currency, with a currency symbol per price. An empty rate structure gives an empty
        /// collection.
        /// </summary>
        public static EntityCollection<PriceItem> GetMultipleRatecodesForRatestructure(string productid, string ratestructure, string requestedCurrencyCode)
        {
            var priceItemList = new EntityCollection<PriceItem>();

            if (!string.IsNullOrEmpty(ratestructure))
            {
                // A KeyNotFoundException from the price cache or symbol lookup is swallowed; any
                // items already added stay in the result.
                try
                {
                    List<YourPriceItem> prices = ApplicationDataCache.LoadProductPricesFromCacheByCurrency(productid, ratestructure, BaseCurrency, requestedCurrencyCode);

                    if (prices != null && prices.Count > 0)
                    {
                        foreach (YourPriceItem price in prices)
                        {
                            var item = new PriceItem();
                            item.RateStructure = price.RateStructure;
                            item.RateCode = price.RateCode;
                            item.Description = price.RateCodeDescr;
                            // The symbol follows each price's own currency code rather than the
                            // requested one.
                            if (price.CurrencyCode == BaseCurrency)
                            {
                                item.CurrencySymbol = BaseCurrencySymbol;
                            }
                            else
                            {
                                item.CurrencySymbol = GetCurrencySymbol(price.CurrencyCode);
                            }
                            item.Price = price.Price;
                            item.ComparisonPrice = price.ComparisonPrice;
                            item.PriceInBaseCurrency = price.PriceInBaseCurrency;
                            item.PriceEndDate = price.PriceEndDate;
                            item.RateStructureDescription = price.RateStructureDescr;
                            item.RateCodePriority = price.RateCodeSortOrder;
                            item.IsDefault = price.IsDefault;
                            item.TotalFreeBadges = price.MaxBadges;
                            item.NoOfUnit = price.NoOfUnit;
                            item.PaymentFrequency = price.PaymentFrequency;

                            priceItemList.Add(item);
                        }
                    }
                }
                catch (KeyNotFoundException) { }
            }

            return priceItemList;
        }

        /// <summary>
        /// Creates a detail output carrying the product id and the umbrella flag. For umbrella
        /// products it also fills Options and OptionsMapping from OLS_GET_PRODUCT_OPTIONS. The
        /// procedure's first table lists option codes with their sub-codes, and its second lists
        /// the child products with the option values that select each one.
        /// </summary>
        internal static ProductListingDetailOutput GetNewListingItem(long productId, string productTypeCode, string currencyCode, string rateStructures)
        {
            ProductListingDetailOutput data = new ProductListingDetailOutput();
            data.ProductID = (int)productId;
            data.IsUmbrellaProduct = productTypeCode == "U";

            // If Umbrella type, get the sub info
            if (productTypeCode == "U")
            {
                IQueryResult queryResult = Global.App.Execute((IBaseRequest)GetProductListingDetailSPRequest(productId));

                // Both tables must be present and the first must have rows; otherwise the umbrella
                // detail has no options.
                if (queryResult.Success && queryResult.DataSet.Tables.Count > 1 && queryResult.DataSet.Tables[0].Rows.Count > 0)
                {
                    EntityCollection<ProductOptionItem> optionList = new EntityCollection<ProductOptionItem>();
                    EntityCollection<ProductOptionSetup> optionMappingList = new EntityCollection<ProductOptionSetup>();
                    ProductOptionItem optionItem = null;
                    ProductOptionListItem optionListItem = null;
                    ProductOptionSetup optionSetup = null;
                    DataRowCollection optionDetail = queryResult.DataSet.Tables[0].Rows;
                    string currentProductCode = string.Empty;

                    // Rows must arrive grouped by CODE: each change of code starts a new option.
                    // For example, rows SIZE/S, SIZE/M and COLOR/RED give options SIZE with S and
                    // M, and COLOR with RED. A code that reappears later becomes a second option.
                    for (int i = 0; i < optionDetail.Count; i++)
                    {
                        if (optionDetail[i]["CODE"].GetNullAsEmptyString() != currentProductCode)
                        {
                            if (optionItem != null)
                            {
                                optionList.Add(optionItem);
                            }

                            optionItem = new ProductOptionItem();
                            optionItem.OptionMasterList = new EntityCollection<ProductOptionListItem>();
                            currentProductCode = optionDetail[i]["CODE"].GetNullAsEmptyString();
                            optionItem.Code = currentProductCode;
                            optionItem.Description = optionDetail[i]["DESCR"].GetNullAsEmptyString();
                        }

                        optionListItem = new ProductOptionListItem();
                        optionListItem.Code = optionDetail[i]["SUBCODE"].GetNullAsEmptyString();
                        optionListItem.Description = optionDetail[i]["SUBCODE_DESCR"].GetNullAsEmptyString();
                        optionListItem.ImageFileName = optionDetail[i]["IMAGE_NAME"].GetNullAsEmptyString();

                        optionItem.OptionMasterList.Add(optionListItem);
                    }

                    // Last one just gets added outside of the loop as there are no control breaks
                    if (optionItem != null)
                    {
                        // Adds the option still open when the loop ends.
                        optionList.Add(optionItem);
                    }

                    optionDetail = queryResult.DataSet.Tables[1].Rows;

                    // Every child product of the second table is priced in one cache call.
                    List<string> productIdsFromSearch = queryResult.DataSet.Tables[1].AsEnumerable().Select(x => x["PRODUCT_ID"].ToString()).ToList();

                    ITmarWebProductViewList cachedWebProductInfo = ApplicationDataCache.GetWebEnabledProductsWithPriceFromCache(productIdsFromSearch.ToArray(),
                                                                                    rateStructures.Trim().Split(new char[] { ',' }, StringSplitOptions.RemoveEmptyEntries),
                                                                                    currencyCode, BaseCurrency, ListRateStructure, MemberRateStructure);

                    #region Process IRS detail
                    // One mapping entry per child product. Prices come from the cached view, while
                    // stock, preorder and meeting flags are computed from the procedure's own
                    // columns.
                    for (int i = 0; i < optionDetail.Count; i++)
                    {
                        optionSetup = new ProductOptionSetup();
                        optionSetup.ProductId = Convert.ToInt32(optionDetail[i]["PRODUCT_ID"]);
                        optionSetup.Option1Code = optionDetail[i]["OPTION1_CODE"].GetNullAsEmptyString();
                        optionSetup.Option1Subcode = optionDetail[i]["OPTION1_SUBCODE"].GetNullAsEmptyString();
                        optionSetup.Option2Code = optionDetail[i]["OPTION2_CODE"].GetNullAsEmptyString();
                        optionSetup.Option2Subcode = optionDetail[i]["OPTION2_SUBCODE"].GetNullAsEmptyString();
                        optionSetup.Subsystem = optionDetail[i]["SUBSYSTEM"].GetNullAsEmptyString();
                        optionSetup.BackorderAvailable = false;
                        optionSetup.PreorderAvailable = false;
                        optionSetup.MeetingWaitlistAvailable = false;
                        optionSetup.Discontinued = false;
                        optionSetup.MeetingCancelled = false;
                        optionSetup.MeetingFull = false;
                        optionSetup.MeetingLimitedSeatsAvailable = false;
                        optionSetup.MeetingAvailableSeatsCount = 0;
                        optionSetup.LimitedQuantityAvailable = false;
                        optionSetup.NumberInStock = 0;
                        optionSetup.MembersOnly = (optionDetail[i]["MEMBERS_ONLY_FLAG"].GetNullAsEmptyString() == "Y");

                        // These columns are read only when the procedure returns them; otherwise
                        // the fields keep their defaults.
                        if (optionDetail[i].Table.Columns.Contains("SHOPPING_CART_TAG"))
                        {
                            optionSetup.ShoppingCartTag = optionDetail[i]["SHOPPING_CART_TAG"].GetNullAsEmptyString();
                        }

                        if (optionDetail[i].Table.Columns.Contains("SHORT_NAME"))
                        {
                            optionSetup.ProductShortName = optionDetail[i]["SHORT_NAME"].GetNullAsEmptyString();
                        }

                        // A child product missing from the cache keeps no prices or rate options
                        // but is still mapped.
                        ITmarWebProductView pViewInfo = cachedWebProductInfo.Cast<ITmarWebProductView>().Where(oProduct => oProduct.ProductId == optionSetup.ProductId).FirstOrDefault();

                        if (pViewInfo != null)
                        {
                            optionSetup.ListPrice = pViewInfo.ListPrice;
                            optionSetup.ListSalePrice = pViewInfo.ListComparisonPrice;
                            optionSetup.MemberPrice = pViewInfo.MemberPrice;
                            optionSetup.MemberSalePrice = pViewInfo.MemberComparisonPrice;
                            optionSetup.Price = pViewInfo.YourPrice;
                            optionSetup.YourSalePrice = pViewInfo.YourComparisonPrice;
                            // Uses the decimal's default ToString with no currency symbol.
                            optionSetup.FormattedPrice = pViewInfo.YourPrice.ToString();
                            optionSetup.YourRateOptions = GetMultipleRatecodesForRatestructure(Convert.ToString(pViewInfo.ProductId), pViewInfo.YourPriceRateStructure, currencyCode);

                            //calculate SalePriceEndDate
                            //get correct sale price end date from Rate structure list/member/your price
                            if (pViewInfo.ListSaleEndDate >= Global.ServerDateTime.Date)
                            {
                                optionSetup.SalePriceEndDate = pViewInfo.ListSaleEndDate;
                            }
                            else
                                if (pViewInfo.MemberSaleEndDate >= Global.ServerDateTime.Date)
                            {
                                optionSetup.SalePriceEndDate = pViewInfo.MemberSaleEndDate;
                            }
                            else
                                    if (pViewInfo.YourSaleEndDate >= Global.ServerDateTime.Date)
                            {
                                optionSetup.SalePriceEndDate = pViewInfo.YourSaleEndDate;
                            }

                            optionSetup.PackageDiscountPercentage = pViewInfo.PackageDiscountPercent;
                        }

                        // The type and subsystem come from the row, with the same rules as views:
                        // packages and umbrellas get no stock or meeting flags.
                        if ((optionDetail[i]["PRODUCT_TYPE_CODE"].GetNullAsEmptyString() != "P") && (optionDetail[i]["PRODUCT_TYPE_CODE"].GetNullAsEmptyString() != "U"))
                        {
                            if (optionSetup.Subsystem == "INV")
                            {
                                // Null counts are read as zero, so a child with no inventory data
                                // shows 0 in stock when inventoried and never shows the low-stock
                                // flag.
                                int avInventory = Convert.ToInt32(optionDetail[i]["TOTALAVAILABLEINVENTORY"].GetNullAsZero());
                                int limitQtyThreshold = Convert.ToInt32(optionDetail[i]["LIMITED_QTY_THRESHOLD"].GetNullAsZero());

                                if (optionDetail[i]["INVENTORIED_FLAG"].GetNullAsEmptyString() == "Y")
                                {
                                    optionSetup.NumberInStock = avInventory;
                                }
                                else
                                {
                                    optionSetup.NumberInStock = 99999;
                                }

                                // AVAILABLE_DATE must not be null for inventory children, since
                                // Convert.ToDateTime throws on a database null; the preorder date
                                // tolerates null.
                                DateTime availDate = Convert.ToDateTime(optionDetail[i]["AVAILABLE_DATE"]);
                                DateTime preOrderDate = optionDetail[i]["PREORDER_AVAILABLE_DATE"].GetNullAsDateTime();

                                if (preOrderDate != DateTime.MinValue && preOrderDate > availDate && preOrderDate > Global.App.ServerDateTime)
                                {
                                    optionSetup.PreorderAvailable = true;
                                    optionSetup.PreorderAvailableDate = preOrderDate;
                                }

                                optionSetup.Discontinued = optionDetail[i]["PRODUCT_STATUS_CODE"].GetNullAsEmptyString() == "D";
                                optionSetup.BackorderAvailable = optionDetail[i]["ALLOW_BACKORDERS_FLAG"].GetNullAsEmptyString() == "Y";
                                optionSetup.NextInventoryAvailableDate = optionDetail[i]["NEXT_INVENTORY_RECEIPT_DATE"].GetNullAsDateTime();
                                optionSetup.LimitedQuantityAvailable = avInventory > 0 &&
                                                                            limitQtyThreshold > 0 &&
                                                                            !(avInventory > limitQtyThreshold);
                            }
                            else if (optionSetup.Subsystem == "MTG")
                            {
                                // Null meeting counts read as zero. A child with neither capacity
                                // nor registrations is therefore full (0 <= 0), and it offers the
                                // waitlist only if waitlist capacity exceeds waitlist
                                // registrations.
                                int capacity = optionDetail[i]["CAPACITY"].GetNullAsZero();
                                int registrations = optionDetail[i]["REGISTRATIONS"].GetNullAsZero();
                                int waitlistCapacity = optionDetail[i]["WAIT_LIST_CAPACITY"].GetNullAsZero();
                                int waitlistRegistrations = optionDetail[i]["WAIT_LIST_REGISTRATIONS"].GetNullAsZero();
                                int limitedSeatsThreshold = optionDetail[i]["LIMITED_SEATS_THRESHOLD"].GetNullAsZero();

                                optionSetup.MeetingFull = (capacity <= registrations);
                                optionSetup.MeetingCancelled = optionDetail[i]["PRODUCT_STATUS_CODE"].GetNullAsEmptyString() == "C";

                                //check for the meeting registrations and waitlist flag
                                bool isFullRegistrations1 = (capacity - registrations == 0);
                                bool isWaitListAllowed1 = ((waitlistCapacity - waitlistRegistrations > 0));

                                if (isFullRegistrations1 && isWaitListAllowed1)
                                {
                                    optionSetup.MeetingWaitlistAvailable = true;
                                }

                                //check for the meeting registrations and limited seats flag
                                int meetingAvailableSeats = capacity - registrations;
                                bool showLimitedSeats = meetingAvailableSeats > 0 &&
                                                            limitedSeatsThreshold > 0 &&
                                                            !(limitedSeatsThreshold < meetingAvailableSeats);

                                if (showLimitedSeats)
                                {
                                    optionSetup.MeetingLimitedSeatsAvailable = true;
                                    optionSetup.MeetingAvailableSeatsCount = meetingAvailableSeats;
                                }
                            }
                        }

                        optionMappingList.Add(optionSetup);
                    }

                    // Empty lists are not assigned, so Options and OptionsMapping stay unset for
                    // umbrellas without data.
                    if (optionList.Count > 0)
                    {
                        data.Options = optionList;
                    }


                    if (optionMappingList.Count > 0)
                    {
                        data.OptionsMapping = optionMappingList;
                    }
                    #endregion
                }
            }

            return data;
        }

        internal static int GetNextOrderLineNumber(IOrderDetails details)
        {
            int maxLineNumber = 0;

            foreach (IOrderDetail detail in details)
            {
                if (detail.OrderLineNumber > maxLineNumber)
                {
                    maxLineNumber = detail.OrderLineNumber;
                }
            }

            return maxLineNumber + 1;
        }

        /// <summary>
        /// Chooses the price a product is compared by. An umbrella uses its lowest group member
        /// comparison price if members-only, else its lowest group list comparison price. Another
        /// product uses its member price if members-only, else its your price.
        /// </summary>
        internal static decimal GetPriceToCompare(ITmarWebProductView p)
        {
            decimal priceToCompare = p.YourPrice;

            if (p.ProductTypeCodeString == "U")
            {
                if ((p.MembersOnlyFlag))
                {
                    priceToCompare = p.MinimumGroupMemberComparisonPrice;
                }
                else
                {
                    priceToCompare = p.MinimumGroupListComparisonPrice;
                }
            }
            else
            {
                if (p.MembersOnlyFlag)
                {
                    priceToCompare = p.MemberPrice;
                }
            }

            return priceToCompare;
        }

        /// <summary>
        /// Builds the OLS_GET_PRODUCT_OPTIONS call whose two result tables GetNewListingItem reads.
        /// </summary>
        internal static IStoredProcedureRequest GetProductListingDetailSPRequest(long productId)
        {
            IStoredProcedureRequest request = new StoredProcedureRequest("OLS_GET_PRODUCT_OPTIONS");
            request.InvocationParameters.Add(new StoredProcedureParameterItem("ORG_ID", OrgId, ParameterDirection.Input));
            request.InvocationParameters.Add(new StoredProcedureParameterItem("ORG_UNIT_ID", OrgUnitId, ParameterDirection.Input));
            request.InvocationParameters.Add(new StoredProcedureParameterItem("PRODUCT_ID", productId, ParameterDirection.Input));

            return request;
        }

        /// <summary>
        /// Lists the active, web-available application codes of the given type and subsystem that
        /// have a resource. IMAGE_URL is the resource's subfolder and file name joined by a pipe.
        /// Both inputs are quote-escaped before they go into the SQL text, and any failure is
        /// rethrown as RuntimeException.
        /// </summary>
        public static GetLegendIconsOutput GetLegendInfoForType(string Type, string Subsystem)
        {
            GetLegendIconsOutput output = new GetLegendIconsOutput();

            string query = string.Format(@"SELECT AR.RESOURCE_ID,(SUBFOLDER + '|' + FILE_NAME) AS IMAGE_URL,AC.DESCR AS TOOLTIP_TEXT,UPLOAD_ROOT  
                                      FROM APP_RESOURCE AR 
									  INNER JOIN APP_CODE AC  ON AC.RESOURCE_ID = AR.RESOURCE_ID 
                                            AND AC.TYPE = '{0}' 
                                            AND AC.ACTIVE_FLAG = 'Y' 
											AND AC.AVAILABLE_TO_WEB_FLAG = 'Y'
											AND AC.SUBSYSTEM = '{1}'", EscapeSqlLiteral(Type), EscapeSqlLiteral(Subsystem));
            try
            {
                SimpleRequest request = new SimpleRequest("LegendIcons", query, null);

                IResultSet resultSet = CALNENIX.Global.App.GetData(request);

                DataSet data = resultSet.Unpack();
                ImageItem item;

                foreach (DataRow dr in data.Tables[0].Rows)
                {
                    item = new ImageItem();
                    item.ImageURL = dr["IMAGE_URL"].GetNullAsEmptyString();
                    item.ImageResourceID = Convert.ToInt64(dr["RESOURCE_ID"]);
                    item.AlternateText = dr["TOOLTIP_TEXT"].GetNullAsEmptyString();
                    item.ResourceType = dr["UPLOAD_ROOT"].GetNullAsEmptyString();
                    output.IconItems.Add(item);
                }

                return output;
            }
            catch (Exception ex)
            {
                throw new RuntimeException("Could not retrieve Get Legend Info For Type. See log for details", ex);
            }
        }

        /// <summary>
        /// Splits a comma-separated id list and a comma-separated rate structure list, trimming the
        /// ends and dropping empty entries. It then loads the priced views and throws
        /// BusinessException when none are found.
        /// </summary>
        public static ITmarWebProductViewList GetProductInfo(string productId, string qualifiedRS, string listRS, string memberRS, string prefCurrency, string baseCurrency)
        {
            ITmarWebProductViewList prdInfos = ApplicationDataCache.GetWebEnabledProductsWithPriceFromCache(productId.Trim().Split(new char[] { ',' }, StringSplitOptions.RemoveEmptyEntries),
                                                    qualifiedRS.Trim().Split(new char[] { ',' }, StringSplitOptions.RemoveEmptyEntries),
                                                    prefCurrency, baseCurrency, listRS, memberRS);

            if (prdInfos == null || prdInfos.Count == 0)
            {
                _logger.Debug("Cannot find product id " + productId);
                throw new BusinessException("Product is not a valid product");
            }

            return prdInfos;
        }

        /// <summary>
        /// Asks OrderDefaultStructure for the rate structures the customer and bill-to customer
        /// qualify for at the current local time, and joins them with commas, the format the
        /// listing methods split.
        /// </summary>
        public static string GetQualifiedRateStructure(string MCID, int SCID, string BillMCID, int BillSCID)
        {
            OrderDefaultStructure cusPricing = new OrderDefaultStructure();
            ArrayList arRateStructures;

            DateTime currentDateTime = DateTime.Now;
            arRateStructures = cusPricing.GetRateStructuresForCustomer(OrgId, OrgUnitId, MCID, SCID, BillMCID, BillSCID, currentDateTime, string.Empty, string.Empty);
            return String.Join(",", arRateStructures.ToArray());
        }

        /// <summary>
        /// Returns the first rate code among the product's prices that the subsystem's "RATE"
        /// application codes mark with Option1 "DAILY", or an empty string when there is none. The
        /// result follows the cached price order.
        /// </summary>
        public static string GetDailyRateFromYourPrice(string subsystem, long productId, string reqCurrency, string baseCurrency, string rateStructure, string rateCode = "")
        {
            var retRateCode = "";
            List<YourPriceItem> productPrices = null;

            productPrices = ApplicationDataCache.LoadProductPricesFromCacheByCurrency(productId.ToString(), rateStructure, baseCurrency, reqCurrency);

            var dailyRateList = ApplicationDataCache.ApplicationCodes(subsystem, "RATE").Cast<IApplicationCode>()
                                .Where(x => x.Option1 == "DAILY").Select(y => y.Code).ToList<string>();

            var matchingDailyRates = productPrices.Where(o => dailyRateList.Contains(o.RateCode))
                                    .Select(o => o.RateCode).ToList<string>();


            if (matchingDailyRates.Count() > 0)
            {
                retRateCode = matchingDailyRates[0];
            }

            return retRateCode;
        }

        /// <summary>
        /// True when GetDailyRateFromYourPrice finds a daily rate code.
        /// </summary>
        public static bool CheckIfYourPriceHasDailyRates(string subsystem, long productId, string reqCurrency, string baseCurrency, string rateStructure, string rateCode = "")
        {
            var returnCode = GetDailyRateFromYourPrice(subsystem, productId, reqCurrency, baseCurrency, rateStructure, rateCode);

            return returnCode.Length > 0;
        }

        /// <summary>
        /// Returns the ids of daily-flagged products under a parent product in a subsystem, or null
        /// when none exist. Both values are quote-escaped, so O'Neil is sent as O''Neil.
        /// </summary>
        public static List<string> GetListOfDailyProducts(string subsystem, string parent_product)
        {
            List<string> productKeys = null;
            string query = string.Empty;

            query = string.Format(@"select Product_id from web_product_info where subsystem = '{0}' and parent_product = '{1}' and daily_flag = 'Y' ", EscapeSqlLiteral(subsystem), EscapeSqlLiteral(parent_product));

            SimpleRequest request = new SimpleRequest("DailyProducts", query, null);
            IResultSet resultSet = CALNENIX.Global.App.GetData(request);
            DataSet dsProduct = resultSet.Unpack();

            if (dsProduct.Tables.Count == 0 || dsProduct.Tables[0].Rows.Count == 0)
            {
                productKeys = null;
            }
            else
            {
                productKeys = dsProduct.Tables[0].AsEnumerable().ToList()
                                     .Select(x => x["Product_id"].ToString()).ToList<string>();
            }

            return productKeys;
        }

        /// <summary>
        /// Builds one daily-product entry per priced view of the given ids; GetProductInfo throws
        /// when none of them is found.
        /// </summary>
        public static EntityCollection<DailyProductList> BuildDailyProductListForCustomer(List<string> ProductIds, string qualifiedRS, string listRS, 
                                                                                    string memberRs, string currencyCode, string baseCurrency)
        {
            EntityCollection<DailyProductList> data = new EntityCollection<DailyProductList>();
            ITmarWebProductViewList pvInfos = GetProductInfo(string.Join(",", ProductIds), qualifiedRS, listRS, memberRs, currencyCode, baseCurrency);

            foreach (ITmarWebProductView pView in pvInfos)
            {
                data.Add(new DailyProductList()
                {
                    ProductId = pView.ProductId,

                    ProductName = pView.LongName,
                    YourPrice = pView.YourPrice,
                    YourPriceRateStructure = pView.YourPriceRateStructure,
                    YourPriceRateCode = pView.YourPriceRateCode,
                    CurrencyCode = currencyCode,
                    RepeatedEventId = pView.RepeatedEventID,
                    StartDate = pView.MeetingStartDate,
                    EndDate = pView.MeetingEndDate
                });
            }

            return data;
        }

        /// <summary>
        /// Maps a listing filter to OLS_SEARCH_PRODUCT parameters. Organization, keyword and the
        /// advanced-search flag are always sent. Facet, topic, sort and advanced fields are added
        /// only when present.
        /// </summary>
        public static IStoredProcedureRequest GetProductListingSPRequest(ProductListingFilter filter)
        {
            StoredProcedureRequest request = new StoredProcedureRequest("OLS_SEARCH_PRODUCT");

            AddInputParam(request, "ORG_ID", OrgId);
            AddInputParam(request, "ORG_UNIT_ID", OrgUnitId);

            // explicit searching
            string keyword = string.IsNullOrEmpty(filter.SearchKeyword) ? null : filter.SearchKeyword;
            
            // An empty keyword is sent as null rather than omitted.
            AddInputParam(request, "SEARCH_KEYWORD", keyword);

            // A sub-facet is sent only together with a facet; the same holds for sub-topic and
            // topic below.
            if (!string.IsNullOrEmpty(filter.Facet)) //Category search..May need to support old behavior depending on front end...
            {
                AddInputParam(request, "FACET_CODE", filter.Facet);
                AddInputParamIfNotNull(request, "SUB_FACET_CODE", filter.SubFacet);
            }

            if (!string.IsNullOrEmpty(filter.Topic)) //Topic search//Typical search paramters used from the UI
            {
                AddInputParam(request, "TOPIC", filter.Topic);
                AddInputParamIfNotNull(request, "SUB_TOPIC", filter.SubTopic);
            }

            // Price sorts are not passed to the procedure; sorting by price is handled in memory
            // by GenerateProductListingSortedByPrice.
            bool pricedSorting = filter.SortType == "PRICE_ASC" || filter.SortType == "PRICE_DESC";

            //the sql sp does not support price since it is cross database. We need to handle sorting the retrieved data from the PCF cache
            if (!string.IsNullOrEmpty(filter.SortType) && !pricedSorting)
            {
                AddInputParam(request, "SORT_KEYWORD", filter.SortType);
            }

            // Any one of item name, description, product keyword, product class or category turns
            // on advanced search, sent as "1", otherwise "0".
            bool advancedSearch = !string.IsNullOrEmpty(filter.ItemName) || !string.IsNullOrEmpty(filter.Description) ||
                                    !string.IsNullOrEmpty(filter.ProductKeyword) || !string.IsNullOrEmpty(filter.ProductClass) ||
                                    !string.IsNullOrEmpty(filter.Category);

            AddInputParam(request, "ADVANCED_SEARCH", advancedSearch ? "1" : "0");

            if (advancedSearch)
            {
                AddInputParamIfNotNull(request, "PRODUCT_NAME", filter.ItemName);
                AddInputParamIfNotNull(request, "PRODUCT_DESCR", filter.Description);
                AddInputParamIfNotNull(request, "PRODUCT_KEYWORD", filter.ProductKeyword);
                AddInputParamIfNotNull(request, "CLASSIFIED_AS", filter.ProductClass);

                if (!string.IsNullOrEmpty(filter.Category))
                {
                    // The category is sent under the TOPIC and SUB_TOPIC parameter names.
                    AddInputParam(request, "TOPIC", filter.Category);
                    AddInputParamIfNotNull(request, "SUB_TOPIC", filter.SubCategory);
                }
            }

            AddInputParamIfNotNull(request, "COMMA_SEPARATED_PRODUCT_IDS", filter.ProductIds);
            AddInputParamIfNotNull(request, "COMMA_SEPARATED_SUBSYSTEMS", filter.Subsystems);
            AddInputParamIfNotNull(request, "COMMA_SEPARATED_PRODUCT_CATEGORIES", filter.ProductCategories);
            AddInputParamIfNotNull(request, "COMMA_SEPARATED_PRODUCT_CLASSES_INCLUDE", filter.ProductClassesInclude);
            AddInputParamIfNotNull(request, "COMMA_SEPARATED_PRODUCT_CLASSES_EXCLUDE", filter.ProductClassesExclude);

            // The nullable flag is sent as 1 or 0 only when it has a value; the ?? inside never
            // applies because null was already excluded.
            if (filter.ExcludePrimaryMbrGroup != null)
            {
                var excludePMG = Convert.ToInt32((filter.ExcludePrimaryMbrGroup ?? false));

                AddInputParam(request, "EXCLUDE_PRIMARY_MBR_GROUP", excludePMG);
            }

            return request;
        }

        /// <summary>
        /// Skips both null and empty strings, so an empty filter field is never sent as a
        /// parameter.
        /// </summary>
        public static void AddInputParamIfNotNull(IStoredProcedureRequest request, string paramName, string paramValue)
        {
            if (string.IsNullOrEmpty(paramValue))
            {
                return;
            }

            AddInputParam(request, paramName, paramValue);
        }

        /// <summary>
        /// The three overloads differ only in the value type handed to
        /// StoredProcedureParameterItem.
        /// </summary>
        public static void AddInputParam(IStoredProcedureRequest request, string paramName, string paramValue)
        {
            request.InvocationParameters.Add(new StoredProcedureParameterItem(paramName, paramValue, ParameterDirection.Input));
        }

        public static void AddInputParam(IStoredProcedureRequest request, string paramName, long paramValue)
        {
            request.InvocationParameters.Add(new StoredProcedureParameterItem(paramName, paramValue, ParameterDirection.Input));
        }

        public static void AddInputParam(IStoredProcedureRequest request, string paramName, int paramValue)
        {
            request.InvocationParameters.Add(new StoredProcedureParameterItem(paramName, paramValue, ParameterDirection.Input));
        }

        /// <summary>
        /// Always throws, building the message from the result. The user-friendly message is used
        /// when present; otherwise non-empty validation messages are appended, each followed by a
        /// comma and a space. For example, "Error in GenerateProductListing : bad id, " results. A
        /// null result gives just the prefix.
        /// </summary>
        internal static void ThrowFriendlyMessage(IQueryResult queryResult, string methodName)
        {
            string str = "Error in " + methodName + " : ";

            if (queryResult  != null)
            {
                if (!string.IsNullOrEmpty(queryResult.UserFriendErrorMessage))
                {
                    str += queryResult.UserFriendErrorMessage;
                }
                else
                {
                    for (int i = 0; i < queryResult.ValidationMessages.Count; i++)
                    {
                        if (!string.IsNullOrEmpty(queryResult.ValidationMessages[i]))
                        {
                            str = str + queryResult.ValidationMessages[i] + ", ";
                        }
                    }
                }
            }
                        
            throw ValidationHelpers.CreateException(str);
        }

        /// <summary>
        /// Orders by your price ascending, with null counted as 0.
        /// </summary>
        private static int ComparePriceAscending(ProductMarketingItem x, ProductMarketingItem y)
        {
            return x.YourPrice.GetValueOrDefault().CompareTo(y.YourPrice.GetValueOrDefault());
        }

        /// <summary>
        /// Swapping the arguments gives descending order; GenerateProductMarketing uses this for
        /// price sorting.
        /// </summary>
        private static int ComparePriceDescending(ProductMarketingItem x, ProductMarketingItem y)
        {
            return y.YourPrice.GetValueOrDefault().CompareTo(x.YourPrice.GetValueOrDefault());
        }

        /// <summary>
        /// Converts a 1-based page number into a half-open index range. For example, 45 items at 20
        /// per page give 0 to 20 for page 1, 40 to 45 for page 3, and 80 to 80 (empty) for page 5.
        /// The final check keeps end from falling below begin when the page lies past the end.
        /// </summary>
        public static void GetBeginAndEndForLoop(int totalCount, int pageSize, int pageNumber, out int begin, out int end)
        {
            begin = 0;
            end = totalCount;

            if (pageNumber == 1)
            {
                if (totalCount > pageSize)
                {
                    end = pageSize;
                }
            }
            else
            {
                begin = (pageNumber - 1) * pageSize;
                end = pageNumber * pageSize;

                if (end > totalCount)
                {
                    end = totalCount;
                }
            }

            if (end < begin)
            {
                end = begin;
            }
        }

        /// <summary>
        /// Returns the configured symbol for a currency, or the code itself when the currency is
        /// unknown or has no symbol; for example, a currency with a blank symbol returns its code.
        /// </summary>
        private static string GetCurrencySymbol(string currencyCode)
        {
            string symbol = string.Empty;
            IApplicationCurrency currency = ApplicationDataCache.Currency(currencyCode);

            if (currency != null)
            {
                symbol = currency.CurrencySymbol;
            }

            if (string.IsNullOrEmpty(symbol))
            {
                symbol = currencyCode;
            }

            return symbol;
        }

        /// <summary>
        /// Treats null as empty and doubles single quotes so the value can sit inside a quoted SQL
        /// literal.
        /// </summary>
        private static string EscapeSqlLiteral(string value)
        {
            return (value ?? string.Empty).Replace("'", "''");
        }

        /// <summary>
        /// Copies a full product detail into the shorter related-product shape, turning null
        /// strings into empty strings. Price option and umbrella collections start empty and are
        /// replaced only when the source has entries, so consumers always get non-null collections.
        /// </summary>
        private static ProductRelatedDetails GenerateRelatedProductDetails(ProductListingDetailOutput fullPrdDetail)
        {
            if (fullPrdDetail == null)
                return null;

            var prlProduct = new ProductRelatedDetails()
            {
                ProductID = fullPrdDetail.ProductID,
                ProductCode = fullPrdDetail.ProductCode ?? string.Empty,
                ProductClassCode = fullPrdDetail.ProductClassCode ?? string.Empty,
                ProductName = fullPrdDetail.ProductName ?? string.Empty,
                Alternate1LargeImageFileName = fullPrdDetail.Alternate1LargeImageFileName ?? string.Empty,
                Alternate1SmallImageFileName = fullPrdDetail.Alternate1SmallImageFileName ?? string.Empty,
                Alternate2LargeImageFileName = fullPrdDetail.Alternate2LargeImageFileName ?? string.Empty,
                Alternate2SmallImageFileName = fullPrdDetail.Alternate2SmallImageFileName ?? string.Empty,
                BeginDate = fullPrdDetail.BeginDate,
                CurrencySymbol = fullPrdDetail.CurrencySymbol ?? string.Empty,
                DisplayGroupSalePrice = fullPrdDetail.DisplayGroupSalePrice,
                EndDate = fullPrdDetail.EndDate,
                GroupMaxListPrice = fullPrdDetail.GroupMaxListPrice,
                GroupMaxMemberPrice = fullPrdDetail.GroupMaxMemberPrice,
                GroupMinListPrice = fullPrdDetail.GroupMinListPrice,
                GroupMinMemberPrice = fullPrdDetail.GroupMinMemberPrice,
                GroupSaleEndDate = fullPrdDetail.GroupSaleEndDate,
                IsUmbrellaProduct = fullPrdDetail.IsUmbrellaProduct,
                LargeImageFileName = fullPrdDetail.LargeImageFileName ?? string.Empty,
                ListPrice = fullPrdDetail.ListPrice,
                ListSalePrice = fullPrdDetail.ListSalePrice,
                LongDescription = fullPrdDetail.LongDescription ?? string.Empty,
                MemberPrice = fullPrdDetail.MemberPrice,
                MemberSalePrice = fullPrdDetail.MemberSalePrice,
                MembersOnly = fullPrdDetail.MembersOnly,
                PackageDiscountPercentage = fullPrdDetail.PackageDiscountPercentage,
                RelatedListPriceOptions = new EntityCollection<PriceItem>(),
                RelatedMemberPriceOptions = new EntityCollection<PriceItem>(),
                RelatedYourPriceOptions = new EntityCollection<PriceItem>(),
                SalePriceEndDate = fullPrdDetail.SalePriceEndDate,
                ShortDescription = fullPrdDetail.ShortDescription ?? string.Empty,
                SmallImageFileName = fullPrdDetail.SmallImageFileName ?? string.Empty,
                Subsystem = fullPrdDetail.Subsystem ?? string.Empty,
                UmbrellaOptions = new EntityCollection<ProductOptionItem>(),
                UmbrellaOptionsMapping = new EntityCollection<ProductOptionSetup>(),
                YourPrice = fullPrdDetail.YourPrice,
                YourSalePrice = fullPrdDetail.YourSalePrice,
            };

            if (fullPrdDetail.ListPriceOptions != null && fullPrdDetail.ListPriceOptions.Count > 0)
            {
                // Select(price => price) with ToEntityCollection builds a new collection holding
                // the source items.
                prlProduct.RelatedListPriceOptions = fullPrdDetail.ListPriceOptions.Select(price => price).ToEntityCollection();
            }

            if (fullPrdDetail.MemberPriceOptions != null && fullPrdDetail.MemberPriceOptions.Count > 0)
            {
                prlProduct.RelatedMemberPriceOptions = fullPrdDetail.MemberPriceOptions.Select(price => price).ToEntityCollection();
            }

            if (fullPrdDetail.YourPriceOptions != null && fullPrdDetail.YourPriceOptions.Count > 0)
            {
                prlProduct.RelatedYourPriceOptions = fullPrdDetail.YourPriceOptions.Select(price => price).ToEntityCollection();
            }

            if (fullPrdDetail.Options != null && fullPrdDetail.Options.Count > 0)
            {
                prlProduct.UmbrellaOptions = fullPrdDetail.Options.Select(opt => opt).ToEntityCollection();
            }

            if (fullPrdDetail.OptionsMapping != null && fullPrdDetail.OptionsMapping.Count > 0)
            {
                prlProduct.UmbrellaOptionsMapping = fullPrdDetail.OptionsMapping.Select(opm => opm).ToEntityCollection();
            }

            return prlProduct;
        }
    }
    #endregion
}
