/*
 * Returns one page of a filtered product listing. Sort type, page number, page size, rate
 * structures and currency each get a default when missing. The input is copied into a
 * ProductListingFilter that ProductHelpers turns into a stored-procedure request. The sort type
 * then picks the generator: the two price sorts go to GenerateProductListingSortedByPrice with an
 * ascending flag, and every other value goes to GenerateProductListing.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Persistence;
using CALNENIX.SqlObjects;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    /// <summary>
    /// Business class for GetProductListing WebServiceOperation
    /// </summary>
    class GetProductListing : IServiceOperationManager
    {
        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {
            ProductListingInput input = (ProductListingInput)entity;
            // Any non-empty value is kept as given, even one that is not a known sort name; only
            // PRICE_ASC and PRICE_DESC get special handling below.
            string sortType = "MOST_RELEVANT";
            if (!string.IsNullOrEmpty(input.SortType))
                sortType = input.SortType;
            int pageNum = 1;
            // PageNumber is nullable, and comparing null with 0 is false, so null, 0 and negative
            // values all keep the default of 1, and .Value is read only when a value exists.
            // Example: PageNumber -3 gives pageNum 1.
            if (input.PageNumber > 0)
                pageNum = input.PageNumber.Value;
            int pageSize = 10;
            // Same rule as the page number: a null or non-positive page size gives 10.
            if (input.PageSize > 0)
                pageSize = input.PageSize.Value;
            string rateStructure = string.IsNullOrEmpty(input.RateStructures) ?    //stored list of rate structures.
                ProductHelpers.DefaultRateStructures : input.RateStructures;
            string currencyCode = string.IsNullOrEmpty(input.CurrencyCode) ?
                ProductHelpers.BaseCurrency : input.CurrencyCode;
            ProductListingFilter filter = CreateFilter(input);
            QueryRequest request = new QueryRequest(ProductHelpers.GetProductListingSPRequest(filter));
            // The comparison is case-sensitive, so "price_asc" falls through to
            // GenerateProductListing with that string as its sort type.
            if (sortType == "PRICE_ASC" || sortType == "PRICE_DESC")
            {
                return ProductHelpers.GenerateProductListingSortedByPrice(request, pageNum, pageSize,
                    rateStructure, currencyCode, sortType == "PRICE_ASC");
            }
            return ProductHelpers.GenerateProductListing(request, pageNum, pageSize, rateStructure, currencyCode, sortType);
        }

        /// <summary>
        /// The filter still carries the raw input SortType, which can be null even though sortType
        /// above defaulted to MOST_RELEVANT.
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
