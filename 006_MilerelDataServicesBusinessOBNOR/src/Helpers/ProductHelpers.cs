/*
 * Builds the read-only product data handed back to callers: product listings, navigation facets
 * and topics, full product details, marketing lists, meeting prices, related products, files and
 * links, quantity discounts and daily-rate lookups. Most entry points follow the same path. They
 * run a query through App.Execute, collect the PRODUCT_ID column and fetch priced web product
 * views from ApplicationDataCache for the requested currency and rate structures. Each view is
 * then mapped onto an output entity. Currency, language and rate-structure settings are read from
 * app settings into static fields on first use and shared by every later call, while org and org
 * unit are read from the authenticated user on each access. A failed query result is turned into
 * an exception by ThrowFriendlyMessage, and keyword, link, file and related-product lookups are
 * memoised through ContextCache.GetOrAdd.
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
using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Exceptions;
using Milerel.DataServices.Common.Helpers;
using Milerel.DataServices.Common.MilerelAPIIntegration;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using ProductComponent = Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductComponent;
using Milerel.Logging;
using CALNENIX;
using CALNENIX.API;
using CALNENIX.API.ApplicationInfo;
using CALNENIX.API.Base.OrderInfo;
using CALNENIX.API.Base.ProductInfo;
using CALNENIX.API.Base.WebInfo;
using CALNENIX.API.CachedApplicationData;
using CALNENIX.API.Core;
using CALNENIX.API.DataCache;
using CALNENIX.API.DigitalContentDeliveryInfo;
using CALNENIX.API.EventInfo;
using CALNENIX.API.MembershipInfo;
using CALNENIX.API.OrderInfo;
using CALNENIX.API.ProductInfo;
using CALNENIX.API.SegmentationInfo;
using CALNENIX.API.WebInfo;
using CALNENIX.DataAccess;
using CALNENIX.Enumerations;
using CALNENIX.Interfaces;
using CALNENIX.SqlObjects;
using static CALNENIX.Global;
using MeetingHelper = Milerel.DataServices.Business.Base.Helpers.MeetingHelper;

namespace Milerel.DataServices.Business.OBNORA.Helpers
{
	/// <summary>
	///  Manages product depository read-only requests
	/// </summary>
	public class ProductHelpers
	{
		#region Fileds
		/// <summary>
		/// Backing field for BaseCurrency. Because it is static, the first resolved value is shared
		/// by every caller in the process.
		/// </summary>
		private static string defaultCurrency;
		/// <summary>
		/// Backing field for BaseCurrencySymbol, filled once BaseCurrency is known and then reused
		/// for every base-currency price.
		/// </summary>
		private static string defaultCurrencySymbol;
		/// <summary>
		/// Backing field for Language, which filters product views by their LanguageShort and
		/// LanguageLong values throughout this class.
		/// </summary>
		private static string language;
		/// <summary>
		/// Backing fields for the list and member rate structures. Both are passed to every priced
		/// cache lookup and combined by DefaultRateStructures.
		/// </summary>
		private static string listRateStructure;
		private static string memberRateStructure;
		/// <summary>
		/// Backing field for CreditCardAuthorization. Unlike the others, it is re-read whenever it
		/// is empty, not only when null.
		/// </summary>
		private static string creditCardAuthorization;
		/// <summary>
		/// Shared logger, used when a product id is not found and when a related product's details
		/// cannot be built.
		/// </summary>
		private static Logger _logger = LogManager.GetCurrentClassLogger();
		#endregion

		#region Properties
		/// <summary>
		/// Takes the DefaultCurrency app setting first. When that is null or empty, it falls back
		/// to the currency code of the organization of the user who triggers the first read. Only a
		/// null field starts a lookup, so a null result is retried on the next read, but an empty
		/// string from the settings, with no organization found, is kept.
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
                  // OrgId is read from the current authenticated user, yet the result is stored in
                  // a static field, so every later caller gets the currency resolved here.
                  IApplicationOrganization applicationOrganization = ApplicationDataCache.ApplicationOrganization(OrgId);
                  if (applicationOrganization != null)  defaultCurrency = applicationOrganization.CurrencyCodeString;
                }
              }

              return defaultCurrency;
			}
		}

		/// <summary>
		/// Resolved through GetCurrencySymbol, which falls back to the currency code itself when no
		/// symbol is found. Because the field is only filled while null, the first resolved symbol
		/// is reused for the life of the process.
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
    /// Joins the list and member rate structures with a comma when both are set: "A" and "B" give
    /// "A,B". Otherwise it returns the member structure if set, and else the list structure, which
    /// may itself be null or empty. GenerateMeetingProductPrices uses this when the caller passes
    /// no rate structures.
    /// </summary>
    internal static string DefaultRateStructures
    {
      get
      {
       if (!string.IsNullOrEmpty(ListRateStructure) && !string.IsNullOrEmpty(MemberRateStructure)) return ListRateStructure + "," + MemberRateStructure;
       if (!string.IsNullOrEmpty(MemberRateStructure)) return MemberRateStructure;
       return ListRateStructure;
      }
    }
		
    /// <summary>
    /// Re-reads the CreditCardAuthorization setting whenever the field is null or empty. A missing
    /// setting defaults to "ON". The value is upper-cased on every read, so "on" in config comes
    /// back as "ON" while the field keeps the original casing.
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
		/// Read from the DefaultLanguage setting and kept once non-null. The listing, detail and
		/// marketing paths compare product views' LanguageShort and LanguageLong against this
		/// value, and an empty value on the view always passes.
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
		/// Read from the ListRateStructure setting and kept once non-null. It is passed to every
		/// priced cache lookup and used for the list price rate options.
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
		/// Read from the MemberRateStructure setting and kept once non-null. It is passed alongside
		/// the list structure to the priced cache lookups and used for the member price rate
		/// options.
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
		/// Not cached: each access asks Utils for the current authenticated user's org, so stored
		/// procedure parameters and collection fills follow the caller.
		/// </summary>
		internal static string OrgId
		{
			get
			{
				return Utils.CurrentOrgIdOfAuthnUser;
			}
		}

		/// <summary>
		/// Like OrgId, this is read from the authenticated user on every access.
		/// </summary>
		internal static string OrgUnitId
		{
			get
			{
				return Utils.CurrentOrgUnitIdOfAuthnUser;
			}
		}
		#endregion

		#region ManualAssignment
		/// <summary>
		/// Converts every view whose language and currency lock suit the request, keeping the input
		/// order. A view passes when LanguageShort and LanguageLong are each empty or equal to
		/// Language, and CurrencyLockCode is empty or equal to requestedCurrencyCode. A null input
		/// gives an empty collection rather than null.
		/// </summary>
		internal static EntityCollection<ProductListingItem> FillProductListingItemFromWebProductInfo(ITmarWebProductViewList webProductInfos, string requestedCurrencyCode)
		{
			var outputCollection = new EntityCollection<ProductListingItem>();

			if (webProductInfos != null)
			{

				foreach (ITmarWebProductView webProductInfo in webProductInfos)
				{
					// A view locked to "EUR" is dropped for a request in "USD" but kept for "EUR",
					// and a view with no lock passes for any currency.
					if ((string.IsNullOrEmpty(webProductInfo.LanguageShort) || webProductInfo.LanguageShort == Language) &&
						(string.IsNullOrEmpty(webProductInfo.LanguageLong) || webProductInfo.LanguageLong == Language) && (string.IsNullOrEmpty(webProductInfo.CurrencyLockCode) || webProductInfo.CurrencyLockCode.Equals(requestedCurrencyCode)))
					{
						var outputItem = ConvertTmarWebProductView(webProductInfo, requestedCurrencyCode);
						outputCollection.Add(outputItem);

					}
				}


			}

			return outputCollection;
		}

		/// <summary>
		/// Converts only the elements from begin up to, but not including, end, with no language or
		/// currency filtering, so callers filter or dedupe first. For begin 20 and end 40 it
		/// converts twenty items. An end past the sequence length makes ElementAt throw, and each
		/// element must cast to ITmarWebProductView.
		/// </summary>
		internal static EntityCollection<ProductListingItem> FillProductListingItemFromWebProductInfo(IEnumerable<IBusinessObject> webProductInfos, string requestedCurrencyCode, int begin, int end)
		{
			var outputCollection = new EntityCollection<ProductListingItem>();

			if (webProductInfos != null)
			{
				for (int i = begin; i < end; i++)
				{
					// ElementAt on a lazy, sorted sequence enumerates it again for each index, so
					// callers pass sequences whose order is stable across enumerations.
					var webProductInfo = (ITmarWebProductView)webProductInfos.ElementAt(i);
					var outputItem = ConvertTmarWebProductView(webProductInfo, requestedCurrencyCode);
					outputCollection.Add(outputItem);
				}
			}

			return outputCollection;
		}

		/// <summary>
		/// Maps one priced view onto a listing item. It copies identity, images and the three price
		/// pairs, and starts every availability flag at false or zero; the subsystem helpers then
		/// switch those flags on where needed. Icons and per-rate-code prices come from further
		/// cache lookups for each converted item.
		/// </summary>
		internal static ProductListingItem ConvertTmarWebProductView(ITmarWebProductView pView, string requestedCurrencyCode)
		{
			// IsUmbrellaProduct is true only for product type code "U". The availability defaults
			// set here are what "P" and "U" items, and subsystems the branch below does not
			// handle, finally return.
			var productItem = new ProductListingItem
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

            // Takes the first sale end date that is still today or later, checking list, then
            // member, then your-price. With a list end of yesterday and a member end of tomorrow,
            // the member date is used. When none qualifies, SalePriceEndDate keeps its default.
            if (pView.ListSaleEndDate >= ServerDateTime.Date)
		    {
		        productItem.SalePriceEndDate = pView.ListSaleEndDate;
		    }
		    else if (pView.MemberSaleEndDate >= ServerDateTime.Date)
		    {
		        productItem.SalePriceEndDate = pView.MemberSaleEndDate;
		    }
            else if (pView.YourSaleEndDate >= ServerDateTime.Date)
            {
		        productItem.SalePriceEndDate = pView.YourSaleEndDate;
		    }

			// The base currency reuses the cached symbol. Any other code is looked up again for
			// each item, falling back to the code itself when no symbol exists.
			productItem.CurrencySymbol = requestedCurrencyCode == BaseCurrency ? BaseCurrencySymbol : GetCurrencySymbol(requestedCurrencyCode);

			// Type codes "P" and "U" skip the subsystem updates and keep the defaults above, as do
			// subsystems other than "INV", "MTG" and "SUB".
			if(pView.ProductTypeCodeString != "P" && pView.ProductTypeCodeString != "U")
			{
				if(pView.Subsystem == "INV")
				{
					UpdateInventoryProductItem(productItem,pView);
				}
				else if(pView.Subsystem == "MTG")
				{
					UpdateMeetingProductItem(productItem,pView);
				}
				else if(pView.Subsystem == "SUB")
				{
					UpdateSubscriptionProductItem(productItem, pView);
				}
			}

            // Only type "P" carries a package discount percentage on the listing item.
            if (pView.ProductTypeCodeString == "P")
            {
                productItem.PackageDiscountPercentage = pView.PackageDiscountPercent;
            }
				

      // A null or empty tag becomes the empty string, so callers never see null here.
      productItem.ShoppingCartTag = string.IsNullOrEmpty(pView.ShoppingCartTag) ? string.Empty : pView.ShoppingCartTag;

      productItem.MembersOnly = pView.MembersOnlyFlag;

			productItem.EligibleForFreeShipping = pView.EligibleForFreeShipping;

			productItem.AvailableDate = pView.AvailableDate;

			productItem.Rating = pView.AverageRating;

			productItem.RatingCount = pView.RatingCount;

			// BeginDate is copied from MeetingStartDate for every subsystem, not only meetings.
			productItem.BeginDate = pView.MeetingStartDate;

			//Group Pricing
			productItem.GroupMinListPrice = pView.MinimumGroupListComparisonPrice;
			productItem.GroupMaxListPrice = pView.MaximumGroupListComparisonPrice;
			productItem.GroupMinMemberPrice = pView.MinimumGroupMemberComparisonPrice;
			productItem.GroupMaxMemberPrice = pView.MaximumGroupMemberComparisonPrice;
			productItem.DisplayGroupSalePrice = pView.DisplayGroupSalePriceFlag;
			productItem.GroupSaleEndDate = pView.GroupSaleEndDate;
      
      productItem.ProductClassCode = pView.ProductClassCodeString;
      // Icons are read from the cache by product id, so this must run after ProductID is set in
      // the initializer.
      productItem.Icons = UpdateProductIcons(productItem.ProductID.ToString(), productItem.ProductClassCode, productItem.Subsystem);

	    productItem.CECredit = string.IsNullOrEmpty(pView.CECredit) ? string.Empty : pView.CECredit;

      productItem.PageUrlMask = pView.PageUrlMask;

		  // Adds the per-rate-code price lists for list, member and your-price structures, using
		  // the same requested currency as the headline prices so both agree.
		  UpdatePriceRateOptions(productItem, pView,requestedCurrencyCode);

			return productItem;
		}

		/// <summary>
		/// Inventoried items report their total available stock. Items without the inventory flag
		/// report 99999 regardless of stock.
		/// </summary>
		internal static void UpdateInventoryProductItem(ProductListingItem productItem,ITmarWebProductView pView)
		{
			productItem.NumberInStock = pView.InventoryFlag ? pView.TotalAvailableInventory : 99999;

          // A preorder is flagged only when a preorder date is set (not DateTime.MinValue), falls
          // after the regular available date and is still after the server clock.
          if (pView.PreorderAvailableDate != DateTime.MinValue &&  pView.PreorderAvailableDate >  pView.AvailableDate && pView.PreorderAvailableDate >  App.ServerDateTime)
			{
				productItem.PreorderAvailable = true;
			}
			
          // Only status "D" marks the item discontinued on this path.
          productItem.Discontinued = pView.ProductStatusCodeString == "D";

			productItem.BackorderAvailable = pView.AllowBackOrdersFlag;

			// With 3 in stock and a threshold of 5, the item is flagged as limited. A threshold of
			// 0 turns the check off, and zero stock never counts as limited.
			productItem.LimitedQuantityAvailable = pView.TotalAvailableInventory > 0 &&
		                                           pView.InventoryLimitedQuantityThreshold > 0 &&
												   pView.TotalAvailableInventory <= pView.InventoryLimitedQuantityThreshold;
		}

		/// <summary>
		/// Sets meeting availability from capacity counts. MeetingFull is true once registrations
		/// reach capacity: capacity 50 with 50 registrations is full, and so is 52.
		/// </summary>
		internal static void UpdateMeetingProductItem(ProductListingItem productItem,ITmarWebProductView pView)
		{
			productItem.MeetingFull = pView.MeetingCapacity <= pView.MeetingRegistrations;

			productItem.MeetingCancelled = pView.ProductStatusCodeString == "C";
			
			bool bMeetingFull = (pView.MeetingCapacity - pView.MeetingRegistrations) == 0;
			// Despite its name, bMeetingWLFull is true when the waitlist still has room. The
			// waitlist is offered only when seats left are exactly zero: capacity 50,
			// registrations 50 and a waitlist of 10 with 4 taken sets it. An overbooked meeting
			// (registrations above capacity) is full but gets no waitlist flag, because the
			// difference is negative.
			bool bMeetingWLFull = (pView.MeetingWaitListCapacity - pView.MeetingWaitListRegistrations) > 0;
		  	if (bMeetingFull && bMeetingWLFull)
		  	{
			    productItem.MeetingWaitlistAvailable = true;
		  	}

		    // With capacity 50, registrations 46 and a threshold of 5, 4 seats remain and 4 <= 5,
		    // so limited seats is flagged with a count of 4. No seats left, or a threshold of 0,
		    // leaves both values at their defaults.
		    int iRegSeatsCount = (pView.MeetingCapacity - pView.MeetingRegistrations);
          bool bMLSAvailable = (iRegSeatsCount) > 0 &&
                               pView.MeetingLimitedSeatsThreshold > 0 &&
                               pView.MeetingLimitedSeatsThreshold >= iRegSeatsCount;

		    if (bMLSAvailable)
		    {
		        productItem.MeetingLimitedSeatsAvailable = true;
		        productItem.MeetingAvailableSeatsCount = iRegSeatsCount;
		    }

			// A null location becomes the empty string.
			productItem.MeetingLocation = pView.MeetingLocation ?? string.Empty;
		}

        /// <summary>
        /// Copies the print and digital edition flags and frequency. It is called only for "SUB"
        /// items that are neither "P" nor "U".
        /// </summary>
        internal static void UpdateSubscriptionProductItem(ProductListingItem productItem, ITmarWebProductView pView)
        {
            productItem.SubscriptionPrintEditionFlag = pView.SubscriptionPrintEditionFlag;
            productItem.SubscriptionDigitalEditionFlag = pView.SubscriptionDigitalEditionFlag;
            productItem.SubscriptionFrequency = pView.SubscriptionFrequency;
        }

		/// <summary>
		/// Fills three rate-option lists: the configured list and member structures, and the view's
		/// own YourPriceRateStructure. Each lookup returns an empty collection for an empty
		/// structure, so for types other than "P" and "U" these lists are never null. For "P" and
		/// "U" they are left unassigned.
		/// </summary>
		internal static void UpdatePriceRateOptions(ProductListingItem productItem, ITmarWebProductView pView, string requestedCurrencyCode)
		{
			if(pView.ProductTypeCodeString != "P" && pView.ProductTypeCodeString != "U")
			{
				productItem.ListPriceRateOptions = GetMultipleRatecodesForRatestructure(pView.ProductId.ToString(), ListRateStructure, requestedCurrencyCode);
				productItem.MemberPriceRateOptions = GetMultipleRatecodesForRatestructure(pView.ProductId.ToString(), MemberRateStructure, requestedCurrencyCode);
				productItem.YourPriceRateOptions = GetMultipleRatecodesForRatestructure(pView.ProductId.ToString(), pView.YourPriceRateStructure, requestedCurrencyCode);
			}
		}

        /// <summary>
        /// Builds facet and topic trees from the first result table, where each row may carry a
        /// facet with an optional sub-facet and a topic with an optional sub-topic. Rows are
        /// grouped by code: the first row for a code supplies its description and count, and later
        /// rows only add children. Categories and Topics are assigned only when non-empty. A failed
        /// query goes to ThrowFriendlyMessage, which always ends in a throw.
        /// </summary>
        internal static NavigationBarOutput GenerateNavigationBar(QueryRequest queryRequest)
        {
            NavigationBarOutput output;
            IQueryResult queryResult = App.Execute(queryRequest);

            if (queryResult.Success)
            {
                output = new NavigationBarOutput();
	            if (queryResult.DataSet.Tables.Count > 0 && queryResult.DataSet.Tables[0].Rows.Count > 0)
	            {
		            EntityCollection<ProductType> facets = new EntityCollection<ProductType>();
		            EntityCollection<ProductType> topics = new EntityCollection<ProductType>();

		            DataRowCollection rows = queryResult.DataSet.Tables[0].Rows;

		            for (int index = 0; index < rows.Count; index++)
		            {
			            DataRow rowData = rows[index];
			            // Handle facet
			            string facetCode = rowData["FACET_CODE"].GetNullAsEmptyString();
			            // Topic handling sits inside this block, so a row without a facet code
			            // contributes neither a facet nor a topic.
			            if (!String.IsNullOrEmpty(facetCode))
			            {
				            // A linear search keeps facets in first-seen order; a repeated facet
				            // code reuses the existing entry and ignores that row's description
				            // and count.
				            var facet = facets.Where(f => f.Code == facetCode).FirstOrDefault();
				            if (facet == null)
				            {
					            facet = new ProductType();
					            facet.Code = facetCode;
					            facet.Description = rows[index]["FACET_DESCRIPTION"].GetNullAsEmptyString();
					            // FACET_COUNT must hold a number in short range. A DBNull turns
					            // into an empty string, which Convert.ToInt16 rejects with a
					            // FormatException.
					            facet.Count = Convert.ToInt16(rows[index]["FACET_COUNT"].ToString());
					            facets.Add(facet);
				            }

				            string subFacetCode = rowData["SUB_FACET_CODE"].GetNullAsEmptyString();
				            if (!String.IsNullOrEmpty(subFacetCode))
				            {
					            // A repeated sub-facet under the same facet is kept once, with the
					            // count from its first row.
					            var subFacet = facet.SubType.Where(f => f.Code == subFacetCode).FirstOrDefault();
					            if (subFacet == null)
					            {
						            subFacet = new ProductSubType();
						            subFacet.Code = subFacetCode;
						            subFacet.Description = rows[index]["SUB_FACET_DESCRIPTION"].GetNullAsEmptyString();
						            subFacet.Count = Convert.ToInt16(rows[index]["SUB_FACET_COUNT"].ToString());
						            facet.SubType.Add(subFacet);
					            }
				            }

				            // handle topic
				            string topicCode = rowData["TOPIC"].GetNullAsEmptyString();
				            if (!String.IsNullOrEmpty(topicCode))
				            {
					            var topic = topics.Where(t => t.Code == topicCode).FirstOrDefault();
					            // The count is read from every row, even for a topic already
					            // created, because the uncategorized rule below compares this
					            // row's value.
					            var topicCount = Convert.ToInt16(rows[index]["TOPIC_COUNT"].ToString());
					            if (topic == null)
					            {
						            topic = new ProductType();
						            topic.Code = topicCode;
						            topic.Description = rows[index]["TOPIC_DESCRIPTION"].GetNullAsEmptyString();
						            topic.Count = topicCount;
						            topic.DisplayOrder = Convert.ToInt16(rows[index]["TOPIC_DISPLAY_ORDER"].ToString());
						            topics.Add(topic);
					            }

					            string subTopic = rowData["SUB_TOPIC"].GetNullAsEmptyString();
					            if (!String.IsNullOrEmpty(subTopic))
					            {
						            // A repeated sub-topic adds its row's SUB_TOPIC_COUNT to the
						            // stored count instead of being added twice: rows with 3 and 4
						            // give 7.
						            var winnerSubTopic = topic.SubType.Where(f => f.Code == subTopic).FirstOrDefault();

						            if (winnerSubTopic == null)
						            {
							            winnerSubTopic = new ProductSubType();
							            winnerSubTopic.Code = subTopic;
							            winnerSubTopic.Description = rows[index]["SUB_TOPIC_DESCRIPTION"].GetNullAsEmptyString();
							            winnerSubTopic.Count = Convert.ToInt16(rows[index]["SUB_TOPIC_COUNT"].ToString());
							            winnerSubTopic.DisplayOrder = Convert.ToInt16(rows[index]["SUB_TOPIC_DISPLAY_ORDER"].ToString());
							            topic.SubType.Add(winnerSubTopic);
						            }
						            else
						            {
							            winnerSubTopic.Count = (short?)(winnerSubTopic.Count + Convert.ToInt16(rows[index]["SUB_TOPIC_COUNT"].ToString()));
						            }

						            // Special handling for "UNCATEGORIZED" products
						            if (topicCount == 0 && subTopic.ToUpper() != "UNCATEGORIZED")
						            {
							            // When this row's TOPIC_COUNT is zero, the topic's count
							            // is built from its sub-topics, skipping any named
							            // UNCATEGORIZED in any casing. A topic with count 0 and
							            // sub-topic rows of 2 and 5 ends at 7.
							            topic.Count = (short?)(topic.Count + Convert.ToInt16(rows[index]["SUB_TOPIC_COUNT"].ToString()));
						            }
					            }
				            }
			            }
		            }
		            
		            // Left unassigned when no row had a facet code, so callers must allow for an
		            // unset collection.
		            if (facets.Count > 0)
		            {	
			            output.Categories = facets;
		            }
		            if (topics.Count > 0)
		            {
			            output.Topics = topics;
		            }
	            }
				
            }
            else
            {
                // ThrowFriendlyMessage always throws, so the return below is not reached.
                ThrowFriendlyMessage(queryResult, "GenerateNavigationBar");
                return null;
            }

            return output;
        }

		/// <summary>
		/// Pages the query rows before pricing. Only the PRODUCT_ID values on the requested page go
		/// to the cache, while TotalCount reports all rows. Any sort therefore reorders only the
		/// products on the current page. Sort types other than the five handled below, including
		/// the price sorts, leave the cache order in place.
		/// </summary>
		internal static ProductListingOutput GenerateProductListing(QueryRequest queryRequest,int pageNumber,int pageSize,string rateStructures, string requestedCurrencyCode, string sortType="")
		{
			ProductListingOutput listing;
			IQueryResult queryResult = App.Execute(queryRequest);

			if(queryResult.Success)
			{
				listing = new ProductListingOutput();
				listing.ListingItems = new EntityCollection<ProductListingItem>();
				listing.TotalCount = 0;

				if (queryResult.DataSet.Tables.Count > 0 && queryResult.DataSet.Tables[0].Rows.Count > 0)
				{
					EntityCollection<ProductListingItem> LimitedListing = new EntityCollection<ProductListingItem>();
					DataRowCollection rows = queryResult.DataSet.Tables[0].Rows;

					// The count covers the query rows before language and currency filtering, so
					// it can exceed the number of items finally returned.
					listing.TotalCount = queryResult.DataSet.Tables[0].Rows.Count;

					int begin;
					int end;
					// For 45 rows, a page size of 20 and page 2, begin is 20 and end is 40, so
					// twenty product ids are priced.
					GetBeginAndEndForLoop(queryResult.DataSet.Tables[0].Rows.Count, pageSize, pageNumber, out begin, out end);
					string[] productIDs = new string[end - begin];

					for (int i = 0; i < end - begin; i++)
					{
						productIDs[i] = rows[begin + i]["PRODUCT_ID"].ToString();
					}

					// The rate-structure string is split on commas with empty entries dropped:
					// "A,,B" gives two structures.
					var webProducts = ApplicationDataCache.GetWebEnabledProductsWithPriceFromCache(productIDs,
						rateStructures.Trim().Split(new[] { ',' }, StringSplitOptions.RemoveEmptyEntries),
						requestedCurrencyCode, BaseCurrency, ListRateStructure, MemberRateStructure);

					// The filter is lazy and runs again each time the sequence is enumerated,
					// including by the OrderBy calls below.
					var enuberableWebProducts = webProducts.Cast<ITmarWebProductView>().Where(p =>
						(string.IsNullOrEmpty(p.LanguageShort) || p.LanguageShort == Language) &&
						(string.IsNullOrEmpty(p.LanguageLong) || p.LanguageLong == Language) &&
						(string.IsNullOrEmpty(p.CurrencyLockCode) || p.CurrencyLockCode.Equals(requestedCurrencyCode)));
					// Stays null for an empty or unrecognised sort type, which selects the
					// unsorted branch below.
					IOrderedEnumerable<ITmarWebProductView> sortedWebProducts = null;

					switch (sortType)
					{
						case "NAME_ASC":
							sortedWebProducts = enuberableWebProducts.OrderBy(t => t.ShortName);
							break;
						case "NAME_DESC":
							sortedWebProducts = enuberableWebProducts.OrderByDescending(t => t.ShortName);
							break;
						case "RATING_DESC":
							sortedWebProducts = enuberableWebProducts.OrderByDescending(t => t.AverageRating);
							break;
						case "RATING_ASC":
							sortedWebProducts = enuberableWebProducts.OrderBy(t => t.AverageRating);
							break;
						case "EVENT_DATE":
							// Newest start date first. Ties are broken by earlier start time, then
							// later end date, then earlier end time.
							sortedWebProducts = enuberableWebProducts.OrderByDescending(t => t.MeetingStartDate.Date)
								.ThenBy(t => t.MeetingStartTime)
								.ThenByDescending(t => t.MeetingEndDate.Date)
								.ThenBy(t => t.MeetingEndTime);
							break;
					}
					// The sorted branch reads every element by index from the sequence already
					// filtered by language and currency lock. The unsorted branch goes through the overload that
					// drops rows for other languages and for other locked currencies.
					if (sortedWebProducts != null)
						listing.ListingItems = FillProductListingItemFromWebProductInfo(sortedWebProducts, requestedCurrencyCode, 0, sortedWebProducts.Count());
					else
						listing.ListingItems = FillProductListingItemFromWebProductInfo(webProducts, requestedCurrencyCode);
				}
			}
			else
			{
				ThrowFriendlyMessage(queryResult, "GenerateProductListing");
				return null;
			}

			return listing;
		}

		/// <summary>
		/// Builds the full detail for one product from its priced cache view. Three outcomes are
		/// possible. A product that exists, has no lock to another currency and matches Language
		/// gets OperationResult Success. When the cache returns nothing, or the product is locked
		/// to another currency, the output carries 404 or ProductRedirected. When the product
		/// exists in another language, the method returns null.
		/// </summary>
		internal static ProductListingDetailOutput GenerateProductListingDetail(int productId, string rateStructures, string requestedCurrencyCode)
		{
			ProductListingDetailOutput productDetail = null;

		    ITmarWebProductViewList webProductInfo =
		        ApplicationDataCache.GetWebEnabledProductsWithPriceFromCache(new[] {productId.ToString()},
		                                                                     rateStructures.Trim().Split(new[] {','},
		                                                                                                 StringSplitOptions.
		                                                                                                     RemoveEmptyEntries),
		                                                                     requestedCurrencyCode, BaseCurrency, ListRateStructure,
		                                                                     MemberRateStructure);

			// Only the first view is checked for a currency lock and then used, so a multi-view
			// result for one id is reduced to its first entry.
			if (webProductInfo != null && webProductInfo.Count > 0 && ProductIsNotLockedInDifferentCurrency(requestedCurrencyCode, webProductInfo))
		    {
				ITmarWebProductView p = webProductInfo[0];

		        if ((string.IsNullOrEmpty(p.LanguageShort) || p.LanguageShort == Language) &&
		            (string.IsNullOrEmpty(p.LanguageLong) || p.LanguageLong == Language))
		        {
		            // GetNewListingItem sets ProductID and IsUmbrellaProduct and, for umbrella
		            // products, the options and option mapping. Every later assignment builds on
		            // that object.
		            productDetail = GetNewListingItem(p.ProductId, p.ProductTypeCodeString, requestedCurrencyCode,
		                                              rateStructures);

		        	productDetail.OperationResult = (int)ProductDetailOutputOperationResultCode.Success;
		        	productDetail.ProductCode = p.ProductCode;
					productDetail.ParentProduct = p.ParentProduct;
		        	productDetail.ProductName = p.ShortName;
        	        
		        	productDetail.EligibleForFreeShipping = p.EligibleForFreeShipping;
        	        
		        	productDetail.OriginalShortDescription = p.WebShortDescription;
		        	productDetail.OriginalLongDescription = p.WebLongDescription;

		        	// An empty web short description falls back to ShortName, and an empty long
		        	// description falls back to LongName, while the Original fields keep the raw
		        	// web text.
		        	if (string.IsNullOrEmpty(p.WebShortDescription))
		        	{
		        		productDetail.ShortDescription = p.ShortName;
		        	}
		        	else
		        	{
		        		productDetail.ShortDescription = p.WebShortDescription;
		        	}

		        	if (string.IsNullOrEmpty(p.WebLongDescription))
                    {
     		        	productDetail.LongDescription = p.LongName;
                    }
                    else
                    {
     		        	productDetail.LongDescription = p.WebLongDescription;
                    }

		        	productDetail.Subsystem = p.Subsystem;
		        	productDetail.ListPrice = p.ListPrice;
		        	productDetail.ListSalePrice = p.ListComparisonPrice;
		        	productDetail.MemberPrice = p.MemberPrice;
		        	productDetail.MemberSalePrice = p.MemberComparisonPrice;
		        	productDetail.YourPrice = p.YourPrice;
		        	productDetail.YourSalePrice = p.YourComparisonPrice;
		            productDetail.FacilityAddress = p.FacilityAddress;
                    productDetail.Location = p.MeetingLocation;
		        	productDetail.QuestionaireTitle = p.QuestionnaireTitle;
		        	// Same rule as the listing: the first of the list, member and your-price sale
		        	// end dates that is today or later wins.
		        	if (p.ListSaleEndDate >= ServerDateTime.Date)
		        	{
		        		productDetail.SalePriceEndDate = p.ListSaleEndDate;
		        	}
		        	else if (p.MemberSaleEndDate >= ServerDateTime.Date)
		        	{
		        		productDetail.SalePriceEndDate = p.MemberSaleEndDate;
		        	}
		            else if (p.YourSaleEndDate >= ServerDateTime.Date)
		            {
		        		productDetail.SalePriceEndDate = p.YourSaleEndDate;
		        	}

		        	if (requestedCurrencyCode == BaseCurrency)
		        	{
		        		productDetail.CurrencySymbol = BaseCurrencySymbol;
		        	}
		        	else
		        	{
		        		productDetail.CurrencySymbol = GetCurrencySymbol(requestedCurrencyCode);
		        	}

					productDetail.NumberInStock = 0;
					// Both "C" and "D" count as discontinued here, but for "INV" items
					// UpdateInventoryProductDetailItem later overwrites this with a check for "D"
					// only.
					productDetail.Discontinued = p.ProductStatusCodeString == "C" || p.ProductStatusCodeString == "D";
					productDetail.ProductRenewableFlag = p.RenewableFlag;
					productDetail.MeetingCancelled = false;
					productDetail.MeetingFull = false;
					productDetail.BackorderAvailable = false;
					productDetail.FlexibleGift = false;
					productDetail.RecurringGift = false;
					productDetail.PreorderAvailable = false;
					productDetail.MeetingWaitlistAvailable = false;
					productDetail.MeetingLimitedSeatsAvailable = false;
					productDetail.MeetingAvailableSeatsCount = 0;
					productDetail.LimitedQuantityAvailable = false;
					// Must be set before the subsystem branch, because the "INV" path reads
					// ProductClassCode, ProductCode and ParentProduct to find quantity discounts.
					productDetail.ProductClassCode = p.ProductClassCode.Code;
					productDetail.AddToCartFlag = p.AddToCartFlag;
		        	
					if(p.ProductTypeCodeString != "P" && p.ProductTypeCodeString != "U")
					{
                        if (p.Subsystem == "INV")
                        {
                            UpdateInventoryProductDetailItem(productDetail, p);
                        }
                        else if (p.Subsystem == "MTG")
                        {
                            UpdateMeetingProductDetailItem(productDetail, p);
                        }
                        else if (p.Subsystem == "FND")
                        {
                            // For "FND", FlexibleGift is a separate read-only fill of the product
                            // record's DirectPriceUpdateFlag, which is false unless exactly one
                            // record comes back.
                            productDetail.FlexibleGift = GetDirectPriceUpdateFlag(p.ProductId);
                            productDetail.RecurringGift = p.AllowRecurringGiftFlag;
                        }
                        else if (p.Subsystem == "SUB")
						{
                        	productDetail.SubscriptionPrintEditionFlag =  p.SubscriptionPrintEditionFlag;
                        	productDetail.SubscriptionDigitalEditionFlag = p.SubscriptionDigitalEditionFlag;
                        	productDetail.SubscriptionFrequency = p.SubscriptionFrequency;
						}
                        else if (p.Subsystem == "ECD")
						{		
                        	productDetail.DigitalContentDeliveryIsbn =  p.DigitalContentDeliveryIsbn;
							// For "ECD", download files are loaded from their setup list (expired
							// files excluded) and the linked customers are fetched for the "ECD"
							// subsystem.
							productDetail.ECDDownloadFiles = UpdateECDDownloadFilesInformation(Convert.ToString(productDetail.ProductID));
							productDetail.LinkedCustomers = MeetingHelper.GetRelatedCustomerList((Convert.ToInt64(productDetail.ProductID)), "ECD", false);
						}
					}
					else if (p.ProductTypeCodeString == "P")
					{
                        productDetail.PackageDiscountPercentage = p.PackageDiscountPercent;
					}

                    // Components are loaded for every product except those that are both "SUB" and
                    // "U".
                    if (p.Subsystem != "SUB" || p.ProductTypeCodeString != "U")
                    {
                        productDetail.Components = UpdateProductComponents(Convert.ToString(productDetail.ProductID));
                    }

					// Umbrella "INV" products get linked customers here. Non-umbrella "INV"
					// products got them inside UpdateInventoryProductDetailItem.
					if (p.Subsystem == "INV" && p.ProductTypeCodeString == "U")
					{
						productDetail.LinkedCustomers = MeetingHelper.GetRelatedCustomerList(Convert.ToInt64(productDetail.ProductID), "INV", false);
					}

					productDetail.ShoppingCartTag = string.IsNullOrEmpty(p.ShoppingCartTag) ? string.Empty : p.ShoppingCartTag;

					productDetail.MembersOnly = p.MembersOnlyFlag;

					productDetail.Rating = p.AverageRating;

					productDetail.RatingCount = p.RatingCount;

					productDetail.BeginDate = p.MeetingStartDate;

					productDetail.EndDate = p.MeetingEndDate;
                    
					// WebShippingMessageCode is dereferenced directly, so the view must supply a
					// code object.
					productDetail.ShippingMessage = p.WebShippingMessageCode.Description;
                    
					productDetail.SmallImageFileName = p.SmallImageFileName;
					productDetail.LargeImageFileName = p.LargeImageFileName;
                    productDetail.Alternate1SmallImageFileName = p.Alt1SmallImageFileName;
                    productDetail.Alternate1LargeImageFileName = p.Alt1LargeImageFileName;
                    productDetail.Alternate2SmallImageFileName = p.Alt2SmallImageFileName;
                    productDetail.Alternate2LargeImageFileName = p.Alt2LargeImageFileName;

					//Group Pricing
					productDetail.GroupMinListPrice = p.MinimumGroupListComparisonPrice;
					productDetail.GroupMaxListPrice = p.MaximumGroupListComparisonPrice;
					productDetail.GroupMinMemberPrice = p.MinimumGroupMemberComparisonPrice;
					productDetail.GroupMaxMemberPrice = p.MaximumGroupMemberComparisonPrice;
					productDetail.DisplayGroupSalePrice = p.DisplayGroupSalePriceFlag;
					productDetail.GroupSaleEndDate = p.GroupSaleEndDate;

					productDetail.AllowGroupPurchase = p.AllowGroupPurchase;
                    
                    productDetail.ProductIcons = UpdateProductIcons(Convert.ToString(productDetail.ProductID), productDetail.ProductClassCode, productDetail.Subsystem);
					
					productDetail.CECredit = string.IsNullOrEmpty(p.CECredit) ? string.Empty : p.CECredit;
                    // The credit list is fetched only when the CECredit text is non-empty. An
                    // empty text leaves CECredits unassigned.
                    if(!string.IsNullOrEmpty(productDetail.CECredit))
						productDetail.CECredits = MeetingHelper.GetCECreditList(p.ProductId);

					productDetail.ProductTypeCode = p.ProductTypeCodeString;

                    // The detail overload writes ListPriceOptions, MemberPriceOptions and
                    // YourPriceOptions, and only for types other than "P" and "U".
                    UpdatePriceRateOptions(productDetail, p, requestedCurrencyCode);

                    // Keywords are memoised per product id through ContextCache.
                    productDetail.Keywords = GetKeywordsForProduct(productId);
                    productDetail.SEOTitleContent = p.SEOTitleContent;
                    productDetail.SEODescriptionContent = p.SEODescriptionContent;
                    productDetail.SEOTwitterUsername = p.SEOTwitterUsername;
                    productDetail.SEOKeywordsContent = p.SEOKeywordsContent;
                    productDetail.PageURLMask = p.PageUrlMask;
                    productDetail.DefaultImageAltText = p.DefaultImageAltText;
                    productDetail.Alt1ImageAltText = p.Alt1ImageAltText;
                    productDetail.Alt2ImageAltText = p.Alt2ImageAltText;
                    // The SEO metadata lookup takes the id as Int32, while most other lookups here
                    // take a string or long.
                    productDetail.ProductSEOAdditionalMetadata = GetSEOAdditionalMetadata((Int32)productDetail.ProductID);
                    productDetail.DCDPreorderAvailableDate = p.DCDPreorderAvailableDate;
                    
		        }
		    }
		    else
		    {
                //Check for 301 redirect relation
                long? related301ProductId = Get301RelatedProductId(productId);

		    	// Only OperationResult and RedirectProductID are set: the literal 404 when no
		    	// 301REDIRECT relation exists, otherwise ProductRedirected with the target id.
		    	productDetail = new ProductListingDetailOutput { OperationResult = related301ProductId == null ? 404 : (int)ProductDetailOutputOperationResultCode.ProductRedirected, RedirectProductID = (Int32?)related301ProductId };
		    }

			return productDetail;
		}

        /// <summary>
        /// Memoised under a key such as "Keywords_42". The database is queried only when
        /// ContextCache has no entry for that key.
        /// </summary>
        internal static string GetKeywordsForProduct(int productId)
        {
            string cachekey = "Keywords_" + productId;
            return ContextCache.GetOrAdd(cachekey, () => GetKeywordsForProductFromDB(productId));
        }

        /// <summary>
        /// Fills the product's keyword collection and joins the words with ", ", so "red" and
        /// "large" give "red, large". A product with no keywords gives an empty string.
        /// </summary>
        internal static string GetKeywordsForProductFromDB(int productId)
        {
            var kywds = Collections.Get<IProductKeywords>();
            kywds.Filter.Add("ProductId", QueryOperatorEnum.Equal, Convert.ToString(productId));
            kywds.Fill();
            IEnumerable<String> keywords = kywds.Cast<IProductKeyword>().Select(keyword => keyword.Keyword);
            return String.Join(", ", keywords);
        }

        /// <summary>
        /// Walks the metadata list by index, keeping its order, and copies each entry's name and
        /// content. An empty list gives an empty collection.
        /// </summary>
        internal static EntityCollection<ProductSEOAdditionalMetadataItem> GetSEOAdditionalMetadata(Int32 productId)
        {
            var metadata = Collections.Get<IProductSEOMetadataList>();
            metadata.Filter.Add("ProductId", QueryOperatorEnum.Equal, Convert.ToString(productId));
            metadata.Fill();
            return Enumerable.Range(0, metadata.Count)
                .Select(index => new { index, entity = metadata[index] })
                .Select(a => new ProductSEOAdditionalMetadataItem()
                                 {
                                     Name = a.entity.Name,
                                     Content = a.entity.Content
                                 })
                .ToEntityCollection();
        }

		/// <summary>
		/// Checks only the first view. An empty lock code means the product can be sold in any
		/// currency.
		/// </summary>
		private static bool ProductIsNotLockedInDifferentCurrency(string requestedCurrencyCode, ITmarWebProductViewList webProductInfos)
		{
			return string.IsNullOrEmpty(webProductInfos[0].CurrencyLockCode) || webProductInfos[0].CurrencyLockCode == requestedCurrencyCode;
		}

		/// <summary>
		/// Applies the same stock, preorder and limited-quantity rules as the listing variant, with
		/// extra detail fields. Discontinued here checks "D" only, replacing the "C" or "D" value
		/// set by the caller. The caller must set ProductClassCode, ProductCode and ParentProduct
		/// first, because the quantity discount lookup reads them.
		/// </summary>
		internal static void UpdateInventoryProductDetailItem(ProductListingDetailOutput productDetailItem, ITmarWebProductView pView)
		{
          productDetailItem.NumberInStock = pView.InventoryFlag ? pView.TotalAvailableInventory : 99999;

          if (pView.PreorderAvailableDate != DateTime.MinValue && pView.PreorderAvailableDate > pView.AvailableDate && pView.PreorderAvailableDate > App.ServerDateTime)
			{
              productDetailItem.PreorderAvailable = true;
              productDetailItem.PreorderAvailableDate = pView.PreorderAvailableDate;
			}
          productDetailItem.Discontinued = pView.ProductStatusCodeString == "D";
          productDetailItem.BackorderAvailable = pView.AllowBackOrdersFlag;
          productDetailItem.InventoryIsbn = pView.InventoryIsbn;
          productDetailItem.NextInventoryAvailableDate = pView.NextInvReceiptDate;
          productDetailItem.LimitedQuantityAvailable = pView.TotalAvailableInventory > 0 &&
                                                       pView.InventoryLimitedQuantityThreshold > 0 &&
                                                       pView.TotalAvailableInventory <= pView.InventoryLimitedQuantityThreshold;
          // Returns null when the cache holds no web discounts at all.
          productDetailItem.QuantityDiscounts = UpdateInventoryQuantityDiscounts(productDetailItem);

          productDetailItem.LinkedCustomers = MeetingHelper.GetRelatedCustomerList(Convert.ToInt64(productDetailItem.ProductID), "INV", false);
		}

        internal static EntityCollection<ProductQuantityDiscount> UpdateInventoryQuantityDiscounts(ProductListingDetailOutput productDetailItem)
        {
            // Discounts are looked up for the "INV" subsystem using the detail's class, code and
            // parent product.
            return UpdateQuantityDiscounts(productDetailItem.ProductClassCode, "INV", productDetailItem.ProductCode, productDetailItem.ParentProduct);
        }

        /// <summary>
        /// Combines two sources. The first holds company-level web discounts that are active and
        /// whose subsystem and product class are each empty or match. The second holds
        /// product-specific discounts for the code and parent product whose ids are not already in
        /// the first set. Returns null when the company-level list is empty, even if
        /// product-specific discounts exist.
        /// </summary>
        internal static EntityCollection<ProductQuantityDiscount> UpdateQuantityDiscounts(string productClassCode, string subSystem, string productCode = null, string parentProduct = null)
        {
            var quantityDiscounts = ApplicationDataCache.ProductDiscountsForWeb(OrgId, OrgUnitId);

            if (quantityDiscounts.Any())
            {
                // For now, not filtering by sub-product class. Keeping company level.                                                        
                var productDiscountsM = new List<ProductQuantityDiscount>();
                var productDiscountsC = new List<DiscountDTO>();
                
                foreach (var discount in quantityDiscounts)
                {
                    // A discount with an empty subsystem or product class applies to every
                    // subsystem or class. One set to "MTG" never matches an "INV" request.
                    if (discount.ActiveFlag &&
                        (String.IsNullOrEmpty(discount.Subsystem) || discount.Subsystem == subSystem) &&
                        (String.IsNullOrEmpty(discount.ProductClassCode) || discount.ProductClassCode == productClassCode))
                    {
                        productDiscountsM.Add(ConvertDiscount(discount));
                        productDiscountsC.Add(discount);
                    }
                }
                // Now: list of quant discounts for product_code & parent_product.
                var arrProductDiscountIds = productDiscountsC.Select(x => x.DiscountId).ToArray();
                var productDiscountsP = new List<ProductQuantityDiscount>();
                // Both values must be non-null for the product-specific lookup. Empty strings
                // still pass this check.
                if (productCode != null && parentProduct != null)
                {
                    // The middle Select assigns ProductIds as a side effect, setting it to code
                    // and parent joined by a semicolon, such as "ABC;XYZ". The next Select keeps
                    // only the converted discount.
                    productDiscountsP = ApplicationDataCache.ProductDiscountsForProduct(OrgId, OrgUnitId, subSystem, parentProduct, productCode)
                        .Where(discount => !arrProductDiscountIds.Contains(discount.DiscountId))
                        .Select(discount => new { discount, converted = ConvertDiscount(discount) })
                        .Select(a => new { a, productIds = a.converted.ProductIds = productCode + ";" + parentProduct })
                        .Select(a => a.a.converted).ToList();
                }

                // Union and Distinct rely on ProductQuantityDiscount's own equality. Duplicates by
                // discount id were already excluded above.
                var discounts = productDiscountsM.Union(productDiscountsP).Distinct().ToEntityCollection();

                return discounts;
            }
            return null;
        }

        /// <summary>
        /// Copies the cached discount as is, without rounding, and turns null text fields into
        /// empty strings.
        /// </summary>
        private static ProductQuantityDiscount ConvertDiscount(DiscountDTO pDisc)
        {
            var quantDisc = new ProductQuantityDiscount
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
            return quantDisc;
        }

    /// <summary>
    /// Rounds the stored percentage to two places with Math.Round's default to-even rule, so 12.345
    /// becomes 12.34 and 12.355 becomes 12.36. Subsystem and class are read through their Code
    /// objects, which must be non-null.
    /// </summary>
    private static ProductQuantityDiscount ConvertDiscount(IProductDiscount pDisc)
    {
      // DiscountPercentage returns DiscountPct (a database value), not
      // something calculated to derive the percentage.
      var quantDisc = new ProductQuantityDiscount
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
      return quantDisc;
    }

		/// <summary>
		/// Uses the same full, waitlist and limited-seat rules as UpdateMeetingProductItem, with
		/// the same worked numbers. It sets no location, because the detail builder copies
		/// MeetingLocation into Location itself.
		/// </summary>
		internal static void UpdateMeetingProductDetailItem(ProductListingDetailOutput productDetailItem, 
                                                            ITmarWebProductView pView)
	{
        productDetailItem.MeetingFull = pView.MeetingCapacity <= pView.MeetingRegistrations;
        productDetailItem.MeetingCancelled = pView.ProductStatusCodeString == "C";
			
        bool bMeetingFull = (pView.MeetingCapacity - pView.MeetingRegistrations) == 0;
        bool bMeetingWLFull = (pView.MeetingWaitListCapacity - pView.MeetingWaitListRegistrations) > 0;
        if (bMeetingFull && bMeetingWLFull)
        {
            productDetailItem.MeetingWaitlistAvailable = true;
        }

	    int iRegSeatsCount = (pView.MeetingCapacity - pView.MeetingRegistrations);
        bool bMLSAvailable = (iRegSeatsCount) > 0 &&
                                pView.MeetingLimitedSeatsThreshold > 0 &&
                                pView.MeetingLimitedSeatsThreshold >= iRegSeatsCount;

	    if (bMLSAvailable)
	    {
	        productDetailItem.MeetingLimitedSeatsAvailable = true;
	        productDetailItem.MeetingAvailableSeatsCount = iRegSeatsCount;
	    }
	}

    /// <summary>
    /// Detail counterpart of the listing overload. It writes the three *PriceOptions lists only for
    /// types other than "P" and "U".
    /// </summary>
    internal static void UpdatePriceRateOptions(ProductListingDetailOutput productDetailItem, ITmarWebProductView pView, string requestedCurrencyCode)
    {
        if(pView.ProductTypeCodeString != "P" && pView.ProductTypeCodeString != "U")
        {
            productDetailItem.ListPriceOptions = GetMultipleRatecodesForRatestructure(pView.ProductId.ToString(), ListRateStructure, requestedCurrencyCode);
            productDetailItem.MemberPriceOptions = GetMultipleRatecodesForRatestructure(pView.ProductId.ToString(), MemberRateStructure, requestedCurrencyCode);
            productDetailItem.YourPriceOptions = GetMultipleRatecodesForRatestructure(pView.ProductId.ToString(), pView.YourPriceRateStructure, requestedCurrencyCode);
        }
    }

    /// <summary>
    /// Fills the digital content delivery setup list for the product and keeps files that are still
    /// valid. Returns null when the list has no rows, and an empty collection when every file has
    /// expired.
    /// </summary>
    internal static EntityCollection<ProductECDDownloadFile> UpdateECDDownloadFilesInformation(string productId)
	{
      var collection = GetCollection(OrgId, OrgUnitId, NamespaceEnum.DigitalContentDelivery, "DigitalContentDeliverySetupList");
      var dcdSetup = (IDigitalContentDeliverySetupList) collection;
			dcdSetup.Filter.Add("ProductId", productId);
			dcdSetup.Fill();
            
			if(dcdSetup != null && dcdSetup.Count > 0)
			{
        var newCollection = new List<ProductECDDownloadFile>();
                
        foreach (IDigitalContentDeliverySetup design in dcdSetup)
				{
          // A ValidTo that maps to DateTime.MinValue means no end date. Otherwise the file stays
          // listed through its ValidTo day, compared by date only.
          if (design.ValidTo.GetNullAsDateTime() == DateTime.MinValue || design.ValidTo.GetNullAsDateTime().Date >= ServerDateTime.Date)
          {
		    		newCollection.Add(new ProductECDDownloadFile
					    {
						    FileID = design.FileId,
						    FileName = design.FileName,
						    DocumentTitle = design.DocumentTitle,
						    Description = design.Description,
						    ValidFrom = design.ValidFrom.GetNullAsDateTime(),
						    ValidTo = design.ValidTo.GetNullAsDateTime(),
						    LimitedDownloads = design.LimitedDownloadsFlag,
						    DownloadsAllowed = design.DownloadsAllowed,
						    AllowedTimeToDownload = design.AllowedTimeToDownload,
						    TimeToDownloadUnitCode = design.TimeToDownloadUnitCodeString,
						    Size = design.ContentSize,
						    AccessDownloadFlag = design.AccessDownloadFlag,
						    AccessViewFlag = design.AccessViewFlag,
						    AllowPrintFlag = design.AllowPrintFlag
					    });                    
          }
				}
				return newCollection.ToEntityCollection();
			}

			return null;
	}

		/// <summary>
		/// Returns null for an empty id and an empty collection when the cache has no components.
		/// Every component entry must carry all four properties, because PropertyValue is read
		/// straight from each FirstOrDefault result and a missing name throws.
		/// </summary>
		internal static EntityCollection<ProductComponent> UpdateProductComponents(string productId)
		{
			if (String.IsNullOrEmpty(productId))
			{
				return null;
			}
			APIReturnCollection productComponents =
				ApplicationDataCache.GetProductComponentsFromCache(productId, false);
			var newCollection = new List<ProductComponent>();

			if (productComponents != null && productComponents.Count > 0)
			{
				foreach (APIReturnValues productComponent in productComponents)
				{
					newCollection.Add(new ProductComponent
						{
							ComponentProductID =
								Convert.ToInt64(productComponent.FirstOrDefault(
									o => o.PropertyName == "ComponentProductID").PropertyValue),
							ShortName =
								Convert.ToString(
									productComponent.FirstOrDefault(o => o.PropertyName == "ShortName").PropertyValue),
							ActiveFlag =
								Convert.ToBoolean(
									productComponent.FirstOrDefault(o => o.PropertyName == "ActiveFlag").
										PropertyValue),
							PrioritySeq =
								Convert.ToInt64(
									productComponent.FirstOrDefault(o => o.PropertyName == "PrioritySeq")
										.PropertyValue)
						});
				}
			}
			return newCollection.ToEntityCollection();
		}

		/// <summary>
		/// Icons come only from the cache entry for productId. Each entry must carry all eight
		/// property names, because PropertyValue is read straight from each FirstOrDefault result.
		/// Returns null for an empty id and an empty collection when no icons are cached.
		/// </summary>
		internal static EntityCollection<ProductIcon> UpdateProductIcons(string productId,
			string productClassCode, string subsystem)
		{
			if (String.IsNullOrEmpty(productId))
			{
				return null;
			}
      var lstProductIconItems = new List<ProductIcon>();

			APIReturnCollection productIcons = ApplicationDataCache.GetProductIconsFromCache(productId, false);

			if (productIcons != null && productIcons.Count > 0)
			{
				foreach (APIReturnValues productIcon in productIcons)
				{
					var iconItem = new ProductIcon();
					iconItem.ResourceId =
						Convert.ToString(
							productIcon.FirstOrDefault(o => o.PropertyName == "ResourceId").PropertyValue);
					iconItem.ResourceName =
						Convert.ToString(
							productIcon.FirstOrDefault(o => o.PropertyName == "ResourceFileName")
								.PropertyValue);
					iconItem.ResourceType =
						Convert.ToString(
							productIcon.FirstOrDefault(o => o.PropertyName == "ResourceTypeCode")
								.PropertyValue);
					iconItem.ResourceSizeCode =
						Convert.ToString(
							productIcon.FirstOrDefault(o => o.PropertyName == "ImageResizeCode")
								.PropertyValue);
					iconItem.ToolTipText =
						Convert.ToString(
							productIcon.FirstOrDefault(o => o.PropertyName == "TooltipText").PropertyValue);
					iconItem.SubFolder =
						Convert.ToString(
							productIcon.FirstOrDefault(o => o.PropertyName == "Subfolder").PropertyValue);
					iconItem.Description =
						Convert.ToString(
							productIcon.FirstOrDefault(o => o.PropertyName == "Description").PropertyValue);
					iconItem.SortOrder =
						Convert.ToInt32(
							productIcon.FirstOrDefault(o => o.PropertyName == "SortOrder").PropertyValue);

					lstProductIconItems.Add(iconItem);
				}
			}

            // OrderBy is stable, so icons with equal SortOrder keep their cache order.
            return lstProductIconItems.OrderBy(icns => icns.SortOrder).ToEntityCollection();
		}

		/// <summary>
		/// Keeps a credit only when its CE_CREDIT_TYPE app code exists, is active and is available
		/// to the web. Description is the raw type code, while DisplayOrder comes from the app
		/// code. Returns null when the product has no credit rows, and an empty collection when all
		/// are filtered out.
		/// </summary>
		internal static EntityCollection<ProductEducationCredits> UpdateEducationCredits(string productId)
		{
			if (String.IsNullOrEmpty(productId))
			{
				return null;
			}
			var educationCEs = (IProductEducationCEs)GetCollection(OrgId, OrgUnitId, NamespaceEnum.Product, "ProductEducationCEs");
			educationCEs.Filter.Add("ProductId", productId);
			educationCEs.Fill();

			if (educationCEs != null && educationCEs.Count > 0)
			{
				var credits = new List<ProductEducationCredits>();
				foreach (IProductEducationCE educationCE in educationCEs)
				{
					var creditType = ApplicationDataCache.ApplicationCode("TRN", "CE_CREDIT_TYPE", educationCE.CECreditTypeCodeString);
					if (creditType != null && creditType.ActiveFlag && creditType.AvailableToWebFlag)
					{
						credits.Add(new ProductEducationCredits
							{
								Credits = educationCE.CECredits,
								Description = educationCE.CECreditTypeCodeString,
								DisplayOrder = creditType.DisplayOrder
							});
					}
				}
				return credits.ToEntityCollection();
			}

			return null;
		}

		/// <summary>
		/// Returns the related id of the first relation whose type is 301REDIRECT in any casing, or
		/// null when there is none. The detail builder uses it to turn a missing product into a
		/// redirect.
		/// </summary>
		internal static long? Get301RelatedProductId(long productId)
		{
			var prdRelations = (IProductRelations)GetCollection(OrgId, OrgUnitId, NamespaceEnum.Product, "ProductRelations");
			prdRelations.Filter.Add("ProductId", productId.ToString());
			prdRelations.Fill();

			IProductRelation redirectRelation = (from index in Enumerable.Range(0, prdRelations.Count)
			                                     let rel = prdRelations[index]
			                                     where string.Equals(rel.RelationTypeCodeString, "301REDIRECT", StringComparison.InvariantCultureIgnoreCase)
			                                     select rel).FirstOrDefault();

			if (redirectRelation != null)
			{
				return redirectRelation.RelatedProductId;
			}
			return null;
		}

		/// <summary>
		/// Memoised under a key such as "RelatedLinksList_42". A null database result comes back as
		/// null rather than as an empty collection.
		/// </summary>
		internal static EntityCollection<ProductRelatedLink> GetRelatedLinksList(long ProductId, string SubsystemCode)
		{
			string cachekey = "RelatedLinksList_" + ProductId;
			var links = ContextCache.GetOrAdd(cachekey, () => GetRelatedLinksListFromDB(ProductId, SubsystemCode));

			return links == null ? null : links.ToEntityCollection();
		}

		/// <summary>
		/// Lists active, web-enabled links for the product, labelled from the URL_TYPE app codes of
		/// the given subsystem. Rows are ordered by code display order, caption and sort order.
		/// Returns null when no rows match, and wraps any failure in a RuntimeException that keeps
		/// the original as the inner exception.
		/// </summary>
		internal static List<ProductRelatedLink> GetRelatedLinksListFromDB(long ProductId, string SubsystemCode)
		{
			List<ProductRelatedLink> links = null;
			// {0} is the numeric product id; {1} is the subsystem with its single quotes doubled
			// by EscapeSqlLiteral.
			string strSelect = string.Format(@"SELECT DISTINCT RL.PRODUCT_ID,DISPLAY_LABEL,URL_PATH,DESCRIPTION,PLACEMENT_CODE,AC.DESCR AS URL_DESCR ,SORT_ORDER, AC.DISPLAY_ORDER
                                      FROM PRODUCT_RELATED_LINK RL
                                            INNER JOIN WEB_PRODUCT_INFO WP ON WP.PRODUCT_ID = RL.PRODUCT_ID 
                                                AND RL.WEB_ENABLED_FLAG = 'Y' 
                                                AND RL.ACTIVE_FLAG = 'Y' 
                                            INNER JOIN APP_CODE AC ON   AC.SUBSYSTEM = '{1}' AND AC.TYPE = 'URL_TYPE' AND AC.CODE = RL.URL_TYPE
                                      WHERE RL.PRODUCT_ID = {0} ORDER BY AC.DISPLAY_ORDER ASC, URL_DESCR ASC, SORT_ORDER ASC", ProductId, EscapeSqlLiteral(SubsystemCode));
			try
			{
				SimpleRequest request = new SimpleRequest("RelatedLinksList", strSelect, null);
				IResultSet resultSet = App.GetData(request);
				var returnDataSet = resultSet.Unpack();
				if (returnDataSet.Tables[0].Rows.Count > 0)
				{
					links = new List<ProductRelatedLink>();
					foreach (DataRow row in returnDataSet.Tables[0].Rows)
					{
						ProductRelatedLink link = new ProductRelatedLink();
						link.ProductID = Convert.ToInt64(row["PRODUCT_ID"]);
						link.DisplayLabel = row["DISPLAY_LABEL"].GetNullAsEmptyString();
						link.URL = row["URL_PATH"].GetNullAsEmptyString();
						link.Description = row["DESCRIPTION"].GetNullAsEmptyString();
						link.PlacementCode = row["PLACEMENT_CODE"].GetNullAsEmptyString();
						link.Caption = row["URL_DESCR"].GetNullAsEmptyString();
						links.Add(link);
					}
				}
			}
			catch (Exception e)
			{
				throw new RuntimeException("Could not retrieve Related Links List:. See log for details", e);
			}
			return links;
		}

		/// <summary>
		/// Memoised under a key such as "RelatedFiles_42". A null database result comes back as
		/// null.
		/// </summary>
		internal static EntityCollection<ProductRelatedFile> GetRelatedFilesList(long ProductId)
		{
			string cachekey = "RelatedFiles_" + ProductId;
			var files = ContextCache.GetOrAdd(cachekey, () => GetRelatedFilesListFromDB(ProductId));

			return files == null ? null : files.ToEntityCollection();
		}

		/// <summary>
		/// Lists active, web-enabled files for the product, labelled from the "ORD" FILE_TYPE_CODE
		/// app codes. Returns null when none match, and wraps failures in a RuntimeException.
		/// </summary>
		internal static List<ProductRelatedFile> GetRelatedFilesListFromDB(long ProductId)
		{
			List<ProductRelatedFile> files = null;
			string strSelect = string.Format(@"SELECT PF.PRODUCT_ID,AC.DESCR AS FILE_TYPE_DESCR,PF.FILE_SPEC,DISPLAY_NAME,DESCRIPTION 
                                      FROM PRODUCT_FILE PF
                                            INNER JOIN WEB_PRODUCT_INFO WP ON WP.PRODUCT_ID = PF.PRODUCT_ID 
                                                AND PF.WEB_ENABLED_FLAG = 'Y' 
                                                AND PF.ACTIVE_FLAG = 'Y' 
                                            INNER JOIN APP_CODE AC ON  AC.SUBSYSTEM = 'ORD' AND AC.TYPE = 'FILE_TYPE_CODE' AND AC.CODE = PF.FILE_TYPE_CODE
                                      WHERE PF.PRODUCT_ID= {0} ORDER BY AC.DISPLAY_ORDER ASC, FILE_TYPE_DESCR ASC, SORT_ORDER ASC", ProductId);
			try
			{
				SimpleRequest request = new SimpleRequest("RelatedLinksList", strSelect, null);
				IResultSet resultSet = App.GetData(request);
				var returnDataSet = resultSet.Unpack();
				if (returnDataSet.Tables[0].Rows.Count > 0)
				{
					files = new List<ProductRelatedFile>();
					foreach (DataRow row in returnDataSet.Tables[0].Rows)
					{
						ProductRelatedFile file = new ProductRelatedFile();
						file.ProductID = Convert.ToInt64(row["PRODUCT_ID"]);
						file.FileType = row["FILE_TYPE_DESCR"].GetNullAsEmptyString();
						// FileURL joins the product id and file spec with a pipe, so product 42
						// with spec "guide.pdf" gives "42|guide.pdf".
						file.FileURL = string.Format("{0}|{1}", Convert.ToInt64(row["PRODUCT_ID"]), row["FILE_SPEC"].GetNullAsEmptyString());
						file.DisplayName = row["DISPLAY_NAME"].GetNullAsEmptyString();
						file.Description = row["DESCRIPTION"].GetNullAsEmptyString();
						files.Add(file);
					}
				}
			}
			catch (Exception e)
			{
				throw new RuntimeException("Could not retrieve Related Files List:. See log for details", e);
			}
			return files;
		}

		/// <summary>
		/// Builds an icon from an app code's description and subsystem, adding resource details
		/// only when the code has a resource attached. Returns null when the code is not found.
		/// </summary>
		private static ProductIcon PopulateIconFromAppCode(string subsystem, string type, string code)
		{
			
			var appCode = ApplicationDataCache.ApplicationCode(subsystem, type, code);

			if (appCode!=null)
			{
				var icon = new ProductIcon
				{
					Description = appCode.Description,
					Subsystem = appCode.SubsystemString
				};

				if (appCode.ResourceInfo != null)
				{
					IApplicationResource resource = appCode.ResourceInfo;
					icon.ResourceId = resource.ResourceId;
					icon.ResourceName = resource.FileName;
					icon.ResourceType = resource.ResourceTypeCodeString;
					icon.ResourceSizeCode = resource.ImageResizeCodeString;
					icon.ToolTipText = resource.TooltipText;
					icon.SubFolder = resource.Subfolder;
				}
				return icon;
			}
				return null;
				
        }


        /// <summary>
        /// Unlike GenerateProductListing, this prices every product in the query result, removes
        /// language duplicates and sorts by CompareWebProductView before paging. The price order
        /// therefore holds across pages. TotalCount still reports the query rows.
        /// </summary>
        internal static ProductListingOutput GenerateProductListingSortedByPrice(
            QueryRequest queryRequest, int pageNumber, int pageSize, string rateStructures, string requestedCurrencyCode,
            Boolean SortAscending)
        {
            ProductListingOutput listing;
            IQueryResult queryResult = App.Execute(queryRequest);

            if (queryResult.Success)
            {
                listing = new ProductListingOutput();
                listing.ListingItems = new EntityCollection<ProductListingItem>();
                listing.TotalCount = 0;
                if (queryResult.DataSet.Tables.Count > 0 && queryResult.DataSet.Tables[0].Rows.Count > 0)
                {
                    DataRowCollection rows = queryResult.DataSet.Tables[0].Rows;

                    listing.TotalCount = queryResult.DataSet.Tables[0].Rows.Count;

                    string[] productIDs = new string[queryResult.DataSet.Tables[0].Rows.Count];
                    for (int i = 0; i < queryResult.DataSet.Tables[0].Rows.Count; i++)
                    {
                        productIDs[i] = rows[i]["PRODUCT_ID"].ToString();
                    }

                    ITmarWebProductViewList webProducts = ApplicationDataCache.GetWebEnabledProductsWithPriceFromCache(
                        productIDs, rateStructures.Trim().Split(new[] {','}, StringSplitOptions.RemoveEmptyEntries),
                        requestedCurrencyCode, BaseCurrency, ListRateStructure, MemberRateStructure);

                    // The direct cast requires the cache to return a BindingList<IBusinessObject>;
                    // any other list type throws InvalidCastException.
                    BindingList<IBusinessObject> webProductsBL = (BindingList<IBusinessObject>)webProducts;
	                Collection<IBusinessObject> webProductCollection = webProductsBL;

	                // Returns early with TotalCount set whenever the cache gave no
	                // products.
	                if (webProductCollection.Count == 0) return listing;
	                // Language is passed to ModExtensions.RemoveDuplicatesBasedOnLanguage before
	                // sorting, so paging counts only the deduplicated products.
	                var webProductRemoveDup = ModExtensions.RemoveDuplicatesBasedOnLanguage(webProductCollection, Language);

	                var sortedWebProducts = SortAscending == true ?
		                webProductRemoveDup.OrderBy(o => o, new CompareWebProductView()) :
		                webProductRemoveDup.OrderByDescending(o => o, new CompareWebProductView());

	                int begin;
	                int end;
	                // Paging uses the count after deduplication: 45 products with a page size of
	                // 20 on page 3 gives positions 40 to 45.
	                GetBeginAndEndForLoop(sortedWebProducts.Count(), pageSize, pageNumber, out begin, out end);
	                // The range overload applies no further filtering, so the items are exactly
	                // the sorted slice.
	                listing.ListingItems = FillProductListingItemFromWebProductInfo(sortedWebProducts, requestedCurrencyCode, begin, end);
                }
            }
            else
            {
                ThrowFriendlyMessage(queryResult, "GenerateProductListingSortedByPrice");
                return null;
            }

            return listing;
        }
		#endregion

        /// <summary>
        /// Copies prices for the meeting's product onto the meeting detail. Null rate structures
        /// fall back to DefaultRateStructures, and a null currency falls back to BaseCurrency. A
        /// meeting without a ProductID sends an empty id string. When the cache returns several
        /// views, each overwrites the fields, so the last one wins.
        /// </summary>
        internal static void GenerateMeetingProductPrices(GetMeetingDetailOutput meetingDetail, string rateStructures, string requestedCurrencyCode)
        {
            string[] productIDs = new[] { meetingDetail.ProductID.HasValue ? Convert.ToString(meetingDetail.ProductID) : "" };

            ITmarWebProductViewList webProducts = ApplicationDataCache.GetWebEnabledProductsWithPriceFromCache(
                productIDs, (rateStructures??DefaultRateStructures).Trim().Split(new[] { ',' }, StringSplitOptions.RemoveEmptyEntries),
                requestedCurrencyCode??BaseCurrency, BaseCurrency, ListRateStructure, MemberRateStructure);

            if (webProducts != null)
            {
                foreach (ITmarWebProductView p in webProducts)
                {
                    meetingDetail.ListPrice = p.ListPrice;
                    meetingDetail.ListSalePrice = p.ListComparisonPrice;
                    meetingDetail.MemberPrice = p.MemberPrice;
                    meetingDetail.MemberSalePrice = p.MemberComparisonPrice;
                    meetingDetail.YourPrice = p.YourPrice;
                    meetingDetail.YourSalePrice = p.YourComparisonPrice;

                    if (p.ListSaleEndDate >= ServerDateTime.Date)
                    {
                        meetingDetail.SalePriceEndDate = p.ListSaleEndDate;
                    }
                    else if (p.MemberSaleEndDate >= ServerDateTime.Date)
                    {
                        meetingDetail.SalePriceEndDate = p.MemberSaleEndDate;
                    }
                    else if (p.YourSaleEndDate >= ServerDateTime.Date)
                    {
                        meetingDetail.SalePriceEndDate = p.YourSaleEndDate;
                    }

                    // A null requested currency counts as the base currency, so the cached base
                    // symbol is used.
                    meetingDetail.CurrencySymbol = (requestedCurrencyCode ?? BaseCurrency) == BaseCurrency ? BaseCurrencySymbol : GetCurrencySymbol(requestedCurrencyCode);
                }
            }
        }

		/// <summary>
		/// Builds marketing items from the query's product ids, skipping rows with a null
		/// PRODUCT_ID and views in another language. Without sortByPrice, items are added in cache
		/// order. With it, they are collected and sorted by YourPrice, highest first. TotalCount is
		/// the number of items kept, not the number of query rows.
		/// </summary>
		internal static ProductMarketingOutput GenerateProductMarketing(QueryRequest queryRequest, string requestedCurrencyCode, string rateStructures, bool sortByPrice)
		{
            ProductMarketingOutput Marketings;
            IQueryResult queryResult = App.Execute(queryRequest);

		    if (queryResult.Success)
		    {
		        Marketings = new ProductMarketingOutput();

		        if (queryResult.DataSet.Tables.Count > 0 && queryResult.DataSet.Tables[0].Rows.Count > 0)
		        {
		            var productListToReturn = new List<ProductMarketingItem>();

		            DataRowCollection rows = queryResult.DataSet.Tables[0].Rows;
		            string[] productIDs = new string[rows.Count];
		            productIDs =
		                queryResult.DataSet.Tables[0].Rows.Cast<DataRow>().Where(row => !row.IsNull("PRODUCT_ID"))
		                    .Select(row => row["PRODUCT_ID"].ToString()).ToArray();

		            ITmarWebProductViewList webProducts =
		                ApplicationDataCache.GetWebEnabledProductsWithPriceFromCache(productIDs,
		                                                                             rateStructures.Trim().
		                                                                                 Split(
		                                                                                     new[] {','},
		                                                                                     StringSplitOptions.
		                                                                                         RemoveEmptyEntries),
		                                                                             requestedCurrencyCode, BaseCurrency,
		                                                                             ListRateStructure,
		                                                                             MemberRateStructure);
		            if (webProducts != null)
		            {
		                foreach (ITmarWebProductView p in webProducts)
		                {
		                    if ((string.IsNullOrEmpty(p.LanguageShort) || p.LanguageShort == Language) &&
		                        (string.IsNullOrEmpty(p.LanguageLong) || p.LanguageLong == Language))
		                    {
		                        var marketingItem = new ProductMarketingItem();
		                        marketingItem.ProductID = Convert.ToInt32(p.ProductId);
		                        marketingItem.ProductCode = p.ProductCode;
		                        marketingItem.ProductName = p.ShortName;
		                        marketingItem.MemberPrice = p.MemberPrice;
		                        marketingItem.ListPrice = p.ListPrice;
		                        marketingItem.YourPrice = p.YourPrice;
		                        marketingItem.LargeImageFileName = p.LargeImageFileName;
		                        marketingItem.SmallImageFileName = p.SmallImageFileName;
		                        marketingItem.YourComparisonPrice = p.YourComparisonPrice;
		                        marketingItem.ListComparisonPrice = p.ListComparisonPrice;
		                        marketingItem.MemberComparisonPrice = p.MemberComparisonPrice;
		                        marketingItem.Subsystem = p.Subsystem;

                                if (p.ListSaleEndDate >= ServerDateTime.Date)
                                {
                                    marketingItem.SalePriceEndDate = p.ListSaleEndDate;
		                        }
		                        else if (p.MemberSaleEndDate >= ServerDateTime.Date)
                                {
                                    marketingItem.SalePriceEndDate = p.MemberSaleEndDate;
                                }
                                else if (p.YourSaleEndDate >= ServerDateTime.Date)
                                {
                                    marketingItem.SalePriceEndDate = p.YourSaleEndDate;
		                        }

		                        marketingItem.CurrencySymbol = requestedCurrencyCode == BaseCurrency
		                                                           ? BaseCurrencySymbol
		                                                           : GetCurrencySymbol(requestedCurrencyCode);
		                        marketingItem.IsUmbrellaProduct = p.ProductTypeCodeString == "U";
		                        marketingItem.MembersOnly = p.MembersOnlyFlag;

		                        //Group Related fields
		                        marketingItem.GroupMinListPrice = p.MinimumGroupListComparisonPrice;
		                        marketingItem.GroupMaxListPrice = p.MaximumGroupListComparisonPrice;
		                        marketingItem.GroupMinMemberPrice = p.MinimumGroupMemberComparisonPrice;
		                        marketingItem.GroupMaxMemberPrice = p.MaximumGroupMemberComparisonPrice;
		                        marketingItem.DisplayGroupSalePrice = p.DisplayGroupSalePriceFlag;
		                        marketingItem.GroupSaleEndDate = p.GroupSaleEndDate;


		                        if (!sortByPrice)
		                        {
		                            Marketings.ProductItems.Add(marketingItem);
		                        }
		                        else
		                        {
		                            productListToReturn.Add(marketingItem);
		                        }
		                    }
		                }

		                if (sortByPrice)
		                {
		                    // A null YourPrice sorts as 0, so prices 10, null and 5 end up as 10,
		                    // 5, null. List.Sort is not stable, so equal prices may swap.
		                    productListToReturn.Sort(ComparePriceDescending);
		                    Marketings.ProductItems = productListToReturn.ToEntityCollection();
		                }
		            }
		            Marketings.TotalCount = Marketings.ProductItems.Count;
		        }
		        else
		        {
		            Marketings.TotalCount = 0;
		        }
		    }
		    else
		    {
		        ThrowFriendlyMessage(queryResult, "GenerateProductMarketing");
		        return null;
		    }

		    return Marketings;
		}

		#region Stored Procedure Members
		/// <summary>
		/// LANGUAGE, ORG_ID, ORG_UNIT_ID and MASTER_CUSTOMER_ID are always sent. SUB_CUSTOMER_ID
		/// and TOP_COUNT are added only when they have a value.
		/// </summary>
		internal static IStoredProcedureRequest GetDefaultProductMarketingSPRequest(string spName, string masterCustomerID, int? subCustomerID, int? topCount)
		{
			IStoredProcedureRequest request = new StoredProcedureRequest(spName);
			request.InvocationParameters.Add(new StoredProcedureParameterItem("LANGUAGE", Language, ParameterDirection.Input));
			request.InvocationParameters.Add(new StoredProcedureParameterItem("ORG_ID", OrgId, ParameterDirection.Input));
			request.InvocationParameters.Add(new StoredProcedureParameterItem("ORG_UNIT_ID", OrgUnitId, ParameterDirection.Input));
			request.InvocationParameters.Add(new StoredProcedureParameterItem("MASTER_CUSTOMER_ID", masterCustomerID, ParameterDirection.Input));

			if (subCustomerID.HasValue)
			{
				request.InvocationParameters.Add(new StoredProcedureParameterItem("SUB_CUSTOMER_ID", subCustomerID.Value, ParameterDirection.Input));
			}
			if (topCount.HasValue)
			{
				request.InvocationParameters.Add(new StoredProcedureParameterItem("TOP_COUNT", topCount.Value, ParameterDirection.Input));
			}

			return request;
		}
        #endregion

        /// <summary>
        /// Fills a read-only product collection by id. Returns the product's DirectPriceUpdateFlag
        /// only when exactly one record comes back, and false otherwise.
        /// </summary>
        internal static bool GetDirectPriceUpdateFlag(long productID)
        {
        var products = (IProducts)GetCollectionReadOnly(OrgId, OrgUnitId, NamespaceEnum.Product, "Products");
            products.Fill(productID);

            if (products.Count == 1)
            {
                IProduct product = products[0];
                return product.DirectPriceUpdateFlag;
            }

            return false;
        }

        /// <summary>
        /// Returns the Multi rate codes for a given rate structure for a given product
        /// </summary>
        /// <param name="productid"></param>
        /// <param name="ratestructure"></param>
        /// <param name="requestedCurrencyCode"></param>
        /// <returns></returns>
        public static EntityCollection<PriceItem> GetMultipleRatecodesForRatestructure(string productid, string ratestructure, string requestedCurrencyCode)
        {
            // Always returns a collection, never null. It is empty when the rate structure is
            // empty, when no cached prices exist, or when the cache throws KeyNotFoundException.
            // Otherwise each cached price becomes one PriceItem, in the order the cache returns
            // them.
            var priceOptions = new EntityCollection<PriceItem>();

            if(!string.IsNullOrEmpty(ratestructure))
            {
                try
                {
                // Load from sorted product price cache
                var ratecodePrice = ApplicationDataCache.LoadProductPricesFromCacheByCurrency(productid, ratestructure, BaseCurrency, requestedCurrencyCode);
                    if (ratecodePrice != null && ratecodePrice.Count > 0)
                    {
                        foreach (var calculatedProductPrice in ratecodePrice)
                        {
                            var priceItem = new PriceItem();
                            priceItem.RateStructure = calculatedProductPrice.RateStructure;
                            priceItem.RateCode = calculatedProductPrice.RateCode;
                            priceItem.Description = calculatedProductPrice.RateCodeDescr;
                            // The symbol follows each price's own currency. Prices already in the
                            // base currency reuse the cached base symbol.
                            if (calculatedProductPrice.CurrencyCode == BaseCurrency)
                            {
                                priceItem.CurrencySymbol = BaseCurrencySymbol;
                            }
                            else
                            {
                                priceItem.CurrencySymbol = GetCurrencySymbol(calculatedProductPrice.CurrencyCode);
                            }
                            priceItem.Price = calculatedProductPrice.Price;
                            priceItem.ComparisonPrice = calculatedProductPrice.ComparisonPrice;
                            // PriceInBaseCurrency goes through Convert.ToDecimal, so the cache's
                            // value must be convertible to decimal.
                            priceItem.PriceInBaseCurrency = Convert.ToDecimal(calculatedProductPrice.PriceInBaseCurrency);
                            priceItem.PriceEndDate = calculatedProductPrice.PriceEndDate;
                            priceItem.RateStructureDescription = calculatedProductPrice.RateStructureDescr;
                            priceItem.RateCodePriority = calculatedProductPrice.RateCodeSortOrder;
                            priceItem.IsDefault = calculatedProductPrice.IsDefault;
                            priceItem.TotalFreeBadges = calculatedProductPrice.MaxBadges;
                            priceItem.NoOfUnit = calculatedProductPrice.NoOfUnit;
                            priceItem.PaymentFrequency = calculatedProductPrice.PaymentFrequency;
                            priceOptions.Add(priceItem);
                        }
                    }
                }
                catch (System.Collections.Generic.KeyNotFoundException)
                {
                    //do nothing
                }
            }

            return priceOptions;
        }

		/// <summary>
		/// Create a Product listing Detail from a product ID
		/// </summary>
		/// <param name="productId"></param>
		///  <param name="productTypeCode"></param>
		/// <returns></returns>
		internal static ProductListingDetailOutput GetNewListingItem(long productId, string productTypeCode, string currencyCode, string rateStructures)
		{
			var prdOutputDetailItem = new ProductListingDetailOutput();
			prdOutputDetailItem.ProductID = (int)productId;
			prdOutputDetailItem.IsUmbrellaProduct = productTypeCode == "U";

			// Only umbrella products run OLS_GET_PRODUCT_OPTIONS. Every other type returns with
			// just ProductID and IsUmbrellaProduct set.
			if (productTypeCode == "U")
			{
				IQueryResult prdLstResults = App.Execute(GetProductListingDetailSPRequest(productId));
				if (prdLstResults.Success)
				{
					// The procedure must return at least two tables, with rows in the first.
					// Otherwise Options and OptionsMapping stay unassigned even when the second
					// table has rows.
					if (prdLstResults.DataSet.Tables.Count > 1 && prdLstResults.DataSet.Tables[0].Rows.Count > 0)
					{
						EntityCollection<ProductOptionItem> Options = new EntityCollection<ProductOptionItem>();
						EntityCollection<ProductOptionSetup> OptionsMapping = new EntityCollection<ProductOptionSetup>();
						ProductOptionItem option = null;
						ProductOptionListItem mappedOption = null;
						ProductOptionSetup OptionSetup = null;

						DataRowCollection rows = prdLstResults.DataSet.Tables[0].Rows;
						string currentCode = string.Empty;

						// First-table rows are grouped by consecutive CODE values, so they must
						// arrive ordered by CODE. Codes A, A, B give two options with two and one
						// sub-items, while A, B, A would give three options.
						for (int index = 0; index < rows.Count; index++)
						{
							if (rows[index]["CODE"].GetNullAsEmptyString() != currentCode)
							{
								if (option != null)
								{
									Options.Add(option);
								}
								option = new ProductOptionItem();
								option.OptionMasterList = new EntityCollection<ProductOptionListItem>();
								currentCode = rows[index]["CODE"].GetNullAsEmptyString();
								option.Code = currentCode;
								option.Description = rows[index]["DESCR"].GetNullAsEmptyString();
							}

							mappedOption = new ProductOptionListItem();
							mappedOption.Code = rows[index]["SUBCODE"].GetNullAsEmptyString();
							mappedOption.Description = rows[index]["SUBCODE_DESCR"].GetNullAsEmptyString();
							mappedOption.ImageFileName = rows[index]["IMAGE_NAME"].GetNullAsEmptyString();
							option.OptionMasterList.Add(mappedOption);
						}

						// Adds the last option, which the loop only closes when a new code
						// appears.
						if (option != null)
						{
							Options.Add(option);
						}

						rows = prdLstResults.DataSet.Tables[1].Rows;
						// All product ids in the mapping table are priced in a single cache call
						// instead of one call per row.
						List<string> productIds =
							prdLstResults.DataSet.Tables[1].AsEnumerable().Select(x => x["PRODUCT_ID"].ToString()).ToList();

						var webProducts = ApplicationDataCache.GetWebEnabledProductsWithPriceFromCache(productIds.ToArray(), rateStructures.Trim().Split(new[] { ',' }, StringSplitOptions.RemoveEmptyEntries),
                            currencyCode, BaseCurrency, ListRateStructure, MemberRateStructure);

						for (int index = 0; index < rows.Count; index++)
						{
							OptionSetup = new ProductOptionSetup();
							OptionSetup.ProductId = Convert.ToInt32(rows[index]["PRODUCT_ID"]);
							OptionSetup.Option1Code = rows[index]["OPTION1_CODE"].GetNullAsEmptyString();
							OptionSetup.Option1Subcode = rows[index]["OPTION1_SUBCODE"].GetNullAsEmptyString();
							OptionSetup.Option2Code = rows[index]["OPTION2_CODE"].GetNullAsEmptyString();
							OptionSetup.Option2Subcode = rows[index]["OPTION2_SUBCODE"].GetNullAsEmptyString();
							OptionSetup.Subsystem = rows[index]["SUBSYSTEM"].GetNullAsEmptyString();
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
							// Only "Y" counts as members only; null or any other value gives
							// false.
							OptionSetup.MembersOnly = rows[index]["MEMBERS_ONLY_FLAG"].GetNullAsEmptyString() == "Y";

							// SHOPPING_CART_TAG and SHORT_NAME are optional columns and are read
							// only when the procedure returns them.
							if (prdLstResults.DataSet.Tables[1].Columns.Contains("SHOPPING_CART_TAG"))
							{
								OptionSetup.ShoppingCartTag = rows[index]["SHOPPING_CART_TAG"].GetNullAsEmptyString();
							}
                            
							if (prdLstResults.DataSet.Tables[1].Columns.Contains("SHORT_NAME"))
							{
								OptionSetup.ProductShortName = rows[index]["SHORT_NAME"].GetNullAsEmptyString();
							}

							// A mapping row without a matching cached view keeps zero prices and
							// no rate options.
							var productPrices = webProducts.Cast<ITmarWebProductView>().Where(oProduct => oProduct.ProductId == OptionSetup.ProductId).FirstOrDefault();
							if (productPrices!=null)
							{
								OptionSetup.ListPrice = productPrices.ListPrice;
								OptionSetup.ListSalePrice = productPrices.ListComparisonPrice;
								OptionSetup.MemberPrice = productPrices.MemberPrice;
								OptionSetup.MemberSalePrice = productPrices.MemberComparisonPrice;
								OptionSetup.Price = productPrices.YourPrice;
								OptionSetup.YourSalePrice = productPrices.YourComparisonPrice;
								OptionSetup.FormattedPrice = productPrices.YourPrice.ToString();
								//Price rate structure related options
								OptionSetup.YourRateOptions = GetMultipleRatecodesForRatestructure(productPrices.ProductId.ToString(), productPrices.YourPriceRateStructure, currencyCode);

						        if (productPrices.ListSaleEndDate >= ServerDateTime.Date)
						        {
						            OptionSetup.SalePriceEndDate = productPrices.ListSaleEndDate;
						        }
						        else if (productPrices.MemberSaleEndDate >= ServerDateTime.Date)
						        {
						            OptionSetup.SalePriceEndDate = productPrices.MemberSaleEndDate;
						        }
						        else if (productPrices.YourSaleEndDate >= ServerDateTime.Date)
						        {
						            OptionSetup.SalePriceEndDate = productPrices.YourSaleEndDate;
						        }
								OptionSetup.PackageDiscountPercentage = productPrices.PackageDiscountPercent;
							}

							// Availability comes from the mapping row's own columns, using the
							// same rules as the view-based helpers, and is skipped for "P" and "U"
							// rows.
							if (rows[index]["PRODUCT_TYPE_CODE"].GetNullAsEmptyString() != "P" && rows[index]["PRODUCT_TYPE_CODE"].GetNullAsEmptyString() != "U")
							{
								if (OptionSetup.Subsystem == "INV")
								{
									// Null inventory and threshold values count as 0, which turns
									// the limited-quantity flag off.
									int totalAvailableInventory = Convert.ToInt32(rows[index]["TOTALAVAILABLEINVENTORY"].GetNullAsZero());
									int limitedQtyThreshold = Convert.ToInt32(rows[index]["LIMITED_QTY_THRESHOLD"].GetNullAsZero());


									if (rows[index]["INVENTORIED_FLAG"].GetNullAsEmptyString() == "Y")
									{
										OptionSetup.NumberInStock = totalAvailableInventory;
									}
									else
									{
										OptionSetup.NumberInStock = 99999;
									}
                                    // AVAILABLE_DATE must be non-null, because Convert.ToDateTime
                                    // rejects DBNull. A null preorder date comes back as
                                    // DateTime.MinValue and fails the first test.
                                    DateTime AvailableDate = Convert.ToDateTime(rows[index]["AVAILABLE_DATE"]);
                                    DateTime NPADate = rows[index]["PREORDER_AVAILABLE_DATE"].GetNullAsDateTime();
                                    if (NPADate != DateTime.MinValue && NPADate > AvailableDate && NPADate > App.ServerDateTime)
                                    {
                                        OptionSetup.PreorderAvailable = true;
                                        OptionSetup.PreorderAvailableDate = NPADate;
                                    }

									OptionSetup.Discontinued = rows[index]["PRODUCT_STATUS_CODE"].GetNullAsEmptyString() == "D";
									OptionSetup.BackorderAvailable = rows[index]["ALLOW_BACKORDERS_FLAG"].GetNullAsEmptyString() == "Y";
									OptionSetup.NextInventoryAvailableDate = rows[index]["NEXT_INVENTORY_RECEIPT_DATE"].GetNullAsDateTime();
									OptionSetup.LimitedQuantityAvailable = totalAvailableInventory > 0 &&
																		   limitedQtyThreshold > 0 &&
																		   totalAvailableInventory <= limitedQtyThreshold;
								}
								else if (OptionSetup.Subsystem == "MTG")
								{
									int capacity = rows[index]["CAPACITY"].GetNullAsZero();

									int registrations = rows[index]["REGISTRATIONS"].GetNullAsZero();

									int meetingWaitListCapacity = rows[index]["WAIT_LIST_CAPACITY"].GetNullAsZero();

									int meetingWaitListRegistrations = rows[index]["WAIT_LIST_REGISTRATIONS"].GetNullAsZero();

									int limitedSeatsThreshold = rows[index]["LIMITED_SEATS_THRESHOLD"].GetNullAsZero();

									// Capacity 30 with 30 registrations is full and, given
									// waitlist room, waitlisted. Capacity 30 with 27 registrations
									// and a threshold of 5 flags limited seats with a count of 3.
									OptionSetup.MeetingFull = capacity <= registrations;

									OptionSetup.MeetingCancelled = rows[index]["PRODUCT_STATUS_CODE"].GetNullAsEmptyString() == "C";

									bool bMeetingSoldOut = (capacity - registrations) == 0;
									bool bMeetingWLSeatsAvailable = (meetingWaitListCapacity - meetingWaitListRegistrations) > 0;
									if (bMeetingSoldOut && bMeetingWLSeatsAvailable)
									{
										OptionSetup.MeetingWaitlistAvailable = true;
									}

									int regSeatsCount = (capacity - registrations);
									bool bMeetingLimitedSeatsAvailable = regSeatsCount > 0 &&
																		 limitedSeatsThreshold > 0 &&
																		 limitedSeatsThreshold >= regSeatsCount;

									if (bMeetingLimitedSeatsAvailable)
									{
										OptionSetup.MeetingLimitedSeatsAvailable = true;
										OptionSetup.MeetingAvailableSeatsCount = regSeatsCount;
									}
								}
							}
							OptionsMapping.Add(OptionSetup);
						}

						if (Options.Count > 0)
						{
							prdOutputDetailItem.Options = Options;
						}

						if (OptionsMapping.Count > 0)
						{
							prdOutputDetailItem.OptionsMapping = OptionsMapping;
						}
					}
				}
			}

			return prdOutputDetailItem;
		}
        
        internal static Int32 GetNextOrderLineNumber(IOrderDetails details)
        {
            Int32 max = 0;
            foreach (IOrderDetail detail in details)
			{
                if (detail.OrderLineNumber > max) max = detail.OrderLineNumber;
			}

            return max +1; 
        }

		/// <summary>
		/// Umbrella products compare on their minimum group comparison price, using the member
		/// price when members-only and the list price otherwise. Other products use MemberPrice
		/// when members-only and YourPrice otherwise.
		/// </summary>
		internal static decimal GetPriceToCompare(ITmarWebProductView p)
		{
			decimal priceToCompare = p.YourPrice;
            if ((p.ProductTypeCodeString == "U"))
            {
                if (p.MembersOnlyFlag)
                {
                    priceToCompare = p.MinimumGroupMemberComparisonPrice;
                    
                }
                else
                {
                    priceToCompare = p.MinimumGroupListComparisonPrice;
                }
            }
            else if (p.MembersOnlyFlag)
            {
                priceToCompare = p.MemberPrice;
            }
			return priceToCompare;

		}

        /// <summary>
        /// Request for the umbrella option lists and their option-to-product mapping, filtered by
        /// the current org, org unit and product id.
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
        /// Returns one legend icon for each active, web-available app code of the given type and
        /// subsystem that has a resource. IMAGE_URL is built as the subfolder and file name joined
        /// by a pipe. Type and Subsystem have their quotes doubled before formatting, and any
        /// failure is wrapped in a RuntimeException.
        /// </summary>
        public static GetLegendIconsOutput GetLegendInfoForType(string Type,string Subsystem)
        {
            GetLegendIconsOutput output = new GetLegendIconsOutput();
            string strSelect = string.Format(@"SELECT AR.RESOURCE_ID,(SUBFOLDER + '|' + FILE_NAME) AS IMAGE_URL,AC.DESCR AS TOOLTIP_TEXT,UPLOAD_ROOT  
                                      FROM APP_RESOURCE AR 
									  INNER JOIN APP_CODE AC  ON AC.RESOURCE_ID = AR.RESOURCE_ID 
                                            AND AC.TYPE = '{0}' 
                                            AND AC.ACTIVE_FLAG = 'Y' 
										AND AC.AVAILABLE_TO_WEB_FLAG = 'Y'
										AND AC.SUBSYSTEM = '{1}'", EscapeSqlLiteral(Type), EscapeSqlLiteral(Subsystem));
            try
            {
                SimpleRequest request = new SimpleRequest("LegendIcons", strSelect, null);
                IResultSet resultSet = App.GetData(request);
                var returnDataSet = resultSet.Unpack();
                foreach (DataRow row in returnDataSet.Tables[0].Rows)
                {
                    ImageItem iconItem = new ImageItem();
                    iconItem.ImageURL = row["IMAGE_URL"].GetNullAsEmptyString();
                    iconItem.ImageResourceID = Convert.ToInt64(row["RESOURCE_ID"]);
                    iconItem.AlternateText = row["TOOLTIP_TEXT"].GetNullAsEmptyString();
					iconItem.ResourceType = row["UPLOAD_ROOT"].GetNullAsEmptyString();
                    output.IconItems.Add(iconItem);
                }
                return output;
            }
            catch (Exception e)
            {
                throw new RuntimeException("Could not retrieve Get Legend Info For Type. See log for details", e);
            }
        }

        /// <summary>
        /// productId may be a comma-separated list, and every id is priced in one cache call. An
        /// empty result is logged at debug level and raised as a BusinessException, so callers
        /// never receive an empty list.
        /// </summary>
        public static ITmarWebProductViewList GetProductInfo(string productId, string qualifiedRS, string listRS, string memberRS, string prefCurrency, string baseCurrency)
        {
            ITmarWebProductViewList webProductInfo =
                ApplicationDataCache.GetWebEnabledProductsWithPriceFromCache(productId.Trim().Split(new[] { ',' }, StringSplitOptions.RemoveEmptyEntries),
                    qualifiedRS.Trim().Split(new[] { ',' }, StringSplitOptions.RemoveEmptyEntries), prefCurrency, baseCurrency, listRS, memberRS);

            if (webProductInfo == null || webProductInfo.Count == 0)
            {
                _logger.Debug("Cannot find product id " + productId);
                throw new BusinessException("Product is not a valid product");
            }

            return webProductInfo;
        }

        /// <summary>
        /// Joins the rate structures returned for the customer and bill-to pair at the local
        /// current time with commas: two structures "A" and "B" give "A,B".
        /// </summary>
        public static string GetQualifiedRateStructure(string MCID, int SCID, string BillMCID, int BillSCID)
        {
            OrderDefaultStructure rateStructure = new OrderDefaultStructure();

            ArrayList rsArray;
            DateTime transDate = DateTime.Now;
            rsArray = rateStructure.GetRateStructuresForCustomer(OrgId, OrgUnitId, MCID, SCID, BillMCID, BillSCID, transDate, string.Empty, string.Empty);
            return String.Join(",", rsArray.ToArray());
        }

        /// <summary>
        /// Finds the product's rate codes in the given structure whose subsystem RATE app code has
        /// Option1 set to "DAILY". Returns the first in cache order, or an empty string when none
        /// match.
        /// </summary>
        public static string GetDailyRateFromYourPrice(string subsystem, long productId, string reqCurrency, string baseCurrency, string rateStructure, string rateCode = "")
        {
            string dailyRateFound = "";
            // get the different rates assoc with this product and rate structure.
            var rateCodes = ApplicationDataCache.LoadProductPricesFromCacheByCurrency(productId.ToString(), rateStructure, baseCurrency, reqCurrency);
            // get the list of valid daily rates (rate cateogry DAILY) in rate codes for this subsystem. (new option1=DAILY flag)
            var dayRates = ApplicationDataCache.ApplicationCodes(subsystem, "RATE");
            var dailyRateList = dayRates.Cast<IApplicationCode>().Where(x => x.Option1 == "DAILY").Select(y => y.Code).ToList();
            // compare the product rates with the daily rate list to see which daily rates are assoc. with this product.
            var foundRate = rateCodes.Where(o => dailyRateList.Contains(o.RateCode)).Select(o => o.RateCode).ToList();

            if (foundRate.Count() > 0) dailyRateFound = foundRate[0];

            return dailyRateFound;
        }

        /// <summary>
        /// True when GetDailyRateFromYourPrice finds any daily rate code.
        /// </summary>
        public static bool CheckIfYourPriceHasDailyRates(string subsystem, long productId, string reqCurrency, string baseCurrency, string rateStructure, string rateCode = "")
        {
            string foundRate = GetDailyRateFromYourPrice(subsystem, productId, reqCurrency, baseCurrency, rateStructure, rateCode);
            return foundRate.Length > 0;
        }

        /// <summary>
        /// Lists product ids with daily_flag 'Y' for the subsystem and parent product, with quotes
        /// doubled in both inputs. Returns null, not an empty list, when nothing matches.
        /// </summary>
        public static List<String> GetListOfDailyProducts(string subsystem, string parent_product)
        {
            List<String> productList;
            string strSelect = String.Format(@"select Product_id from web_product_info where subsystem = '{0}' 
                                                and parent_product = '{1}' and daily_flag = 'Y' ", EscapeSqlLiteral(subsystem), EscapeSqlLiteral(parent_product));

            SimpleRequest request = new SimpleRequest("DailyProducts", strSelect, null);
            IResultSet resultSet = App.GetData(request);
            var returnDataSet = resultSet.Unpack();
            if (returnDataSet.Tables.Count == 0 || returnDataSet.Tables[0].Rows.Count == 0) productList = null;
                else productList = returnDataSet.Tables[0].AsEnumerable().ToList().Select(x => x["Product_id"].ToString()).ToList();
            return productList;
        }

        /// <summary>
        /// Prices every id in one GetProductInfo call, which throws a BusinessException when none
        /// are found. Each resulting view becomes one DailyProductList entry carrying the requested
        /// currency code.
        /// </summary>
        public static EntityCollection<DailyProductList> BuildDailyProductListForCustomer(List<String> ProductIds,
            string qualifiedRS, string listRS, string memberRs, string currencyCode, string baseCurrency)
        {
            EntityCollection<DailyProductList> newList = new EntityCollection<DailyProductList>();
            ITmarWebProductViewList webProductInfo = GetProductInfo(String.Join(",", ProductIds), qualifiedRS, listRS, memberRs, currencyCode, baseCurrency);
                // rate structure and currency code req.
            foreach (ITmarWebProductView p in webProductInfo)
            {
                newList.Add(new DailyProductList
                    {
                        ProductId = p.ProductId,
                        ProductName = p.LongName,
                        YourPrice = p.YourPrice,
                        YourPriceRateStructure = p.YourPriceRateStructure,
                        YourPriceRateCode = p.YourPriceRateCode,
                        CurrencyCode = currencyCode,
                        RepeatedEventId = p.RepeatedEventID,
                        StartDate = p.MeetingStartDate,
                        EndDate = p.MeetingEndDate
                    });
            }
            return newList;
        }

        /// <summary>
        /// Builds the OLS_SEARCH_PRODUCT request from the filter. ORG_ID, ORG_UNIT_ID,
        /// SEARCH_KEYWORD and ADVANCED_SEARCH are always sent; the other parameters are sent only
        /// when the filter supplies them.
        /// </summary>
        public static IStoredProcedureRequest GetProductListingSPRequest(ProductListingFilter filter)
        {
            // Set parameters that will be always provided
            StoredProcedureRequest request = new StoredProcedureRequest("OLS_SEARCH_PRODUCT");

            AddInputParam(request, "ORG_ID", OrgId);
            AddInputParam(request, "ORG_UNIT_ID", OrgUnitId);
            
            // Set parameters for Navigation Bar queries
            var searchKeyword = (string.IsNullOrEmpty(filter.SearchKeyword))?null:filter.SearchKeyword;
            AddInputParam(request, "SEARCH_KEYWORD",searchKeyword);
            // A sub-facet or sub-topic is sent only together with its parent facet or topic.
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
			
			// Set input to sort output, only if not sorting by price.
			// We will pull the price from a C# app controlled logic, because it does not belong to database side.
			var sortingByPrice = filter.SortType == "PRICE_ASC" || filter.SortType == "PRICE_DESC";
			if (!string.IsNullOrEmpty(filter.SortType) && !sortingByPrice)
				AddInputParam(request, "SORT_KEYWORD", filter.SortType);

            // Set parameters for Advanced Search queries
            bool isAdvancedSearch = !(string.IsNullOrEmpty(filter.ItemName) && string.IsNullOrEmpty(filter.Description) && string.IsNullOrEmpty(filter.ProductKeyword) && string.IsNullOrEmpty(filter.ProductClass)) || !string.IsNullOrEmpty(filter.Category);
            AddInputParam(request, "ADVANCED_SEARCH", isAdvancedSearch ? "1" : "0");
            if (isAdvancedSearch)
            {
                AddInputParamIfNotNull(request, "PRODUCT_NAME", filter.ItemName);
                AddInputParamIfNotNull(request, "PRODUCT_DESCR", filter.Description);
                AddInputParamIfNotNull(request, "PRODUCT_KEYWORD", filter.ProductKeyword);
                AddInputParamIfNotNull(request, "CLASSIFIED_AS", filter.ProductClass);
                if (!string.IsNullOrEmpty(filter.Category))
                {   // If Category is filled in then Topic & SubTopic will be filled in automatically in selector
                    AddInputParam(request, "TOPIC", filter.Category);
                    AddInputParamIfNotNull(request, "SUB_TOPIC", filter.SubCategory);
                }
            }

            // Set parameters to filter output
            AddInputParamIfNotNull(request, "COMMA_SEPARATED_PRODUCT_IDS", filter.ProductIds);
            AddInputParamIfNotNull(request, "COMMA_SEPARATED_SUBSYSTEMS", filter.Subsystems);
            AddInputParamIfNotNull(request, "COMMA_SEPARATED_PRODUCT_CATEGORIES", filter.ProductCategories);
            AddInputParamIfNotNull(request, "COMMA_SEPARATED_PRODUCT_CLASSES_INCLUDE", filter.ProductClassesInclude);
            AddInputParamIfNotNull(request, "COMMA_SEPARATED_PRODUCT_CLASSES_EXCLUDE", filter.ProductClassesExclude);
            // The nullable flag becomes 1 or 0 through the int overload. When it is null, the
            // parameter is not sent at all.
            if (filter.ExcludePrimaryMbrGroup != null)
            {
                var excludePrimaryMbrGroup = ((bool)filter.ExcludePrimaryMbrGroup) ? 1 : 0;
                AddInputParam(request, "EXCLUDE_PRIMARY_MBR_GROUP", excludePrimaryMbrGroup);
            }

            return request;
        }

        /// <summary>
        /// Skips both null and empty values, so an empty filter field sends no parameter.
        /// </summary>
        public static void AddInputParamIfNotNull(IStoredProcedureRequest request, string paramName, string paramValue)
        {
            if (string.IsNullOrEmpty(paramValue)) return;

            AddInputParam(request, paramName, paramValue);
        }

        /// <summary>
        /// Unlike AddInputParamIfNotNull, this adds the parameter even when the value is null.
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

        #region Private
        /// <summary>
        /// Builds "Error in &lt;method&gt; : " followed by the user-friendly message when present,
        /// or else every non-empty validation message, each followed by ", ". Messages "A" and "B"
        /// give "Error in GenerateNavigationBar : A, B, ". A null result gives just the prefix. It
        /// always ends by throwing the exception from ValidationHelpers.CreateException.
        /// </summary>
        internal static void ThrowFriendlyMessage(IQueryResult queryResult, string methodName)
        {
            string result = "Error in " + methodName + " : ";
            if (queryResult != null)
            {
                // use the User Friendly Message if present
                if (!String.IsNullOrEmpty(queryResult.UserFriendErrorMessage))
                {
                    result += queryResult.UserFriendErrorMessage;
                }
                else
                {
                    for (int i = 0; i < queryResult.ValidationMessages.Count; i++)
                    {
                        if (!String.IsNullOrEmpty(queryResult.ValidationMessages[i]))
                        {
                            result += queryResult.ValidationMessages[i] + ", ";
                        }
                    }
                }
            }

            throw ValidationHelpers.CreateException(result);
        }

        /// <summary>
        /// Doubles every single quote so the value fits inside a quoted SQL literal: it's becomes
        /// it''s. A null value stays null.
        /// </summary>
        private static string EscapeSqlLiteral(string value)
        {
            return value == null ? null : value.Replace("'", "''");
        }

        /// <summary>
        /// Orders marketing items by YourPrice, lowest first, treating null as 0.
        /// </summary>
        private static int ComparePriceAscending(ProductMarketingItem x, ProductMarketingItem y)
        {
            return (x.YourPrice ?? 0).CompareTo(y.YourPrice ?? 0);
        }

        /// <summary>
        /// Reverses the operands so the highest YourPrice comes first. Null counts as 0.
        /// </summary>
        private static int ComparePriceDescending(ProductMarketingItem x, ProductMarketingItem y)
        {
            return (y.YourPrice ?? 0).CompareTo(x.YourPrice ?? 0);
        }

        /// <summary>
        /// Turns a 1-based page into a half-open [begin, end) range clamped to totalCount. With 45
        /// items and a page size of 20, page 1 gives 0 to 20 and page 3 gives 40 to 45. Page 4
        /// gives begin 60 with end clamped to 45, then raised to 60, so the range is empty.
        /// </summary>
        public static void GetBeginAndEndForLoop(int totalCount, int pageSize, int pageNumber, out int begin, out int end)
        {
            begin = 0;
            end = totalCount;

            if (pageNumber == 1)
            {
                if (totalCount > pageSize)  end = pageSize;
            }
            else
            {
                begin = (pageNumber - 1) * pageSize;
                end = pageNumber*pageSize;
                if (end > totalCount) end = totalCount;
            }

            if (end < begin) end = begin;
        }

		/// <summary>
		/// Given a currency code, returns the product's currency symbol
		/// </summary>
		/// <param name="currencyCode"></param>
		/// <returns></returns>
		private static string GetCurrencySymbol(string currencyCode)
		{
			// Returns the cached symbol for the currency. When the currency is unknown or has no
			// symbol, it returns the code itself, so "XYZ" without a symbol is returned as "XYZ".
			string result = string.Empty;

			var currency = ApplicationDataCache.Currency(currencyCode);

			if (currency != null)
			{
				result = currency.CurrencySymbol;
			}

			if (string.IsNullOrEmpty(result))
			{
				result = currencyCode;
			}

			return result;
		}

		/// <summary>
		/// Returns null for null input. Otherwise it copies the detail's fields, turning null
		/// strings into empty strings, and starts each option list as a new empty collection.
		/// Non-empty price and umbrella option lists are copied into new collections that hold the
		/// same element objects.
		/// </summary>
		private static ProductRelatedDetails GenerateRelatedProductDetails(ProductListingDetailOutput fullPrdDetail)
		{
			if (fullPrdDetail == null) return null;
			var prdDetailRelated = new ProductRelatedDetails
			{
				ProductID = fullPrdDetail.ProductID,
				ProductCode = fullPrdDetail.ProductCode ?? String.Empty,
				ProductClassCode = fullPrdDetail.ProductClassCode ?? String.Empty,
				ProductName = fullPrdDetail.ProductName ?? String.Empty,
				Alternate1LargeImageFileName = fullPrdDetail.Alternate1LargeImageFileName ?? String.Empty,
				Alternate1SmallImageFileName = fullPrdDetail.Alternate1SmallImageFileName ?? String.Empty,
				Alternate2LargeImageFileName = fullPrdDetail.Alternate2LargeImageFileName ?? String.Empty,
				Alternate2SmallImageFileName = fullPrdDetail.Alternate2SmallImageFileName ?? String.Empty,
				BeginDate = fullPrdDetail.BeginDate,
				CurrencySymbol = fullPrdDetail.CurrencySymbol ?? String.Empty,
				DisplayGroupSalePrice = fullPrdDetail.DisplayGroupSalePrice,
				EndDate = fullPrdDetail.EndDate,
				GroupMaxListPrice = fullPrdDetail.GroupMaxListPrice,
				GroupMaxMemberPrice = fullPrdDetail.GroupMaxMemberPrice,
				GroupMinListPrice = fullPrdDetail.GroupMinListPrice,
				GroupMinMemberPrice = fullPrdDetail.GroupMinMemberPrice,
				GroupSaleEndDate = fullPrdDetail.GroupSaleEndDate,
				IsUmbrellaProduct = fullPrdDetail.IsUmbrellaProduct,
				LargeImageFileName = fullPrdDetail.LargeImageFileName ?? String.Empty,
				ListPrice = fullPrdDetail.ListPrice,
				ListSalePrice = fullPrdDetail.ListSalePrice,
				LongDescription = fullPrdDetail.LongDescription ?? String.Empty,
				MemberPrice = fullPrdDetail.MemberPrice,
				MemberSalePrice = fullPrdDetail.MemberSalePrice,
				MembersOnly = fullPrdDetail.MembersOnly,
				PackageDiscountPercentage = fullPrdDetail.PackageDiscountPercentage,
				RelatedListPriceOptions = new EntityCollection<PriceItem>(),
				RelatedMemberPriceOptions = new EntityCollection<PriceItem>(),
				RelatedYourPriceOptions = new EntityCollection<PriceItem>(),
				SalePriceEndDate = fullPrdDetail.SalePriceEndDate,
				ShortDescription = fullPrdDetail.ShortDescription ?? String.Empty,
				SmallImageFileName = fullPrdDetail.SmallImageFileName ?? String.Empty,
				Subsystem = fullPrdDetail.Subsystem ?? String.Empty,
				UmbrellaOptions = new EntityCollection<ProductOptionItem>(),
				UmbrellaOptionsMapping = new EntityCollection<ProductOptionSetup>(),
				YourPrice = fullPrdDetail.YourPrice,
				YourSalePrice = fullPrdDetail.YourSalePrice,
			};

			if (fullPrdDetail.ListPriceOptions != null && fullPrdDetail.ListPriceOptions.Count > 0)
        	{
				prdDetailRelated.RelatedListPriceOptions = fullPrdDetail.ListPriceOptions.Select(price => price).ToEntityCollection();
        	}

			if (fullPrdDetail.MemberPriceOptions != null && fullPrdDetail.MemberPriceOptions.Count > 0)
        	{
				prdDetailRelated.RelatedMemberPriceOptions = fullPrdDetail.MemberPriceOptions.Select(price => price).ToEntityCollection();
        	}

			if (fullPrdDetail.YourPriceOptions != null && fullPrdDetail.YourPriceOptions.Count > 0)
        	{
				prdDetailRelated.RelatedYourPriceOptions = fullPrdDetail.YourPriceOptions.Select(price => price).ToEntityCollection();
        	}

			if (fullPrdDetail.Options != null && fullPrdDetail.Options.Count > 0)
        	{
				prdDetailRelated.UmbrellaOptions = fullPrdDetail.Options.Select(opt => opt).ToEntityCollection();
        	}

			if (fullPrdDetail.OptionsMapping != null && fullPrdDetail.OptionsMapping.Count > 0)
        	{
				prdDetailRelated.UmbrellaOptionsMapping = fullPrdDetail.OptionsMapping.Select(opm => opm).ToEntityCollection();
        	}

			return prdDetailRelated;
		}

		/// <summary>
		/// Memoised under a key built from product id, rate structures and currency, such as
		/// "UpdateRelatedProducts_42_A,B_USD". The same product asked for in another currency is
		/// looked up separately.
		/// </summary>
		internal static EntityCollection<ProductRelation> UpdateRelatedProducts(string productId, string rateStructures, string requestedCurrency)
		{

            string cachekey = String.Format("UpdateRelatedProducts_{0}_{1}_{2}", productId, rateStructures, requestedCurrency);
                
            var outputList = ContextCache.GetOrAdd(cachekey, () => UpdateRelatedProductsFromDB(productId, rateStructures, requestedCurrency));

		    return outputList == null ? null : outputList.ToEntityCollection();
		}

		/// <summary>
		/// Builds cross-sell entries from the product's relations. Returns null for an empty id or
		/// when the product has no relations, and an empty list when relations exist but none
		/// qualify.
		/// </summary>
		internal static List<ProductRelation> UpdateRelatedProductsFromDB(string productId, string rateStructures, string requestedCurrency)
		{
			if (String.IsNullOrEmpty(productId))
			{
				return null;
			}
            var relations = (IProductRelations)GetCollection(OrgId, OrgUnitId, NamespaceEnum.Product, "ProductRelations");
			relations.Filter.Add("ProductId", productId);
			relations.Fill();

			if (relations != null && relations.Count > 0)
			{
				List<ProductRelation> newCollection = new List<ProductRelation>();
				ProductRelation crossSellRelation = null;
				foreach (IProductRelation relation in relations)
				{
					// Only relations with type "CROSS" (case-sensitive here, unlike the
					// 301REDIRECT check) whose start and end dates are valid are used.
					if (relation.RelationTypeCodeString.Equals("CROSS") && relation.IsStartDateValid && relation.IsEndDateValid)
					{
					    crossSellRelation = new ProductRelation
					    {
					        RelatedProductId = relation.RelatedProductId,
					        StartDate = relation.StartDate,
					        ExpirationDate = relation.ExpirationDate,
					        ShortDescr = relation.Description,
					        RelationType = relation.RelationTypeCodeString,
					        ProductDetails = new EntityCollection<ProductRelatedDetails>()
					    };

					    // Get full product details for the related product
					    ProductListingDetailOutput fullPrdDetail = null;
					    try
					    {
					        // Each related product gets a full detail build, with all its cache
					        // and collection lookups, so the cost grows with the number of
					        // cross-sell relations.
					        fullPrdDetail = GenerateProductListingDetail(Convert.ToInt32(crossSellRelation.RelatedProductId), rateStructures, requestedCurrency);
					    }
					    catch (Exception ex)
					    {
					        // A failure for one related product is logged and that relation is
					        // skipped, so one bad product does not fail the whole list.
					        _logger.ErrorException(string.Format("Was not able to get product details for related product id {0}", crossSellRelation.RelatedProductId), ex); 
					   }

					    // GenerateProductListingDetail returns null only for a language mismatch.
					    // Its 404 and redirect outputs are non-null, so those relations are kept
					    // with mostly empty details.
					    if (fullPrdDetail != null)
					    {
					        // Complete my given ProductRelatedDetails with the gathered info found in ProductListingDetailOutput
					        ProductRelatedDetails prdDetailRelated = GenerateRelatedProductDetails(fullPrdDetail);
					        if (prdDetailRelated != null)
					        {
					            crossSellRelation.ProductDetails.Add(prdDetailRelated);
					            newCollection.Add(crossSellRelation);
					        }
					    }
					}
				}
				return newCollection;
			}
			return null;
		}
#endregion
	}
}
