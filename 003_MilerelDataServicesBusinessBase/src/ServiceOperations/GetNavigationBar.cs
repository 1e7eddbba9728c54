/*
 * Produces navigation-bar data from the same product listing request that listings use, asking
 * only for counts. The input's search and facet fields are copied into a ProductListingFilter, and
 * ProductHelpers turns that filter into a stored-procedure request. COUNT_ONLY is then set to 1,
 * and GenerateNavigationBar runs the query and builds the result.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Persistence;
using CALNENIX.SqlObjects;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    /// <summary>
    /// Business class for GetNavigationBar WebServiceOperation
    /// </summary>
    class GetNavigationBar : IServiceOperationManager
    {
        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {
            
            NavigationBarInput input = (NavigationBarInput)entity;
            ProductListingFilter filter = CreateFilter(input);
            IStoredProcedureRequest spRequest = ProductHelpers.GetProductListingSPRequest(filter);
            // Added after the filter-based request is built; apart from SortType, this is the only
            // difference from the request GetProductListing sends.
            ProductHelpers.AddInputParam(spRequest, "COUNT_ONLY", 1);
            return ProductHelpers.GenerateNavigationBar(new QueryRequest(spRequest));
        }

        /// <summary>
        /// Mirrors the filter in GetProductListing except that SortType is left null, so no sort
        /// value from the input reaches the request.
        /// </summary>
        private ProductListingFilter CreateFilter(NavigationBarInput input)
        {
            // ProductType and ProductSubType map onto Facet and SubFacet, and each Predefined list
            // onto the matching plural filter property.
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
                SortType = null,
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
