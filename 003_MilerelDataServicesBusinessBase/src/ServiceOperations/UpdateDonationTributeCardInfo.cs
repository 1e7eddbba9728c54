/*
 * Updates tribute acknowledgement details on fund-raising order lines. Each entry in TributeDetail
 * is looked up by order and line number and must exist. Its first matching row gets every tribute
 * field from the entry, plus the request-level address-validation override, and is then saved. The
 * loop stops at the first failed save. The collection is kept in an instance field, so the result
 * logic after the loop reads the last one processed: it returns a success text or a single
 * validation message, and it throws when a failed save left zero or several issues. Every
 * exception is rewrapped with its message appended.
 */
using Milerel.Logging;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Persistence;
using System;
using System.Collections.Generic;
using CALNENIX.API.OrderInfo;
using CALNENIX.API.Core;
using CALNENIX;
using CALNENIX.Enumerations;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    class UpdateDonationTributeCardInfo : IServiceOperationManager
    {
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();
        public Common.Interfaces.BusinessEntity DoProcess(IBocStateProvider StateMgr, Common.Interfaces.BusinessEntity o)
        {
            var tributeInput = ((TributeCardInput)o);
            GeneralStringOutput results = null;

            results = new GeneralStringOutput();
            bool saved = true;

            try
            {
                // Each entry is loaded and saved on its own, so entries before a failing one stay
                // saved.
                foreach (DonationTributeCardInfo input in tributeInput.TributeDetail)
                {
                    // Either check failing throws; the catch below rewraps the exception with its
                    // message appended.
                    if (string.IsNullOrEmpty(input.OrderNumber) || string.IsNullOrEmpty(input.OrderLineNumber.ToString()))
                    {
                        _logger.Error("empty OrderNumber was passed to get donation order summary service operation.");
                        throw ValidationHelpers.CreateException("OrderNumber can not be null.");
                    }

                    // A fresh collection is created for each entry, so each save covers only that
                    // entry's rows.
                    orderFundRaisingDetails = (IOrderFundRaisingDetails)CALNENIX.Global.GetCollection(ProductHelpers.OrgId,
                                                                                   ProductHelpers.OrgUnitId,
                                                                                   NamespaceEnum.OrderInfo,
                                                                                   "OrderFundRaisingDetails");

                    orderFundRaisingDetails.Filter.Add("OrderNumber", input.OrderNumber);
                    orderFundRaisingDetails.Filter.Add("OrderLineNumber", input.OrderLineNumber.ToString());
                    orderFundRaisingDetails.Fill();
                    if(orderFundRaisingDetails.Count==0)
                    {
                        _logger.Error("invalid OrderNumber was passed to get tribute information in GetTributeCardInfo service operation.");
                        throw ValidationHelpers.CreateException("OrderNumber is not valid.");
                    }
                    // Only the first matching row is updated.
                    tributeDetail = orderFundRaisingDetails[0];
                    // All fields are copied as given, including nulls, so a value left out of the
                    // input clears the stored value.
                    tributeDetail.TributeAcknowledgementToEmailAddress = input.TributeAcknowledgementToEmailAddress;
                    tributeDetail.TributeAcknowledgementToPrefixString = input.TributeAcknowledgementToPrefixString;
                    tributeDetail.TributeAcknowledgementToFirstName = input.TributeAcknowledgementToFirstName;
                    tributeDetail.TributeAcknowledgementToLastName = input.TributeAcknowledgementToLastName;
                    tributeDetail.TributeAcknowledgementToCountryCodeString = input.TributeAcknowledgementToCountryCodeString;
                    tributeDetail.TributeAcknowledgementToAddress1 = input.TributeAcknowledgementToAddress1;
                    tributeDetail.TributeAcknowledgementToAddress2 = input.TributeAcknowledgementToAddress2;
                    tributeDetail.TributeAcknowledgementToCity = input.TributeAcknowledgementToCity;
                    tributeDetail.TributeAcknowledgementToState = input.TributeAcknowledgementToState;
                    tributeDetail.TributeAcknowledgementToPostalCode = input.TributeAcknowledgementToPostalCode;
                    tributeDetail.TributeAcknowledgementToCompanyName = input.TributeAcknowledgementToCompanyName;
                    tributeDetail.TributeMessage = input.TributeMessage;
                    // The override flag is set once for the whole request and is applied to every
                    // entry; a missing flag counts as false.
                    tributeDetail.IsAddressValidated = tributeInput.OverrideValidation.GetValueOrDefault(false);
                    saved = ValidationHelpers.SaveBusinessObjectCollection(orderFundRaisingDetails);
                    if (!saved)
                        break;
                }
                // Order matters: the success text is set first, and a single validation issue then
                // replaces it even when the save succeeded. For example, saved with one issue
                // returns that issue's text; failed with one issue returns it without throwing;
                // failed with two issues throws "msgA msgB".
                if(saved)
                    {
                        results.ReturnValue = "The Records save sucessfully.";
                    }
                    if(orderFundRaisingDetails.ValidationIssues.Count==1)
                   {
                      results.ReturnValue = orderFundRaisingDetails.ValidationIssues[0].Message;
                   }
                    else if (!saved)
                    {
                        string messages = string.Empty;
                        for (int i = 0; i < orderFundRaisingDetails.ValidationIssues.Count; i++)
                            messages += orderFundRaisingDetails.ValidationIssues[i].Message + " ";
                        throw ValidationHelpers.CreateException(messages.Trim());
                    }
             
                return results;
            }
            catch (Exception ex)
            {
                // The validation exceptions thrown above also land here and are wrapped again with
                // their message appended.
                _logger.ErrorException("Error encountered while getting checkedout order summary.", ex);
                throw ValidationHelpers.CreateException("Error encountered while getting checkedout order summary. " + ex.Message);
            }

        }

        /// <summary>
        /// Instance fields carry the last collection and row from the loop into the result logic
        /// that follows it.
        /// </summary>
        private IOrderFundRaisingDetails orderFundRaisingDetails = null;

        private IOrderFundRaisingDetail tributeDetail = null;
    }
}
