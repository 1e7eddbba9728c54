/*
 * Builds a flat navigation list of awards programs from the rows returned by the stored procedure
 * usp_WEB_GetAwardsNavigation. DoProcess loads the rows, maps each one to an
 * AwardsProgramListingItem, and passes the list to GetNavigationItems. GetNavigationItems groups
 * the items by type, AddCategoryItems groups each type by category, and AddSubcategoryItems groups
 * each category by subcode. All three methods append to one shared EntityCollection, so the output
 * order is a type row, then its category rows, each followed by its subcategory rows. Items that
 * have no category, or no subcode under a category that has subcodes, become orphan rows that
 * carry the award itself.
 */
using System.Collections.Generic;
using System.Data;
using System.Data.Objects.DataClasses;
using System.Linq;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Logging;
using Milerel.Persistence;
using CALNENIX;
using CALNENIX.SqlObjects;
using static CALNENIX.Global;
using static Milerel.DataServices.Business.Base.Helpers.ProductHelpers;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    internal class GetAwardsProgramNavigationBar : IServiceOperationManager
    {
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {
            // 1. Cast the incoming BusinessEntity to the Input class GetAwardsProgramNavigationBarInput.
            // 2. Get the list of AwardsProgramListingItems.
            //    a. Load the items from the database.
            //    b. Convert them to their DataModel class AwardsProgramListingItem.
            // 3. Create the service operation output container from the list of listing items.
            // 4. Return the output.
            var input = (GetAwardsProgramNavigationBarInput)entity;
            // DataRowCollection is not generic, so Cast<DataRow> is needed before the LINQ
            // mapping; ToList materialises the items once so the grouping below reads a fixed
            // list.
            var awardsPrograms = LoadAwardsProgramsFromDatabase(input)
                .Cast<DataRow>()
                .Select(row => CreateAwardsProgramListingItem(row))
                .ToList();

            var awardsProgramNavBar = new GetAwardsProgramNavigationBarOutput {NavigationItems = GetNavigationItems(awardsPrograms)};

            return awardsProgramNavBar;
        }

        private EntityCollection<AwardsProgramNavigationItem> GetNavigationItems(IEnumerable<AwardsProgramListingItem> awardsPrograms)
        {
            // Loops through the list of awards programs returned from the DB grouping these programs by ProgramTypeCode
            // then within each of the ProgramTypeCode groups, groups by ProgramCategoryCode and then ProgramCategorySubCode.
            _logger.Debug("Creating AwardsProgramNavigationItem list from AwardsProgramListingItem list");

            var navigationItems = new EntityCollection<AwardsProgramNavigationItem>();
            // GroupBy keeps the order in which each ProgramTypeCode first appears in the rows, so
            // type rows are not sorted here, unlike the category and subcode levels.
            var typeGroups = awardsPrograms.GroupBy(a => a.ProgramTypeCode);

            _logger.Debug("Grouping by ProgramTypeCode");
            
            foreach (var typeGroup in typeGroups)
            {
                // A type row counts every listing item of that type, including items that later
                // appear only as orphan rows.
                navigationItems.Add(new AwardsProgramNavigationItem
                {
                    ProgramTypeCode = typeGroup.Key,
                    ItemsCount = typeGroup.Count()
                });

                _logger.Trace("Adding category items to {0} group", typeGroup.Key);

                AddCategoryItems(typeGroup, navigationItems);
            }

            _logger.Debug("Done building navigation items.");

            return navigationItems;
        }

        /// <summary>
        /// Called once per type group, directly after that type's row is added, so its rows land
        /// right under that type in the shared list.
        /// </summary>
        private void AddCategoryItems(IGrouping<string, AwardsProgramListingItem> typeGroup,
            EntityCollection<AwardsProgramNavigationItem> navigationItems)
        {
            // CATEGORY ITEMS ---------------------------------------

            var categoryGroups = typeGroup.GroupBy(tg => tg.ProgramCategoryCode)
                .OrderByDescending(cg => cg.Key);

            // The groups are ordered by descending key, so under default string comparison null
            // and empty category keys come last, after all named categories.
            foreach (var categoryGroup in categoryGroups)
            {
                // Null and empty keys form separate groups, but both take the orphan branch.
                if (!string.IsNullOrEmpty(categoryGroup.Key))
                {
                    _logger.Trace("Adding category item for {0} group.", categoryGroup.Key);

                    navigationItems.Add(new AwardsProgramNavigationItem
                    {
                        ProgramTypeCode = typeGroup.Key,
                        ProgramCategoryCode = categoryGroup.Key,
                        ItemsCount = categoryGroup.Count()
                    });

                    // SUBCATEGORY ITEMS --------------------------------


                    AddSubcategoryItems(typeGroup, categoryGroup, navigationItems);
                }
                else
                {
                    // There are items that have no ProgramCategoryCode.
                    // If not handled, these items will be orphaned.
                    foreach (var item in categoryGroup)
                    {
                        // Each uncategorised item gets its own row with its AwardId and AwardName.
                        // Example: type "T" with items in categories "A", "A" and null yields a T
                        // row (count 3), an A row (count 2), and one orphan row.
                        navigationItems.Add(CreateOrphanNavigationItem(item));
                    }

                }
            }
        }

        private void AddSubcategoryItems(IGrouping<string, AwardsProgramListingItem> typeGroup,
            IGrouping<string, AwardsProgramListingItem> categoryGroup,
            EntityCollection<AwardsProgramNavigationItem> navigationItems)
        {
            // SUBCATEGORY ITEMS --------------------------------------
            var subcategoryGroups = categoryGroup.GroupBy(cg => cg.ProgramCategorySubcode)
                .OrderByDescending(scg => scg.Key);

            // Records whether a named subcode row has been emitted for this category. Because the
            // ordering is descending, all named subcodes come before the null or empty key.
            bool sgInit = false;

            foreach (var subcategoryGroup in subcategoryGroups)
            {
                // When every item in a category lacks a subcode, sgInit stays false and those
                // items get no rows below the category row.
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

                    sgInit = true;
                }
                else if (sgInit)
                {
                    // There are items that have a subcategory, e.g., "category.subcategory", but also exists at the
                    // category level, e.g., "category.null". When this occurs, we have to add them and have a totals
                    // count that matches the actual count.
                    foreach (var item in subcategoryGroup)
                    {
                        // Example: category "A" holding items with subcodes "X", "X" and null
                        // gives an A row (count 3), an X row (count 2), and one orphan row for the
                        // null item, so the rows under A account for all three items.
                        navigationItems.Add(CreateOrphanNavigationItem(item));
                    }
                }
            }
        }

        /// <summary>
        /// Orphan rows leave ItemsCount and ProgramCategorySubcode unset and are the only rows that
        /// carry AwardId and AwardName.
        /// </summary>
        private AwardsProgramNavigationItem CreateOrphanNavigationItem(AwardsProgramListingItem listingItem)
        {
            _logger.Trace("Creating orphaned navigation item without sub-category code.");

            return new AwardsProgramNavigationItem
            {
                AwardId = listingItem.AwardId,
                AwardName = listingItem.AwardName,
                ProgramTypeCode = listingItem.ProgramTypeCode,
                ProgramCategoryCode = listingItem.ProgramCategoryCode
            };
        }

        /// <summary>
        /// Only the first result table is read; any further tables in the DataSet are ignored.
        /// </summary>
        private DataRowCollection LoadAwardsProgramsFromDatabase(GetAwardsProgramNavigationBarInput input)
        {
            _logger.Debug("Loading awards programs information from DB from usp_WEB_GetAwardsNavigation");

            // The org and org unit parameters are always sent, while the four filters from the
            // input go through AddInputParamIfNotNull.
            IStoredProcedureRequest request = new StoredProcedureRequest("usp_WEB_GetAwardsNavigation")
                .AddInputParam("ip_org_id", OrgId)
                .AddInputParam("ip_org_unit_id", OrgUnitId)
                .AddInputParamIfNotNull("ip_program_type_code_filter", input.ProgramTypeCodeFilter)
                .AddInputParamIfNotNull("ip_program_category_code_filter", input.ProgramCategoryCodeFilter)
                .AddInputParamIfNotNull("ip_program_category_subcode_filter", input.ProgramCategorySubcodeFilter)
                .AddInputParamIfNotNull("ip_award_code_filter", input.AwardCodeFilter);

            var result = App.Execute(request);

            // A successful call that returns no tables is handled the same as a failed call.
            if (!result.Success || result.DataSet.Tables.Count == 0)
            {
                _logger.Debug("Awards programs query was either unsuccessful or count is 0.");
                // The result is handed to ThrowFriendlyMessage before null is returned.
                ThrowFriendlyMessage(result,"GetAwardsProgramNavigationBar");
                return null;
            }

            // The IsDebugEnabled check avoids looking up the row count when debug logging is off.
            if (_logger.IsDebugEnabled)
            {
                _logger.Debug("Got {0} awards programs.",result.DataSet.Tables[0].Rows.Count);
            }

            return result.DataSet.Tables[0].Rows;
        }

        /// <summary>
        /// Column names must match the stored procedure output exactly. AWARD_ID is read as a long,
        /// and the code columns are read as strings.
        /// </summary>
        private AwardsProgramListingItem CreateAwardsProgramListingItem(DataRow row)
        {
            return new AwardsProgramListingItem
            {
                AwardId = row.GetValue<long>("AWARD_ID"),
                AwardName = row.GetString("AWARD_NAME"),
                ProgramTypeCode = row.GetString("PROGRAM_TYPE_CODE"),
                ProgramCategoryCode = row.GetString("PROGRAM_CATEGORY_CODE"),
                ProgramCategorySubcode = row.GetString("PROGRAM_CATEGORY_SUBCODE")
            };
        }
    }
}
