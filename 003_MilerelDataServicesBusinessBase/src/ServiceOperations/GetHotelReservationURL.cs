/*
 * Returns the hotel reservation URL for one order line. After checking the order number and that
 * the line number is at least 1, it loads that order detail. If the line has no hotel details yet,
 * it creates a hotel reservation bridge for the ship customer. It then picks one hotel detail by
 * status and copies its URL into the output. If no detail qualifies, the output is returned with
 * no value set. Errors are logged and rethrown unchanged.
 */
using System;
using System.Linq;

using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Persistence;

using Milerel.DataServices.Business.Base;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.Logging;

using ValidationHelpers = Milerel.DataServices.Business.Base.Helpers.ValidationHelpers;

using CALNENIX;
using CALNENIX.Enumerations;
using CALNENIX.API.OrderInfo;
using CALNENIX.API.Core;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    internal class GetHotelReservationURL : IServiceOperationManager
    {
        static readonly Logger _logger = LogManager.GetCurrentClassLogger();
        
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            GeneralStringOutput output = new GeneralStringOutput();

            try
            {
                OrderLine input = (OrderLine)o;

                if (string.IsNullOrEmpty(input.OrderNumber))
                {
                    _logger.Error("null Order Number was passed to get hotel reservation url service operation");
                    throw ValidationHelpers.CreateException("Order Number can not be null");
                }

                if (input.OrderLineNumber < 1)
                {
                    _logger.Error("invalid Order Line Number was passed to create shopping cart order service operation");
                    throw ValidationHelpers.CreateException("invalid Order Line Number");
                }

                IOrderDetails orderLine = (IOrderDetails)Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, NamespaceEnum.OrderInfo, "OrderDetails");
                orderLine.Fill(input.OrderNumber, (int)input.OrderLineNumber);

                if (orderLine.Count == 0)
                {
                    _logger.Error("invalid Order and Line Number was passed to create shopping cart order service operation");
                    throw ValidationHelpers.CreateException("invalid Order and Line Number");
                }

                // Only lines with no hotel details get a bridge created before the search below.
                if (orderLine[0].OrderDetailHotels.Count == 0)
                {
                    orderLine[0].CreateHotelReservationBridgeForShipCustomer();
                }

                var resDetail = getReservationDetail(orderLine[0].OrderDetailHotels);

                if (resDetail != null)
                {
                    output.ReturnValue = resDetail.HotelReservationURL;
                }
            }
            catch (Exception ex)
            {
                _logger.Error("Error encountered while getting hotel reservation url: {0}", ex.Message);
                // A bare throw keeps the original stack trace, so callers receive the validation
                // exceptions from above unchanged.
                throw;
            }
            
            return output;
        }

        /// <summary>
        /// Picks a hotel detail in priority order: the first with status New, then the first
        /// Modified, then the first with both an empty status and an empty reservation id. For
        /// example, details with statuses Modified and New yield the New one, and details that all
        /// carry some other status yield null.
        /// </summary>
        private IOrderDetailHotel getReservationDetail(IOrderDetailHotels reservationDetails)
        {
            IOrderDetailHotel foundDetail = null;

            _logger.Trace("looking for new reservation detail.");
            //look for new statuses
            foundDetail = reservationDetails.Cast<IOrderDetailHotel>().Where(room => room.HotelReservationStatus == "New").FirstOrDefault();

            if (foundDetail == null)
            {
                _logger.Trace("looking for modified reservation detail.");
                //look for modified only if new was not found.
                foundDetail = reservationDetails.Cast<IOrderDetailHotel>().Where(room => room.HotelReservationStatus == "Modified").FirstOrDefault();
            }

            if (foundDetail == null)
            {
                _logger.Trace("looking for reservation detail with no status.");
                //look for the first one that no status and no reservation id, means its not created and not in a bad status
                foundDetail = reservationDetails.Cast<IOrderDetailHotel>().Where(room => room.HotelReservationStatus == string.Empty && room.HotelReservationId == string.Empty).FirstOrDefault();
            }
            return foundDetail;
        }
    }
}
