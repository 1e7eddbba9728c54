/*
 * Builds a navigation bar for the product faceting hierarchy. The service input is copied into a
 * ProductListingFilter, and ProductHelpers turns that filter into a product listing stored
 * procedure request. A COUNT_ONLY input of 1 is added to that request before it is wrapped in a
 * QueryRequest. ProductHelpers.GenerateNavigationBar then produces the returned entity. No state
 * is kept between calls.
 */
using Milerel.DataServices.Business.Base;
using Milerel.Persistence;
using Milerel.DataServices.Common.Interfaces;
using CALNENIX.API.Interfaces;
using CALNENIX.Enumerations;
using CALNENIX.SqlObjects;
using System.Data.Services;
using Milerel.Logging;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Business.OBNORA.Helpers;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    /// <summary>
    /// serviceOperation GetNavigationBar
    /// Returns a navigation bar of Product Faceting Hierarchy
    /// </summary> 
    internal class GetNavigationBar : IServiceOperationManager
    {
        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {
            NavigationBarInput input = (NavigationBarInput)entity;
            var filter = CreateFilter(input);
            var request = ProductHelpers.GetProductListingSPRequest(filter);
            // Added after GetProductListingSPRequest has built the request from the filter, so it
            // sits alongside the filter's own parameters when GenerateNavigationBar runs it.
            ProductHelpers.AddInputParam(request, "COUNT_ONLY", 1);
            var output = ProductHelpers.GenerateNavigationBar(new QueryRequest(request));
            return output;
        }
        private ProductListingFilter CreateFilter(NavigationBarInput input)
        {
            // The free text and facet fields map one to one; the Predefined* input fields feed the
            // id, subsystem, class and category restrictions.
            var filter = new ProductListingFilter()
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
            return filter;
        }
    }
}
