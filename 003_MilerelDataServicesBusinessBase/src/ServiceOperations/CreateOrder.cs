/*
 * Builds a new order from a CreateOrderInput and saves it. DoProcess gets an order collection, and
 * CreateOrderMaster creates the order header with its ship and bill customers and header codes.
 * Each input line becomes an order detail filled by SetOrderLineSpecifics, and each sub-line is
 * added with AddSubProduct under its parent line and filled the same way. Order calculations are
 * deferred while lines are added and switched back on before the add/mod helper runs and the
 * collection is saved. Ship-via and rate codes fall back from sub-line to line to order header,
 * and the output carries the new order number.
 */
using System;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Exceptions;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Logging;
using CALNENIX.API.Core;
using CALNENIX.API.OrderInfo;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    internal class CreateOrder : IServiceOperationManager
    {
        public BusinessEntity DoProcess(Persistence.IBocStateProvider StateMgr, BusinessEntity o)
        {
            CreateOrderInput param = (CreateOrderInput)o;
            // The collection is scoped by the organization and unit ids held in ProductHelpers.
            var orders = (IOrderMasters)CALNENIX.Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, CALNENIX.Enumerations.NamespaceEnum.OrderInfo, "OrderMasters");
            var orderMaster = CreateOrderMaster(orders, param);
            IOrderDetail detail = null;
            // Calculations stay deferred until every line and sub-line is filled, and they are
            // switched back on after the loop, before the save.
            orderMaster.DeferOrderCalculations = true;
            foreach (var line in param.OrderLines)
            {
                detail = orderMaster.Details.AddNew();
                string shipVia = line.ShipViaCode;
                // A line's own ship-via code takes priority; the header value is used only when
                // the line's is empty, e.g. line "" with header "X" gives "X".
                if (string.IsNullOrEmpty(shipVia) && !string.IsNullOrEmpty(param.ShipViaCode))
                {
                    shipVia = param.ShipViaCode;
                }
                string rateCode = line.RateCode;
                if (string.IsNullOrEmpty(rateCode) && !string.IsNullOrEmpty(param.RateCode))
                {
                    rateCode = param.RateCode;
                }
                SetOrderLineSpecifics(detail, line.ProductId, line.Quantity, line.ShipMasterCustomerID, line.ShipSubCustomerID, line.ShipAddressID,
                    line.ShipAddressTypeCode, line.RateStructure, rateCode, line.BeginDate, line.EndDate, line.CouponCode, shipVia,
                    line.DiscountCode, line.MarketCode, line.ListCode, line.KeyCode, line.DiscountAmount, line.ShippingAmount, line.BaseUnitPrice, line.AllowBackOrder);

                // The parent's line number is kept before the sub-line loop, because detail is
                // reassigned to each sub-line inside it.
                int parentLineNumber = detail.OrderLineNumber;
                foreach (var subLine in line.SubOrderLines)
                {
                    // The next line number is read before AddSubProduct and then used to find the
                    // detail that call added; if no detail is found, SetOrderLineSpecifics throws
                    // on the null detail.
                    int subLineNumber = ProductHelpers.GetNextOrderLineNumber(orderMaster.Details);
                    orderMaster.AddSubProduct(subLine.ProductId, parentLineNumber);
                    detail = (IOrderDetail)orderMaster.Details.FindObject("OrderLineNUmber", subLineNumber);
                    // A sub-line takes the parent line's resolved value, which already includes
                    // the header fallback, unless it has its own. E.g. header "A", line empty,
                    // sub-line "B" gives "A" for the line and "B" for the sub-line.
                    string subShipVia = shipVia;
                    if (!string.IsNullOrEmpty(subLine.ShipViaCode))
                    {
                        subShipVia = subLine.ShipViaCode;
                    }
                    string subRateCode = rateCode;
                    if (!string.IsNullOrEmpty(subLine.RateCode))
                    {
                        subRateCode = subLine.RateCode;
                    }
                    SetOrderLineSpecifics(detail, subLine.ProductId, subLine.Quantity, subLine.ShipMasterCustomerID, subLine.ShipSubCustomerID, subLine.ShipAddressID,
                        subLine.ShipAddressTypeCode, subLine.RateStructure, subRateCode, subLine.BeginDate, subLine.EndDate, subLine.CouponCode, subShipVia,
                        subLine.DiscountCode, subLine.MarketCode, subLine.ListCode, subLine.KeyCode, subLine.DiscountAmount, subLine.ShippingAmount, subLine.BaseUnitPrice, subLine.AllowBackOrder);
                }
            }

            orderMaster.DeferOrderCalculations = false;
            // The add/mod helper is applied to the collection before the save so its changes are
            // saved with the order.
            AddModOperHelper.SetAddModOper(orders, param);

            // A failed save throws with the collection's validation issues, and no output is
            // returned.
            if (!ValidationHelpers.SaveBusinessObjectCollection(orders))
            {                
                throw new Common.Exceptions.BusinessException(orders.ValidationIssues);
            }

            var result = new CreateOrderOutput();
            // The order number is read after the save has succeeded.
            result.OrderNumber = orderMaster.OrderNumber;
            result.operationResult = true;
            return result;
        }

        /// <summary>
        /// When no ship customer is given, the bill customer is used as the ship-to. Sub ids stay 0
        /// when the input is null or negative, because a lifted comparison with null is false; e.g.
        /// BillSubCustomerID null gives 0.
        /// </summary>
        public IOrderMaster CreateOrderMaster(IOrderMasters masters, CreateOrderInput param)
        {
            string shipId = null;
            int shipsubId = 0;
            string billId = null;
            int billsubId = 0;

            if (string.IsNullOrEmpty(param.ShipMasterCustomerID))
            {
                shipId = param.BillMasterCustomerID;
                if (param.BillSubCustomerID >= 0)
                    shipsubId = (int)param.BillSubCustomerID;
            }
            else
            {
                shipId = param.ShipMasterCustomerID;
                if (param.ShipSubCustomerID >= 0)
                    shipsubId = (int)param.ShipSubCustomerID;
            }
            // With no bill master id, billId stays null and billsubId stays 0 when passed to
            // CreateNewOrder.
            if (!string.IsNullOrEmpty(param.BillMasterCustomerID))
            {
                billId = param.BillMasterCustomerID;
                if (param.BillSubCustomerID >= 0)
                    billsubId = (int)param.BillSubCustomerID;
            }
            
            // The rate structure passed here is also set again on the order below when it is
            // non-empty.
            IOrderMaster order = masters.CreateNewOrder(shipId, shipsubId, 0, param.RateStructure, null, null, 1, billId, billsubId);
            // A null order becomes an exception whose message starts with the "Failed to create
            // order." prefix added by ThrowException.
            if ( order == null)
            {
                ThrowException("Error creating new order");
            }

            //set the order method code of the new order to WEB
            order.OrderMethodCodeString = "WEB";

            if (!string.IsNullOrEmpty(param.ShipAddressTypeCode))
            {
                order.ShipAddressTypeCodeString = param.ShipAddressTypeCode;
            }
            // An address id is copied only when it is greater than zero; null or zero leaves the
            // order's default.
            if (param.ShipAddressID > 0)
            {
                order.ShipAddressId = (long)param.ShipAddressID;
            }
            if (!string.IsNullOrEmpty(param.BillAddressTypeCode))
            {
                order.BillAddressTypeCodeString = param.BillAddressTypeCode;
            }
            if (param.BillAddressID > 0)
            {
                order.BillAddressId = (long)param.BillAddressID;
            }
            if (!string.IsNullOrEmpty(param.RateStructure))
            {
                order.RateStructureString = param.RateStructure;
            }
            if (!string.IsNullOrEmpty(param.CouponCode))
            {
                order.CouponCode = param.CouponCode;
            }
            if (!string.IsNullOrEmpty(param.MarketCode))
            {
                order.MarketCode = param.MarketCode;
            }
            if (!string.IsNullOrEmpty(param.ListCode))
            {
                order.ListCode = param.ListCode;
            }
            if (!string.IsNullOrEmpty(param.KeyCode))
            {
                order.KeyCode = param.KeyCode;
            }

            return order;
        }

        /// <summary>
        /// Empty strings, null values and non-positive numbers are all skipped, so the detail keeps
        /// its defaults for them. A lifted comparison with a null nullable is false, which is why
        /// null quantities and amounts never get through.
        /// </summary>
        public void SetOrderLineSpecifics(IOrderDetail detail, 
            long productid, int? quantity, string shipmastercustomer, int? shipsubcustomer, long? shipaddressid, string shipaddresstypecode, string ratestructure, string ratecode, 
            string begindate, string enddate, string couponcode, string shipvia, 
            string discountcode, string marketcode, string listcode, string keycode, decimal? discountamount, decimal? shippingamount, decimal? baseunitprice, bool? allowbackorder)
        {
            // A null detail happens when the sub-line lookup finds nothing, and it stops the order
            // before any field is touched.
            if (detail == null)
            {
                ThrowException("Error creating new order line");
            }
            detail.ProductId = productid;
            // Zero, negative or null quantities leave the line's quantity as it is.
            if (quantity > 0)
            {
                detail.OrderQuantity = (long)quantity;
            }
            // The nullable flag has three outcomes: true makes the out-of-stock issue be ignored,
            // false makes it stop the save, and null leaves the issue's default response.
            if (allowbackorder == true) //override Product Out of Stock
            {
                ValidationHelpers.SetResponseForSpecificIssue(detail.ValidationIssuesForMe, "ProductOutOfStockIssue", new CALNENIX.API.Core.Validation.IssueResponse(CALNENIX.API.Core.Validation.StandardResponseEnum.Ignore));
            }
            else if (allowbackorder == false)
            {
                ValidationHelpers.SetResponseForSpecificIssue(detail.ValidationIssuesForMe, "ProductOutOfStockIssue", new CALNENIX.API.Core.Validation.IssueResponse(CALNENIX.API.Core.Validation.StandardResponseEnum.Stop));
            }
            if (!(string.IsNullOrEmpty(shipmastercustomer)))
            {
                detail.ShipMasterCustomerId = shipmastercustomer;
                // The ship sub customer is set only together with a ship master customer; a sub id
                // without a master is ignored.
                if (shipsubcustomer >= 0)
                {
                    detail.ShipSubCustomerId = (int)shipsubcustomer;
                }
            }
            if (!(string.IsNullOrEmpty(shipaddresstypecode)))
            {
                detail.ShipAddressTypeCodeString = shipaddresstypecode;
            }
            if (!(shipaddressid == null) && !(shipaddressid <= 0))
            {
                detail.ShipAddressId = (long)shipaddressid;
            }
            if (!(string.IsNullOrEmpty(ratestructure)))
            {
                detail.RateStructureString = ratestructure;
            }
            if (!(string.IsNullOrEmpty(ratecode)))
            {
                detail.RateCodeString = ratecode;
            }
            // Dates that do not parse are skipped silently rather than failing the order; the same
            // variable is reused for both parses.
            DateTime dattest = new DateTime();
            if (!(string.IsNullOrEmpty(begindate)) && DateTime.TryParse(begindate, out dattest))
            {
                detail.CycleBeginDate = dattest;
            }
            if (!(string.IsNullOrEmpty(enddate)) && DateTime.TryParse(enddate, out dattest))
            {
                detail.CycleEndDate = dattest;
            }
            if (!(string.IsNullOrEmpty(couponcode)))
            {
                detail.CouponCode = couponcode;
            }
            if (!(string.IsNullOrEmpty(shipvia)))
            {
                detail.ShipViaCodeString = shipvia;
            }
            if (!(string.IsNullOrEmpty(discountcode)))
            {
                detail.ProductDiscountId = discountcode;
            }
            if (!(string.IsNullOrEmpty(marketcode)))
            {
                detail.MarketCode = marketcode;
            }
            if (!(string.IsNullOrEmpty(listcode)))
            {
                detail.ListCode = listcode;
            }
            if (!(string.IsNullOrEmpty(keycode)))
            {
                detail.KeyCode = keycode;
            }
            // Amounts are applied only when positive, so an explicit zero discount, shipping
            // amount or price cannot be set through this input.
            if (discountamount > 0)
            {
                detail.BaseUnitDiscount = (decimal)discountamount;
            }
            if (shippingamount > 0)
            {
                detail.BaseShipAmount = (decimal)shippingamount;
            }
            if (baseunitprice > 0)
            {
                detail.BaseUnitPrice = (decimal)baseunitprice;
            }
        }


        /// <summary>
        /// Always throws, adding the same prefix to every message so callers see which operation
        /// failed.
        /// </summary>
        public void ThrowException(string errorMessage)
        {
            throw ValidationHelpers.CreateException("Failed to create order. " + errorMessage);
        }

        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();
    }
}
