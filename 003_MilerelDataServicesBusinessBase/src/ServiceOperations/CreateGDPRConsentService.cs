/*
 * Records GDPR consent choices in the application's master consent opt-in/opt-out collection. The
 * collection is loaded for the default organization and unit and filled by customer ids while
 * still empty. It is then passed to GDPRConsentHelper once per consent and saved in a single call,
 * and any validation errors come back as a warning instead of being thrown.
 */
using Milerel.DataServices.Common.Interfaces;
using Milerel.Persistence;
using Milerel.DataServices.EF.Model.Base.DataModel;
using CALNENIX.API.ApplicationInfo;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common;
using Milerel.Logging;
using CALNENIX.SqlObjects;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    class CreateGDPRConsentService : IServiceOperationManager
    {
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            var input = (GDPRConsentInput)o;
            var output = new GDPRConsentOutput();
            var consentCollection = (IApplicationGdprMasterConsentOptInOptOuts)CALNENIX.Global.GetCollection(ConfigHelper.DefaultOrganizationId, ConfigHelper.DefaultOrganizationUnitId, CALNENIX.Enumerations.NamespaceEnum.ApplicationInfo, "ApplicationGdprMasterConsentOptInOptOuts");
            // A null input or an empty consent list returns a blank output without reading or
            // saving anything.
            if (null != input && input.Consents.Count > 0)
            {
                foreach (var item in input.Consents)
                {
                    // Fill runs only while the collection holds no rows, so once rows are loaded,
                    // later items reuse the rows loaded for an earlier item's MasterCustomerId and
                    // SubCustomerId.
                    if (consentCollection.Count == 0)
                    {
                        consentCollection.Filter.Add("MasterCustomerId", item.MasterCustomerId);
                        consentCollection.Filter.Add("SubCustomerId", item.SubCustomerId.ToString());
                        consentCollection.Fill();
                    }
                    GDPRConsentHelper.CreateGDPRConsent(item, consentCollection);
                }
                // One save covers every consent handled in the loop, and its errors are read back
                // from ValidationIssues rather than caught.
                ValidationHelpers.SaveBusinessObjectCollection(consentCollection);
                if (consentCollection.ValidationIssues.ErrorCount() > 0)
                {
                    output.WarningMessage = ValidationHelpers.GetValidationMessage(consentCollection.ValidationIssues);
                }
            }
            return output;
        }
    }
}
