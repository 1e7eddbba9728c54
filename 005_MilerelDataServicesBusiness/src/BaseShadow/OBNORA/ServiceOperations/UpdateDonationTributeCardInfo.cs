/*
 * Updates the tribute acknowledgement details on order fund-raising rows. Each input entry is
 * matched to a row by order number and order line number. For each entry a new filtered collection
 * is fetched, the recipient name, address, company and message are copied onto the first matching
 * row, and that collection is saved before the next entry is read. The two instance fields hold
 * the last entry's collection and row after the loop, and the result message is built from that
 * collection's validation issues. Every exception raised inside the method, including its own
 * validation errors, is logged and rethrown with a common prefix.
 */
using System;
using System.Collections.Generic;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.Persistence;
using Milerel.Logging;
using CALNENIX.API;
using CALNENIX.API.OrderInfo;
using CALNENIX.Enumerations;
using CALNENIX.Shared;
using CALNENIX.Shared.Constants;

using System.Collections.Generic;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Common.Enums;
using Milerel.DataServices.Common.Exceptions;
using Milerel.DataServices.Common.AppCode;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    internal class UpdateDonationTributeCardInfo : IServiceOperationManager
    {
        private readonly static Logger _logger = LogManager.GetCurrentClassLogger();

        /// <summary>
        /// Overwritten on each loop pass, so after the loop it refers only to the last entry
        /// fetched: the one whose save failed, or the final one if all succeeded.
        /// </summary>
        IOrderFundRaisingDetails orderFundRaisingDetails;
        IOrderFundRaisingDetail tributeDetail;
        public BusinessEntity DoProcess(Milerel.Persistence.IBocStateProvider StateMgr, BusinessEntity o)
        {
            TributeCardInput input = (TributeCardInput)o;
            GeneralStringOutput output = null;
            output = new GeneralStringOutput();
            bool saved = true;
            try
            {
                foreach (DonationTributeCardInfo info in input.TributeDetail)
                {
                    // Entries before this one have already been saved, so a bad entry partway
                    // through the list stops the call but does not undo the earlier updates.
                    if (string.IsNullOrEmpty(info.OrderNumber) || string.IsNullOrEmpty(info.OrderLineNumber.ToString()))
                    {
                        _logger.Error("empty OrderNumber was passed to get donation order summary service operation.");
                        throw ValidationHelpers.CreateException("OrderNumber can not be null.");
                    }

                    // A fresh collection is fetched for each entry and saved below.
                    orderFundRaisingDetails = (IOrderFundRaisingDetails)CALNENIX.Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, NamespaceEnum.IOrder, "OrderFundRaisingDetails");
                    // Both filter values are passed as strings, so the numeric line number is
                    // converted with ToString before the fill.
                    orderFundRaisingDetails.Filter.Add("OrderNumber", info.OrderNumber);
                    orderFundRaisingDetails.Filter.Add("OrderLineNumber", info.OrderLineNumber.ToString());
                    orderFundRaisingDetails.Fill();

                    // A missing row throws here, and saves already made for earlier entries still
                    // stand.
                    if (orderFundRaisingDetails.Count == 0)
                    {
                        _logger.Error("invalid OrderNumber was passed to get tribute information in GetTributeCardInfo service operation.");
                        throw ValidationHelpers.CreateException("OrderNumber is not valid.");
                    }

                    // Only the first matching row is updated, even if the filter returns more than
                    // one.
                    tributeDetail = orderFundRaisingDetails[0];
                    tributeDetail.TributeAcknowledgementToEmailAddress = info.TributeAcknowledgementToEmailAddress;
                    tributeDetail.TributeAcknowledgementToPrefixString = info.TributeAcknowledgementToPrefixString;
                    tributeDetail.TributeAcknowledgementToFirstName = info.TributeAcknowledgementToFirstName;
                    tributeDetail.TributeAcknowledgementToLastName = info.TributeAcknowledgementToLastName;
                    tributeDetail.TributeAcknowledgementToCountryCodeString = info.TributeAcknowledgementToCountryCodeString;
                    tributeDetail.TributeAcknowledgementToAddress1 = info.TributeAcknowledgementToAddress1;
                    tributeDetail.TributeAcknowledgementToAddress2 = info.TributeAcknowledgementToAddress2;
                    tributeDetail.TributeAcknowledgementToCity = info.TributeAcknowledgementToCity;
                    tributeDetail.TributeAcknowledgementToState = info.TributeAcknowledgementToState;
                    tributeDetail.TributeAcknowledgementToPostalCode = info.TributeAcknowledgementToPostalCode;
                    tributeDetail.TributeAcknowledgementToCompanyName = info.TributeAcknowledgementToCompanyName;
                    tributeDetail.TributeMessage = info.TributeMessage;
                    // The flag comes from the request as a whole, not from the entry, so every
                    // entry gets the same value; a null override counts as false.
                    tributeDetail.IsAddressValidated = input.OverrideValidation.GetValueOrDefault(false);

                    saved = ValidationHelpers.SaveBusinessObjectCollection(orderFundRaisingDetails);
                    if (!saved)
                        break;
                }

                // Each entry's collection is saved inside the loop; the loop stops at the first
                // failed save.
                if (saved)
                {
                    output.ReturnValue = "The Records save sucessfully.";
                }
                // A single validation issue replaces the success text even when the save worked.
                // With several issues and a failed save, the messages are joined and thrown:
                // issues "A" and "B" give "A B " trimmed to "A B".
                if (orderFundRaisingDetails.ValidationIssues.Count == 1)
                    output.ReturnValue = orderFundRaisingDetails.ValidationIssues[0].Message;
                else if (!saved)
                {
                    string messages = string.Empty;
                    for (int i = 0; i < orderFundRaisingDetails.ValidationIssues.Count; i++)
                        messages += orderFundRaisingDetails.ValidationIssues[i].Message + " ";
                    throw ValidationHelpers.CreateException(messages.Trim());
                }
                return output;
            }
            catch (Exception ex)
            {
                // This catch also receives the validation exceptions thrown above, so callers see
                // them wrapped with this prefix and the original message appended.
                _logger.ErrorException("Error encountered while getting checkedout order summary.", ex);
                throw ValidationHelpers.CreateException("Error encountered while getting checkedout order summary. " + ex.Message);
            }
        }
    }
}
