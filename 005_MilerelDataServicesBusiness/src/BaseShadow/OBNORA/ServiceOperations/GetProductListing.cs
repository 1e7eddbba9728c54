/*
 * Runs a product listing search. It fills in defaults for sort, paging, rate structures and
 * currency, copies the search criteria into a ProductListingFilter, and hands ProductHelpers a
 * query built from that filter. The two price sorts go to a dedicated helper that takes an
 * ascending flag; every other sort key is passed through as given. The helper's Base-model
 * ProductListingOutput is returned unchanged.
 */
namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    using Common.Interfaces;
    using Milerel.DataServices.Business.Base.Helpers;
    using Milerel.DataServices.Business.OBNORA.Helpers;
    using Milerel.DataServices.EF.Model.OBNORA.DataModel;
    using ProductListingOutput = Milerel.DataServices.EF.Model.Base.DataModel.ProductListingOutput; // 003's helpers answer with the Base model's entity
    using Persistence;
    using CALNENIX.API.ProductSearch;
    using CALNENIX.API.Core;
    using CALNENIX.SqlObjects;


    class GetProductListing : IServiceOperationManager
    {
        /// <summary>
        /// This method perform product listing based on the provided input
        /// </summary>
        /// <param name="provider">Service State manager</param>
        /// <param name="entity">Input for product listing service</param>
        /// <returns>Returns product listing ds service result instance</returns>
        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {
            // The direct cast throws InvalidCastException when the entity is not a
            // ProductListingInput.
            var input = (ProductListingInput)entity;

            //Defaulting sort order
            var orderBy = "MOST_RELEVANT";
            // A null or empty SortType keeps the default "MOST_RELEVANT" key.
            if (!string.IsNullOrEmpty(input.SortType))
            {
                orderBy = input.SortType;
            }

            //Defaulting page number and page size
            var pageNumber = 1;
            // Null, zero or negative page numbers fall back to 1; for example, PageNumber = -3
            // requests page 1.
            if (input.PageNumber.GetValueOrDefault() > 0)
            {
                pageNumber = input.PageNumber.GetValueOrDefault();
            }

            var pageSize = 10;
            // The page size follows the same rule with a default of 10; PageSize = 0 gives 10
            // items per page.
            if (input.PageSize.GetValueOrDefault() > 0)
            {
                pageSize = input.PageSize.GetValueOrDefault();
            }

            // Empty strings count as missing, so "" uses the helper's default rate structures or
            // base currency.
            var rateStructures = !string.IsNullOrEmpty(input.RateStructures)
                                    ? input.RateStructures
                                    : ProductHelpers.DefaultRateStructures;

            var currencyCode = !string.IsNullOrEmpty(input.CurrencyCode)
                                      ? input.CurrencyCode
                                      : ProductHelpers.BaseCurrency;

            var filters = CreateFilter(input);
            // The query is built from the filter alone; paging, pricing and sorting are passed to
            // the listing helpers separately.
            var queryRequest = new QueryRequest(ProductHelpers.GetProductListingSPRequest(filters), null);

            ProductListingOutput result;

            //Price sorting is handled separately
            if (orderBy == "PRICE_ASC" || orderBy == "PRICE_DESC")
            {
                result = ProductHelpers.GenerateProductListingSortedByPrice(queryRequest, pageNumber, pageSize,
                                                                      rateStructures, currencyCode, orderBy == "PRICE_ASC");
            }
            else
            {
                result = ProductHelpers.GenerateProductListing(queryRequest, pageNumber, pageSize, rateStructures,
                                                               currencyCode, orderBy);
            }

            return result;
        }

        /// <summary>
        /// Maps the input onto the filter, renaming ProductType and ProductSubType to Facet and
        /// SubFacet and the Predefined lists to their filter names. SortType is the raw input
        /// value, so it can be null even when the listing itself is sorted by the default key.
        /// </summary>
        private ProductListingFilter CreateFilter(ProductListingInput input)
        {
            return new ProductListingFilter
            {
                SearchKeyword = input.SearchKeyword,
                Facet = input.ProductType,
                SubFacet = input.ProductSubType,
                Topic = input.Topic,
                SubTopic = input.SubTopic,
                ItemName = input.ItemName,
                Description = input.Description,
                ProductKeyword = input.ProductKeyword,
                ProductClass = input.ProductClass,
                Category = input.Category,
                SubCategory = input.SubCategory,
                SortType = input.SortType,
                ProductIds = input.PredefinedProductIds,
                Subsystems = input.PredefinedSubsystems,
                ProductClassesInclude = input.PredefinedProductClassesInclude,
                ProductClassesExclude = input.PredefinedProductClassesExclude,
                ProductCategories = input.PredefinedProductCategories,
                ExcludePrimaryMbrGroup = input.ExcludePrimaryMbrGroup
            };
        }
    }
}
