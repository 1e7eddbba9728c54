/*
 * Creates one sales order from a request. CreateOrderMaster opens an order on a new OrderMasters
 * collection for the ship or bill customer, and each request line and its sub lines become order
 * details filled by SetOrderLineSpecifics. Ship-via and rate codes cascade from request to line to
 * sub line when the lower level leaves them empty. The collection is stamped with AddModOperHelper
 * and saved once: a failed save throws a BusinessException with its validation issues, and a
 * successful one returns the new order number. ThrowException is the shared way these methods stop
 * with a prefixed error.
 */
namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    using System;
    using System.Collections.Generic;
    using Milerel.DataServices.EF.Model.OBNORA.DataModel;
    using Milerel.DataServices.Common.Interfaces;
    using Milerel.DataServices.Common.Exceptions;
    using CALNENIX.API;
    using CALNENIX.API.Core;
    using CALNENIX.API.CustomerInfo;
    using Milerel.Persistence;
    using Milerel.DataServices.Business.Base;
    using Milerel.DataServices.Business.Base.Helpers;
    using Milerel.DataServices.EF.Model.OBNORA;
    using CALNENIX.API.OrderInfo;

    using CALNENIX.Enumerations;
    using CALNENIX.API.ProductInfo;
    using Milerel.Logging;


    internal class CreateOrder : IServiceOperationManager
    {
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            CreateOrderInput request = (CreateOrderInput)o;

            IOrderMasters _orderMastersCollection = (IOrderMasters)CALNENIX.Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId,
                CALNENIX.Enumerations.NamespaceEnum.OrderInfo, "OrderMasters");

            IOrderMaster orderMaster = CreateOrderMaster(_orderMastersCollection, request);

            IOrderDetail detail = null;

            // Order calculations stay deferred while lines and sub lines are added, and are
            // switched back on before the collection is stamped and saved.
            orderMaster.DeferOrderCalculations = true;
            foreach (CreateOrderLineInput orderLineParam in request.OrderLines)
            {
                 detail = orderMaster.Details.AddNew();

                 string orderLineShipVia = orderLineParam.ShipViaCode;
                 // A line with no ship-via code takes the request's code, while a line with its
                 // own code keeps it; for example, request X with the line empty gives X. The rate
                 // code below follows the same rule.
                 if (string.IsNullOrEmpty(orderLineShipVia) && !string.IsNullOrEmpty(request.ShipViaCode))
                     orderLineShipVia = request.ShipViaCode;

                 string orderLineRateCode = orderLineParam.RateCode;
                 if (string.IsNullOrEmpty(orderLineRateCode) && !string.IsNullOrEmpty(request.RateCode))
                     orderLineRateCode = request.RateCode;

                 SetOrderLineSpecifics(detail, orderLineParam.ProductId, orderLineParam.Quantity,
                    orderLineParam.ShipMasterCustomerID, orderLineParam.ShipSubCustomerID, orderLineParam.ShipAddressID, orderLineParam.ShipAddressTypeCode,
                    orderLineParam.RateStructure, orderLineRateCode, orderLineParam.BeginDate, orderLineParam.EndDate, orderLineParam.CouponCode,
                    orderLineShipVia, orderLineParam.DiscountCode, orderLineParam.MarketCode, orderLineParam.ListCode, orderLineParam.KeyCode,
                    orderLineParam.DiscountAmount, orderLineParam.ShippingAmount, orderLineParam.BaseUnitPrice, orderLineParam.AllowBackOrder);

                 // Captured before the sub-line loop because detail is reassigned to each sub line
                 // there, while every sub product must be attached to this parent line number.
                 int orderLineNumber = detail.OrderLineNumber;

                 foreach (CreateSubOrderLineInput subOrderLineParam in orderLineParam.SubOrderLines)
                 {
                     // The next free line number is taken before AddSubProduct adds the sub line,
                     // so that number is the one used to look up the new detail afterwards.
                     int nextOrderLineNumber = ProductHelpers.GetNextOrderLineNumber(orderMaster.Details);
                     orderMaster.AddSubProduct(subOrderLineParam.ProductId, orderLineNumber);
                     detail = (IOrderDetail)orderMaster.Details.FindObject("OrderLineNUmber", nextOrderLineNumber);

                     // Sub-line fallback starts from the parent's effective values, so a sub line
                     // with empty codes inherits what the line ended up with, including values the
                     // line took from the request.
                     string subLineShipVia = orderLineShipVia;
                     if (!string.IsNullOrEmpty(subOrderLineParam.ShipViaCode))
                         subLineShipVia = subOrderLineParam.ShipViaCode;

                     string subLineRateCode = orderLineRateCode;
                     if (!string.IsNullOrEmpty(subOrderLineParam.RateCode))
                         subLineRateCode = subOrderLineParam.RateCode;

                     SetOrderLineSpecifics(detail, subOrderLineParam.ProductId, subOrderLineParam.Quantity,
                         subOrderLineParam.ShipMasterCustomerID, subOrderLineParam.ShipSubCustomerID, subOrderLineParam.ShipAddressID, subOrderLineParam.ShipAddressTypeCode,
                         subOrderLineParam.RateStructure, subLineRateCode, subOrderLineParam.BeginDate, subOrderLineParam.EndDate, subOrderLineParam.CouponCode,
                         subLineShipVia, subOrderLineParam.DiscountCode, subOrderLineParam.MarketCode, subOrderLineParam.ListCode, subOrderLineParam.KeyCode,
                         subOrderLineParam.DiscountAmount, subOrderLineParam.ShippingAmount, subOrderLineParam.BaseUnitPrice, subOrderLineParam.AllowBackOrder);

                 }
            }
            orderMaster.DeferOrderCalculations = false;


            AddModOperHelper.SetAddModOper(_orderMastersCollection, request);
            // A failed save reaches the caller as a BusinessException built from the collection's
            // validation issues, and no order number is returned.
            if (!ValidationHelpers.SaveBusinessObjectCollection(_orderMastersCollection))
            {
                throw new BusinessException(_orderMastersCollection.ValidationIssues);
            }

            return new CreateOrderOutput()
            {
                OrderNumber = orderMaster.OrderNumber,
                operationResult = true
            };
        }

        #region Private Methods

        /// <summary>
        /// Create order master object
        /// </summary>
        public IOrderMaster CreateOrderMaster(IOrderMasters masters, CreateOrderInput param)
        {
            // The order's own customer is the ship customer when one is given and the bill
            // customer otherwise. A null or negative sub customer id leaves 0; for example, an
            // empty ship id with bill sub id -1 gives the bill customer with sub id 0.
            string customer = null;
            int subcustomer = 0;

            if (string.IsNullOrEmpty(param.ShipMasterCustomerID))
            {
                customer = param.BillMasterCustomerID;
                if (param.BillSubCustomerID >= 0 && param.BillSubCustomerID != null)
                    subcustomer = (int)param.BillSubCustomerID;
            }
            else
            {
                customer = param.ShipMasterCustomerID;
                if (param.ShipSubCustomerID >= 0 && param.ShipSubCustomerID != null)
                    subcustomer = (int)param.ShipSubCustomerID;
            }

            // The bill customer is passed separately and stays null, with sub id 0, when no bill
            // master id is given.
            string billCustomer = null;
            int billSubcustomer = 0;
            if (!string.IsNullOrEmpty(param.BillMasterCustomerID))
            {
                billCustomer = param.BillMasterCustomerID;
                if (param.BillSubCustomerID >= 0 && param.BillSubCustomerID != null)
                    billSubcustomer = (int)param.BillSubCustomerID;
            }

            IOrderMaster orderMaster = masters.CreateNewOrder(customer, subcustomer, 0, param.RateStructure, null, null, 1, billCustomer, billSubcustomer);

            // ThrowException always throws, so a null order never reaches the property setters
            // below.
            if (orderMaster == null)
            {
                ThrowException("Error creating new order");
            }

            // Every order created here gets the WEB order method code.
            orderMaster.OrderMethodCodeString = "WEB";

            // Header values are copied only when present, so empty strings and null or
            // non-positive address ids leave whatever CreateNewOrder set.
            if (!string.IsNullOrEmpty(param.ShipAddressTypeCode))
                orderMaster.ShipAddressTypeCodeString = param.ShipAddressTypeCode;
            if (param.ShipAddressID != null && param.ShipAddressID > 0)
                orderMaster.ShipAddressId = (int)param.ShipAddressID;

            if (!string.IsNullOrEmpty(param.BillAddressTypeCode))
                orderMaster.BillAddressTypeCodeString = param.BillAddressTypeCode;

            if (param.BillAddressID != null && param.BillAddressID > 0)
                orderMaster.BillAddressId = (int)param.BillAddressID;
            if(!string.IsNullOrEmpty(param.RateStructure))
				orderMaster.RateStructureString=param.RateStructure;
            if (!string.IsNullOrEmpty(param.CouponCode))
                orderMaster.CouponCode = param.CouponCode;

            if (!string.IsNullOrEmpty(param.MarketCode))
                orderMaster.MarketCode = param.MarketCode;

            // At order level - List and Key Code can be applied
            if (!string.IsNullOrEmpty(param.ListCode))
                orderMaster.ListCode = param.ListCode;

            if (!string.IsNullOrEmpty(param.KeyCode))
                orderMaster.KeyCode = param.KeyCode;
            
            return orderMaster;
        }

        /// <summary>
        /// Applies one request line to a detail. Apart from the product id, each optional value is
        /// written only when it is given and, for numbers, positive. Missing values keep whatever
        /// the detail already holds from AddNew or AddSubProduct.
        /// </summary>
        public void SetOrderLineSpecifics(IOrderDetail detail, long productid, int? quantity,
            string shipmastercustomer, int? shipsubcustomer, long? shipaddressid, string shipaddresstypecode,
            string ratestructure, string ratecode, string begindate, string enddate,
            string couponcode, string shipvia, string discountcode, string marketcode, string listcode, string keycode,
            decimal? discountamount, decimal? shippingamount, decimal? baseunitprice, bool? allowbackorder)
        {
            if (detail == null)
            {
                ThrowException("Error creating new order line");
            }

            detail.ProductId = productid;

            DateTime dateResult;

            // A null, zero or negative quantity keeps the detail's existing quantity.
            if (quantity > 0 && quantity != null)
                detail.OrderQuantity = (int)quantity;
            // Back-order handling sets the response to the out-of-stock issue: true ignores it,
            // false makes it a validation error, and null leaves the detail's default response.
            if (allowbackorder == true && allowbackorder != null)
            {
                Milerel.DataServices.Business.Base.Helpers.ValidationHelpers.SetResponseForSpecificIssue(detail.ValidationIssuesForMe,
                   "ProductOutOfStockIssue", new CALNENIX.API.Core.Validation.IssueResponse(CALNENIX.API.Core.Validation.StandardResponseEnum.IGNORE));
            }
            else if (allowbackorder == false && allowbackorder != null)
            {
                Milerel.DataServices.Business.Base.Helpers.ValidationHelpers.SetResponseForSpecificIssue(detail.ValidationIssuesForMe,
                   "ProductOutOfStockIssue", new CALNENIX.API.Core.Validation.IssueResponse(CALNENIX.API.Core.Validation.StandardResponseEnum.VALIDATION_ERROR));
            }
            // The ship sub customer is applied only together with a ship master customer; without
            // one, a given sub id is ignored.
            if (!string.IsNullOrEmpty(shipmastercustomer))
            {
                detail.ShipMasterCustomerId = shipmastercustomer;

                if (shipsubcustomer >= 0 && shipsubcustomer != null)
                    detail.ShipSubCustomerId = (int)shipsubcustomer;
            }
            if (!string.IsNullOrEmpty(shipaddresstypecode))
                detail.ShipAddressTypeCodeString = shipaddresstypecode;

            if (shipaddressid != null && shipaddressid > 0)
                detail.ShipAddressId = (long)shipaddressid;

            if (!string.IsNullOrEmpty(ratestructure))
                detail.RateStructureString = ratestructure;

            if (!string.IsNullOrEmpty(ratecode))
                detail.RateCodeString = ratecode;

            // Dates are parsed with DateTime.TryParse under the current culture, and text that
            // does not parse is skipped without an error.
            if (!string.IsNullOrEmpty(begindate) && DateTime.TryParse(begindate, out dateResult))
                detail.CycleBeginDate = dateResult;

            if (!string.IsNullOrEmpty(enddate) && DateTime.TryParse(enddate, out dateResult))
                detail.CycleEndDate = dateResult;

            if (!string.IsNullOrEmpty(couponcode))
                detail.CouponCode = couponcode;

            if (!string.IsNullOrEmpty(shipvia))
                detail.ShipViaCodeString = shipvia;

            if (!string.IsNullOrEmpty(discountcode))
                detail.ProductDiscountId = discountcode;

            if (!string.IsNullOrEmpty(marketcode))
                detail.MarketCode = marketcode;

            if (!string.IsNullOrEmpty(listcode))
                detail.ListCode = listcode;

            if (!string.IsNullOrEmpty(keycode))
                detail.KeyCode = keycode;

            // Amounts of zero or less are not written, so a zero discount, shipping amount or
            // price cannot override the detail's own value.
            if (discountamount > 0 && discountamount != null)
                detail.BaseUnitDiscount = discountamount.Value;
            if (shippingamount > 0 && shippingamount != null)
                detail.BaseShipAmount = shippingamount.Value;
            if (baseunitprice > 0 && baseunitprice != null)
                detail.BaseUnitPrice = baseunitprice.Value;
        }
        /// <summary>
        /// In case of custom exceptions use ValidationHelpers class functionalities to throw the exceptions
        /// </summary>
        public void ThrowException(string errorMessage)
        {
            // Each message is prefixed with the same failure text and thrown as the exception
            // ValidationHelpers creates, so callers stop at the call.
            throw ValidationHelpers.CreateException("Failed to create order. " + errorMessage);
        }
        #endregion
    }

}
