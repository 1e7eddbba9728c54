//Generated code for Shadow Class

using System;
using CALNENIX.VAF;
using CALNENIX.SqlObjects;
using CALNENIX.Common;
using CALNENIX.BOF;
using CALNENIX.BOF.BusinessObjects;
using CALNENIX.BOF.BusinessObjects.Calculations;
using CALNENIX.BOF.BusinessObjects.Collections;
using CALNENIX.BOF.BusinessObjects.NameObjects;
using CALNENIX.BOF.BusinessObjects.NameObjects.Collections;
using CALNENIX.API.Core;
using CALNENIX.Logging;
using CALNENIX.Validation;
using CALNENIX.Enumerations;
using CALNENIX.TSWeb;
using CALNENIX.Licensing;
using CALNENIX.Interfaces;
using CALNENIX.Caching;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Common.Exceptions;
using Milerel.DataServices.EF.Model.OBNORA;
using Milerel.Persistence;


namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    using System;

    using Milerel.DataServices.Business.Base.Helpers;
    using Milerel.DataServices.Common.Interfaces;
    using Milerel.DataServices.EF.Model;
    using Milerel.DataServices.EF.Model.OBNORA.DataModel;
    using Milerel.Logging;

    using CALNENIX.API.OrderInfo;
    using CALNENIX.Enumerations;
    using CALNENIX.SqlObjects;

    using Milerel.DataServices.Business.Base.Helpers;

    /// <summary>
    /// Looks up the fund-raising detail for an order line and copies its tribute acknowledgement
    /// fields into a DonationTributeCardInfo.
    /// </summary>
    internal class GetTributeCardInfo : IServiceOperationManager
    {
        #region Static Fields

        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();
        #endregion

        /// <summary>
        /// These are instance fields, so every DoProcess call overwrites them, and they still hold
        /// the last lookup afterwards.
        /// </summary>
        IOrderFundRaisingDetails orderFundRaisingDetails;
        IOrderFundRaisingDetail tributeDetail;

        #region Public Methods and Operators

        /// <summary>
        /// DoProcess - to execute the GetTributeCardInfo OBNORA_API shadow method
        /// </summary>
        /// <param name="o">
        /// The order and line numbers to look up
        /// </param>
        /// <returns>
        /// The <see cref="BusinessEntity"/>.
        /// </returns>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            // The hard cast throws InvalidCastException for a different entity type. It sits
            // outside the try, so it is not wrapped.
            var donationOrderSummaryRequest = (OrderAndLineNumbers)o;
            var tributeCardInfo = new DonationTributeCardInfo();
            // If either value is null or empty, the call stops here, before any lookup.
            if (string.IsNullOrEmpty(donationOrderSummaryRequest.OrderNumber) || string.IsNullOrEmpty(donationOrderSummaryRequest.OrderLineNumbers))
            {
                _logger.Error("empty OrderNumber was passed to get donation order summary service operation.");
                throw ValidationHelpers.CreateException("OrderNumber can not be null.");
            }

            try
            {
                // The collection is fetched for ProductHelpers' organization and unit. The cast
                // throws if another collection type comes back, and the catch below wraps that.
                orderFundRaisingDetails = (IOrderFundRaisingDetails)CALNENIX.Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, NamespaceEnum.OrderInfo, "OrderFundRaisingDetails");
                orderFundRaisingDetails.Filter.Add("OrderNumber", donationOrderSummaryRequest.OrderNumber);
                // OrderLineNumbers is passed to the OrderLineNumber filter as a single value.
                orderFundRaisingDetails.Filter.Add("OrderLineNumber", donationOrderSummaryRequest.OrderLineNumbers);
                orderFundRaisingDetails.Fill();

                // This exception is thrown inside the try. The catch therefore logs it a second
                // time and rethrows it with "Error encountered while getting checkedout order
                // summary. " in front of "OrderNumber is not valid."
                if (orderFundRaisingDetails.Count == 0)
                {
                    _logger.Error("invalid OrderNumber was passed to get tribute information in GetTributeCardInfo service operation.");
                    throw ValidationHelpers.CreateException("OrderNumber is not valid.");
                }

                // Only the first match is used. Any other details returned by the filter are
                // ignored.
                tributeDetail = orderFundRaisingDetails[0];

                _logger.Trace("returning checked out order summary for order: {0}", donationOrderSummaryRequest.OrderNumber);
                

                #region Prepare Tribute Info response

                tributeCardInfo.OrderNumber = tributeDetail.OrderNumber;
                tributeCardInfo.OrderLineNumber = tributeDetail.OrderLineNumber;
                tributeCardInfo.TributeAcknowledgementToEmailAddress = tributeDetail.TributeAcknowledgementToEmailAddress;
                tributeCardInfo.TributeAcknowledgementToFirstName = tributeDetail.TributeAcknowledgementToFirstName;
                tributeCardInfo.TributeAcknowledgementToLastName = tributeDetail.TributeAcknowledgementToLastName;
                tributeCardInfo.TributeAcknowledgementToAddress1 = tributeDetail.TributeAcknowledgementToAddress1;
                tributeCardInfo.TributeAcknowledgementToAddress2 = tributeDetail.TributeAcknowledgementToAddress2;
                tributeCardInfo.TributeAcknowledgementToCity = tributeDetail.TributeAcknowledgementToCity;
                tributeCardInfo.TributeAcknowledgementToState = tributeDetail.TributeAcknowledgementToState;
                tributeCardInfo.TributeAcknowledgementToPostalCode = tributeDetail.TributeAcknowledgementToPostalCode;
                tributeCardInfo.TributeAcknowledgementToPrefixString = tributeDetail.TributeAcknowledgementToPrefixString;
                tributeCardInfo.TributeAcknowledgementToCountryCodeString = tributeDetail.TributeAcknowledgementToCountryCodeString;
                tributeCardInfo.TributeAcknowledgementToCompanyName = tributeDetail.TributeAcknowledgementToCompanyName;
                tributeCardInfo.TributeMessage = tributeDetail.TributeMessage;

                return tributeCardInfo;

                #endregion
            }
            catch (Exception ex)
            {
                _logger.ErrorException("Error encountered while getting checkedout order summary.", ex);

                // Only ex.Message goes into the rethrown exception. The full exception goes to the
                // log on the line above.
                throw ValidationHelpers.CreateException("Error encountered while getting checkedout order summary. " + ex.Message);
            }
        }

        #endregion
    }
}
