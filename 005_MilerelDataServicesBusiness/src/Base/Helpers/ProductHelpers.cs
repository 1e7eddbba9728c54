/*
 * Turns catalog query results and cached web-product views into the listing, detail, navigation,
 * marketing and daily-product objects that the data services return, and builds the
 * stored-procedure requests that feed them. The listing and marketing builders run a QueryRequest,
 * take PRODUCT_ID values from the first result table, and load priced web-product views from
 * ApplicationDataCache for the requested currency and rate structures. They narrow those views by
 * the configured language and, for the plain listing and the detail, by currency lock, then map
 * each view through the conversion and Update* helpers. Base currency, language and rate
 * structures are read lazily into static fields shared by every call. Failed queries become
 * exceptions through ThrowFriendlyMessage, and keywords, related links, related files and related
 * products are cached through ContextCache under keys built from the product id.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Configuration;
using System.Data;
using System.Data.Objects.DataClasses;
using System.Linq;
using System.Net;
using CALNENIX;
using CALNENIX.API.ApplicationInfo;
using CALNENIX.API.BusinessService;
using CALNENIX.API.Core;
using CALNENIX.API.DataCache;
using CALNENIX.API.DigitalContentDeliveryInfo;
using CALNENIX.API.OrderInfo;
using CALNENIX.API.ProductInfo;
using CALNENIX.API.WebInfo;
using CALNENIX.DataAccess;
using CALNENIX.Enumerations;
using CALNENIX.Exceptions;
using static CALNENIX.Global;
using CALNENIX.Interfaces;
using CALNENIX.SqlObjects;
using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Cache;
using Milerel.DataServices.Common.Constants;
using Milerel.DataServices.Common.Exceptions;
using Milerel.DataServices.Common.Helpers;
using Milerel.DataServices.Common.MilerelAPIIntegration;
using Milerel.DataServices.DataServiceFactory;
using Milerel.Logging;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;

namespace Milerel.DataServices.Business.Base.Helpers
{
    /// <summary>
    /// Stateless static helper class; its only state is the lazily filled configuration fields and
    /// the logger below, and every method reads the current org and org unit through OrgId and
    /// OrgUnitId rather than taking them as arguments.
    /// </summary>
    public class ProductHelpers
    {
        #region Properties
        /// <summary>
        /// Written to by UpdateRelatedProductsFromDB, when a related product's detail fails to
        /// build, and by GetProductInfo, when no product is found.
        /// </summary>
        private static Logger _logger = LogManager.GetCurrentClassLogger();

        /// <summary>
        /// Backing fields for the lazily resolved properties below; once a getter stores a non-null
        /// value it is kept for the life of the process and shared by all threads and callers.
        /// </summary>
        private static string defaultCurrency;
        private static string defaultCurrencySymbol;
        private static string language;
        private static string listRateStructure;
        private static string memberRateStructure;
        private static string creditCardAuthorization;

        /// <summary>
        /// Resolves the base currency code once: the DefaultCurrency app setting is preferred, and
        /// the current org's CurrencyCodeString is used when that setting is missing or empty.
        /// </summary>
        internal static string BaseCurrency
        {
            get
            {
                if (defaultCurrency == null)
                {
                    // A missing setting gives null and an empty setting gives "", so the fallback
                    // below runs in both cases; if the org lookup also fails, a null result is
                    // retried on the next call while "" stays cached.
                    defaultCurrency = ConfigurationManager.AppSettings["DefaultCurrency"];

                    if (String.IsNullOrEmpty(defaultCurrency))
                    {
                        IApplicationOrganization orgApps = ApplicationDataCache.ApplicationOrganization(OrgId);
                        if (orgApps != null)
                            defaultCurrency = orgApps.CurrencyCodeString;
                    }
                }
                return defaultCurrency;
            }
        }

        /// <summary>
        /// Cached symbol for BaseCurrency; GetCurrencySymbol falls back to the currency code
        /// itself, so for a base currency with no symbol in the cache the code is cached as the
        /// symbol.
        /// </summary>
        internal static string BaseCurrencySymbol
        {
            get
            {
                if (defaultCurrencySymbol == null)
                    defaultCurrencySymbol = GetCurrencySymbol(BaseCurrency);

                return defaultCurrencySymbol;
            }
        }

        /// <summary>
        /// Combines the configured list and member rate structures into one comma-separated string,
        /// for example list "LIST" and member "MEMBER" give "LIST,MEMBER". If only one is set, that
        /// one is returned alone, and if neither is set the result is whatever ListRateStructure
        /// holds (null or empty).
        /// </summary>
        internal static string DefaultRateStructures
        {
            get
            {
                // The property calls in the condition load listRateStructure before the field is
                // read directly in the concatenation, so the field is never read before it has
                // been filled.
                if (!String.IsNullOrEmpty(ListRateStructure) && !String.IsNullOrEmpty(MemberRateStructure))
                    return listRateStructure + "," + MemberRateStructure;
                else if (!String.IsNullOrEmpty(MemberRateStructure))
                    return MemberRateStructure;
                else
                    return ListRateStructure;
            }
        }

        /// <summary>
        /// Reads the CreditCardAuthorization setting and defaults it to "ON" when absent; because
        /// "ON" is then stored in the field, later calls stop reading the configuration.
        /// </summary>
        internal static string CreditCardAuthorization
        {
            get
            {
                if (String.IsNullOrEmpty(creditCardAuthorization))
                    creditCardAuthorization = ConfigurationManager.AppSettings["CreditCardAuthorization"];


                if (string.IsNullOrEmpty(creditCardAuthorization))
                    creditCardAuthorization = "ON";

                // Upper-casing lets the setting be written in any case, so "on" and "On" both come
                // back as "ON".
                return creditCardAuthorization.ToUpper();
            }
        }

        /// <summary>
        /// Configured language code used by the listing, detail and marketing builders to drop
        /// product views in other languages, and passed to the marketing stored procedure; null
        /// when the DefaultLanguage setting is missing.
        /// </summary>
        internal static string Language
        {
            get
            {
                if (language == null)
                    language = ConfigurationManager.AppSettings["DefaultLanguage"];

                return language;
            }
        }

        /// <summary>
        /// Rate structure used for the List price options and passed to every web-product cache
        /// load; read once from the ListRateStructure setting.
        /// </summary>
        internal static string ListRateStructure
        {
            get
            {
                if (listRateStructure == null)
                    listRateStructure = ConfigurationManager.AppSettings["ListRateStructure"];

                return listRateStructure;
            }
        }

        /// <summary>
        /// Rate structure used for the Member price options and passed to every web-product cache
        /// load; read once from the MemberRateStructure setting.
        /// </summary>
        internal static string MemberRateStructure
        {
            get
            {
                if (memberRateStructure == null)
                    memberRateStructure = ConfigurationManager.AppSettings["MemberRateStructure"];

                return memberRateStructure;
            }
        }

        /// <summary>
        /// Not cached: the org and org unit come from the authenticated user on each call, so every
        /// lookup that uses them follows the current request.
        /// </summary>
        internal static string OrgId
        {
            get
            {
                return Utils.CurrentOrgIdOfAuthnUser;
            }
        }

        internal static string OrgUnitId
        {
            get
            {
                return Utils.CurrentOrgUnitIdOfAuthnUser;
            }
        }
        #endregion

        /// <summary>
        /// Converts every view whose language matches the configured Language and whose currency
        /// lock is empty or equals the requested currency; a null list gives an empty collection
        /// rather than null.
        /// </summary>
        internal static EntityCollection<ProductListingItem> FillProductListingItemFromWebProductInfo(ITmarWebProductViewList webProductInfos, string requestedCurrencyCode)
        {
            EntityCollection<ProductListingItem> productListingItems = new EntityCollection<ProductListingItem>();

            if (webProductInfos != null)
            {
                ProductListingItem listingItem;

                foreach (ITmarWebProductView pView in webProductInfos)
                {
                    // An empty LanguageShort, LanguageLong or CurrencyLockCode counts as matching,
                    // so a view with no language and no lock is kept for every language and
                    // currency.
                    if ((String.IsNullOrEmpty(pView.LanguageShort) || pView.LanguageShort == Language) && (String.IsNullOrEmpty(pView.LanguageLong) || pView.LanguageLong == Language) && (String.IsNullOrEmpty(pView.CurrencyLockCode) || pView.CurrencyLockCode.Equals(requestedCurrencyCode)))
                    {
                        listingItem = ConvertTmarWebProductView(pView, requestedCurrencyCode);
                        productListingItems.Add(listingItem);
                    }
                }
            }
            return productListingItems;
        }

        /// <summary>
        /// Converts the items at positions begin up to end (exclusive) with no language or currency
        /// filtering; callers pass either 0 and Count or a page range from GetBeginAndEndForLoop,
        /// and every item must be an ITmarWebProductView or the cast throws.
        /// </summary>
        internal static EntityCollection<ProductListingItem> FillProductListingItemFromWebProductInfo(IEnumerable<IBusinessObject> webProductInfos, string requestedCurrencyCode, int begin, int end)
        {
            EntityCollection<ProductListingItem> productListingItems = new EntityCollection<ProductListingItem>();

            if (webProductInfos != null)
                for (int i = begin; i < end; i++)
                {
                    // ElementAt walks the sequence from its start for each index unless the source
                    // implements IList, so an index at or beyond the sequence length throws
                    // ArgumentOutOfRangeException.
                    ITmarWebProductView pView = (ITmarWebProductView)webProductInfos.ElementAt(i);
                    ProductListingItem listingItem = ConvertTmarWebProductView(pView, requestedCurrencyCode);
                    productListingItems.Add(listingItem);
                }
            return productListingItems;
        }

        /// <summary>
        /// Maps one priced web-product view to a listing item: prices and images are copied
        /// directly, availability flags start false, and subsystem-specific helpers, icons and
        /// per-rate-structure price options are added afterwards.
        /// </summary>
        internal static ProductListingItem ConvertTmarWebProductView(ITmarWebProductView pView, string requestedCurrencyCode)
        {
            // The availability flags and counters set here are defaults that the INV, MTG and SUB
            // helpers below overwrite only for the product types they handle.
            ProductListingItem productItem = new ProductListingItem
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
            
            // Picks the first sale end date that is today or later, checked in the order list,
            // member, your; for example, a list sale that ended yesterday and a member sale ending
            // next week give the member date, and if all have passed SalePriceEndDate stays unset.
            if (pView.ListSaleEndDate >= ServerDateTime.Date)
                productItem.SalePriceEndDate = pView.ListSaleEndDate;
            else if (pView.MemberSaleEndDate >= ServerDateTime.Date)
                productItem.SalePriceEndDate = pView.MemberSaleEndDate;
            else if (pView.YourSaleEndDate >= ServerDateTime.Date)
                productItem.SalePriceEndDate = pView.YourSaleEndDate;

            // The base currency uses the cached symbol; any other currency is looked up each time
            // and falls back to its own code when no symbol is configured.
            if (requestedCurrencyCode == BaseCurrency)
                productItem.CurrencySymbol = BaseCurrencySymbol;
            else
                productItem.CurrencySymbol = GetCurrencySymbol(requestedCurrencyCode);

            // No UmbrellaSetups are tied to Package and Umbrella products. Update Inventory and Meeting stuff
            if (pView.ProductTypeCodeString != "P" && pView.ProductTypeCodeString != "U")
            {
                // Only single, non-package, non-umbrella products get availability details, and
                // only for the INV, MTG and SUB subsystems; other subsystems keep the defaults
                // from the initializer.
                if (pView.Subsystem == "INV")
                {
                    UpdateInventoryProductItem(productItem, pView);
                }
                else if (pView.Subsystem == "MTG")
                {
                    UpdateMeetingProductItem(productItem, pView);
                }
                else if (pView.Subsystem == "SUB")
                {
                    UpdateSubscriptionProductItem(productItem, pView);
                }
            }

            // The package discount percentage is copied only for type "P"; for other types
            // PackageDiscountPercentage keeps whatever default ProductListingItem gives it.
            if(pView.ProductTypeCodeString == "P")
            {
                productItem.PackageDiscountPercentage = pView.PackageDiscountPercent;
            }

            productItem.ShoppingCartTag = String.IsNullOrEmpty(pView.ShoppingCartTag) ? string.Empty : pView.ShoppingCartTag;
            productItem.MembersOnly = pView.MembersOnlyFlag;
            productItem.EligibleForFreeShipping = pView.EligibleForFreeShipping;
            productItem.AvailableDate = pView.AvailableDate;
            productItem.Rating = pView.AverageRating;
            productItem.RatingCount = pView.RatingCount;

            productItem.BeginDate = pView.MeetingStartDate;

            productItem.GroupMinListPrice = pView.MinimumGroupListComparisonPrice;
            productItem.GroupMaxListPrice = pView.MaximumGroupListComparisonPrice;
            productItem.GroupMinMemberPrice = pView.MinimumGroupMemberComparisonPrice;
            productItem.GroupMaxMemberPrice = pView.MaximumGroupMemberComparisonPrice;
            productItem.DisplayGroupSalePrice = pView.DisplayGroupSalePriceFlag;
            productItem.GroupSaleEndDate = pView.GroupSaleEndDate;
            productItem.ProductClassCode = pView.ProductClassCodeString;

            // The icon lookup is keyed by the product id string, so it runs for every listed
            // product.
            productItem.Icons = UpdateProductIcons(Convert.ToString(productItem.ProductID), productItem.ProductClassCode, productItem.Subsystem);
            productItem.CECredit = String.IsNullOrEmpty(pView.CECredit) ? string.Empty : pView.CECredit;
            productItem.PageUrlMask = pView.PageUrlMask;

            //Here update price state options
            UpdatePriceRateOptions(productItem, pView, requestedCurrencyCode);

            return productItem;
        }

        /// <summary>
        /// Fills stock, preorder, discontinued, backorder and limited-quantity flags for an
        /// inventory product; limited quantity needs stock above zero and a positive threshold, for
        /// example 3 in stock with threshold 5 is limited, while threshold 0 turns the flag off.
        /// </summary>
        internal static void UpdateInventoryProductItem(ProductListingItem productItem, ITmarWebProductView pView)
        {
            // Products whose InventoryFlag is false report 99999 in stock instead of their
            // available inventory.
            productItem.NumberInStock = pView.InventoryFlag ? pView.TotalAvailableInventory : 99999;

            // Preorder needs a real preorder date that falls after the normal available date and
            // after the server time, for example available 1 March, preorder 15 March and today 5
            // March sets the flag.
            if (pView.PreorderAvailableDate != DateTime.MinValue && pView.PreorderAvailableDate > pView.AvailableDate && pView.PreorderAvailableDate > CALNENIX.Global.App.ServerDateTime)
            {
                productItem.PreorderAvailable = true;
            }

            // Limit to discontinued only for now.
            // Production data has some cancelled status used for EMailFormBuilder
            productItem.Discontinued = pView.ProductStatusCodeString == "D";
            // Discontinued above considers only status "D", while the detail builder first marks
            // both "C" and "D" as discontinued before its inventory helper resets this to "D"
            // alone.
            productItem.BackorderAvailable = pView.AllowBackOrdersFlag;

            // Limited quantity message
            productItem.LimitedQuantityAvailable = pView.TotalAvailableInventory > 0 &&
                                    pView.InventoryLimitedQuantityThreshold > 0 &&
                                    pView.TotalAvailableInventory <= pView.InventoryLimitedQuantityThreshold;
        }

        /// <summary>
        /// Derives full, cancelled, wait-list and limited-seat flags from capacity and registration
        /// counts, and copies the meeting location with null turned into an empty string.
        /// </summary>
        internal static void UpdateMeetingProductItem(ProductListingItem productItem, ITmarWebProductView pView)
        {
            // Full whenever registrations reach or exceed capacity, for example capacity 50 with
            // 50 or 52 registrations.
            productItem.MeetingFull = pView.MeetingCapacity <= pView.MeetingRegistrations;
            productItem.MeetingCancelled = pView.ProductStatusCodeString == "C";

            // Unlike MeetingFull, this local flag is true only when exactly zero seats remain, so
            // with capacity 50 and 52 registrations no wait-list flag is set even if wait-list
            // places remain.
            bool meetingFull = pView.MeetingCapacity - pView.MeetingRegistrations == 0;
            bool waitlistAvailable = pView.MeetingWaitListCapacity - pView.MeetingWaitListRegistrations > 0;

            if (meetingFull && waitlistAvailable)
            {
                productItem.MeetingWaitlistAvailable = true;
            }

            // Example: capacity 50, 47 registrations and threshold 5 leave 3 seats, so the limited
            // flag is set and 3 is reported; with 10 seats left, or a threshold of 0, neither
            // field changes.
            int availableSeatCount = pView.MeetingCapacity - pView.MeetingRegistrations;

            bool limitedSeatsAvailable = availableSeatCount > 0 &&
                                         pView.MeetingLimitedSeatsThreshold > 0 &&
                                         availableSeatCount <= pView.MeetingLimitedSeatsThreshold;

            if (limitedSeatsAvailable)
            {
                productItem.MeetingLimitedSeatsAvailable = true;
                productItem.MeetingAvailableSeatsCount = availableSeatCount;
            }

            productItem.MeetingLocation = pView.MeetingLocation ?? string.Empty;
        }

        /// <summary>
        /// Copies the print edition, digital edition and frequency fields of a subscription
        /// product; nothing else on the item changes.
        /// </summary>
        internal static void UpdateSubscriptionProductItem(ProductListingItem productItem, ITmarWebProductView pView)
        {
            productItem.SubscriptionPrintEditionFlag = pView.SubscriptionPrintEditionFlag;
            productItem.SubscriptionDigitalEditionFlag = pView.SubscriptionDigitalEditionFlag;
            productItem.SubscriptionFrequency = pView.SubscriptionFrequency;
        }

        /// <summary>
        /// Fills the list, member and your price option collections for single products, each
        /// loaded for its own rate structure; package and umbrella products return early and keep
        /// their option collections unset.
        /// </summary>
        internal static void UpdatePriceRateOptions(ProductListingItem productItem, ITmarWebProductView pView, string requestedCurrencyCode)
        {
            if (pView.ProductTypeCodeString == "P" || pView.ProductTypeCodeString == "U")
                return; //nothing changes for Umbrella and Package products at this time

            // The list and member options use the configured rate structures, while the your-price
            // options use the rate structure recorded on the view itself.
            productItem.ListPriceRateOptions = GetMultipleRatecodesForRatestructure(pView.ProductId.ToString(), ListRateStructure, requestedCurrencyCode);
            productItem.MemberPriceRateOptions = GetMultipleRatecodesForRatestructure(pView.ProductId.ToString(), MemberRateStructure, requestedCurrencyCode);
            productItem.YourPriceRateOptions = GetMultipleRatecodesForRatestructure(pView.ProductId.ToString(), pView.YourPriceRateStructure, requestedCurrencyCode);
        }

        /// <summary>
        /// Builds the category (facet) and topic trees for a navigation bar from one query; each
        /// row may carry a facet, a sub facet, a topic and a sub topic, and nodes are merged by
        /// code across rows.
        /// </summary>
        internal static NavigationBarOutput GenerateNavigationBar(QueryRequest queryRequest)
        {
            NavigationBarOutput navBarOutput;
            IQueryResult queryResult = App.Execute(queryRequest);

            if (queryResult.Success)
            {
                navBarOutput = new NavigationBarOutput();

                // A successful query with no rows returns an output whose Categories and Topics
                // are left unset.
                if (queryResult.DataSet.Tables.Count > 0 && queryResult.DataSet.Tables[0].Rows.Count > 0)
                {
                    EntityCollection<ProductType> productTypes = new EntityCollection<ProductType>();
                    EntityCollection<ProductType> productTopics = new EntityCollection<ProductType>();

                    DataRowCollection rows = queryResult.DataSet.Tables[0].Rows;
                    for (int i = 0; i < rows.Count; i++)
                    {
                        DataRow row = rows[i];
                        string facetCode = row["FACET_CODE"].GetNullAsEmptyString();
                        if (!string.IsNullOrEmpty(facetCode))
                        {
                            // The first row that introduces a facet code fixes its description and
                            // count; later rows with the same code only add sub facets.
                            ProductType productType = productTypes.Where(f => f.Code == facetCode).FirstOrDefault();
                            if (productType == null)
                            {
                                productType = new ProductType();
                                productType.Code = facetCode;
                                productType.Description = queryResult.DataSet.Tables[0].Rows[i]["FACET_DESCRIPTION"].GetNullAsEmptyString();
                                // Counts go through Convert.ToInt16, so a count outside the Int16
                                // range, or an empty value, makes the conversion throw.
                                productType.Count = Convert.ToInt16(queryResult.DataSet.Tables[0].Rows[i]["FACET_COUNT"].ToString());
                                productTypes.Add(productType);
                            }

                            string subFacetCode = row["SUB_FACET_CODE"].GetNullAsEmptyString();

                            if (!string.IsNullOrEmpty(subFacetCode))
                            {
                                // Sub facets are deduplicated within their facet only, and a
                                // repeated sub facet keeps its first count; sub topics below are
                                // summed instead.
                                ProductSubType productSubType = productType.SubType.Where(f => f.Code == subFacetCode).FirstOrDefault();
                                if (productSubType == null)
                                {
                                    productSubType = new ProductSubType();
                                    productSubType.Code = subFacetCode;
                                    productSubType.Description = queryResult.DataSet.Tables[0].Rows[i]["SUB_FACET_DESCRIPTION"].GetNullAsEmptyString();
                                    productSubType.Count = Convert.ToInt16(queryResult.DataSet.Tables[0].Rows[i]["SUB_FACET_COUNT"].ToString());
                                    productType.SubType.Add(productSubType);
                                }
                            }

                            string topicCode = row["TOPIC"].GetNullAsEmptyString();
                            if (!string.IsNullOrEmpty(topicCode))
                            {
                                ProductType productTopic = productTopics.Where(f => f.Code == topicCode).FirstOrDefault();
                                // Read on every row, including rows for a topic already created,
                                // because the summing rule below checks this row's topic count
                                // rather than the stored one.
                                Int16 topicCount = Convert.ToInt16(queryResult.DataSet.Tables[0].Rows[i]["TOPIC_COUNT"].ToString());
                                if (productTopic == null)
                                {
                                    productTopic = new ProductType();
                                    productTopic.Code = topicCode;
                                    productTopic.Description = queryResult.DataSet.Tables[0].Rows[i]["TOPIC_DESCRIPTION"].GetNullAsEmptyString();
                                    productTopic.Count = topicCount;
                                    productTopic.DisplayOrder = Convert.ToInt16(queryResult.DataSet.Tables[0].Rows[i]["TOPIC_DISPLAY_ORDER"].ToString());
                                    productTopics.Add(productTopic);
                                }

                                string subTopic = row["SUB_TOPIC"].GetNullAsEmptyString();
                                if (!string.IsNullOrEmpty(subTopic))
                                {
                                    ProductSubType subType = productTopic.SubType.Where(f => f.Code == subTopic).FirstOrDefault();
                                    if (subType == null)
                                    {
                                        subType = new ProductSubType();
                                        subType.Code = subTopic;
                                        subType.Description = queryResult.DataSet.Tables[0].Rows[i]["SUB_TOPIC_DESCRIPTION"].GetNullAsEmptyString();
                                        subType.Count = Convert.ToInt16(queryResult.DataSet.Tables[0].Rows[i]["SUB_TOPIC_COUNT"].ToString());
                                        subType.DisplayOrder = Convert.ToInt16(queryResult.DataSet.Tables[0].Rows[i]["SUB_TOPIC_DISPLAY_ORDER"].ToString());
                                        productTopic.SubType.Add(subType);
                                    }
                                    else
                                    {
                                        // Repeated sub topic rows add their counts together, for
                                        // example two rows for sub topic "B" with counts 2 and 3
                                        // give a count of 5.
                                        subType.Count = (Int16?)(subType.Count + Convert.ToInt16(queryResult.DataSet.Tables[0].Rows[i]["SUB_TOPIC_COUNT"].ToString()));
                                    }

                                    // Topics without a count of their own add up the counts of their sub topics, except "Uncategorized"
                                    if (topicCount == 0 && subTopic.ToUpper() != "UNCATEGORIZED")
                                    {
                                        productTopic.Count = (Int16?)(productTopic.Count + Convert.ToInt16(queryResult.DataSet.Tables[0].Rows[i]["SUB_TOPIC_COUNT"].ToString()));
                                    }
                                }
                            }
                        }
                    }

                    // The collections are attached only when non-empty, so a result with no facet
                    // codes leaves Categories unset rather than empty.
                    if (productTypes.Count > 0)
                        navBarOutput.Categories = productTypes;

                    if (productTopics.Count > 0)
                        navBarOutput.Topics = productTopics;
                }
            }
            else
            {
                // ThrowFriendlyMessage ends by throwing, so a failed query surfaces as an
                // exception built from the query's error messages.
                ThrowFriendlyMessage(queryResult, "GenerateNavigationBar");
                return null;
            }

            return navBarOutput;
        }

        /// <summary>
        /// Pages the query rows first and then loads prices only for the product ids on the
        /// requested page; any sort in sortType reorders only the products within that page, and
        /// price sorting goes through GenerateProductListingSortedByPrice.
        /// </summary>
        internal static ProductListingOutput GenerateProductListing(QueryRequest queryRequest, int pageNumber, int pageSize, string rateStructures, string requestedCurrencyCode, string sortType = "")
        {
            ProductListingOutput productListingOutput;

            IQueryResult queryResult = App.Execute(queryRequest);

            if (queryResult.Success)
            {
                productListingOutput = new ProductListingOutput();
                productListingOutput.ListingItems = new EntityCollection<ProductListingItem>();
                productListingOutput.TotalCount = 0;

                if (queryResult.DataSet.Tables.Count > 0 && queryResult.DataSet.Tables[0].Rows.Count > 0)
                {
                    EntityCollection<ProductListingItem> productItems = new EntityCollection<ProductListingItem>();
                    DataRowCollection rows = queryResult.DataSet.Tables[0].Rows;
                    // TotalCount is the number of rows the query returned, counted before the
                    // language and currency-lock filtering, so it can be larger than the number of
                    // items delivered across all pages.
                    productListingOutput.TotalCount = queryResult.DataSet.Tables[0].Rows.Count;

                    int begin, end;
                    // For example 25 rows, page size 10 and page 3 give begin 20 and end 25, so
                    // five product ids are sent to the cache.
                    GetBeginAndEndForLoop(queryResult.DataSet.Tables[0].Rows.Count, pageSize, pageNumber, out begin, out end);

                    string[] productIDArray = new string[end - begin];
                    int j;
                    for (j = 0; j < end - begin; j++)
                        productIDArray[j] = rows[begin + j]["PRODUCT_ID"].ToString();

                    // rateStructures is trimmed, split on commas and empty parts removed, so
                    // "LIST,MEMBER," gives two structures; a null rateStructures makes Trim throw.
                    ITmarWebProductViewList webProductInfos = ApplicationDataCache.GetWebEnabledProductsWithPriceFromCache(productIDArray, rateStructures.Trim().Split(new char[] { ',' }, StringSplitOptions.RemoveEmptyEntries), requestedCurrencyCode, BaseCurrency, ListRateStructure, MemberRateStructure);

                    // Same language and currency-lock rule as the first
                    // FillProductListingItemFromWebProductInfo overload; the query is deferred and
                    // runs each time the sorted sequence is enumerated.
                    IEnumerable<ITmarWebProductView> products = webProductInfos.Cast<ITmarWebProductView>().Where(p =>
                        (String.IsNullOrEmpty(p.LanguageShort) || p.LanguageShort == Language) &&
                        (String.IsNullOrEmpty(p.LanguageLong) || p.LanguageLong == Language) &&
                        (String.IsNullOrEmpty(p.CurrencyLockCode) || p.CurrencyLockCode.Equals(requestedCurrencyCode)));
                    IOrderedEnumerable<ITmarWebProductView> sortedproducts = null;

                    // Unknown or empty sort types leave sortedproducts null, which sends the page
                    // down the unsorted branch in cache order.
                    switch (sortType)
                    {
                        case "NAME_ASC":
                            sortedproducts = products.OrderBy(t => t.ShortName);
                            break;
                        case "NAME_DESC":
                            sortedproducts = products.OrderByDescending(t => t.ShortName);
                            break;
                        case "RATING_DESC":
                            sortedproducts = products.OrderByDescending(t => t.AverageRating);
                            break;
                        case "RATING_ASC":
                            sortedproducts = products.OrderBy(t => t.AverageRating);
                            break;
                        case "EVENT_DATE":
                            // Newest start date first; ties go by earliest start time, then latest
                            // end date, then earliest end time, comparing dates with their time
                            // part removed.
                            sortedproducts = products.OrderByDescending(t => t.MeetingStartDate.Date).ThenBy(t => t.MeetingStartTime).ThenByDescending(t => t.MeetingEndDate.Date).ThenBy(t => t.MeetingEndTime);
                            break;
                        default:
                            break;
                    }

                    if (sortedproducts != null)
                    {
                        // Count() enumerates the sorted sequence once and the fill then walks it
                        // again by index.
                        productListingOutput.ListingItems = FillProductListingItemFromWebProductInfo(sortedproducts, requestedCurrencyCode, 0, sortedproducts.Count());
                    }
                    else
                    {
                        // Unsorted listings go through the overload that also drops rows in
                        // another language or locked to another currency, as the sorted branch
                        // above does.
                        productListingOutput.ListingItems = FillProductListingItemFromWebProductInfo(webProductInfos, requestedCurrencyCode);
                    }
                }
            }
            else
            {
                ThrowFriendlyMessage(queryResult, "GenerateProductListing");

                return null;
            }

            return productListingOutput;
        }

        //Crate ProductListingDetailOutput container for needed product by passing product id
        internal static ProductListingDetailOutput GenerateProductListingDetail(int productId, string rateStructures, string requestedCurrencyCode)
        {
            // Stays null when the product is found but its language does not match the configured
            // Language, so callers can receive null as well as a filled output or a 404/301 stub.
            ProductListingDetailOutput productListingDetailOutput = null;

            // The detail path asks the cache for exactly one product id, so products[0] below is
            // the requested product when anything is returned.
            string[] productId_array = new string[] { productId.ToString() };

            //Get cached ITmarWebProductViewList. Products info in the Output BO might be called before this, hence calling method directly
            var products = ApplicationDataCache.GetWebEnabledProductsWithPriceFromCache(productId_array, rateStructures.Trim().Split(new char[] { ',' }, StringSplitOptions.RemoveEmptyEntries), requestedCurrencyCode, BaseCurrency, ListRateStructure, MemberRateStructure);

            // A product that is missing from the cache and one locked to a different currency both
            // fall into the redirect branch below and are reported the same way.
            if (products != null && products.Count > 0 && ProductIsNotLockedInDifferentCurrency(requestedCurrencyCode, products))
            {
                ITmarWebProductView pView = products[0];

                if ((String.IsNullOrEmpty(pView.LanguageShort) || pView.LanguageShort == Language) && (String.IsNullOrEmpty(pView.LanguageLong) || pView.LanguageLong == Language))
                {
                    // GetNewListingItem sets ProductID and IsUmbrellaProduct and, for umbrella
                    // products, the option and option-mapping collections; the rest of the output
                    // is filled here.
                    productListingDetailOutput = GetNewListingItem(pView.ProductId, pView.ProductTypeCodeString, requestedCurrencyCode, rateStructures);

                    // OK is set only on this path; the redirect branch sets NotFound or
                    // MovedPermanently instead.
                    productListingDetailOutput.OperationResult = (int)HttpStatusCode.OK;
                    productListingDetailOutput.ProductCode = pView.ProductCode;
                    productListingDetailOutput.ParentProduct = pView.ParentProduct;
                    productListingDetailOutput.ProductName = pView.ShortName;
                    productListingDetailOutput.EligibleForFreeShipping = pView.EligibleForFreeShipping;
                    productListingDetailOutput.OriginalShortDescription = pView.WebShortDescription;
                    productListingDetailOutput.OriginalLongDescription = pView.WebLongDescription;

                    // Empty web descriptions fall back to the product's short and long names,
                    // while the Original* fields above keep the raw web text, empty or not.
                    if (string.IsNullOrEmpty(pView.WebShortDescription))
                        productListingDetailOutput.ShortDescription = pView.ShortName;
                    else
                        productListingDetailOutput.ShortDescription = pView.WebShortDescription;

                    if (string.IsNullOrEmpty(pView.WebLongDescription))
                        productListingDetailOutput.LongDescription = pView.LongName;
                    else
                        productListingDetailOutput.LongDescription = pView.WebLongDescription;

                    productListingDetailOutput.Subsystem = pView.Subsystem;

                    productListingDetailOutput.ListPrice = pView.ListPrice;
                    productListingDetailOutput.ListSalePrice = pView.ListComparisonPrice;
                    productListingDetailOutput.MemberPrice = pView.MemberPrice;
                    productListingDetailOutput.MemberSalePrice = pView.MemberComparisonPrice;
                    productListingDetailOutput.YourPrice = pView.YourPrice;
                    productListingDetailOutput.YourSalePrice = pView.YourComparisonPrice;

                    productListingDetailOutput.FacilityAddress = pView.FacilityAddress;
                    productListingDetailOutput.Location = pView.MeetingLocation; // meeting location
                    productListingDetailOutput.QuestionaireTitle = pView.QuestionnaireTitle;

                    if (pView.ListSaleEndDate >= ServerDateTime.Date)
                        productListingDetailOutput.SalePriceEndDate = pView.ListSaleEndDate;
                    else if (pView.MemberSaleEndDate >= ServerDateTime.Date)
                        productListingDetailOutput.SalePriceEndDate = pView.MemberSaleEndDate;
                    else if (pView.YourSaleEndDate >= ServerDateTime.Date)
                        productListingDetailOutput.SalePriceEndDate = pView.YourSaleEndDate;

                    if (requestedCurrencyCode == BaseCurrency)
                        productListingDetailOutput.CurrencySymbol = BaseCurrencySymbol;
                    else
                        productListingDetailOutput.CurrencySymbol = GetCurrencySymbol(requestedCurrencyCode);


                    //Default values
                    productListingDetailOutput.NumberInStock = 0;
                    // Statuses "C" and "D" both count as discontinued here, but for inventory
                    // products UpdateInventoryProductDetailItem overwrites this with a check for
                    // "D" only.
                    productListingDetailOutput.Discontinued = pView.ProductStatusCodeString == "C" || pView.ProductStatusCodeString == "D";
                    productListingDetailOutput.ProductRenewableFlag = pView.RenewableFlag;
                    productListingDetailOutput.MeetingCancelled = false;
                    productListingDetailOutput.MeetingFull = false;
                    productListingDetailOutput.BackorderAvailable = false;
                    productListingDetailOutput.FlexibleGift = false;
                    productListingDetailOutput.RecurringGift = false;
                    productListingDetailOutput.PreorderAvailable = false;
                    productListingDetailOutput.MeetingWaitlistAvailable = false;
                    productListingDetailOutput.MeetingLimitedSeatsAvailable = false;
                    productListingDetailOutput.MeetingAvailableSeatsCount = 0;
                    productListingDetailOutput.LimitedQuantityAvailable = false;
                    // ProductClassCode is read through the view's code object, so it must be
                    // present on the view for this assignment to succeed.
                    productListingDetailOutput.ProductClassCode = pView.ProductClassCode.Code;
                    productListingDetailOutput.AddToCartFlag = pView.AddToCartFlag;

                    // Subsystem details are added only for single products; packages receive their
                    // discount percentage instead, and umbrellas get neither.
                    if (pView.ProductTypeCodeString != "P" && pView.ProductTypeCodeString != "U") // No UmbrellaSetups are tied to Package products
                    {
                        if (pView.Subsystem == "INV")
                        {
                            UpdateInventoryProductDetailItem(productListingDetailOutput, pView);
                        }
                        else if (pView.Subsystem == "MTG")
                        {
                            UpdateMeetingProductDetailItem(productListingDetailOutput, pView);
                        }
                        else if (pView.Subsystem == "FND")
                        {
                            // A fund (FND) product counts as a flexible gift when its product
                            // record allows direct price updates.
                            productListingDetailOutput.FlexibleGift = GetDirectPriceUpdateFlag(pView.ProductId);
                            productListingDetailOutput.RecurringGift = pView.AllowRecurringGiftFlag;
                        }
                        else if (pView.Subsystem == "SUB")
                        {
                            productListingDetailOutput.SubscriptionPrintEditionFlag = pView.SubscriptionPrintEditionFlag;
                            productListingDetailOutput.SubscriptionDigitalEditionFlag = pView.SubscriptionDigitalEditionFlag;
                            productListingDetailOutput.SubscriptionFrequency = pView.SubscriptionFrequency;
                        }
                        else if (pView.Subsystem == "ECD")
                        {
                            productListingDetailOutput.DigitalContentDeliveryIsbn = pView.DigitalContentDeliveryIsbn;
                            // The download files and the linked customers are both keyed by the
                            // ProductID that GetNewListingItem stored, converted to the string and
                            // long forms those helpers take.
                            productListingDetailOutput.ECDDownloadFiles = UpdateECDDownloadFilesInformation(Convert.ToString(productListingDetailOutput.ProductID));
                            productListingDetailOutput.LinkedCustomers = MeetingHelper.GetRelatedCustomerList(Convert.ToInt64(productListingDetailOutput.ProductID), "ECD", false);
                        }
                    }
                    else if (pView.ProductTypeCodeString == "P")
                    {
                        productListingDetailOutput.PackageDiscountPercentage = pView.PackageDiscountPercent;
                    }
                    // Hide components (bundle) for online subscriptions
                    if (pView.Subsystem != "SUB" || pView.ProductTypeCodeString != "U")
                    {
                        // Components are loaded for every product except umbrella products in the
                        // SUB subsystem.
                        productListingDetailOutput.Components = UpdateProductComponents(Convert.ToString(productListingDetailOutput.ProductID));
                    }

                    // add related customers for inventory umbrellas
                    if (pView.Subsystem == "INV" && pView.ProductTypeCodeString == "U")
                    {
                        // Inventory umbrellas get linked customers here because
                        // UpdateInventoryProductDetailItem, which loads them for single inventory
                        // products, is skipped for umbrella types.
                        productListingDetailOutput.LinkedCustomers = MeetingHelper.GetRelatedCustomerList
                            (Convert.ToInt64(productListingDetailOutput.ProductID), "INV", false);
                    }

                    productListingDetailOutput.ShoppingCartTag = String.IsNullOrEmpty(pView.ShoppingCartTag) ? string.Empty : pView.ShoppingCartTag;
                    productListingDetailOutput.MembersOnly = pView.MembersOnlyFlag;
                    productListingDetailOutput.Rating = pView.AverageRating;
                    productListingDetailOutput.RatingCount = pView.RatingCount;
                    productListingDetailOutput.BeginDate = pView.MeetingStartDate;
                    productListingDetailOutput.EndDate = pView.MeetingEndDate;
                    productListingDetailOutput.ShippingMessage = pView.WebShippingMessageCode.Description;
                    productListingDetailOutput.SmallImageFileName = pView.SmallImageFileName;
                    productListingDetailOutput.LargeImageFileName = pView.LargeImageFileName;
                    productListingDetailOutput.Alternate1SmallImageFileName = pView.Alt1SmallImageFileName;
                    productListingDetailOutput.Alternate1LargeImageFileName = pView.Alt1LargeImageFileName;
                    productListingDetailOutput.Alternate2SmallImageFileName = pView.Alt2SmallImageFileName;
                    productListingDetailOutput.Alternate2LargeImageFileName = pView.Alt2LargeImageFileName;
                    productListingDetailOutput.GroupMinListPrice = pView.MinimumGroupListComparisonPrice;
                    productListingDetailOutput.GroupMaxListPrice = pView.MaximumGroupListComparisonPrice;
                    productListingDetailOutput.GroupMinMemberPrice = pView.MinimumGroupMemberComparisonPrice;
                    productListingDetailOutput.GroupMaxMemberPrice = pView.MaximumGroupMemberComparisonPrice;
                    productListingDetailOutput.DisplayGroupSalePrice = pView.DisplayGroupSalePriceFlag;
                    productListingDetailOutput.GroupSaleEndDate = pView.GroupSaleEndDate;
                    productListingDetailOutput.AllowGroupPurchase = pView.AllowGroupPurchase;
                    productListingDetailOutput.ProductIcons = UpdateProductIcons(Convert.ToString(productListingDetailOutput.ProductID), productListingDetailOutput.ProductClassCode, productListingDetailOutput.Subsystem);
                    productListingDetailOutput.CECredit = String.IsNullOrEmpty(pView.CECredit) ? string.Empty : pView.CECredit;
                    // The CE credit list is loaded only when the view carries a CECredit value;
                    // otherwise CECredits is null.
                    productListingDetailOutput.CECredits = !string.IsNullOrEmpty(productListingDetailOutput.CECredit) ? MeetingHelper.GetCECreditList(pView.ProductId) : null;
                    productListingDetailOutput.ProductTypeCode = pView.ProductTypeCodeString;

                    //Here update price state options
                    UpdatePriceRateOptions(productListingDetailOutput, pView, requestedCurrencyCode);

                    //Product Keywords
                    productListingDetailOutput.Keywords = GetKeywordsForProduct(productId);

                    // Here we add the SEO related meta tag details
                    productListingDetailOutput.SEOTitleContent = pView.SEOTitleContent;
                    productListingDetailOutput.SEODescriptionContent = pView.SEODescriptionContent;
                    productListingDetailOutput.SEOTwitterUsername = pView.SEOTwitterUsername;
                    productListingDetailOutput.SEOKeywordsContent = pView.SEOKeywordsContent;
                    productListingDetailOutput.PageURLMask = pView.PageUrlMask;

                    //ALT Image Text for the product
                    productListingDetailOutput.DefaultImageAltText = pView.DefaultImageAltText;
                    productListingDetailOutput.Alt1ImageAltText = pView.Alt1ImageAltText;
                    productListingDetailOutput.Alt2ImageAltText = pView.Alt2ImageAltText;

                    //JSON+LD metadata (representing the SEO content for the product)
                    productListingDetailOutput.ProductSEOAdditionalMetadata = GetSEOAdditionalMetadata(productListingDetailOutput.ProductID.GetValueOrDefault());

                    // The ProductID passed to GetSEOAdditionalMetadata above is the one
                    // GetNewListingItem set, so GetValueOrDefault returns the requested id here.
                    productListingDetailOutput.DCDPreorderAvailableDate = pView.DCDPreorderAvailableDate;
                }
            }
            else
            {
                // Looks for a relation of type 301REDIRECT; when one exists the caller gets
                // MovedPermanently and the target id, otherwise NotFound with no redirect id.
                long? productId_return = Get301RelatedProductId(productId);

                // This stub carries only the status and redirect id, and every other field keeps
                // its default value.
                productListingDetailOutput = new ProductListingDetailOutput
                {
                    OperationResult = productId_return == null ? (int)HttpStatusCode.NotFound :(int)HttpStatusCode.MovedPermanently,
                    RedirectProductID = productId_return == null ? null : (int?)productId_return
                };
            }

            return productListingDetailOutput;
        }

        /// <summary>
        /// Memoises the keyword string per product under "Keywords_&lt;id&gt;", for example
        /// "Keywords_1234", so repeated detail requests within the cache's scope query the keyword
        /// table once.
        /// </summary>
        internal static string GetKeywordsForProduct(int productId)
        {
            string cacheKey = "Keywords_" + productId;
            return ContextCache.GetOrAdd<string>(cacheKey,
                                                 () => GetKeywordsForProductFromDB(productId));
        }

        /// <summary>
        /// Loads the keyword rows filtered by product id and joins them with ", ", so keywords
        /// "tax" and "audit" give "tax, audit" and a product with none gives an empty string.
        /// </summary>
        internal static string GetKeywordsForProductFromDB(int productId)
        {
            IProductKeywords keywordsForProduct = Collections.Get<IProductKeywords>();
            keywordsForProduct.Filter.Add("ProductId", QueryOperatorEnum.Equals, productId.ToString());
            keywordsForProduct.Fill();

            IEnumerable<string> keywords = from IProductKeyword keyword in keywordsForProduct
                                           select keyword.Keyword;
            return string.Join(", ", keywords);
        }

        /// <summary>
        /// Reads the SEO metadata rows for one product and returns each row's Name and Content
        /// pair; a product with no rows yields an empty collection.
        /// </summary>
        internal static EntityCollection<ProductSEOAdditionalMetadataItem> GetSEOAdditionalMetadata(int productId)
        {

            var metadata = Collections.Get<IProductSEOMetadataList>();
            metadata.Filter.Add("ProductId", QueryOperatorEnum.Equals, productId.ToString());
            metadata.Fill();

            // Walks the collection by index because it is read through its indexer; the anonymous
            // pair keeps the index, but only the entity is used in the projection.
            return (from a in Enumerable.Range(0, metadata.Count).Select(index => new {index, entity = metadata[index]})
                    select new ProductSEOAdditionalMetadataItem { Name = a.entity.Name, Content = a.entity.Content }).ToEntityCollection();
        }

        // We need special handling here, because the customer does not want orders for 
        // products with different currencies to be confused for eachother. A shopping cart contains a currency code 
        // for each item that has been added to the cart before checkout. The item later gets verified via this method. 
        // Purpose is to help users checkout with currency in which they added the item. However, it does allow them 
        // to checkout in base currency when all required prices are present.
        //
        // Configure using product field in PRODUCT_WEB_SEO_INFO.CURRENCY_LOCK_CODE.
        private static bool ProductIsNotLockedInDifferentCurrency(string requestedCurrencyCode, ITmarWebProductViewList webProductInfos)
        {
            // Only the first entry is checked; the caller tests Count > 0 earlier in the same
            // condition, so the index is valid when this runs.
            return string.IsNullOrEmpty(webProductInfos[0].CurrencyLockCode) || webProductInfos[0].CurrencyLockCode == requestedCurrencyCode;
        }

        /// <summary>
        /// Detail version of the inventory helper: besides stock, preorder, discontinued, backorder
        /// and limited-quantity flags, it records the preorder date, ISBN, next receipt date,
        /// quantity discounts and linked customers.
        /// </summary>
        internal static void UpdateInventoryProductDetailItem(ProductListingDetailOutput productDetailItem, ITmarWebProductView pView)
        {
            // As in the listing helper, products with InventoryFlag false report 99999 in stock
            // instead of their available inventory.
            productDetailItem.NumberInStock = pView.InventoryFlag ? pView.TotalAvailableInventory : 99999;

            // PreorderAvailableDate is copied only when the flag is set, so a past or unset
            // preorder date leaves the output date at its default.
            if (pView.PreorderAvailableDate != DateTime.MinValue && pView.PreorderAvailableDate > pView.AvailableDate && pView.PreorderAvailableDate > App.ServerDateTime)
            {
                productDetailItem.PreorderAvailable = true;
                productDetailItem.PreorderAvailableDate = pView.PreorderAvailableDate;
            }

            // Limit to discontinued only for now.
            // Production data has some cancelled status used for EMailFormBuilder
            productDetailItem.Discontinued = pView.ProductStatusCodeString == "D";
            productDetailItem.BackorderAvailable = pView.AllowBackOrdersFlag;
            productDetailItem.InventoryIsbn = pView.InventoryIsbn;
            productDetailItem.NextInventoryAvailableDate = pView.NextInvReceiptDate;

            // Limited quantity message
            productDetailItem.LimitedQuantityAvailable = (pView.TotalAvailableInventory > 0 &&
                                    pView.InventoryLimitedQuantityThreshold > 0 &&
                                    pView.TotalAvailableInventory <= pView.InventoryLimitedQuantityThreshold); // Synced check with seed data

            // quantity discounts
            productDetailItem.QuantityDiscounts = UpdateInventoryQuantityDiscounts(productDetailItem);
            // Linked customers are looked up with the INV subsystem and the third argument false,
            // the same call the umbrella branch of the detail builder makes.
            productDetailItem.LinkedCustomers = MeetingHelper.GetRelatedCustomerList(Convert.ToInt64(productDetailItem.ProductID), "INV", false);
        }

        /// <summary>
        /// Relies on ProductClassCode, ProductCode and ParentProduct already being set on the
        /// detail output, which GenerateProductListingDetail does before calling the inventory
        /// helper.
        /// </summary>
        internal static EntityCollection<ProductQuantityDiscount> UpdateInventoryQuantityDiscounts(ProductListingDetailOutput productDetailItem)
        {
            return UpdateQuantityDiscounts(productDetailItem.ProductClassCode, "INV", productDetailItem.ProductCode, productDetailItem.ParentProduct);
        }

        /// <summary>
        /// Merges org-wide web discounts that apply to the subsystem and product class with
        /// product-specific discounts; returns null when the org has no web discounts at all, even
        /// if product-specific ones exist.
        /// </summary>
        internal static EntityCollection<ProductQuantityDiscount> UpdateQuantityDiscounts(string productClassCode, string subSystem, string productCode = null, string parentProduct = null)
        {
            // The org-wide discount list comes from the application cache keyed by the current org
            // and org unit.
            var productDiscounts =  ApplicationDataCache.ProductDiscountsForWeb(OrgId, OrgUnitId);
            if (productDiscounts.Any())
            {
                var collection = new List <ProductQuantityDiscount>();
                var tmpDiscounts = new List<DiscountDTO>();

                foreach (var discount in productDiscounts)
                {
                    // Inactive discounts are skipped first, then any discount tied to another
                    // subsystem; a blank subsystem or product class matches every product.
                    if (!discount.ActiveFlag) continue;
                    if (!string.IsNullOrEmpty(discount.Subsystem) && discount.Subsystem != subSystem) continue;

                    // skip discounts of other product classes
                    if (!string.IsNullOrEmpty(discount.ProductClassCode) && discount.ProductClassCode != productClassCode) continue;

                    collection.Add(ConvertDiscount(discount));
                    tmpDiscounts.Add(discount);
                }

                // Ids of the org-wide discounts already taken, used below so that a
                // product-specific discount with the same id is not added twice.
                var arrProductDiscountIds = tmpDiscounts.Select(x => x.DiscountId).ToArray();

                var prdDiscounts = new List<ProductQuantityDiscount>();

                // Product-specific discounts are looked up only when both the product code and the
                // parent product are given, as they are for inventory details.
                if (productCode != null && parentProduct != null)
                {
                    var perProductCodeProductDiscounts = ApplicationDataCache.ProductDiscountsForProduct(OrgId, OrgUnitId, subSystem, parentProduct, productCode);

                    // Each selected discount is converted and, as a side effect inside the
                    // projection, gets ProductIds set to "<code>;<parent>", for example
                    // "BOOK-1;BOOK"; the sequence is lazy, so this happens when AddRange
                    // enumerates it.
                    var allDiscounts =
                        perProductCodeProductDiscounts.Where(discount => !arrProductDiscountIds.Contains(discount.DiscountId))
                            .Select(
                                discount =>
                                    new { alldiscounts = discount, converted = ConvertDiscount(discount) })
                            .Select(
                                a =>
                                    new
                                        {
                                            allDiscounts = a,
                                            converted = a.converted.ProductIds = productCode + ";" + parentProduct
                                        })
                            .Select(a => a.allDiscounts.converted);
                    prdDiscounts.AddRange(allDiscounts);

                }
                // Union and Distinct drop duplicates according to ProductQuantityDiscount's
                // equality, keeping org-wide discounts before product-specific ones.
                return collection.Union(prdDiscounts).Distinct().ToEntityCollection();
            }
            return null;
        }

        /// <summary>
        /// Copies an org-wide discount DTO field by field, turning null description, subsystem and
        /// class code into empty strings.
        /// </summary>
        private static ProductQuantityDiscount ConvertDiscount(DiscountDTO pDisc)
        {
            var output =  new ProductQuantityDiscount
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
            return output;
        }

        /// <summary>
        /// Converts a product-specific discount; the percentage is rounded to two places with
        /// Math.Round's default to-even rule, so 12.345 becomes 12.34 and 12.355 becomes 12.36.
        /// </summary>
        private static ProductQuantityDiscount ConvertDiscount(IProductDiscount pDisc)
        {
            var output = new ProductQuantityDiscount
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
            return output;
        }

        /// <summary>
        /// Detail version of the meeting helper with the same rules; it does not set the meeting
        /// location, which the detail builder copies into Location itself.
        /// </summary>
        internal static void UpdateMeetingProductDetailItem(ProductListingDetailOutput productDetailItem, ITmarWebProductView pView)
        {
            // Full when registrations reach or exceed capacity, while the wait-list flag below
            // needs exactly zero seats left, as in the listing helper.
            productDetailItem.MeetingFull = pView.MeetingCapacity <= pView.MeetingRegistrations;
            productDetailItem.MeetingCancelled = pView.ProductStatusCodeString == "C";

            bool meetingFull = pView.MeetingCapacity - pView.MeetingRegistrations == 0;
            bool waitlistAvailable = pView.MeetingWaitListCapacity - pView.MeetingWaitListRegistrations > 0;

            if (meetingFull && waitlistAvailable)
            {
                productDetailItem.MeetingWaitlistAvailable = true;
            }

            int availabeSeatCount = pView.MeetingCapacity - pView.MeetingRegistrations;

            bool limitedSeatsAvailable = availabeSeatCount > 0 &&
                                         pView.MeetingLimitedSeatsThreshold > 0 &&
                                         availabeSeatCount <= pView.MeetingLimitedSeatsThreshold;

            if (limitedSeatsAvailable)
            {
                productDetailItem.MeetingLimitedSeatsAvailable = true;
                productDetailItem.MeetingAvailableSeatsCount = availabeSeatCount;
            }
        }

        /// <summary>
        /// Same rules as the listing overload, writing into the detail output's option collections
        /// instead.
        /// </summary>
        internal static void UpdatePriceRateOptions(ProductListingDetailOutput productDetailItem, ITmarWebProductView pView, string requestedCurrencyCode)
        {
            if (pView.ProductTypeCodeString == "P" || pView.ProductTypeCodeString == "U")
                return; //nothing changes for Umbrella and Package products at this time

            productDetailItem.ListPriceOptions = GetMultipleRatecodesForRatestructure(pView.ProductId.ToString(), ListRateStructure, requestedCurrencyCode);
            productDetailItem.MemberPriceOptions = GetMultipleRatecodesForRatestructure(pView.ProductId.ToString(), MemberRateStructure, requestedCurrencyCode);
            productDetailItem.YourPriceOptions = GetMultipleRatecodesForRatestructure(pView.ProductId.ToString(), pView.YourPriceRateStructure, requestedCurrencyCode);
        }

        /// <summary>
        /// Lists the download files set up for an ECD product, skipping setups whose end date has
        /// passed; returns null when the product has no setups and an empty collection when every
        /// setup has expired.
        /// </summary>
        internal static EntityCollection<ProductECDDownloadFile> UpdateECDDownloadFilesInformation(string productId)
        {
            IDigitalContentDeliverySetupList digitalContentDeliverySetupList =
                (IDigitalContentDeliverySetupList)Global.GetCollection(OrgId, OrgUnitId,
                                                                              NamespaceEnum.DigitalContentDelivery,
                                                                              "DigitalContentDeliverySetupList");

            // The collection is filled with only this product's setups before it is read.
            digitalContentDeliverySetupList.Filter.Add("ProductId", productId);
            digitalContentDeliverySetupList.Fill();

            if (digitalContentDeliverySetupList != null && digitalContentDeliverySetupList.Count > 0)
            {
                List<ProductECDDownloadFile> productECDDownloadFiles = new List<ProductECDDownloadFile>();

                foreach (IDigitalContentDeliverySetup digitalContentDeliverySetup in digitalContentDeliverySetupList)
                {
                    // A null ValidTo becomes DateTime.MinValue and means no end date; otherwise a
                    // setup valid to yesterday is skipped while one valid to today is kept,
                    // because only the date parts are compared.
                    if ((digitalContentDeliverySetup.ValidTo.GetNullAsDateTime() != DateTime.MinValue) && (digitalContentDeliverySetup.ValidTo.GetNullAsDateTime().Date < ServerDateTime.Date))
                        continue;

                    productECDDownloadFiles.Add(new ProductECDDownloadFile
                    {
                        FileID = digitalContentDeliverySetup.FileId,
                        FileName = digitalContentDeliverySetup.FileName,
                        DocumentTitle = digitalContentDeliverySetup.DocumentTitle,
                        Description = digitalContentDeliverySetup.Description,
                        ValidFrom = digitalContentDeliverySetup.ValidFrom.GetNullAsDateTime(),
                        ValidTo = digitalContentDeliverySetup.ValidTo.GetNullAsDateTime(),
                        LimitedDownloads = digitalContentDeliverySetup.LimitedDownloadsFlag,
                        DownloadsAllowed = digitalContentDeliverySetup.DownloadsAllowed,
                        AllowedTimeToDownload = digitalContentDeliverySetup.AllowedTimeToDownload,
                        TimeToDownloadUnitCode = digitalContentDeliverySetup.TimeToDownloadUnitCodeString,
                        Size = digitalContentDeliverySetup.ContentSize,
                        AccessDownloadFlag = digitalContentDeliverySetup.AccessDownloadFlag,
                        AccessViewFlag = digitalContentDeliverySetup.AccessViewFlag,
                        AllowPrintFlag = digitalContentDeliverySetup.AllowPrintFlag
                    });
                }
                return productECDDownloadFiles.ToEntityCollection();
            }

            return null;
        }

        /// <summary>
        /// Reads the product's components from the application cache; an empty id gives null, while
        /// a product with no components gives an empty collection.
        /// </summary>
        internal static EntityCollection<ProductComponent> UpdateProductComponents(string productId)
        {
            if (String.IsNullOrEmpty(productId))
                return null;
            
            APIReturnCollection value = ApplicationDataCache.GetProductComponentsFromCache(productId, true);
            List<ProductComponent> prdComponents = new List<ProductComponent>();
            if (value != null && value.Count > 0)
            {
                foreach (APIReturnValues ar in value)
                {
                    // Each cached record must carry ComponentProductID, ShortName, ActiveFlag and
                    // PrioritySeq, because a missing property makes FirstOrDefault return null and
                    // reading PropertyValue then throws.
                    prdComponents.Add(new ProductComponent
                    {
                        ComponentProductID = Convert.ToInt64(ar.FirstOrDefault(o => o.PropertyName == "ComponentProductID").PropertyValue),
                        ShortName = Convert.ToString(ar.FirstOrDefault(o => o.PropertyName == "ShortName").PropertyValue),
                        ActiveFlag = Convert.ToBoolean(ar.FirstOrDefault(o => o.PropertyName == "ActiveFlag").PropertyValue),
                        PrioritySeq = Convert.ToInt64(ar.FirstOrDefault(o => o.PropertyName == "PrioritySeq").PropertyValue)
                    });
                }

            }
            return prdComponents.ToEntityCollection();
        }

        /// <summary>
        /// Builds icons from the cached resource records for the product and returns them ordered
        /// by SortOrder ascending; an empty id gives null and a product with no icons gives an
        /// empty collection, and every listed property must be present on each record.
        /// </summary>
        internal static EntityCollection<ProductIcon> UpdateProductIcons(string productId, string productClassCode, string subsystem)
        {
            if (String.IsNullOrEmpty(productId))
                return null;

            List<ProductIcon> localIcons = new List<ProductIcon>();
            //START- Get Product Icons from cached TMAR Resource
            APIReturnCollection value = ApplicationDataCache.GetProductIconsFromCache(productId);

            if (value != null && value.Count > 0)
            {
                foreach (APIReturnValues ar in value)
                {
                    localIcons.Add(new ProductIcon
                    {
                        ResourceId = Convert.ToString(ar.FirstOrDefault(o => o.PropertyName == "ResourceId").PropertyValue),
                        ResourceName = Convert.ToString(ar.FirstOrDefault(o => o.PropertyName == "ResourceFileName").PropertyValue),
                        ResourceType = Convert.ToString(ar.FirstOrDefault(o => o.PropertyName == "ResourceTypeCode").PropertyValue),
                        ResourceSizeCode = Convert.ToString(ar.FirstOrDefault(o => o.PropertyName == "ImageResizeCode").PropertyValue),
                        ToolTipText = Convert.ToString(ar.FirstOrDefault(o => o.PropertyName == "TooltipText").PropertyValue),
                        SubFolder = Convert.ToString(ar.FirstOrDefault(o => o.PropertyName == "Subfolder").PropertyValue),
                        Description = Convert.ToString(ar.FirstOrDefault(o => o.PropertyName == "Description").PropertyValue),
                        SortOrder = Convert.ToInt32(ar.FirstOrDefault(o => o.PropertyName == "SortOrder").PropertyValue)
                    });
                }
            }
            //END

            return localIcons.OrderBy(icns => icns.SortOrder).ToEntityCollection();

        }

        /// <summary>
        /// Lists the product's CE credits, keeping only credit types whose application code is
        /// active and available to the web; returns null when the product has none.
        /// </summary>
        internal static EntityCollection<ProductEducationCredits> UpdateEducationCredits(string productId)
        {
            if (String.IsNullOrEmpty(productId))
                return null;

            IProductEducationCEs productEducationCEsList =
                (IProductEducationCEs)Global.GetCollection(OrgId, OrgUnitId, NamespaceEnum.Trn,
                                                                              Constants.TrnNamespace.ProductEducationCEsList);
            productEducationCEsList.Filter.Add("ProductId", productId);
            productEducationCEsList.Fill();

            if (productEducationCEsList != null && productEducationCEsList.Count > 0)
            {
                List<ProductEducationCredits> productEducationCredits = new List<ProductEducationCredits>();
                IApplicationCode ceType;

                foreach (IProductEducationCE pEduCE in productEducationCEsList)
                {
                    // Each credit's type code is looked up in the TRN CE_CREDIT_TYPE codes to get
                    // its flags and display order; the output description is the raw type code.
                    ceType = ApplicationDataCache.ApplicationCode("TRN", "CE_CREDIT_TYPE", pEduCE.CECreditTypeCodeString);

                    if(ceType != null && ceType.ActiveFlag && ceType.AvailableToWebFlag)
                    productEducationCredits.Add(new ProductEducationCredits
                    {
                        Credits = pEduCE.CECredits,
                        Description = pEduCE.CECreditTypeCodeString,
                        DisplayOrder = ceType.DisplayOrder
                    });
                }
                return productEducationCredits.ToEntityCollection();
            }

            return null;
        }

        /// <summary>
        /// Returns the related product id of the first relation of type 301REDIRECT, compared
        /// case-insensitively, or null when the product has no such relation.
        /// </summary>
        internal static long? Get301RelatedProductId(long productId)
        {
            //(implicit) Get empty list
            IProductRelations  prdRelations =  (IProductRelations)Global.GetCollection(OrgId, OrgUnitId, NamespaceEnum.Ordering, "ProductRelations");

            //Fill explicitly with arguments
            prdRelations.Filter.Add("ProductId", productId.ToString() );
            prdRelations.Fill();

             // Indexed access is used because the relations are read through the collection's
             // indexer; the anonymous index is not used further.
             var target = (from index in Enumerable.Range(0, prdRelations.Count)
                         where string.Equals(prdRelations[index].RelationTypeCodeString, "301REDIRECT", StringComparison.InvariantCultureIgnoreCase)
                          select new { index, rel = prdRelations[index] })
                         .Select(a => a.rel)
                         .FirstOrDefault();
            return target != null ? new long?(target.RelatedProductId) :null;
        }

        /// <summary>
        /// Caches the related links per product under "RelatedLinksList_&lt;id&gt;"; SubsystemCode
        /// does not appear in the key, so the first lookup for a product decides what later calls
        /// with another subsystem receive.
        /// </summary>
        internal static EntityCollection<ProductRelatedLink> GetRelatedLinksList(long ProductId, string SubsystemCode)
        {
            string cacheKey = "RelatedLinksList_" + ProductId;
            var relLinks = ContextCache.GetOrAdd(cacheKey, () => GetRelatedLinksListFromDB(ProductId, SubsystemCode));
            if (relLinks == null)
                return null;

            return relLinks.ToEntityCollection();

        }

        /// <summary>
        /// Reads the web-enabled, active related links for a product together with their URL type
        /// descriptions, ordered by the type's display order, description and sort order; returns
        /// null when there are none.
        /// </summary>
        internal static List<ProductRelatedLink> GetRelatedLinksListFromDB(long ProductId, string SubsystemCode)
        {
            List<ProductRelatedLink> productRelLinks = null;

            // The product id is formatted straight into the SQL as a number, and the subsystem has
            // any single quotes doubled by EscapeSqlLiteral so that it sits inside its quoted
            // literal.
            string spRequest = string.Format(@"SELECT DISTINCT RL.PRODUCT_ID,DISPLAY_LABEL,URL_PATH,DESCRIPTION,PLACEMENT_CODE,AC.DESCR AS URL_DESCR ,SORT_ORDER, AC.DISPLAY_ORDER
                                      FROM PRODUCT_RELATED_LINK RL
		                                    INNER JOIN WEB_PRODUCT_INFO WP ON WP.PRODUCT_ID = RL.PRODUCT_ID 
                                                AND RL.WEB_ENABLED_FLAG = 'Y' 
                                                AND RL.ACTIVE_FLAG = 'Y' 
			                                INNER JOIN APP_CODE AC ON   AC.SUBSYSTEM = '{1}' AND AC.TYPE = 'URL_TYPE' AND AC.CODE = RL.URL_TYPE
	                                  WHERE RL.PRODUCT_ID = {0} ORDER BY AC.DISPLAY_ORDER ASC, URL_DESCR ASC, SORT_ORDER ASC",ProductId,EscapeSqlLiteral(SubsystemCode));
            try
            {
                DataAccess.SimpleRequest request = new SimpleRequest("RelatedLinksList", spRequest, null);
                IResultSet result = App.GetData(request);

                DataSet relatedLinks = result.Unpack();

                if (relatedLinks.Tables[0].Rows.Count > 0)
                {
                    productRelLinks = new List<ProductRelatedLink>();

                    foreach (DataRow row in relatedLinks.Tables[0].Rows)
                    {
                        ProductRelatedLink relatedLink;

                        relatedLink = new ProductRelatedLink
                        {
                            ProductID = Convert.ToInt64(row["PRODUCT_ID"]),
                            DisplayLabel = row["DISPLAY_LABEL"].GetNullAsEmptyString(),
                            URL = row["URL_PATH"].GetNullAsEmptyString(),
                            Description = row["DESCRIPTION"].GetNullAsEmptyString(),
                            PlacementCode = row["PLACEMENT_CODE"].GetNullAsEmptyString(),
                            Caption = row["URL_DESCR"].GetNullAsEmptyString(),
                        };
                        productRelLinks.Add(relatedLink);
                    }
                }
            }
            catch(Exception ex)
            {
                // Any failure in the query or in reading the rows is rethrown as a
                // RuntimeException with the original exception kept as the inner exception.
                throw new Milerel.DataServices.Common.Exceptions.RuntimeException("Could not retrieve Related Links List:. See log for details", ex);
            }

            return productRelLinks;
        }

        /// <summary>
        /// Caches the related files per product under "RelatedFiles_&lt;id&gt;", turning the list
        /// into an EntityCollection and passing null through unchanged.
        /// </summary>
        internal static EntityCollection<ProductRelatedFile> GetRelatedFilesList(long ProductId)
        {
            string cacheKey = "RelatedFiles_" + ProductId;
            var relFiles = ContextCache.GetOrAdd(cacheKey, () => GetRelatedFilesListFromDB(ProductId));
            return relFiles == null ? null : relFiles.ToEntityCollection();
        }

        /// <summary>
        /// Reads the web-enabled, active files attached to a product, with their file type
        /// descriptions, ordered by type display order, description and sort order; returns null
        /// when there are none.
        /// </summary>
        internal static List<ProductRelatedFile> GetRelatedFilesListFromDB(long ProductId)
        {
            List<ProductRelatedFile> productRelFiles = null;

            string spRequest = string.Format(@"SELECT PF.PRODUCT_ID,AC.DESCR AS FILE_TYPE_DESCR,PF.FILE_SPEC,DISPLAY_NAME,DESCRIPTION 
                                      FROM PRODUCT_FILE PF
		                                    INNER JOIN WEB_PRODUCT_INFO WP ON WP.PRODUCT_ID = PF.PRODUCT_ID 
                                                AND PF.WEB_ENABLED_FLAG = 'Y' 
                                                AND PF.ACTIVE_FLAG = 'Y' 
			                                INNER JOIN APP_CODE AC ON  AC.SUBSYSTEM = 'ORD' AND AC.TYPE = 'FILE_TYPE_CODE' AND AC.CODE = PF.FILE_TYPE_CODE
	                                  WHERE PF.PRODUCT_ID= {0} ORDER BY AC.DISPLAY_ORDER ASC, FILE_TYPE_DESCR ASC, SORT_ORDER ASC", ProductId);
            try
            {
                DataAccess.SimpleRequest request = new SimpleRequest("RelatedLinksList", spRequest, null);
                IResultSet result = App.GetData(request);

                DataSet relatedFiles = result.Unpack();

                if (relatedFiles.Tables[0].Rows.Count > 0)
                {
                    productRelFiles = new List<ProductRelatedFile>();

                    foreach (DataRow row in relatedFiles.Tables[0].Rows)
                    {
                        ProductRelatedFile relatedFiles1;
                        // For product 1234 with FILE_SPEC "guide.pdf" the FileURL becomes
                        // "1234|guide.pdf".
                        relatedFiles1 = new ProductRelatedFile
                        {
                            ProductID = Convert.ToInt64(row["PRODUCT_ID"]),
                            FileType = row["FILE_TYPE_DESCR"].GetNullAsEmptyString(),
                            // File URL in the form <ProductId>|<FileName>
                            FileURL = string.Format("{0}|{1}", Convert.ToInt64(row["PRODUCT_ID"]), row["FILE_SPEC"].GetNullAsEmptyString()),
                            DisplayName = row["DISPLAY_NAME"].GetNullAsEmptyString(),
                            Description = row["DESCRIPTION"].GetNullAsEmptyString(),
                        };
                        productRelFiles.Add(relatedFiles1);
                    }
                }
            }
            catch (Exception ex)
            {
                throw new Milerel.DataServices.Common.Exceptions.RuntimeException("Could not retrieve Related Files List:. See log for details", ex);
            }

            return productRelFiles;
        }
        /// <summary>
        /// Caches related products per product, rate structures and currency, because the prices
        /// inside each related detail depend on all three.
        /// </summary>
        internal static EntityCollection<ProductRelation> UpdateRelatedProducts(string productId, string rateStructures, string requestedCurrency)
        {
            // For example product "10", rate structures "LIST" and currency "USD" give the key
            // "UpdateRelatedProducts_10_LIST_USD".
            string cacheKey = String.Format("UpdateRelatedProducts_{0}_{1}_{2}", productId, rateStructures, requestedCurrency);
            var relProds = ContextCache.GetOrAdd(cacheKey,
                                                 () => UpdateRelatedProductsFromDB(productId, rateStructures, requestedCurrency));

            return relProds == null ? null : relProds.ToEntityCollection();
        }

        /// <summary>
        /// Builds cross-sell relations for a product; returns null for an empty id or a product
        /// with no relations, and an empty list when relations exist but none qualify.
        /// </summary>
        internal static List<ProductRelation> UpdateRelatedProductsFromDB(string productId, string rateStructures, string requestedCurrency)
        {
            if (String.IsNullOrEmpty(productId))
                return null;

            IProductRelations productRelations =
                (IProductRelations)Global.GetCollection(OrgId, OrgUnitId, NamespaceEnum.Ordering,
                                                                              "ProductRelations"); 
            productRelations.Filter.Add("ProductId", productId);
            productRelations.Fill();

            if (productRelations != null && productRelations.Count > 0)
            {
                List<ProductRelation> productRelated = new List<ProductRelation>();
                ProductRelation productRelation = null;

                foreach (IProductRelation relatedProdInfo in productRelations)
                {
                    // Only CROSS relations whose start and end dates are both valid are used; the
                    // date checks live on the relation object.
                    if (relatedProdInfo.RelationTypeCodeString.Equals("CROSS") && relatedProdInfo.IsStartDateValid && relatedProdInfo.IsEndDateValid)
                    {
                        productRelation = new ProductRelation
                        {
                            RelatedProductId = relatedProdInfo.RelatedProductId,
                            StartDate = relatedProdInfo.StartDate,
                            ExpirationDate = relatedProdInfo.ExpirationDate,
                            ShortDescr = relatedProdInfo.Description,
                            RelationType = relatedProdInfo.RelationTypeCodeString,
                            ProductDetails = new EntityCollection<ProductRelatedDetails>()
                        };
                        // Product details
                        ProductListingDetailOutput fullPrdDetail = null;

                        try
                        {
                            // Each related product goes through the full detail builder, so it is
                            // subject to the same language, currency-lock and redirect rules as a
                            // directly requested product.
                            fullPrdDetail = GenerateProductListingDetail(Convert.ToInt32(productRelation.RelatedProductId), rateStructures, requestedCurrency);
                        }
                        catch (Exception ex)
                        {
                            // A failure for one related product is logged and that product is
                            // skipped, so one bad relation does not stop the rest of the list.
                            _logger.ErrorException(String.Format("Was not able to get product details for related product id {0}", productRelation.RelatedProductId), ex);
                        }

                        // A relation is added only when a detail object came back; language
                        // mismatches return null and are skipped, while a 404 or 301 stub is still
                        // a non-null object and is mapped.
                        if (fullPrdDetail != null)
                        {
                            ProductRelatedDetails prodRelDetails = GenerateRelatedProductDetails(fullPrdDetail);

                            if (prodRelDetails != null)
                            {
                                productRelation.ProductDetails.Add(prodRelDetails);
                                productRelated.Add(productRelation);
                            }
                        }
                    }
                }
                return productRelated;

            }


            return null;
        }

        /// <summary>
        /// Copies the fields a related-product display needs from a full detail, replacing null
        /// strings with empty ones and starting the option collections empty.
        /// </summary>
        private static ProductRelatedDetails GenerateRelatedProductDetails(ProductListingDetailOutput fullPrdDetail)
        {
            if (fullPrdDetail == null)
                return null;

            ProductRelatedDetails relProdDetails = new ProductRelatedDetails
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
                YourSalePrice = fullPrdDetail.YourSalePrice
            };

            // Option collections are copied into new collections only when the source has items,
            // so empty or null sources leave the empty collections created above.
            if (fullPrdDetail.ListPriceOptions != null && fullPrdDetail.ListPriceOptions.Count > 0)
            {
                relProdDetails.RelatedListPriceOptions = fullPrdDetail.ListPriceOptions.Select(price => price).ToEntityCollection();
            }

            if (fullPrdDetail.MemberPriceOptions != null && fullPrdDetail.MemberPriceOptions.Count > 0)
            {
                relProdDetails.RelatedMemberPriceOptions = fullPrdDetail.MemberPriceOptions.Select(price => price).ToEntityCollection();
            }

            if (fullPrdDetail.YourPriceOptions != null && fullPrdDetail.YourPriceOptions.Count > 0)
            {
                relProdDetails.RelatedYourPriceOptions = fullPrdDetail.YourPriceOptions.Select(price => price).ToEntityCollection();
            }

            if (fullPrdDetail.Options != null && fullPrdDetail.Options.Count > 0)
            {
                relProdDetails.UmbrellaOptions = fullPrdDetail.Options.Select(opt => opt).ToEntityCollection();
            }

            if (fullPrdDetail.OptionsMapping != null && fullPrdDetail.OptionsMapping.Count > 0)
            {
                relProdDetails.UmbrellaOptionsMapping = fullPrdDetail.OptionsMapping.Select(opm => opm).ToEntityCollection();
            }
            return relProdDetails;
        }

        /// <summary>
        /// Builds an icon from an application code and its attached resource; returns null when the
        /// code is not found, and leaves the resource fields unset when the code has no resource.
        /// </summary>
        private static ProductIcon PopulateIconFromAppCode(string subsystem, string type, string code)
        {
            IApplicationCode applicationCode = ApplicationDataCache.ApplicationCode(subsystem, type, code);
            if (applicationCode == null)
                return null;

            ProductIcon p = new ProductIcon { Description = applicationCode.Description, Subsystem = applicationCode.SubsystemString };

            if (applicationCode.ResourceInfo != null)
            {
                IApplicationResource resInfo = applicationCode.ResourceInfo;
                p.ResourceId = resInfo.ResourceId;
                p.ResourceName = resInfo.FileName;
                p.ResourceType = resInfo.ResourceTypeCodeString;
                p.ResourceSizeCode = resInfo.ImageResizeCodeString;
                p.ToolTipText = resInfo.TooltipText;
                p.SubFolder = resInfo.Subfolder;
            }

            return p;
        }
        
        /// <summary>
        /// Sorts the whole query result before paging, so every page is cut from one ordering
        /// across all products; the order comes from CompareWebProductView, ascending or
        /// descending.
        /// </summary>
        internal static ProductListingOutput GenerateProductListingSortedByPrice(QueryRequest queryRequest, int pageNumber, int pageSize, string rateStructures, string requestedCurrencyCode, bool SortAscending)
        {
            ProductListingOutput productListingOutput;

            IQueryResult queryResult = App.Execute(queryRequest);

            if (queryResult.Success)
            {
                productListingOutput = new ProductListingOutput();
                productListingOutput.ListingItems = new EntityCollection<ProductListingItem>();
                productListingOutput.TotalCount = 0;

                if (queryResult.DataSet.Tables.Count > 0 && queryResult.DataSet.Tables[0].Rows.Count > 0)
                {
                    DataRowCollection rows = queryResult.DataSet.Tables[0].Rows;
                    productListingOutput.TotalCount = rows.Count;

                    string[] productIDArray = new string[queryResult.DataSet.Tables[0].Rows.Count];
                    for (int i = 0; i < queryResult.DataSet.Tables[0].Rows.Count; i++)
                        productIDArray[i] = rows[i]["PRODUCT_ID"].ToString();

                    // All product ids from the query are loaded here, not just one page, because
                    // the ordering must span every product before a page is cut from it.
                    ITmarWebProductViewList webProductInfos = ApplicationDataCache.GetWebEnabledProductsWithPriceFromCache(productIDArray, rateStructures.Trim().Split(new char[] { ',' }, StringSplitOptions.RemoveEmptyEntries), requestedCurrencyCode, BaseCurrency, ListRateStructure, MemberRateStructure);

                    // The cache result is cast to BindingList<IBusinessObject>, so the list the
                    // cache returns must be of that type or the cast throws.
                    BindingList<IBusinessObject> iBusinessObjects = (BindingList<IBusinessObject>)webProductInfos;
                    Collection<IBusinessObject> businesList = iBusinessObjects;

                    // When the cache returns no products, no listing items are built and the
                    // output keeps its empty ListingItems.
                    if (businesList.Count > 0)
                    {
                        IOrderedEnumerable<IBusinessObject> prodList;
                        // Both branches first pass the list and the configured Language through
                        // ModExtensions.RemoveDuplicatesBasedOnLanguage and then order it.
                        if (SortAscending)
                            prodList = (ModExtensions.RemoveDuplicatesBasedOnLanguage(businesList, Language)).OrderBy(o => o, new CompareWebProductView());
                        else
                            prodList = (ModExtensions.RemoveDuplicatesBasedOnLanguage(businesList, Language)).OrderByDescending(o => o, new CompareWebProductView());


                        int begin, end;
                        // Paging counts the items left after that step, while TotalCount above
                        // still holds the raw query row count.
                        GetBeginAndEndForLoop(prodList.Count(), pageSize, pageNumber, out begin, out end);
                        productListingOutput.ListingItems = FillProductListingItemFromWebProductInfo(prodList, requestedCurrencyCode, begin, end);
                    }
                }
            }
            else
            {
                ThrowFriendlyMessage(queryResult, "GenerateProductListingSortedByPrice");

                return null;
            }

            return productListingOutput;
        }

        /// <summary>
        /// Copies prices, sale end date and currency symbol from the cached web view into an
        /// existing meeting detail; a null rateStructures falls back to DefaultRateStructures and a
        /// null currency to BaseCurrency.
        /// </summary>
        internal static void GenerateMeetingProductPrices(GetMeetingDetailOutput meetingDetail, string rateStructures, string requestedCurrencyCode)
        {
            // A detail without a ProductID sends a single empty id to the cache.
            string[] productId_array = new string[] { meetingDetail.ProductID.HasValue ? Convert.ToString(meetingDetail.ProductID) : "" };

            ITmarWebProductViewList products = ApplicationDataCache.GetWebEnabledProductsWithPriceFromCache(productId_array, (rateStructures ?? DefaultRateStructures).Trim().Split(new char[] { ',' }, StringSplitOptions.RemoveEmptyEntries), requestedCurrencyCode ?? BaseCurrency, BaseCurrency, ListRateStructure, MemberRateStructure);

            if (products != null)
            {
                // Each view overwrites the same fields, so if several were returned the last one's
                // values would remain; with a single id at most one is expected.
                foreach (ITmarWebProductView pView in products)
                {
                    meetingDetail.ListPrice = pView.ListPrice;
                    meetingDetail.ListSalePrice = pView.ListComparisonPrice;
                    meetingDetail.MemberPrice = pView.MemberPrice;
                    meetingDetail.MemberSalePrice = pView.MemberComparisonPrice;
                    meetingDetail.YourPrice = pView.YourPrice;
                    meetingDetail.YourSalePrice = pView.YourComparisonPrice;

                    if (pView.ListSaleEndDate >= ServerDateTime.Date)
                        meetingDetail.SalePriceEndDate = pView.ListSaleEndDate;
                    else if (pView.MemberSaleEndDate >= ServerDateTime.Date)
                        meetingDetail.SalePriceEndDate = pView.MemberSaleEndDate;
                    else if (pView.YourSaleEndDate >= ServerDateTime.Date)
                        meetingDetail.SalePriceEndDate = pView.YourSaleEndDate;

                    // A null currency, priced in the base currency above, gets the cached base
                    // symbol.
                    if ((requestedCurrencyCode ?? BaseCurrency) == BaseCurrency)
                        meetingDetail.CurrencySymbol = BaseCurrencySymbol;
                    else
                        meetingDetail.CurrencySymbol = GetCurrencySymbol(requestedCurrencyCode);
                }
            }
        }

        /// <summary>
        /// Builds marketing items from a query's product ids, keeping views whose language matches
        /// the configured Language; with sortByPrice the items are ordered by your price, highest
        /// first.
        /// </summary>
        internal static ProductMarketingOutput GenerateProductMarketing(QueryRequest queryRequest, string requestedCurrencyCode, string rateStructures, bool sortByPrice)
        {
            ProductMarketingOutput productMarketingOutput;

            IQueryResult queryResult = App.Execute(queryRequest);

            if (queryResult.Success)
            {
                productMarketingOutput = new ProductMarketingOutput();
                
                if (queryResult.DataSet.Tables.Count > 0 && queryResult.DataSet.Tables[0].Rows.Count > 0)
                {
                    List<ProductMarketingItem> priceProductItems = new List<ProductMarketingItem>();

                    DataRowCollection rows = queryResult.DataSet.Tables[0].Rows;

                    // Getting product IDs from the query result (excluding NULLS)
                    string[] productIDArray = new string[rows.Count];
                    // Rows with a null PRODUCT_ID are skipped, so the id array can be shorter than
                    // the row count.
                    productIDArray = queryResult.DataSet.Tables[0].Rows.Cast<DataRow>().Where(row => !row.IsNull("PRODUCT_ID"))
                                      .Select(row => row["PRODUCT_ID"].ToString()).ToArray();

                    // No currency-lock filter is applied in this builder, unlike the listing and
                    // detail paths.
                    ITmarWebProductViewList webProductInfos = ApplicationDataCache.GetWebEnabledProductsWithPriceFromCache(productIDArray, rateStructures.Trim().Split(new char[] { ',' }, StringSplitOptions.RemoveEmptyEntries), requestedCurrencyCode, BaseCurrency, ListRateStructure, MemberRateStructure);

                    if (webProductInfos != null)
                    {
                        ProductMarketingItem productItem;

                        foreach (ITmarWebProductView pView in webProductInfos)
                        {
                            // Products filtered by language
                            if ((String.IsNullOrEmpty(pView.LanguageShort) || pView.LanguageShort == Language) && (String.IsNullOrEmpty(pView.LanguageLong) || pView.LanguageLong == Language))
                            {
                                productItem = new ProductMarketingItem();

                                productItem.ProductID = Convert.ToInt32(pView.ProductId);
                                productItem.ProductCode = pView.ProductCode;
                                productItem.ProductName = pView.ShortName;
                                productItem.MemberPrice = pView.MemberPrice;
                                productItem.ListPrice = pView.ListPrice;
                                productItem.YourPrice = pView.YourPrice;
                                productItem.LargeImageFileName = pView.LargeImageFileName;
                                productItem.SmallImageFileName = pView.SmallImageFileName;
                                productItem.YourComparisonPrice = pView.YourComparisonPrice;
                                productItem.ListComparisonPrice = pView.ListComparisonPrice;
                                productItem.MemberComparisonPrice = pView.MemberComparisonPrice;
                                productItem.Subsystem = pView.Subsystem;

                                if (pView.ListSaleEndDate >= ServerDateTime.Date)
                                    productItem.SalePriceEndDate = pView.ListSaleEndDate;
                                else if (pView.MemberSaleEndDate >= ServerDateTime.Date)
                                    productItem.SalePriceEndDate =  pView.MemberSaleEndDate;
                                else if (pView.YourSaleEndDate >= ServerDateTime.Date)
                                    productItem.SalePriceEndDate = pView.YourSaleEndDate;

                                if (requestedCurrencyCode == BaseCurrency)
                                    productItem.CurrencySymbol = BaseCurrencySymbol;
                                else
                                    productItem.CurrencySymbol = GetCurrencySymbol(requestedCurrencyCode);
                                
                                productItem.IsUmbrellaProduct = pView.ProductTypeCodeString == "U";
                                productItem.MembersOnly = pView.MembersOnlyFlag;

                                productItem.GroupMinListPrice = pView.MinimumGroupListComparisonPrice;
                                productItem.GroupMaxListPrice = pView.MaximumGroupListComparisonPrice;
                                productItem.GroupMinMemberPrice = pView.MinimumGroupMemberComparisonPrice;
                                productItem.GroupMaxMemberPrice = pView.MaximumGroupMemberComparisonPrice;
                                productItem.DisplayGroupSalePrice = pView.DisplayGroupSalePriceFlag;
                                productItem.GroupSaleEndDate = pView.GroupSaleEndDate;

                                // Unsorted items go straight into the output collection in cache
                                // order, while sorted ones are gathered first and replace that
                                // collection after sorting.
                                if (!sortByPrice)
                                {
                                    productMarketingOutput.ProductItems.Add(productItem);
                                }
                                else
                                {
                                    //Adding Item to a list for future sorting
                                    priceProductItems.Add(productItem);
                                }

                            }
                        }

                        // Sorting by price using sorting delegate...
                        if (sortByPrice)
                        {
                            // ComparePriceDescending treats a missing your price as 0, so unpriced
                            // items sink to the end.
                            priceProductItems.Sort(ComparePriceDescending);
                            productMarketingOutput.ProductItems = priceProductItems.ToEntityCollection();
                        }
                    }

                    // TotalCount here is the number of items kept after language filtering, not
                    // the query row count.
                    productMarketingOutput.TotalCount = productMarketingOutput.ProductItems.Count;
                }
                else
                {
                    productMarketingOutput.TotalCount = 0;
                }
            }
            else
            {
                ThrowFriendlyMessage(queryResult, "GenerateProductMarketing");
                return null;
            }
            return productMarketingOutput;
        }

        /// <summary>
        /// Builds a marketing stored-procedure request with language, org, org unit and customer
        /// id; SUB_CUSTOMER_ID and TOP_COUNT are added only when given, so the procedure sees them
        /// as absent otherwise.
        /// </summary>
        internal static IStoredProcedureRequest GetDefaultProductMarketingSPRequest(string spName, string masterCustomerID, int? subCustomerID, int? topCount)
        {
            IStoredProcedureRequest request = new StoredProcedureRequest(spName);
            request.InvocationParameters.Add(new StoredProcedureParameterItem("LANGUAGE", Language, ParameterDirection.Input));
            request.InvocationParameters.Add(new StoredProcedureParameterItem("ORG_ID", OrgId, ParameterDirection.Input));
            request.InvocationParameters.Add(new StoredProcedureParameterItem("ORG_UNIT_ID", OrgUnitId, ParameterDirection.Input));
            request.InvocationParameters.Add(new StoredProcedureParameterItem("MASTER_CUSTOMER_ID", masterCustomerID, ParameterDirection.Input));

            if (subCustomerID != null)
                request.InvocationParameters.Add(new StoredProcedureParameterItem("SUB_CUSTOMER_ID", (int)subCustomerID, ParameterDirection.Input));

            if (topCount != null)
                request.InvocationParameters.Add(new StoredProcedureParameterItem("TOP_COUNT", (int)topCount, ParameterDirection.Input));

            return request;
        }

        /// <summary>
        /// Reads the product record read-only and returns true only when exactly one product is
        /// found and its DirectPriceUpdateFlag is set.
        /// </summary>
        internal static bool GetDirectPriceUpdateFlag(long productID)
        {
            IProducts prdFull = (IProducts)Global.GetCollectionReadOnly(OrgId, OrgUnitId, NamespaceEnum.Ordering,"Products");
            prdFull.Fill(productID);

            return (prdFull.Count == 1 && prdFull[0].DirectPriceUpdateFlag);
        }

        //Multiple ratecode handling
        public static EntityCollection<PriceItem> GetMultipleRatecodesForRatestructure(string productid, string ratestructure, string requestedCurrencyCode)
        {
            // Returns an empty collection rather than null when the rate structure is empty or the
            // cache has no entry for the product.
            EntityCollection<PriceItem> PriceOptions = new EntityCollection<PriceItem>();

            // Items are ordered by RateCodeSortOrder, and any price in the base currency takes the
            // cached base symbol while other currencies use the symbol stored on the cached price.
            if (!String.IsNullOrEmpty(ratestructure))
            {
                try 
                {
                    //Overloaded method
                    var priceitems = (from items in ApplicationDataCache.LoadProductPricesFromCacheByCurrency(productid, ratestructure, BaseCurrency, requestedCurrencyCode)
                                      orderby items.RateCodeSortOrder
                                      select
                              new PriceItem  
                              {
                                  RateStructure = items.RateStructure,
                                  RateCode = items.RateCode,
                                  Description = items.RateCodeDescr,
                                  CurrencySymbol = items.CurrencyCode == BaseCurrency ? BaseCurrencySymbol : items.CurrencySymbol,
                                  Price = items.Price,
                                  ComparisonPrice = items.ComparisonPrice,
                                  PriceInBaseCurrency = items.PriceInBaseCurrency,
                                  PriceEndDate = items.PriceEndDate,
                                  RateStructureDescription = items.RateStructureDescr,
                                  RateCodePriority = items.RateCodeSortOrder,
                                  IsDefault = items.IsDefault,
                                  TotalFreeBadges = items.MaxBadges,
                                  NoOfUnit = items.NoOfUnit,
                                  PaymentFrequency = items.PaymentFrequency
                              }).ToList();


                    // A KeyNotFoundException from the cache lookup is caught below, so a product
                    // with no prices for this structure returns the empty collection.
                    if (priceitems != null && priceitems.Count > 0)
                    {
                        foreach(PriceItem item in priceitems)
                        {
                            PriceOptions.Add(item);
                        }
                    }
                }
                catch (KeyNotFoundException)
                {

                }
            }
            return PriceOptions;
        }


        /// <summary>
        /// Creates the detail output with its id and umbrella flag; for umbrella products it also
        /// runs the options procedure and builds the option lists and one option setup per child
        /// product.
        /// </summary>
        internal static ProductListingDetailOutput GetNewListingItem(long productId, string productTypeCode, string currencyCode, string rateStructures)
        {
            ProductListingDetailOutput productDetailsOutput = new ProductListingDetailOutput();

            productDetailsOutput.ProductID = (int)productId;
            productDetailsOutput.IsUmbrellaProduct = productTypeCode == "U";

            if (productTypeCode == "U")
            {
                IQueryResult queryResult = App.Execute(GetProductListingDetailSPRequest(productId));

                // The procedure must return at least two tables: the first lists option codes and
                // subcodes, and the second lists the child products with their option pairs and
                // availability columns.
                if (queryResult.Success && queryResult.DataSet.Tables.Count > 1 && queryResult.DataSet.Tables[0].Rows.Count > 0)
                {
                    EntityCollection<ProductOptionItem> listProductOption = new EntityCollection<ProductOptionItem>();
                    EntityCollection<ProductOptionSetup> listOptionsForProducts = new EntityCollection<ProductOptionSetup>();
                    ProductOptionItem productOptionItem = null;
                    ProductOptionListItem listOption = null;
                    ProductOptionSetup OptionSetup = null;
                    DataRowCollection rows = queryResult.DataSet.Tables[0].Rows;

                    string optionCode = string.Empty;
                    // Rows are grouped by consecutive CODE values: COLOR/RED, COLOR/BLUE, SIZE/S
                    // give COLOR with RED and BLUE, then SIZE with S; a code that reappears after
                    // another code starts a second item.
                    for (int i = 0; i < rows.Count; i++)
                    {
                        //Returned records are in the order of Option1Code, Option2Code, Option1Subcode, Option2Subcode
                        if (rows[i]["CODE"].GetNullAsEmptyString() != optionCode) //If it is a new option1 : option2 set, make it the next productoption
                        {
                            if (productOptionItem != null)
                                listProductOption.Add(productOptionItem);

                            productOptionItem = new ProductOptionItem();
                            productOptionItem.OptionMasterList = new EntityCollection<ProductOptionListItem>();
                            optionCode = rows[i]["CODE"].GetNullAsEmptyString();
                            productOptionItem.Code = optionCode;
                            productOptionItem.Description = rows[i]["DESCR"].GetNullAsEmptyString();
                        }
                        //Add the productoptionlistitem (option1subcode or option2subcode depending on where you are in the list)
                        listOption = new ProductOptionListItem();
                        listOption.Code = rows[i]["SUBCODE"].GetNullAsEmptyString();
                        listOption.Description = rows[i]["SUBCODE_DESCR"].GetNullAsEmptyString();
                        listOption.ImageFileName = rows[i]["IMAGE_NAME"].GetNullAsEmptyString();

                        // A row whose CODE equals the starting empty optionCode adds its subcode
                        // without a current item, so the first row must carry a code.
                        productOptionItem.OptionMasterList.Add(listOption);
                    }
                    //Add the last product option
                    if (productOptionItem != null)
                        listProductOption.Add(productOptionItem);

                    // From here rows refers to the child-product table rather than the option
                    // table.
                    rows = queryResult.DataSet.Tables[1].Rows;

                    // Changing Datatable to a list for easier filtering. Temporarily in the non-common space
                    List<string> products = queryResult.DataSet.Tables[1].AsEnumerable().Select(x => x["PRODUCT_ID"].ToString()).ToList();

                    // The list and member rate structures come from the configured properties used
                    // everywhere else.
                    ITmarWebProductViewList webProducts = ApplicationDataCache.GetWebEnabledProductsWithPriceFromCache(products.ToArray(), rateStructures.Trim().Split(new char[] { ',' }, StringSplitOptions.RemoveEmptyEntries), currencyCode, BaseCurrency, ListRateStructure, MemberRateStructure);

                    for (int i = 0; i < rows.Count; i++)
                    {
                        OptionSetup = new ProductOptionSetup();
                        OptionSetup.ProductId = Convert.ToInt32(rows[i]["PRODUCT_ID"]);
                        OptionSetup.Option1Code = rows[i]["OPTION1_CODE"].GetNullAsEmptyString();
                        OptionSetup.Option1Subcode = rows[i]["OPTION1_SUBCODE"].GetNullAsEmptyString();
                        OptionSetup.Option2Code = rows[i]["OPTION2_CODE"].GetNullAsEmptyString();
                        OptionSetup.Option2Subcode = rows[i]["OPTION2_SUBCODE"].GetNullAsEmptyString();
                        OptionSetup.Subsystem = rows[i]["SUBSYSTEM"].GetNullAsEmptyString();

                        OptionSetup.BackorderAvailable = false;
                        OptionSetup.PreorderAvailable = false;
                        OptionSetup.MeetingWaitlistAvailable = false;
                        OptionSetup.Discontinued = false;
                        OptionSetup.MeetingCancelled = false;
                        OptionSetup.MeetingFull = false;
                        OptionSetup.MeetingLimitedSeatsAvailable = false;
                        OptionSetup.MeetingAvailableSeatsCount = 0;
                        OptionSetup.LimitedQuantityAvailable = false;
                        OptionSetup.NumberInStock = 0;

                        OptionSetup.MembersOnly = rows[i]["MEMBERS_ONLY_FLAG"].GetNullAsEmptyString() == "Y";

                        // Added SHORT_NAME and SHOPPING_CART_TAG columns in the option query to fix SHORT_NAME AND SHOPPING_CART_TAG from UmbrellaSetups
                        if (queryResult.DataSet.Tables[1].Columns.Contains("SHOPPING_CART_TAG"))
                        {
                            OptionSetup.ShoppingCartTag = rows[i]["SHOPPING_CART_TAG"].GetNullAsEmptyString();
                        }
                        if (queryResult.DataSet.Tables[1].Columns.Contains("SHORT_NAME"))
                        {
                            OptionSetup.ProductShortName = rows[i]["SHORT_NAME"].GetNullAsEmptyString();
                        }

                        // Changed to product ID! To be able to get the prices of inventory option setups...
                        ITmarWebProductView pView = webProducts.Cast<ITmarWebProductView>().Where(oProduct => oProduct.ProductId == OptionSetup.ProductId).FirstOrDefault();

                        // Child products missing from the price cache keep their default prices
                        // and have no rate options.
                        if (pView != null)
                        {
                            # region Setting default price values
                            OptionSetup.ListPrice = pView.ListPrice;
                            OptionSetup.ListSalePrice = pView.ListComparisonPrice;
                            OptionSetup.MemberPrice = pView.MemberPrice;
                            OptionSetup.MemberSalePrice = pView.MemberComparisonPrice;
                            OptionSetup.Price = pView.YourPrice;
                            OptionSetup.YourSalePrice = pView.YourComparisonPrice;
                            // FormattedPrice is the plain decimal text of the your price, with no
                            // currency symbol.
                            OptionSetup.FormattedPrice = pView.YourPrice.ToString();
                            // Rate options for a child use its own your-price rate structure and
                            // the requested currency.
                            OptionSetup.YourRateOptions = GetMultipleRatecodesForRatestructure(Convert.ToString(pView.ProductId), pView.YourPriceRateStructure, currencyCode);

                            if (pView.ListSaleEndDate >= ServerDateTime.Date)
                                OptionSetup.SalePriceEndDate = pView.ListSaleEndDate;
                            else if (pView.MemberSaleEndDate >= ServerDateTime.Date)
                                OptionSetup.SalePriceEndDate = pView.MemberSaleEndDate;
                            else if (pView.YourSaleEndDate >= ServerDateTime.Date)
                                OptionSetup.SalePriceEndDate = pView.YourSaleEndDate;

                            OptionSetup.PackageDiscountPercentage = pView.PackageDiscountPercent;
                            # endregion
                        }

                        // No umbrella setup for packages
                        if (rows[i]["PRODUCT_TYPE_CODE"].GetNullAsEmptyString() != "P" && rows[i]["PRODUCT_TYPE_CODE"].GetNullAsEmptyString() != "U")
                        {
                            // Coming from PRODUCT_OPTION_SETUP join web product info. Please DO NOT generalize unless verified all options contain these informations!
                            if (OptionSetup.Subsystem == "INV")
                            {
                                // Inventory figures come from the procedure's columns, not from
                                // the web view, with nulls read as zero.
                                int totalAvailableInventory = Convert.ToInt32(rows[i]["TOTALAVAILABLEINVENTORY"].GetNullAsZero());
                                int limitedQuantityThreshold = Convert.ToInt32(rows[i]["LIMITED_QTY_THRESHOLD"].GetNullAsZero());

                                // Non-inventoried children report 99999 in stock, as in the
                                // single-product helpers.
                                if (rows[i]["INVENTORIED_FLAG"].GetNullAsEmptyString() == "Y")
                                    OptionSetup.NumberInStock = totalAvailableInventory;
                                else
                                    OptionSetup.NumberInStock = 99999;
                                
                                // AVAILABLE_DATE is converted without a null check, so inventory
                                // rows must carry it; the preorder date may be null and then reads
                                // as DateTime.MinValue.
                                DateTime availableDate = Convert.ToDateTime(rows[i]["AVAILABLE_DATE"]);
                                DateTime preOrderAvailableDate = rows[i]["PREORDER_AVAILABLE_DATE"].GetNullAsDateTime();
                                if (preOrderAvailableDate != DateTime.MinValue && preOrderAvailableDate > availableDate && preOrderAvailableDate > App.ServerDateTime)
                                {
                                    OptionSetup.PreorderAvailable = true;
                                    OptionSetup.PreorderAvailableDate = preOrderAvailableDate;
                                }

                                OptionSetup.Discontinued = rows[i]["PRODUCT_STATUS_CODE"].GetNullAsEmptyString() == "D";
                                OptionSetup.BackorderAvailable = rows[i]["ALLOW_BACKORDERS_FLAG"].GetNullAsEmptyString() == "Y";
                                OptionSetup.NextInventoryAvailableDate = rows[i]["NEXT_INVENTORY_RECEIPT_DATE"].GetNullAsDateTime();

                                // Limited quantity message
                                OptionSetup.LimitedQuantityAvailable = totalAvailableInventory > 0 &&
                                    limitedQuantityThreshold > 0 &&
                                    totalAvailableInventory <= limitedQuantityThreshold; // Synced check with seed data
                            }
                            else if (OptionSetup.Subsystem == "MTG")
                            {
                                // Meeting figures also come from the procedure's columns, with
                                // nulls read as zero; the rules below match
                                // UpdateMeetingProductItem.
                                int meetingCapacity = rows[i]["CAPACITY"].GetNullAsZero();
                                int meetingRegistrations = rows[i]["REGISTRATIONS"].GetNullAsZero();
                                int meetingWaitlistCapacity = rows[i]["WAIT_LIST_CAPACITY"].GetNullAsZero();
                                int meetingsWaitlistRegistrations = rows[i]["WAIT_LIST_REGISTRATIONS"].GetNullAsZero();
                                int meetingsLimitedSeatsThreshold = rows[i]["LIMITED_SEATS_THRESHOLD"].GetNullAsZero();


                                OptionSetup.MeetingFull = meetingCapacity <= meetingRegistrations;
                                OptionSetup.MeetingCancelled = rows[i]["PRODUCT_STATUS_CODE"].GetNullAsEmptyString() == "C";

                                bool meetingFull = meetingCapacity - meetingRegistrations == 0;
                                bool waitlistAvailable = meetingWaitlistCapacity - meetingsWaitlistRegistrations > 0;

                                if (meetingFull && waitlistAvailable)
                                {
                                    OptionSetup.MeetingWaitlistAvailable = true;
                                }

                                int availableSeatCount = meetingCapacity - meetingRegistrations;

                                bool limitedSeatsAvailable = availableSeatCount > 0 &&
                                                             meetingsLimitedSeatsThreshold > 0 &&
                                                             availableSeatCount <= meetingsLimitedSeatsThreshold;

                                if (limitedSeatsAvailable)
                                {
                                    OptionSetup.MeetingLimitedSeatsAvailable = true;
                                    OptionSetup.MeetingAvailableSeatsCount = availableSeatCount;
                                }
                            }
                        }

                        // Packages and umbrellas among the children are still added, with only
                        // their prices and flags from the lines above.
                        listOptionsForProducts.Add(OptionSetup);
                    }
                    // Empty lists are not attached, so Options and OptionsMapping stay unset when
                    // nothing was found.
                    if (listProductOption.Count > 0)
                        productDetailsOutput.Options = listProductOption;

                    if (listOptionsForProducts.Count > 0)
                        productDetailsOutput.OptionsMapping = listOptionsForProducts;
                }
            }

            return productDetailsOutput;
        }

        internal static int GetNextOrderLineNumber(IOrderDetails details)
        {
            int orderLineNumber = 0;
            foreach (IOrderDetail item in details)
            {
                if (item.OrderLineNumber > orderLineNumber)
                {
                    orderLineNumber = item.OrderLineNumber;
                }
            }
            return orderLineNumber + 1;
        }

        /// <summary>
        /// Picks the price used in comparisons: umbrellas use the minimum group comparison price
        /// (member when members-only, list otherwise), members-only single products use the member
        /// price, and everything else uses your price.
        /// </summary>
        internal static decimal GetPriceToCompare(ITmarWebProductView p)
        {
            decimal priceToCompare = p.YourPrice;

            if (p.ProductTypeCodeString == "U")
            {
                if (p.MembersOnlyFlag)
                    priceToCompare = p.MinimumGroupMemberComparisonPrice;
                else
                    priceToCompare = p.MinimumGroupListComparisonPrice;
            }
            else if (p.MembersOnlyFlag)
                priceToCompare = p.MemberPrice;

            return priceToCompare;
        }

        /// <summary>
        /// Request for OLS_GET_PRODUCT_OPTIONS, whose two result tables GetNewListingItem reads for
        /// umbrella products.
        /// </summary>
        internal static IStoredProcedureRequest GetProductListingDetailSPRequest(long productId)
        {
            IStoredProcedureRequest request = new StoredProcedureRequest("OLS_GET_PRODUCT_OPTIONS");
            request.InvocationParameters.Add(new StoredProcedureParameterItem("ORG_ID", OrgId, ParameterDirection.Input));
            request.InvocationParameters.Add(new StoredProcedureParameterItem("ORG_UNIT_ID", OrgUnitId, ParameterDirection.Input));
            request.InvocationParameters.Add(new StoredProcedureParameterItem("PRODUCT_ID", productId, ParameterDirection.Input));

            return request;
        }

        // Get Legend Icons for product listing and detail of umbrella product
        public static GetLegendIconsOutput GetLegendInfoForType(string Type, string Subsystem)
        {
            // Loads active, web-available icons of one code type and subsystem; each becomes an
            // image item with URL "SUBFOLDER|FILE_NAME", for example "icons|star.png".
            GetLegendIconsOutput getLegendIconsOutput = new GetLegendIconsOutput();

            // Type and Subsystem are embedded in quoted SQL literals after EscapeSqlLiteral
            // doubles any single quotes.
            string spRequest = string.Format(@"SELECT AR.RESOURCE_ID,(SUBFOLDER + '|' + FILE_NAME) AS IMAGE_URL,AC.DESCR AS TOOLTIP_TEXT,UPLOAD_ROOT  
                                      FROM APP_RESOURCE AR 
										  INNER JOIN APP_CODE AC  ON AC.RESOURCE_ID = AR.RESOURCE_ID 
                                            AND AC.TYPE = '{0}' 
                                            AND AC.ACTIVE_FLAG = 'Y' 
											AND AC.AVAILABLE_TO_WEB_FLAG = 'Y'
											AND AC.SUBSYSTEM = '{1}'",EscapeSqlLiteral(Type),EscapeSqlLiteral(Subsystem));
            try
            {
                DataAccess.SimpleRequest request = new SimpleRequest("LegendIcons", spRequest, null);
                IResultSet result = App.GetData(request);
                
                DataSet dataSetIcons = result.Unpack();

                // A type with no active codes gives an output with no icon items; any error is
                // rethrown as a RuntimeException.
                foreach(DataRow row in dataSetIcons.Tables[0].Rows)
                {
                    ImageItem imgItem = new ImageItem();
                    imgItem.ImageURL = row["IMAGE_URL"].GetNullAsEmptyString();
                    imgItem.ImageResourceID = Convert.ToInt64(row["RESOURCE_ID"]);
                    imgItem.AlternateText = row["TOOLTIP_TEXT"].GetNullAsEmptyString();
                    imgItem.ResourceType = row["UPLOAD_ROOT"].GetNullAsEmptyString();


                    getLegendIconsOutput.IconItems.Add(imgItem);
                }

            }
            catch (Exception ex)
            {
                throw new Milerel.DataServices.Common.Exceptions.RuntimeException("Could not retrieve Get Legend Info For Type. See log for details", ex);
            }

            return getLegendIconsOutput;
        }

        /// <summary>
        /// Loads priced web views for a comma-separated id list and throws BusinessException when
        /// nothing is found, so callers never receive null or an empty list.
        /// </summary>
        public static ITmarWebProductViewList GetProductInfo(string productId, string qualifiedRS, string listRS, string memberRS, string prefCurrency, string baseCurrency)
        {
            //Get cached TMAR Web Product list or item
            ITmarWebProductViewList products = ApplicationDataCache.GetWebEnabledProductsWithPriceFromCache(productId.Trim().Split(new char[] { ',' }, StringSplitOptions.RemoveEmptyEntries), qualifiedRS.Trim().Split(new char[] { ',' }, StringSplitOptions.RemoveEmptyEntries), prefCurrency, baseCurrency, listRS, memberRS);

            //If entry not found, 404 anyway
            if (products == null || products.Count == 0)
            {
                // Trim removes only outer spaces before the split, so "12, 34" asks for "12" and "
                // 34", while "12,,34" asks for "12" and "34".
                _logger.Debug("Cannot find product id " + productId);
                throw new Milerel.DataServices.Common.Exceptions.BusinessException("Product is not a valid product");
            }

            return products;
        }

        // fix possible null values
        public static string GetQualifiedRateStructure(string MCID, int SCID, string BillMCID, int BillSCID)
        {
           
            CALNENIX.API.Base.OrderInfo.OrderDefaultStructure orderDefaultStructure = new CALNENIX.API.Base.OrderInfo.OrderDefaultStructure();
            ArrayList qualifiedRatesList;

            // Rate structures are resolved as of the local machine time, and both trailing string
            // arguments are passed empty.
            DateTime ServerDate = DateTime.Now;
                 
            qualifiedRatesList = orderDefaultStructure.GetRateStructuresForCustomer(OrgId, OrgUnitId, MCID, SCID, BillMCID, BillSCID, ServerDate, "", "");
                                                         
            // The qualified rate structures are joined with commas, for example "LIST" and
            // "MEMBER" give "LIST,MEMBER"; an empty list gives an empty string.
            return String.Join(",", qualifiedRatesList.ToArray());
        }
        /// <summary>
        /// Returns the first rate code in the product's price list for this rate structure that is
        /// marked DAILY (Option1) among the subsystem's RATE codes, or an empty string when none
        /// is.
        /// </summary>
        public static string GetDailyRateFromYourPrice(string subsystem, long productId, string reqCurrency, string baseCurrency, string rateStructure, string rateCode = "")
        {
            string dailyRateCode = "";
            List<YourPriceItem> yourPriceItems = ApplicationDataCache.LoadProductPricesFromCacheByCurrency(productId.ToString(), rateStructure, baseCurrency, reqCurrency);


            // Only codes whose Option1 equals "DAILY" exactly count, so "Daily" would not match.
            var yourPriceRateCodes = ApplicationDataCache.ApplicationCodes(subsystem, "RATE");
            List<string> dailyRateList = (from IApplicationCode x in yourPriceRateCodes
                                          where x.Option1 == "DAILY"
                                          select x.Code).ToList();

            List<string> intersectRateList = (from o in yourPriceItems
                                              where dailyRateList.Contains(o.RateCode)
                                              select o.RateCode).ToList();

            // The first match in the cache's price order wins, for example prices with codes STD,
            // DAY1 and DAY2 where DAY1 and DAY2 are daily give "DAY1".
            if (intersectRateList.Count() > 0)
            {
                dailyRateCode = intersectRateList[0];
            }

            return dailyRateCode;

        }

        /// <summary>
        /// True when GetDailyRateFromYourPrice finds any daily rate code for the product.
        /// </summary>
        public static bool CheckIfYourPriceHasDailyRates(string subsystem, long productId, string reqCurrency, string baseCurrency, string rateStructure, string rateCode = "")
        {
            string dailyRateCode = GetDailyRateFromYourPrice(subsystem, productId, reqCurrency, baseCurrency, rateStructure, rateCode);

            return dailyRateCode.Length > 0;
        }
        /// <summary>
        /// Returns the ids of daily products under a parent product in a subsystem, or null when
        /// there are none.
        /// </summary>
        public static List<string> GetListOfDailyProducts(string subsystem, string parent_product)
        {
            List<string> dailyProducts = null;

            string sqlQuery = string.Empty;
            // Both values are placed in quoted SQL literals after EscapeSqlLiteral doubles any
            // single quotes.
            sqlQuery = string.Format("select Product_id from web_product_info where subsystem = '{0}' and parent_product = '{1}' and daily_flag = 'Y' ", EscapeSqlLiteral(subsystem), EscapeSqlLiteral(parent_product));

            DataAccess.SimpleRequest request = new SimpleRequest("DailyProducts", sqlQuery, null);
            IResultSet result = App.GetData(request);

            DataSet dailyProductDt = result.Unpack();

            if (dailyProductDt.Tables.Count == 0 || dailyProductDt.Tables[0].Rows.Count == 0)
            {
                dailyProducts = null;
            }
            else
            {
                dailyProducts = (from x in dailyProductDt.Tables[0].AsEnumerable().ToList()
                                 select x["Product_id"].ToString()).ToList();
            }
            return dailyProducts;
        }

        /// <summary>
        /// Builds one daily entry per priced view with its your-price rate, event id and meeting
        /// dates; GetProductInfo throws when none of the ids are found.
        /// </summary>
        public static EntityCollection<DailyProductList> BuildDailyProductListForCustomer(List<string> ProductIds, string qualifiedRS, string listRS, string memberRs, string currencyCode, string baseCurrency)
        {
            EntityCollection<DailyProductList> userDailyProductList = new EntityCollection<DailyProductList>();

            // The ids are joined with commas and split again inside GetProductInfo, so an id
            // containing a comma would split into two.
            ITmarWebProductViewList products = GetProductInfo(String.Join(",", ProductIds), qualifiedRS, listRS, memberRs, currencyCode, baseCurrency);

            foreach (ITmarWebProductView pView in products)
            {
                userDailyProductList.Add(new DailyProductList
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

            return userDailyProductList;
        }

        /// <summary>
        /// Builds the OLS_SEARCH_PRODUCT request from a listing filter; empty filter values are
        /// left out rather than sent as empty strings.
        /// </summary>
        public static IStoredProcedureRequest GetProductListingSPRequest(ProductListingFilter filter)
        {
            StoredProcedureRequest request = new StoredProcedureRequest("OLS_SEARCH_PRODUCT");
            AddInputParam(request, "ORG_ID", OrgId);
            AddInputParam(request, "ORG_UNIT_ID", OrgUnitId);

            // An empty keyword is sent as null so that the parameter is still present with no
            // value.
            string searchKeyword = string.IsNullOrEmpty(filter.SearchKeyword) ? null : filter.SearchKeyword;
            AddInputParam(request, "SEARCH_KEYWORD", searchKeyword);

            //OLS_SEARCH_PRODUCT (new sp)
            //PRODUCT_NAME, PRODUCT_DESCR, PRODUCT_KEYWORD, CLASSIFIED_AS
            if (!string.IsNullOrEmpty(filter.Facet))
            {
                AddInputParam(request, "FACET_CODE", filter.Facet);
                AddInputParamIfNotNull(request, "SUB_FACET_CODE", filter.SubFacet);
            }

            if (!string.IsNullOrEmpty(filter.Topic))
            {
                AddInputParam(request, "TOPIC", filter.Topic);
                AddInputParamIfNotNull(request, "SUB_TOPIC", filter.SubTopic);
            }

            // Price sorts are not sent to the procedure; GenerateProductListingSortedByPrice
            // orders those products in code after loading them.
            var sortingByPrice = filter.SortType == "PRICE_ASC" || filter.SortType == "PRICE_DESC";
            if (!string.IsNullOrEmpty(filter.SortType) && !sortingByPrice)
                AddInputParam(request, "SORT_KEYWORD", filter.SortType);

            // Any of item name, description, keyword, class or category switches on advanced
            // search, which the procedure receives as "1" or "0".
            bool AdvancedSearch = !string.IsNullOrEmpty(filter.ItemName) ||
                                    !string.IsNullOrEmpty(filter.Description) ||
                                    !string.IsNullOrEmpty(filter.ProductKeyword) ||
                                    !string.IsNullOrEmpty(filter.ProductClass) ||
                                    !string.IsNullOrEmpty(filter.Category);

            AddInputParam(request, "ADVANCED_SEARCH", AdvancedSearch ? "1" : "0");

            if (AdvancedSearch)
            {
                AddInputParamIfNotNull(request, "PRODUCT_NAME", filter.ItemName);
                AddInputParamIfNotNull(request, "PRODUCT_DESCR", filter.Description);
                AddInputParamIfNotNull(request, "PRODUCT_KEYWORD", filter.ProductKeyword);
                AddInputParamIfNotNull(request, "CLASSIFIED_AS", filter.ProductClass);

                // In advanced search the category is sent through the TOPIC and SUB_TOPIC
                // parameters.
                if (!string.IsNullOrEmpty(filter.Category))
                {
                    AddInputParam(request, "TOPIC", filter.Category);
                    AddInputParamIfNotNull(request, "SUB_TOPIC", filter.SubCategory);
                }
            }

            AddInputParamIfNotNull(request, "COMMA_SEPARATED_PRODUCT_IDS", filter.ProductIds);
            AddInputParamIfNotNull(request, "COMMA_SEPARATED_SUBSYSTEMS", filter.Subsystems);
            AddInputParamIfNotNull(request, "COMMA_SEPARATED_PRODUCT_CATEGORIES", filter.ProductCategories);
            AddInputParamIfNotNull(request, "COMMA_SEPARATED_PRODUCT_CLASSES_INCLUDE", filter.ProductClassesInclude);
            AddInputParamIfNotNull(request, "COMMA_SEPARATED_PRODUCT_CLASSES_EXCLUDE", filter.ProductClassesExclude);

            // Sent only when the caller set the flag, as 1 for true and 0 for false; a null flag
            // leaves the parameter out.
            if (filter.ExcludePrimaryMbrGroup != null)
            {
                var excludePrimaryMbrGroup = (filter.ExcludePrimaryMbrGroup ?? false) ? 1 : 0;
                AddInputParam(request, "EXCLUDE_PRIMARY_MBR_GROUP", excludePrimaryMbrGroup);
            }
            
            return request;
        }

        #region SP Helpers

        /// <summary>
        /// Skips both null and empty values, so an empty string never reaches the procedure through
        /// this helper.
        /// </summary>
        public static void AddInputParamIfNotNull(IStoredProcedureRequest request, string paramName, string paramValue)
        {
            if (string.IsNullOrEmpty(paramValue))
                return;

            AddInputParam(request, paramName, paramValue);
        }

        /// <summary>
        /// Adds a string input parameter even when the value is null, unlike
        /// AddInputParamIfNotNull.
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

        #endregion

        #region RESPONSE HELPER METHODS
        /// <summary>
        /// Builds "Error in &lt;method&gt; : " followed by the query's user-friendly message, or
        /// else every non-empty validation message with ", " after each, for example "Error in
        /// GenerateNavigationBar : Bad id, Missing org, ", and throws the exception
        /// ValidationHelpers creates.
        /// </summary>
        internal static void ThrowFriendlyMessage(IQueryResult queryResult, string methodName)
        {
            //Show UserFriendErrorMessage otherwise validation messages
            string errMsg = "Error in " + methodName + " : ";

            // A null result still throws, with only the method-name prefix in the message.
            if (queryResult != null)
            {
                if (!string.IsNullOrEmpty(queryResult.UserFriendErrorMessage))
                    errMsg += queryResult.UserFriendErrorMessage;
                else
                {
                    for (int i = 0; i < queryResult.ValidationMessages.Count; i++)
                    {
                        if (!string.IsNullOrEmpty(queryResult.ValidationMessages[i]))
                            errMsg += queryResult.ValidationMessages[i] + ", ";
                    }
                }
            }


            //Throw Friendly Exception
            throw ValidationHelpers.CreateException(errMsg); ;
        }
        #endregion

        #region Sorting Delegates
        //Asending order
        private static int ComparePriceAscending(ProductMarketingItem x, ProductMarketingItem y)
        {
            // Missing prices count as 0, so 10 and null compare as 10 after 0 in ascending order.
            return x.YourPrice.GetValueOrDefault(0).CompareTo(y.YourPrice.GetValueOrDefault(0));
        }

        //Descending order
        private static int ComparePriceDescending(ProductMarketingItem x, ProductMarketingItem y)
        {
            // Arguments are swapped relative to the ascending delegate, so the highest your price
            // comes first and missing prices, read as 0, come last.
            return y.YourPrice.GetValueOrDefault(0).CompareTo(x.YourPrice.GetValueOrDefault(0));
        }
        #endregion

        #region MULTITHREAD HELPER METHODS
        /// <summary>
        /// Converts a 1-based page number into a half-open index range [begin, end) clamped to
        /// totalCount.
        /// </summary>
        public static void GetBeginAndEndForLoop(int totalCount, int pageSize, int pageNumber, out int begin, out int end)
        {
            begin = 0; end = totalCount;
            // Page 1 starts at 0 and ends at pageSize or totalCount, whichever is smaller: 5 items
            // with page size 10 give 0 to 5.
            if (pageNumber == 1)
            {
                if (totalCount > pageSize)
                    end = pageSize;
            }
            else
            {
                // Later pages start at (page - 1) * size: 25 items, page size 10 and page 3 give
                // 20 to 30, clamped to 25.
                begin = (pageNumber - 1) * pageSize;
                end = pageNumber * pageSize;

                if (end > totalCount)
                    end = totalCount;
            }
            // A page past the end gets an empty range: page 4 of 25 items gives begin 30 and end
            // 25, raised to 30, so nothing is read.
            if (end < begin)
                end = begin;
        }
        #endregion

        #region LOCAL HELPER METHODS

        /// <summary>
        /// Looks up the currency in the application cache and falls back to the code itself when
        /// the currency is unknown or has no symbol, so "XYZ" without a symbol returns "XYZ".
        /// </summary>
        private static string GetCurrencySymbol(string currencyCode)
        {
            string symbol = string.Empty;
            var applicationCurrency = ApplicationDataCache.Currency(currencyCode);
            if (applicationCurrency != null)
            {
                symbol = applicationCurrency.CurrencySymbol;
            }
            if (String.IsNullOrEmpty(symbol))
            {
                symbol = currencyCode;
            }
            return symbol;
        }

        /// <summary>
        /// Doubles every single quote so the value can sit inside a quoted SQL literal, for example
        /// O'Neil becomes O''Neil; null stays null.
        /// </summary>
        private static string EscapeSqlLiteral(string value)
        {
            return value == null ? null : value.Replace("'", "''");
        }
        #endregion
    }
}
