/*
 * Applies shipping choices to a cart order's bill-me lines and saves the order. DoProcess loads
 * the order, and when it has a main line (a line whose number equals its related line number),
 * LevelType "1" or "2" decides which lines get a ship-to customer and a ship-via code. setProperty
 * writes a single value through the line's schema, setPropertyDetails applies it to a list of
 * lines, and SetShipVia follows new sub-lines recursively. LevelType "1" also adds a shipping
 * service child to new bill-me lines when the order has no SHIP service. The order is then saved
 * and the input is returned.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Exceptions;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Logging;
using Milerel.Persistence;
using System.Collections.Generic;
using System.Data;
using System.Linq;
using CALNENIX;
using CALNENIX.API.Core;
using CALNENIX.API.OrderInfo;
using CALNENIX.Enumerations;


namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    class UpdateShoppingCartOrder : IServiceOperationManager     
    {
        private void SetShipVia(string ShipViaCode, IOrderDetail oSubLine, IOrderMaster master)
        {
            //Set Shipvia As well for sub-lines
            setProperty("ShipViaCode", ShipViaCode, oSubLine, false);

            // The search runs over all details of the order, not only the bill-me lines.
            List<IOrderDetail> subLines = master.Details.Cast<IOrderDetail>().Where(detail => detail.RelatedLineNumber == oSubLine.OrderLineNumber && detail.OrderLineNumber != detail.RelatedLineNumber && detail.IsNewObjectFlag).ToList();

            if (subLines.Count > 0)
            {
                foreach (IOrderDetail subline in subLines)
                {
                    SetShipVia(ShipViaCode, subline, master);
                }
            }

        }

        private void setPropertyDetails(string propertyName, object value, List<IOrderDetail> details, bool setOnlyIfNull)
        {
            _logger.Debug("Inside setPropertyDetails");
            foreach (var detail in details)
            {
                setProperty(propertyName, value, detail, setOnlyIfNull);
            }
            
        }

        /// <summary>
        /// Looks the property up by name in the line's schema and writes nothing if it is absent.
        /// With setOnlyIfNull, it writes only when the current value's string form is empty. For
        /// code properties, it skips values that the == test finds equal to the current one.
        /// </summary>
        private void setProperty(string propertyName, object value, IOrderDetail detail, bool setOnlyIfNull)
        {
            var property = ((IPropertyInfoList)detail.Schema)[propertyName];

            if (property != null && (!setOnlyIfNull || string.IsNullOrEmpty(detail.GetPropertyValue(propertyName).ToString())) && !(property is ICodePropertyInfo && detail.GetPropertyValue(propertyName) == value))
            {
                detail.SetPropertyValue((PropertyInfo)property, value, ValuePropogationFlags.PropogateChanges);
            }
            else
            {
                _logger.Debug("did not set property {0} as it is either not found or values are same", propertyName);
            }
        }

        public Common.Interfaces.BusinessEntity DoProcess(Milerel.Persistence.IBocStateProvider StateMgr, Common.Interfaces.BusinessEntity o)
        {
            var input = (UpdateShoppingCartOrderInput)o;

            
            // The loaded collection is kept in a field because the check and save after this block
            // use it again.
            masters = Collections.GetBusinessObject<CALNENIX.API.OrderInfo.IOrderMasters>(x => x.Fill(input.OrderNumber), false);

            if (masters.Count > 0)
            {
                CALNENIX.API.OrderInfo.IOrderMaster master = masters[0];

                // Most updates below touch only bill-me lines; SetShipVia is the exception and
                // walks all details.
                List<IOrderDetail> lines = master.Details.Cast<IOrderDetail>().Where(dtl => dtl.IsBillMe).ToList();

                // Any main line is enough to allow the updates; without one, the order is saved
                // unchanged.
                IOrderDetail masterOrderDetail = master.Details.Cast<IOrderDetail>().FirstOrDefault(detail => detail.OrderLineNumber == detail.RelatedLineNumber);

                // Update Properties if only masterOrderLine exists as it is 
                if (masterOrderDetail != null)
                {
                    var oDetail = masterOrderDetail;

                    // Add Shipping Section to Lines if it is required
                    var shippingService = master.Services.Cast<IBusinessObject>().FirstOrDefault(service => service.GetPropertyValue("ServiceCodeString").ToString() == "SHIP");

                    // Any LevelType other than "1" or "2" changes nothing, but the order is still
                    // saved below.
                    if (input.LevelType == "1")
                    {
                        setPropertyDetails("ShipMasterCustomerId", input.ShipToMasterCustomerId, lines, false);
                        setPropertyDetails("ShipSubCustomerId", input.ShipToSubCustomerId, lines, false);

                        // Ship-via is set only on new main bill-me lines that already have a
                        // ship-via code or have product type "P".
                        setPropertyDetails("ShipViaCode", input.ShipViaCode, lines.Where(detail => detail.OrderLineNumber == detail.RelatedLineNumber && detail.IsNewObjectFlag && (!string.IsNullOrEmpty(detail.ShipViaCodeString) || detail.ProductTypeCodeString=="P")).ToList(), false);

                        List<IOrderDetail> masterDetails = master.Details.Cast<IOrderDetail>().Where(detail => detail.OrderLineNumber == detail.RelatedLineNumber && detail.IsNewObjectFlag).ToList();

                        // The line named by input.OrderLineNumber, chosen among new main lines of
                        // any kind, not only bill-me lines.
                        IOrderDetail masterDetail = masterDetails.FirstOrDefault(detail => detail.OrderLineNumber == input.OrderLineNumber);

                        if (masterDetail != null)
                        {
                            List<IOrderDetail> subLines = master.Details.Cast<IOrderDetail>().Where(detail => detail.RelatedLineNumber == masterDetail.OrderLineNumber && detail.OrderLineNumber != detail.RelatedLineNumber && detail.IsNewObjectFlag).ToList();
                            //Update ShipViaCode for Line updated
                            SetShipVia(input.ShipViaCode, masterDetail, master);


                            if (subLines.Count > 0)
                            {
                                foreach (IOrderDetail subLine in subLines)
                                {
                                    SetShipVia(input.ShipViaCode, subLine, master);
                                }
                            }
                        }

                        // Add New Details in OrderDetails for shipping services
                        foreach (var detail in lines.Where(detail => detail.IsNewObjectFlag))
                        {
                            detail.ShipMasterCustomerId = input.ShipToMasterCustomerId;
                            detail.ShipSubCustomerId = input.ShipToSubCustomerId;
                            _logger.Debug("adding shipping service for orderline {0} and related line {1}", detail.OrderLineNumber, detail.RelatedLineNumber);
                            var shipping = (IOrderDetailShippingServices)((IBusinessObject)detail).Children["Services"];

                            // add shipping serivce only one time for order lines
                            if (shippingService == null)
                            {
                                shipping.AddNew();
                                _logger.Debug("successfully added shipping line");
                            }
                        }
                        
                    }
                    else if (input.LevelType == "2")
                    {
                        // Level "2" sets the ship-to on every bill-me line and the ship-via on
                        // each new bill-me line together with its new sub-lines.
                        setPropertyDetails("ShipMasterCustomerId", input.ShipToMasterCustomerId, lines, false);
                        setPropertyDetails("ShipSubCustomerId", input.ShipToSubCustomerId, lines, false);

                        foreach (var detail in lines.Where(detail => detail.IsNewObjectFlag))
                        {
                            setProperty("ShipViaCode", input.ShipViaCode, detail, false); //Update the Master Line
                            SetShipVia(input.ShipViaCode, detail, master); //Update the Sub-Lines                            
                        }

                    }
                }
            }

            // `as` gives null when the first item is not an IOrderMaster, which leads to the
            // exception below.
            CALNENIX.API.OrderInfo.IOrderMaster orderMaster = masters[0] as CALNENIX.API.OrderInfo.IOrderMaster;

            if (orderMaster == null)
            {
                throw ValidationHelpers.CreateException("Input entity OrderMaster is null");
            }

            // The whole order collection is saved and the original input object is returned.
            ValidationHelpers.SaveBusinessObjectCollection(masters);
            return o;
        }

        private CALNENIX.API.OrderInfo.IOrderMasters masters = null;

        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();
    }

}
