/*
 * Looks up the tribute acknowledgement details for one order line and returns them as a
 * DonationTributeCardInfo. DoProcess checks the incoming order and line numbers, loads the
 * fund-raising detail collection filtered by both, and copies the recipient's name, address,
 * email, prefix, country, company and message from the first match. Any failure during the lookup
 * is logged and rethrown as a validation exception.
 */
using System;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Persistence;
using Milerel.DataServices.Business.Base.Helpers;
using CALNENIX.API.Base;
using CALNENIX.API.Contacts;
using CALNENIX.API.AgentStaffInfo;
using CALNENIX.API.OrderInfo;
using CALNENIX.Enumerations;
using CALNENIX.API.Core;
using CALNENIX.API;
using CALNENIX.Shared;

namespace Milerel.DataServices.Business.Base.ServiceOperations {
	class GetTributeCardInfo : IServiceOperationManager {

		#region private vars

		private static readonly Milerel.Logging.Logger _logger = Milerel.Logging.LogManager.GetCurrentClassLogger();

		#endregion

		#region variables

		/// <summary>
		/// Instance fields that are overwritten on every DoProcess call rather than kept between
		/// calls.
		/// </summary>
		IOrderFundRaisingDetails orderFundRaisingDetails = null;
		IOrderFundRaisingDetail tributeDetail = null;

		#endregion

		public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o) {

			// The cast sits outside the try block, so an entity of another type fails with an
			// unwrapped cast exception.
			OrderAndLineNumbers inEntity = (OrderAndLineNumbers)o;
			DonationTributeCardInfo result = new DonationTributeCardInfo();

			// An empty order number or an empty line number is rejected before any data access.
			// The exception is thrown outside the try block, so it reaches the caller as created
			// here.
			if (string.IsNullOrEmpty(inEntity.OrderNumber) || string.IsNullOrEmpty(inEntity.OrderLineNumbers)) {
				_logger.Error("empty OrderNumber was passed to get donation order summary service operation.");
				throw ValidationHelpers.CreateException("OrderNumber can not be null.");
			}

			try {

				// create the collection where we will store the result
				orderFundRaisingDetails = (IOrderFundRaisingDetails)CALNENIX.Global.GetCollection (ProductHelpers.OrgId, ProductHelpers.OrgUnitId, NamespaceEnum.DataAccess, "OrderFundRaisingDetails");
				orderFundRaisingDetails.Filter.Add("OrderNumber", inEntity.OrderNumber);
				// The OrderLineNumbers string is passed unchanged as the value of the single
				// OrderLineNumber filter.
				orderFundRaisingDetails.Filter.Add("OrderLineNumber", inEntity.OrderLineNumbers);

				// get the fund rasing details with this orderNumber
				orderFundRaisingDetails.Fill ();

				// This exception is thrown inside the try block. The catch below therefore rewraps
				// it, prefixing the summary error text to the "not valid" message.
				if (orderFundRaisingDetails.Count == 0) {
					_logger.Error("invalid OrderNumber was passed to get tribute information in GetTributeCardInfo service operation.");
					throw ValidationHelpers.CreateException("OrderNumber is not valid.");
				}

				// When the filter matches several rows, only the first is used.
				tributeDetail = orderFundRaisingDetails [0];

				_logger.Trace("returning checked out order summary for order: {0}", inEntity.OrderNumber);
				result.OrderNumber = tributeDetail.OrderNumber;
				result.OrderLineNumber = tributeDetail.OrderLineNumber;
				result.TributeAcknowledgementToEmailAddress = tributeDetail.TributeAcknowledgementToEmailAddress;
				result.TributeAcknowledgementToFirstName = tributeDetail.TributeAcknowledgementToFirstName;
				result.TributeAcknowledgementToLastName = tributeDetail.TributeAcknowledgementToLastName;
				result.TributeAcknowledgementToAddress1 = tributeDetail.TributeAcknowledgementToAddress1;
				result.TributeAcknowledgementToAddress2 = tributeDetail.TributeAcknowledgementToAddress2;
				result.TributeAcknowledgementToCity = tributeDetail.TributeAcknowledgementToCity;
				result.TributeAcknowledgementToState = tributeDetail.TributeAcknowledgementToState;
				result.TributeAcknowledgementToPostalCode = tributeDetail.TributeAcknowledgementToPostalCode;
				result.TributeAcknowledgementToPrefixString = tributeDetail.TributeAcknowledgementToPrefixString;
				result.TributeAcknowledgementToCountryCodeString = tributeDetail.TributeAcknowledgementToCountryCodeString;
				result.TributeAcknowledgementToCompanyName = tributeDetail.TributeAcknowledgementToCompanyName;
				result.TributeMessage = tributeDetail.TributeMessage;

				return result;

			} catch (Exception ex) {
				_logger.ErrorException("Error encountered while getting checkedout order summary.", ex);
				// The new exception carries only the original message text, not the original
				// exception object.
				throw ValidationHelpers.CreateException("Error encountered while getting checkedout order summary. " + ex.Message);
			}

		}



	}
}
