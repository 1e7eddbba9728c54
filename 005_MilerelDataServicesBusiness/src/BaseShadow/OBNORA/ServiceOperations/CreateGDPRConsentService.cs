/*
 * Saves GDPR opt-in and opt-out consents for a customer. It loads the customer's existing consent
 * collection, lets GDPRConsentHelper apply each incoming consent to it, and then saves the
 * collection once. Save errors do not throw; they become a warning message on the output. A null
 * request or one with no consents returns an output with no warning and saves nothing.
 */
namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    using Milerel.DataServices.EF.Model.OBNORA.DataModel;
    using Milerel.DataServices.Common.Interfaces;
    using Milerel.DataServices.Common.Exceptions;
    using CALNENIX.API;
    using CALNENIX.API.Core;
    using CALNENIX.API.CustomerInfo;
    using Milerel.Persistence;
    using Milerel.DataServices.Business.Base;
    using Milerel.DataServices.Business.Base.Helpers;
    using CALNENIX.API.ApplicationInfo;
    internal class CreateGDPRConsentService : IServiceOperationManager
    {
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            GDPRConsentInput objgdprConsentInput = (GDPRConsentInput)o;
            GDPRConsentOutput objReturn = new GDPRConsentOutput();
            // One collection instance is shared by every consent in the loop and by the final
            // save.
            IApplicationGdprMasterConsentOptInOptOuts applicationGdprMasterConsentOutOptInOptOut =
                      (IApplicationGdprMasterConsentOptInOptOuts)CALNENIX.Global.GetCollection(ConfigHelper.DefaultOrganizationId,
                                ConfigHelper.DefaultOrganizationUnitId, CALNENIX.Enumerations.NamespaceEnum.ApplicationInfo, "ApplicationGdprMasterConsentOptInOptOuts");

            if (objgdprConsentInput != null && objgdprConsentInput.Consents.Count > 0)
            {
                foreach (GDPRConsentData gdpr in objgdprConsentInput.Consents)
                {
                    // The filter and Fill run only while the collection is empty, so once it holds
                    // rows the ids of later consents are not used for loading.
                    if (applicationGdprMasterConsentOutOptInOptOut.Count == 0)
                    {
                        //filling the collection through filter
                        applicationGdprMasterConsentOutOptInOptOut.Filter.Add("MasterCustomerId", gdpr.MasterCustomerId);
                        applicationGdprMasterConsentOutOptInOptOut.Filter.Add("SubCustomerId", gdpr.SubCustomerId.ToString());
                        applicationGdprMasterConsentOutOptInOptOut.Fill();
                    }

                    GDPRConsentHelper.CreateGDPRConsent(gdpr, applicationGdprMasterConsentOutOptInOptOut);
                }

                // The save happens after the loop so that all consents go in one save, and errors
                // are read from the collection's validation issues afterwards.
                ValidationHelpers.SaveBusinessObjectCollection(applicationGdprMasterConsentOutOptInOptOut);
                if (applicationGdprMasterConsentOutOptInOptOut.ValidationIssues.ErrorCount() > 0)
                {
                    objReturn.WarningMessage = ValidationHelpers.GetValidationMessage(applicationGdprMasterConsentOutOptInOptOut.ValidationIssues);
                }
            }

            return objReturn;
        }
    }

}
