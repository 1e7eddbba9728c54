/*
 * Adds a sub-product to an existing order found by order number and attaches it to a related line.
 * The related line number comes from the input. If it is absent and a parent product id is given,
 * it is taken from the first order detail for that product whose line status is not "C". The
 * sub-product is then added, the optional quantity and marketing codes are set on the line at the
 * computed index, the add/modify fields are stamped, and the order is saved. Success returns the
 * order number with operationResult set; each failure throws with its own message.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Exceptions;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.Persistence;
using CALNENIX;
using CALNENIX.API;
using CALNENIX.API.Core;
using CALNENIX.API.CustomerInfo;
using CALNENIX.API.OrderInfo;
using CALNENIX.Enumerations;

using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Common.Enums;
using Milerel.DataServices.Common.Exceptions;
using Milerel.DataServices.Common.AppCode;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    internal class UpdateOrder : IServiceOperationManager
    {
        #region IServiceOperationManager Members

        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            UpdateOrderInput input = (UpdateOrderInput) o;
            OrderNumberParam outputOrderNumber = new OrderNumberParam();

            if (input == null)
            {
                // A null argument casts to null, so this catches an empty request.
                throw ValidationHelpers.CreateException("Update order input is empty");
            }

            #region Validations

            if (input.OrderNumber == null)
            {
                throw ValidationHelpers.CreateException("Order number is empty");
            }

            #endregion

            //create the order collection
            IOrderMasters orderMaster = (IOrderMasters)Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, NamespaceEnum.IOrder, "OrderMasters");
            
            //fill order data
            orderMaster.Filter.Add("Order_No", input.OrderNumber);
            // Fills by the Order_No column using the number from the request.
            orderMaster.Fill();

            if (orderMaster.Count > 0)
            {
                int? relatedLineNumber = input.RelatedLineNumber;
                int lineNumber, orderLine;
                bool subProductAdded;

                // The input's related line number takes priority; the detail scan runs only when
                // it is missing and a parent product is given.
                if (relatedLineNumber == null && input.ParentProductID != null)
                {
                    foreach (IOrderDetail od in orderMaster[0].Details)
                    {
                        // The parent id is known to be non-null here because of the check above,
                        // so the fallback to 0 is never used. Lines with status "C" are skipped.
                        if (od.ProductId == (input.ParentProductID ?? 0) && od.LineStatusCodeString != "C")
                        {
                            relatedLineNumber = od.RelatedLineNumber;
                            break;
                        }
                    }
                }

                if (relatedLineNumber != null)
                {
                    // Computed before AddSubProduct changes the details. The same value is then
                    // used as the Details index for every field set below and for the issues
                    // reported if the save fails.
                    lineNumber = ProductHelpers.GetNextOrderLineNumber(orderMaster[0].Details) - 1; //next line number - 1 = current line number (the data needed for return)
                    // If the sub-product is not added, nothing is saved and an exception is
                    // thrown.
                    subProductAdded = orderMaster[0].AddSubProduct(input.SubProductID, relatedLineNumber.Value);

                    if (subProductAdded)
                    {
                        if (input.Quantity != null)
                        {
                            // A null quantity leaves whatever quantity AddSubProduct gave the
                            // line.
                            orderMaster[0].Details[lineNumber].OrderQuantity = input.Quantity.Value;    
                        }
                        
                        // Unlike the name update, these codes ignore empty strings as well as
                        // null, so an empty code never clears a value.
                        if (!string.IsNullOrEmpty(input.MarketCode))
                        {
                            orderMaster[0].Details[lineNumber].MarketCode = input.MarketCode;
                        }

                        if (!string.IsNullOrEmpty(input.ListCode))
                        {
                            orderMaster[0].Details[lineNumber].ListCode = input.ListCode;
                        }

                        if (!string.IsNullOrEmpty(input.KeyCode))
                        {
                            orderMaster[0].Details[lineNumber].KeyCode = input.KeyCode;
                        }

                        if (!string.IsNullOrEmpty(input.CouponCode))
                        {
                            orderMaster[0].Details[lineNumber].CouponCode = input.CouponCode;
                        }

                        //Set AddMode and ModOperator
                        AddModOperHelper.SetAddModOper(orderMaster, input);

                        // Saves the whole order master collection, not just the new line.
                        if (ValidationHelpers.SaveBusinessObjectCollection(orderMaster))
                        {
                            outputOrderNumber.OrderNumber = orderMaster[0].OrderNumber;
                        }
                        else
                        {
                            // Only the issues on the new line are reported, not those on the order
                            // itself.
                            throw new BusinessException(orderMaster[0].Details[lineNumber].ValidationIssues);
                        }
                    }
                    else
                    {
                        throw new BusinessException("Cannot add sub-product to the related line");
                    }
                }
                else
                {
                    // Reached when neither the input nor the scan produced a related line,
                    // including when no parent product id was given.
                    throw new BusinessException("Cannot find related line number");
                }
            }
            else
            {
                // The message includes the order number that was requested.
                throw new BusinessException(string.Format("Order {0} is not found", input.OrderNumber));
            }

            // Set only on the success path, since every other branch throws.
            outputOrderNumber.operationResult = true;
            return outputOrderNumber;
        }

        #endregion
    }
}
