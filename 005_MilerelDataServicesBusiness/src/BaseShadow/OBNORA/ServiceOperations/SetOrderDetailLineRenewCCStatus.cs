/*
 * Sets the renew-to-credit-card flag on a single order line. When a positive card profile id is
 * given, it also links that saved card profile to the line's credit card info. The line is loaded
 * through a read-only collection filled by order number and line number. Any result other than
 * exactly one match returns ReturnValue false without saving; otherwise the changed line is saved
 * and ReturnValue true is returned.
 */
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.Persistence;
using Milerel.Logging;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    internal class SetOrderDetailLineRenewCCStatus : IServiceOperationManager
    {
         private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            SetOrderDetailLineRenewCCStatusInput input = (SetOrderDetailLineRenewCCStatusInput)o;

                CALNENIX.API.OrderInfo.IOrderDetails orders = Collections.GetReadOnly<CALNENIX.API.OrderInfo.IOrderDetails>(x =>
                {
                                        // Fill reads OrderLineNumber.Value, so a null line number
                                        // throws InvalidOperationException before any lookup is
                                        // made.
                                        x.Fill(input.OrderNumber, input.OrderLineNumber.Value);
                });

                if (orders.Count != 1)
                {
                    return new GeneralBooleanOutput()
                    {
                        ReturnValue = false
                    };

                }

                var detail = orders.First();
                // A null RenewCCFlag is treated as false.
                detail.RenewToCCFlag = input.RenewCCFlag ?? false;

                // if renew is turned off, do not reset the auto pay method
                detail.AutoPayMethodCodeString = detail.RenewToCCFlag ? "CC" : detail.AutoPayMethodCodeString;
              
                // A zero or negative profile id leaves the card info as it is, so only the flag
                // and the pay method can change.
                if (input.CustomerCreditCardProfileId > 0)
                {
                    //if the new customercreditcard profileid is other than what exists at line level, remove the existing entry
                    if (detail.CCInfo != null && input.CustomerCreditCardProfileId != detail.CCInfo.CustomerCreditCardProfileId)
                    {
                        // The entry is removed only when the line already has card info for a
                        // different profile. When the profile already matches, neither this
                        // removal nor the add below runs.
                        detail.Children["CCInfo"].RemoveAt(0);
                    }

                    //if no current profile at line level, set the credit card profile on lineitem                           
                    if (detail.CCInfo == null)
                    {
                        var ccInfo = (CALNENIX.API.OrderInfo.IOrderDetailCCInfo)(detail.Children["CCInfo"].AddNew());
                        if (ccInfo != null)
                        {
                            _logger.Debug("receipt is using cc of record, hence invoking RetrieveCreditCardOfRecord method of ccInfo");
                            // The new child entry is filled from the card of record for the given
                            // profile id and receipt type code.
                            ccInfo.RetrieveCreditCardOfRecord(input.CustomerCreditCardProfileId, input.ReceiptTypeCode);
                        }
                    }                      

                }

              
               // Save runs on every path that found exactly one line, even when only the flag was
               // changed.
               orders.Save();

               return new GeneralBooleanOutput()
                {
                    ReturnValue = true
                };
        }
    }
}
