/*
 * Records a GDPR opt-in or opt-out choice for one data category: the consent already in the
 * collection for that category is updated, otherwise a new one is added. Only the date matching
 * the resulting flag is set to the server date. The collection is not saved here.
 */
using CALNENIX.API.ApplicationInfo;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Logging;

namespace Milerel.DataServices.Business.Base.Helpers
{
    internal static class GDPRConsentHelper
    {
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        internal static void CreateGDPRConsent(GDPRConsentData input, IApplicationGdprMasterConsentOptInOptOuts collection)
        {
            var item = ((CALNENIX.API.Core.IBusinessObjectCollection)collection).FindObject("DataCategory", input.DataCategory) as IApplicationGdprMasterConsentOptInOptOut;

            if (item != null)
            {
                // The update also runs when the input flag is null, which is written as false,
                // giving an opt-out with today's opt-out date.
                if (item.OptInOptOutFlag != input.OptInOptOutFlag || !input.OptInOptOutFlag.HasValue)
                {
                    var value = input.OptInOptOutFlag.GetValueOrDefault();
                    item.OptInOptOutFlag = value;
                    if (value)
                    {
                        item.OptInDate = CALNENIX.Global.ServerDateTime.Date;
                    }
                    else
                    {
                        item.OptOutDate = CALNENIX.Global.ServerDateTime.Date;
                    }
                }
            }
            else
            {
                // Create a new consent object 
                item = collection.AddNew();
                var value = input.OptInOptOutFlag.GetValueOrDefault();
                item.MasterCustomerId = input.MasterCustomerId;
                // A missing SubCustomerId becomes the type's default value.
                item.SubCustomerId = input.SubCustomerId.GetValueOrDefault();
                item.DataCategoryString = input.DataCategory;
                // The new consent follows the same rule as an update: a null flag is stored as
                // opt-out.
                item.OptInOptOutFlag = value;
                if (value)
                {
                    item.OptInDate = CALNENIX.Global.ServerDateTime.Date;
                }
                else
                {
                    item.OptOutDate = CALNENIX.Global.ServerDateTime.Date;
                }
            }
        }
    }
}
