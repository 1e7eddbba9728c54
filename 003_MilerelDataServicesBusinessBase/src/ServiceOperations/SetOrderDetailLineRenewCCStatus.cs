/*
 * Sets the renew-to-credit-card flag on one order line and can attach a saved card profile to it.
 * The line is loaded by order number and line number, and anything other than exactly one match
 * returns false without saving. When a positive card profile id is given, an attached card with a
 * different profile is removed and a new card child is filled from the stored profile. The whole
 * detail collection is then saved and true is returned.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Logging;
using Milerel.Persistence;
using System.Linq;
using CALNENIX;
using CALNENIX.API.Core;
using CALNENIX.API.OrderInfo;
using CALNENIX.DataAccess;
using CALNENIX.Enumerations;
using CALNENIX.Interfaces;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    internal class SetOrderDetailLineRenewCCStatus : IServiceOperationManager
    {
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();
        public Common.Interfaces.BusinessEntity DoProcess(IBocStateProvider StateMgr, Common.Interfaces.BusinessEntity o)
        {
            var input = (SetOrderDetailLineRenewCCStatusInput)o;
            var orderDetailsCollection = Collections.GetReadOnly<CALNENIX.API.OrderInfo.IOrderDetails>(x => x.Fill(input.OrderNumber, (short)input.OrderLineNumber));

            // Both zero and several matching lines end here, and nothing is saved in either case.
            if (orderDetailsCollection.Count != 1)
            {
                return new GeneralBooleanOutput { ReturnValue = false };
            }

            var orderDetail = orderDetailsCollection.First<CALNENIX.API.OrderInfo.IOrderDetail>();

            // A null flag is treated as false, which clears the flag on the line.
            orderDetail.RenewToCCFlag = input.RenewCCFlag ?? false;
            // Turning the flag on forces the autopay method to "CC"; turning it off keeps whatever
            // method is already set.
            orderDetail.AutoPayMethodCodeString = orderDetail.RenewToCCFlag ? "CC" : orderDetail.AutoPayMethodCodeString;

            //add code to update customer cc profile id
            if (input.CustomerCreditCardProfileId > 0)
            {
                // Only a card whose profile id differs from the requested one is removed; a card
                // with the same profile id stays attached.
                if (orderDetail.CCInfo != null && input.CustomerCreditCardProfileId != orderDetail.CCInfo.CustomerCreditCardProfileId)
                {
                    ((IBusinessObject)orderDetail).Children["CCInfo"].RemoveAt(0);
                }

                // If the attached card already has the requested profile, CCInfo is still set and
                // no second card is added.
                if (orderDetail.CCInfo == null)
                {
                    var cc = ((IOrderDetailCCInfos)((IBusinessObject)orderDetail).Children["CCInfo"]).AddNew();

                    if (cc != null)
                    {
                        _logger.Debug("receipt is using cc of record, hence invoking RetrieveCreditCardOfRecord method of ccInfo");

                        // The new card child is filled from the customer's stored profile, using
                        // the receipt type code from the input.
                        cc.RetrieveCreditCardOfRecord(input.CustomerCreditCardProfileId, input.ReceiptTypeCode);
                    }
                }
            }

            orderDetailsCollection.Save();

            return new GeneralBooleanOutput { ReturnValue = true };
        }
    }
}
