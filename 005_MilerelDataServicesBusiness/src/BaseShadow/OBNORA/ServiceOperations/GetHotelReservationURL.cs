/*
 * Returns the hotel reservation URL for one order line. DoProcess validates the order number and
 * line number, loads that line from the order cache, and creates the hotel reservation bridge for
 * the ship customer when the line has no hotel rows. It then chooses one hotel row through
 * getReservationDetail. That row's URL is returned in a GeneralStringOutput, or null when no row
 * qualifies. Errors are logged and rethrown unchanged.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.DataServices.Serialization;
using Milerel.Logging;
using Milerel.Persistence;
using System;
using System.Linq;
using CALNENIX.API.CachedApplicationData;
using CALNENIX.API.ProductInfo;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    class GetHotelReservationURL : IServiceOperationManager
    {
        #region class variables
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();
        #endregion

        #region IServiceOperationManager implementation

        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            // ReturnValue stays null unless a reservation with a URL is found.
            var outputData = new GeneralStringOutput() { ReturnValue = null };

            try
            {
                // The BusinessEntity passed in must be an OrderLine. Otherwise the cast throws.
                OrderLine orderDetail = (OrderLine)o;

                if (String.IsNullOrEmpty(orderDetail.OrderNumber))
                {
                    _logger.Error("null Order Number was passed to get hotel reservation url service operation");
                    throw ValidationHelpers.CreateException(@"Order Number can not be null");
                }

                // Line numbers start at 1, so zero and negative values are rejected before any
                // cache access.
                if (orderDetail.OrderLineNumber < 1)
                {
                    _logger.Error("invalid Order Line Number was passed to create shopping cart order service operation");
                    throw ValidationHelpers.CreateException(@"invalid Order Line Number");
                }


                var orderDetails = CALNENIX.Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, CALNENIX.Enumerations.NamespaceEnum.OrderCache, "OrderDetails") as CALNENIX.API.OrderInfo.IOrderDetails;
                // Loads only the requested line; the line number is narrowed to int for the Fill
                // call.
                orderDetails.Fill(orderDetail.OrderNumber, (int)orderDetail.OrderLineNumber);

                if (orderDetails.Count == 0)
                {
                    _logger.Error("invalid Order and Line Number was passed to create shopping cart order service operation");
                    throw ValidationHelpers.CreateException(@"invalid Order and Line Number");

                }


                // When the line has no hotel rows, the bridge for the ship customer is created
                // before the search below.
                if (orderDetails[0].OrderDetailHotels.Count == 0)
                {
                    orderDetails[0].CreateHotelReservationBridgeForShipCustomer();
 
                }

                var hotelReservationDetail = getReservationDetail(orderDetails[0].OrderDetailHotels);

                if (hotelReservationDetail != null)
                    outputData.ReturnValue = hotelReservationDetail.HotelReservationURL;
            }
            catch (Exception ex)
            {
                _logger.Error("Error encountered while getting hotel reservation url: {0}", ex.Message);
                // A bare throw keeps the original exception and its stack trace after logging.
                throw;
            }

            return outputData;
        }

        #endregion

        #region private helper methods

        /// <summary>
        /// Picks a hotel row by priority: first status "New", then "Modified", then a row whose
        /// status and reservation id are both empty; returns null when none matches.
        /// </summary>
        private CALNENIX.API.OrderInfo.IOrderDetailHotel getReservationDetail(CALNENIX.API.OrderInfo.IOrderDetailHotels reservationDetails)
        {
            CALNENIX.API.OrderInfo.IOrderDetailHotel reservation = null;

            _logger.Trace("looking for new reservation detail.");
            reservation = reservationDetails.Cast<CALNENIX.API.OrderInfo.IOrderDetailHotel>().Where(room => room.HotelReservationStatus == "New").FirstOrDefault();


            if (reservation == null)
            {
                _logger.Trace("looking for modified reservation detail.");
                reservation = reservationDetails.Cast<CALNENIX.API.OrderInfo.IOrderDetailHotel>().Where(room => room.HotelReservationStatus == "Modified").FirstOrDefault();
            }

            if (reservation == null)
            {
                _logger.Trace("looking for reservation detail with no status.");
                reservation = reservationDetails.Cast<CALNENIX.API.OrderInfo.IOrderDetailHotel>().Where(room => room.HotelReservationStatus == string.Empty && room.HotelReservationId == string.Empty).FirstOrDefault();
            }
            
            return reservation;

        }
        #endregion
    }
}
