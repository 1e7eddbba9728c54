/*
 * Updates the exhibition booth on one order line and returns the line's booth number, area, total
 * and currency. DoProcess checks the input and loads the order by Order_No. It rejects cancelled
 * orders, cancelled lines and lines without a product booth, then applies the first BoothItem and
 * saves. AssignProductBooth either claims a matching inventoried booth or, for non-inventoried
 * products, copies the supplied booth fields through AssignProductBoothNonInventoried. Failures
 * surface as BusinessException or validation exceptions, and the output is read from the line
 * after the save.
 */
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Exceptions;

using CALNENIX;
using CALNENIX.Enumerations;
using System.Collections.Specialized;
using Milerel.Persistence;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    internal class UpdateBoothInformation : IServiceOperationManager
    {
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            UpdateBoothInfoInput Input = (UpdateBoothInfoInput)o;
            UpdateBoothInfoOutput Result = new UpdateBoothInfoOutput();

            // The cast above lets a null input through, so this check sees null. An input of the
            // wrong type throws at the cast instead.
            if (Input == null)
                throw ValidationHelpers.CreateException("Update order input is empty");

            // Only null is rejected here. An empty order number goes on to a lookup that finds
            // nothing and fails below.
            if (Input.OrderNumber == null)
                throw ValidationHelpers.CreateException("Order number is empty");

            if (Input.BoothInfo == null || Input.BoothInfo.Count == 0)
                throw ValidationHelpers.CreateException("Booth Infomration is empty");


            //Read the order for the given order number
            CALNENIX.API.OrderInfo.IOrderMasters order = (CALNENIX.API.OrderInfo.IOrderMasters)CALNENIX.Global.GetCollection(
                                                           ProductHelpers.OrgId, ProductHelpers.OrgUnitId,
                                                           CALNENIX.Enumerations.NamespaceEnum.OrderInfo, "OrderMasters");

            //Filter the order for the given order number
            order.Filter.Add("Order_No", Input.OrderNumber);
            order.Fill();
            
            // Only order[0] is examined, and status code "C" is treated as cancelled.
            if( order.Count > 0 )
            {
                //First check if the order status is cancelled
                if (order[0].OrderStatusCodeString == "C")
                {
                    throw new BusinessException("Order status is cancelled");
                }

                //Fetch the order line
                CALNENIX.API.OrderInfo.IOrderDetail lineItem = (CALNENIX.API.OrderInfo.IOrderDetail)order[0].Details.FindObject("OrderLineNumber", (int)Input.OrderLineNumber);
                if (lineItem == null)
                {
                    throw new BusinessException("Invalid order line number specified");
                }

                if (lineItem.LineStatusCodeString == "C")
                {
                    throw new BusinessException("Order line status is cancelled");
                }


                // Both the non-inventoried copy and the output fields read through Productbooth,
                // so a line without one is rejected before anything changes.
                if (lineItem.Productbooth == null)
                {
                    throw new BusinessException("Product booth cannot be found on order line");
                }

                foreach (BoothItem booth in Input.BoothInfo)
                {
                    AssignProductBooth(lineItem, booth); // current implementation supports one booth, since there will only one booth on openbooth product
                    break;
                }

                //Set the addModOper
                AddModOperHelper.SetAddModOper(order, Input);

                // When Save fails, its ValidationIssues are passed to the exception and no output
                // is built.
                if (!order.Save())
                {

                    throw new BusinessException(order.ValidationIssues);                
                }

                // These values are read after Save, so they reflect the stored booth assignment
                // and amounts.
                Result.LineStatusCode = lineItem.LineStatusCodeString;

                Result.AssignedBoothNumber = lineItem.Productbooth.BoothNumber;
                Result.Area = lineItem.Productbooth.SquareUnits;
                Result.TotalAmount = lineItem.ActualTotalAmount;
                Result.CurrencyCode = lineItem.CurrencyCode;


            }
            else
            {
                throw new BusinessException("Order cannot be found for the given order number");
            }

            Result.operationResult = true;
            return Result;
        }

        /// <summary>
        /// Does nothing, and raises no error, unless the line has a parent detail whose product
        /// carries exhibition data. Inventory enforcement is read from the parent line's product.
        /// The booth search uses this line's own ProductId and Product.Booths.
        /// </summary>
        private void AssignProductBooth(CALNENIX.API.OrderInfo.IOrderDetail orderDetail, BoothItem booth)
        {
            if (orderDetail != null && booth != null &&
                orderDetail.ParentDetail != null &&
                orderDetail.ParentDetail.Product != null &&
                orderDetail.ParentDetail.Product.ExhibitionProduct != null)
            {
                if (orderDetail.ParentDetail.Product.ExhibitionProduct.EnforceInventoryFlag)
                {
                    CALNENIX.API.Core.IBusinessObject[] foundExhibitionProductBooths = null;
                    bool boothAssigned = false;

                    // A booth matches only when product id, booth number and location all agree.
                    // Input values are added to the criteria as they are, even when null.
                    ListDictionary criteria = new ListDictionary();
                    criteria.Add("BoothProductId", orderDetail.ProductId);
                    criteria.Add("BoothNumber", booth.BoothNumber);
                    criteria.Add("Location", booth.Location);

                    foundExhibitionProductBooths = orderDetail.Product.Booths.FindAll(criteria);

                    //Exhibition Products are inventoried, so add one of the unassigned (non-banked)
                    //Product.Booths to OrderDetails.Booths:
                    if (foundExhibitionProductBooths != null && foundExhibitionProductBooths.Length > 0)
                    {
                        CALNENIX.API.ExhibitionInfo.IExhibitionProductBooth exhibitionProductBooth;

                        // The loop stops at the first booth with no order number and assigns it. A
                        // booth already held by this same order marks success but lets the loop go
                        // on looking for a free one. Example: found [A held by this order, B free]
                        // means A sets the flag, then B is assigned and the loop ends.
                        foreach (CALNENIX.API.Core.IBusinessObject exhibitionBooth in foundExhibitionProductBooths)
                        {
                            exhibitionProductBooth = (CALNENIX.API.ExhibitionInfo.IExhibitionProductBooth)exhibitionBooth;

                            //Don't consider inventoried exhibition booths when assigning the booth:
                            if (string.IsNullOrEmpty(exhibitionProductBooth.OrderNumber))
                            {
                                //Assign the booth:
                                orderDetail.AssignExhibitionBoothToOrder(exhibitionProductBooth.ExhibitionProductBoothId);
                                boothAssigned = true;
                                break;  // One booth assigned, no need to keep iterating
                            }
                            else if (exhibitionProductBooth.OrderNumber == orderDetail.OrderNumber)
                            {
                                //The booth is already assigned to this order:
                                boothAssigned = true;
                            }
                        }
                    }

                    // When no booth matched, or every match belongs to another order, the request
                    // fails here.
                    if (!boothAssigned)
                    {
                        throw new BusinessException("Requested booth is not available for assignment");
                    }
                }
                else  // Product is not inventoried
                {
                    AssignProductBoothNonInventoried(orderDetail, booth);
                }

                // The fee flag can only be switched on here. A false or null input leaves the
                // line's current value.
                if (booth.AssessSpaceReductionFee == true)
                {
                    orderDetail.AssessSpaceReductionFee = true;
                }
            }
        }

        /// <summary>
        /// Copies each supplied booth field onto the product booth, and booth number, length, width
        /// and adjustment onto the line as well. Null or empty inputs leave existing values
        /// untouched, and FreeBadges is written only to the product booth.
        /// </summary>
        private void AssignProductBoothNonInventoried(CALNENIX.API.OrderInfo.IOrderDetail orderDetail, BoothItem booth)
        {
            if (!string.IsNullOrEmpty(booth.Location))
            {
                orderDetail.Productbooth.LocationString = booth.Location;
            }

            if (!string.IsNullOrEmpty(booth.BoothType))
            {
                orderDetail.Productbooth.BoothTypeCodeString = booth.BoothType;
            }

            if (!string.IsNullOrEmpty(booth.BoothNumber))
            {
                orderDetail.Productbooth.BoothNumber = booth.BoothNumber;
                orderDetail.BoothNumber = booth.BoothNumber;
            }

            if (booth.Length != null)
            {
                orderDetail.Productbooth.Length = booth.Length.Value;
                orderDetail.BoothLength = booth.Length.Value;
            }

            if (booth.Width != null)
            {
                orderDetail.Productbooth.Width = booth.Width.Value;
                orderDetail.BoothWidth = booth.Width.Value;
            }

            if (booth.Adjustement != null)
            {
                orderDetail.Productbooth.AdjustmentSquareUnits = booth.Adjustement.Value;
                orderDetail.BoothAdjustmentSqUnits = booth.Adjustement.Value;
            }

            if (booth.FreeBadges != null)
            {
                orderDetail.Productbooth.FreeBadges = booth.FreeBadges.Value;
            }
        }
    }
}
