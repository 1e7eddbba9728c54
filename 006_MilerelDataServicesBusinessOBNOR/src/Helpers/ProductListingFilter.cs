/*
 * Carries the settable criteria for filtering and sorting a product listing, with no logic of its
 * own. Every property starts as null, so unset criteria stay distinguishable from values that were
 * given.
 */
namespace Milerel.DataServices.Business.OBNORA.Helpers
{
	public class ProductListingFilter
	{
		public string SearchKeyword { get; set; }
		public string Facet { get; set; }
		public string SubFacet { get; set; }
		public string Topic { get; set; }
		public string SubTopic { get; set; }
		public string ItemName { get; set; }
		public string Description { get; set; }
		public string ProductKeyword { get; set; }
		public string ProductClass { get; set; }
		public string Category { get; set; }
		public string SubCategory { get; set; }
		public string SortType { get; set; }

		public string ProductIds { get; set; }
		public string Subsystems { get; set; }
		public string ProductClassesInclude { get; set; }
		public string ProductClassesExclude { get; set; }
		public string ProductCategories { get; set; }
		/// <summary>
		/// Being nullable lets "not specified" differ from an explicit false.
		/// </summary>
		public bool? ExcludePrimaryMbrGroup { get; set; }
	}
}
