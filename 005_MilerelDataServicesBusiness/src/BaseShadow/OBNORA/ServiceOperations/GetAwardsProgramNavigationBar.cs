/*
 * Builds a flat navigation list for award programs from the rows a stored procedure returns. Rows
 * become listing items, which are grouped by program type, then category, then subcategory. Each
 * type, category and named subcategory adds a header item with its count, followed by its
 * children, so the list order encodes the tree depth first. Awards with no category are added as
 * individual items under their type. Awards with no subcategory are added only when their category
 * also has a named subcategory.
 */
using System.Linq;
using System.Data.Objects.DataClasses;
using System.Collections.Generic;
using Milerel.DataServices.Business.Base;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.Persistence;
using Milerel.Logging;
using System.Data;


namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    internal class GetAwardsProgramNavigationBar : IServiceOperationManager
    {

        static readonly Logger _logger = LogManager.GetCurrentClassLogger();


        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {

            GetAwardsProgramNavigationBarInput input = (GetAwardsProgramNavigationBarInput)entity;

            // The rows are materialized into a list because the grouping below enumerates them
            // several times.
            var awards = LoadAwardsProgramsFromDatabase(input)
                            .Cast<DataRow>()
                            .Select(row => CreateAwardsProgramListingItem(row))
                            .ToList();

            var output = new GetAwardsProgramNavigationBarOutput()
                {
                    NavigationItems = GetNavigationItems(awards)
                };

            return output;
        }
         


        /// <summary>
        /// Type groups keep the order in which each type first appears in the procedure's rows,
        /// since GroupBy preserves first-appearance order.
        /// </summary>
        private EntityCollection<AwardsProgramNavigationItem> GetNavigationItems(IEnumerable<AwardsProgramListingItem> awardsPrograms)
        {
            _logger.Debug("Creating AwardsProgramNavigationItem list from AwardsProgramListingItem list");
            var navigationItems = new EntityCollection<AwardsProgramNavigationItem>();

            // first level categories i.e ProgramTypeCode 
            var typeGroups = awardsPrograms.GroupBy(a => a.ProgramTypeCode);

            _logger.Debug("Grouping by ProgramTypeCode");
            foreach (var typeGroup in typeGroups)
            {
                // The type header's ItemsCount counts every award of that type, including those
                // with no category.
                navigationItems.Add(new AwardsProgramNavigationItem
                    {
                        ProgramTypeCode = typeGroup.Key,
                        ItemsCount = typeGroup.Count()
                    });

                _logger.Trace("Adding category items to {0} group", typeGroup.Key);
                // The type's category and award items are appended right after its header, so the
                // header comes before its children.
                AddCategoryItems(typeGroup, navigationItems);
            };

            _logger.Debug("Done building navigation items.");
            return navigationItems;
        }

        
        private void AddCategoryItems(
            IGrouping<string, AwardsProgramListingItem> typeGroup, 
            EntityCollection<AwardsProgramNavigationItem> navigationItems)
        {
            // Categories are sorted in descending order. A null or empty key compares lowest, so
            // named categories come first and category-less awards come last within the type.
            var categoryGroups = typeGroup
                                        .GroupBy(tg => tg.ProgramCategoryCode)
                                        .OrderByDescending(cg => cg.Key);

            foreach (var categoryGroup in categoryGroups)
            {
                // For example, a type with categories "Y", "X" and one award with no category
                // yields: type header (3), Y header, Y's subitems, X header, X's subitems, then
                // the uncategorized award.
                if (!string.IsNullOrEmpty(categoryGroup.Key))
                {
                    _logger.Trace("Adding category item for {0} group.", categoryGroup.Key);
                    navigationItems.Add(new AwardsProgramNavigationItem
                        {
                            ProgramTypeCode = typeGroup.Key,
                            ProgramCategoryCode = categoryGroup.Key,
                            ItemsCount = categoryGroup.Count()
                        });

                    // Only check for subcodes in this category if it's a real category and not null
                    AddSubcategoryItems(typeGroup, categoryGroup, navigationItems);
                    continue;
                }

                // if CategoryCode is null/empty, must be top level award
                // CategoryCode null group will have at least 1 (should have just 1), add parentless item for each
                foreach (var orphanedItem in categoryGroup)
                {
                    // Each uncategorized award is added as its own item with its id and name,
                    // directly under the type header.
                    navigationItems.Add(CreateOrphanNavigationItem(orphanedItem));
                }
            }
        }

        private void AddSubcategoryItems(
            IGrouping<string, AwardsProgramListingItem> typeGroup, 
            IGrouping<string, AwardsProgramListingItem> categoryGroup, 
            EntityCollection<AwardsProgramNavigationItem> navigationItems)
        {

            // Descending order again places named subcodes before the null and empty ones. Because
            // of this, the flag below is already set by the time the subcode-less group is
            // reached.
            var subcategoryGroups = categoryGroup
                                        .GroupBy(cg => cg.ProgramCategorySubcode)
                                        .OrderByDescending(scg => scg.Key);

            // tracks whether a real subcategory was found, so the award items without one are added explicitly
            bool nullSubcategoriesFound = false;

            foreach (var subcategoryGroup in subcategoryGroups)
            {
                // For example, category X holding awards with subcodes "S1", "S1" and none yields
                // an X header (3), an S1 header (2), and one item for the award with no subcode.
                if (!string.IsNullOrEmpty(subcategoryGroup.Key))
                {
                    _logger.Trace("Adding sub category item for group {0}", subcategoryGroup.Key);
                    navigationItems.Add(new AwardsProgramNavigationItem
                        {
                            ProgramTypeCode = typeGroup.Key,
                            ProgramCategoryCode = categoryGroup.Key,
                            ProgramCategorySubcode = subcategoryGroup.Key,
                            ItemsCount = subcategoryGroup.Count()
                        });

                    // Despite its name, this flag records that a named subcategory exists in this
                    // category.
                    nullSubcategoriesFound = true;
                    continue;
                }

                // without any real subcategory, the items without a subcategory are not added
                if (!nullSubcategoriesFound)
                    continue;

                // Awards without a subcode are listed individually only here. In a category with
                // no named subcodes, they appear only through the category header's count.
                foreach (var orphanedItem in subcategoryGroup)
                {
                    navigationItems.Add(CreateOrphanNavigationItem(orphanedItem));
                }
            }
        }

        /// <summary>
        /// The item carries type and category codes but no subcode, so it is identified as an award
        /// by its AwardId and AwardName.
        /// </summary>
        private AwardsProgramNavigationItem CreateOrphanNavigationItem(AwardsProgramListingItem listingItem)
        {
            _logger.Trace("Creating orphaned navigation item without sub-category code.");
            return new AwardsProgramNavigationItem
                {
                    AwardId = listingItem.AwardId,
                    AwardName = listingItem.AwardName,
                    ProgramTypeCode = listingItem.ProgramTypeCode,
                    ProgramCategoryCode = listingItem.ProgramCategoryCode,
                };
        }

        /// <summary>
        ///  Get the nav items directly from the DB in a dataset, there's 3 level of grouping
        ///        first level: CODES_VALUE.code_value of CATEGORY_NAME = 'PROGRAM_TYPE_CODE'
        ///        second level: CATEGORY_CODE
        ///        third level: SUB_CATEGORY_CODE
        /// </summary>
        private DataRowCollection LoadAwardsProgramsFromDatabase(GetAwardsProgramNavigationBarInput input)
        {
            _logger.Debug("Loading awards programs information from DB from usp_WEB_GetAwardsNavigation");
            // Organization and unit come from ProductHelpers rather than the input. Each optional
            // filter is added to the request only when the input supplies a value.
            var request = new StoredProcedureRequest("usp_WEB_GetAwardsNavigation")
                .AddInputParam("ip_org_id", ProductHelpers.OrgId)
                .AddInputParam("ip_org_unit_id", ProductHelpers.OrgUnitId)
                .AddInputParamIfNotNull("ip_program_type_code_filter", input.ProgramTypeCodeFilter)
                .AddInputParamIfNotNull("ip_program_category_code_filter", input.ProgramCategoryCodeFilter)
                .AddInputParamIfNotNull("ip_program_category_subcode_filter", input.ProgramCategorySubcodeFilter)
                .AddInputParamIfNotNull("ip_award_code_filter", input.AwardCodeFilter);

            var result = CALNENIX.Global.App.Execute(request);

            // A failed call, or a result with no tables, is reported through
            // ProductHelpers.ThrowFriendlyMessage with this operation's name.
            if (!result.Success || result.DataSet.Tables.Count == 0)
            {
                _logger.Debug("Awards programs query was either unsuccessful or count is 0.");
                ProductHelpers.ThrowFriendlyMessage(result, "GetAwardsProgramNavigationBar");
                return null;
            }

            if (_logger.IsDebugEnabled)
            {
                _logger.Debug("Got {0} awards programs.", result.DataSet.Tables[0].Rows.Count);
            }
            // Only the first table of the result set is read.
            return result.DataSet.Tables[0].Rows;
        }

        /// <summary>
        /// Maps the five columns the grouping needs: id, name, type code, category code and
        /// subcode.
        /// </summary>
        private AwardsProgramListingItem CreateAwardsProgramListingItem(DataRow row)
        {
            return new AwardsProgramListingItem()
                {
                    AwardId = row.GetValue<long>("AWARD_ID"),
                    AwardName = row.GetString("AWARD_NAME"),
                    ProgramTypeCode = row.GetString("PROGRAM_TYPE_CODE"),
                    ProgramCategoryCode = row.GetString("PROGRAM_CATEGORY_CODE"),
                    ProgramCategorySubcode = row.GetString("PROGRAM_CATEGORY_SUBCODE"),
                };
        }

    }
}
