/*
 * Upserts one consent entry keyed by data category: it updates the existing collection item if
 * found, otherwise adds one filled from the input, and in both cases stamps only the date that
 * matches the resulting flag.
 */
using System.Collections.Generic;
using CALNENIX.API.ApplicationInfo;
using Milerel.Logging;

namespace Milerel.DataServices.Business.Base.Helpers
{
    /// <summary>
    /// Records a consent choice per data category in a CALNENIX consent collection, stamping today's
    /// server date.
    /// </summary>
    internal static class GDPRConsentHelper
    {
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        internal static void CreateGDPRConsent(Milerel.DataServices.EF.Model.OBNORA.DataModel.GDPRConsentData input, CALNENIX.API.ApplicationInfo.IApplicationGdprMasterConsentOptInOptOuts collection)
        {
            // The cast yields null for a missing or non-matching object, which sends control to
            // the add branch.
            IApplicationGdprMasterConsentOptInOptOut item = collection.FindObject("DataCategory", input.DataCategory) as IApplicationGdprMasterConsentOptInOptOut;

            if (item != null)
            {
                // An unchanged flag leaves the item and its dates untouched; a null input flag is
                // stored as false and stamps OptOutDate.
                if(item.OptInOptOutFlag != input.OptInOptOutFlag || input.OptInOptOutFlag == null)
                {
                    item.OptInOptOutFlag = input.OptInOptOutFlag.GetValueOrDefault();
                    // The opposite date keeps its earlier value, so an item can hold both dates.
                    if (item.OptInOptOutFlag)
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
                item = collection.AddNew(); 
                bool flag = input.OptInOptOutFlag.GetValueOrDefault();
                item.MasterCustomerId = input.MasterCustomerId;
                // A null sub-customer id becomes 0.
                item.SubCustomerId = input.SubCustomerId.GetValueOrDefault();
                item.DataCategoryString = input.DataCategory;
                item.OptInOptOutFlag = flag;
                if (flag)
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
