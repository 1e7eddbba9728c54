using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using System;
using System.Data;
using System.Linq;
using System.Collections.Generic;
using Milerel.DataServices.Common;
using Milerel.Logging;
using Milerel.Persistence;
using CALNENIX.API.Core;
using BRA = CALNENIX.API.OrderInfo;
using BRE = CALNENIX.API.Base.OrderInfo;
using CALNENIX.Shared;

/// <summary>
/// Class: UpdateShoppingCartOrder
/// Description: This class provides methods to update order.
/// </summary>
namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    /// <summary>
    /// Add/Modify an existing order. (Top order)
    /// This method is a wrapper for Order Masters and the name is kept as such to avoid breaking existing 
    /// implementation. This method is being called in both AddModTopOrderIL and AddModTopOrderCustom from 
    /// StoreFront code and must be in sync with storefront as long as there is a static version of storefront.
    /// Advice from Servers team is that static version of storefront must be maintained to avoid conflict with service changes.
    /// </summary>
    internal class UpdateShoppingCartOrder : IServiceOperationManager
    {
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        private CALNENIX.API.OrderInfo.IOrderMasters masters = null;

        /// <summary>
        /// Add/Modify an existing order using order master API's.
        /// 
        /// This service method looks for an in memory collection (in session state) for the incoming order number if 
        /// the call is from stepped checkout flow. If the collection is not found in memory it looks in the database.
        /// At the end when we call StepFinalize to save pending changes to database, we save the collection if in memory to
        /// session state rather than to database. Because at this point the order will not be submitted it is just
        /// modified.
        /// </summary>
        /// <param name="StateMgr">StateProvider for DataBase based session state</param>
        /// <param name="o">A schema instance of type EF.Model.DataModel.UpdateShoppingCartOrderInput with values for input parameters.</param>
        /// <returns>Instance of BusinessEntity with results populated </returns>
        public Milerel.DataServices.Common.Interfaces.BusinessEntity DoProcess(IBocStateProvider StateMgr, Milerel.DataServices.Common.Interfaces.BusinessEntity o)
        {
            var input = (UpdateShoppingCartOrderInput)o;
            ShoppingCartOrderSummaryOutput result = new ShoppingCartOrderSummaryOutput();

            try
            {
                // load from data base
                if (string.IsNullOrEmpty(input.OrderSessionStateKey))
                {
                    if (string.IsNullOrEmpty(input.OrderNumber))
                    {
                        _logger.Error("OrderSessionStateKey and OrderNumber both are null. Cannot retrieve order for update");
                        throw ValidationHelpers.CreateException("OrderSessionStateKey and OrderNumber both are null. Cannot retrieve order for update");
                    }

                    masters = (BRA.IOrderMasters)CALNENIX.Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId,
                                                                CALNENIX.Enumerations.NamespaceEnum.OrderInfo, "OrderMasters");
                    masters.Fill(input.OrderNumber);
                    masters.AddModOperatorAlias = input.AddedOrModifiedBy;
                }
                else // get data from session state
                {
                    _logger.Debug("retrieving order from session state for update");

                    object currentCollection = ShoppingCartHelper.getCollectionFromSessionStateDB(StateMgr, input.OrderSessionStateKey);

                    if (currentCollection != null && currentCollection is BRA.IOrderMasters)
                    {
                        masters = (BRA.IOrderMasters)currentCollection;

                        // we will not save this order as it is being retrieved from session state. We do not
                        // need to save it to database right now. Rather we will put it back in the session state
                        // (which will copy it to database)
                        masters.NotReadyToSaveFlag = true;
                    }
                }

                if (masters == null || masters.Count != 1)
                {
                    _logger.Error("failed to get order for update");
                    throw ValidationHelpers.CreateException("failed to get order for update");
                }

                BRA.IOrderMaster currentMaster = masters[0];

                // when we retrieve order from session state it will not have the preserved order details saved 
                // because while saving we dont keep this information. we keep it here because for this
                // call we need it
                _logger.Info("order is from session state. accessing PreservedOrderDetails so that it can get filled before we make any changes to the order");
                currentMaster.IsDataPreserved = false;

                if (currentMaster.PreservedOrderDetails == null || currentMaster.PreservedOrderDetails.Count() == 0)
                {
                    _logger.Debug("could not preserve order");
                }

                currentMaster.IsDomesticAddress = masters.IsDomesticAddress;

                // defer order calculations because we dont want to calculate discount on every change.
                currentMaster.DeferOrderCalculations = true;

                if (!string.IsNullOrEmpty(input.BillAddressTypeCode) && input.BillAddressID != null && input.BillAddressID > 0)
                {
                    currentMaster.BillAddressTypeCodeString = input.BillAddressTypeCode;
                    currentMaster.BillAddressId = (long)input.BillAddressID;
                }

                if (input.BillPrimaryEmployer != null)
                {
                    // when bill customer changes, we invalidate the VI so the user has to answer and continue
                    currentMaster.ValidationIssues.Add(new BRE.MasterBillCustomerChangeIssue(currentMaster));

                    // Make sure that the default values are set as the engine will not 
                    // set the default reponse back on VI that we added so the user would
                    // have to re-answer our VI after the bill to customer is changed
                    _logger.Debug("setting default validation issue responses");

                    ValidationHelpers.SetDefaultResponses(currentMaster.ValidationIssues);

                    string billCustomerID = currentMaster.BillMasterCustomerId;
                    int billSubCustomer = currentMaster.BillSubCustomerId;

                    _logger.Debug("calling SetPrimaryEmployerAsBillTo");
                    currentMaster.SetPrimaryEmployerAsBillTo((bool)input.BillPrimaryEmployer);

                    if (billCustomerID != currentMaster.BillMasterCustomerId || billSubCustomer != currentMaster.BillSubCustomerId)
                    {
                        _logger.Debug("bill master customer changed");

                        //when bill to customer is changed, we need to clear out "Bill Later" flags if already set.
                        var billMeLaterLines = currentMaster.Details.Cast<BRA.IOrderDetail>().Where(dtl => dtl.IsBillMe == true).ToList();
                        _logger.Debug("bill me laters count {0}", billMeLaterLines.Count.ToString());

                        foreach (BRA.IOrderDetail detail in billMeLaterLines)
                        {
                            _logger.Debug("clearing bill me later for order line {0}", detail.OrderLineNumber.ToString());
                            detail.IsBillMe = false;
                        }
                    }
                    else
                    {
                        _logger.Debug("bill master customer did not change");
                    }
                }

                // the side effect is that this property "PONumber" will set the billing code and address automatically if PO  
                // terms are found based on the bill master customer ID. We will in that case override the bill to email for demand with the
                // bill to email from input if it is provided.
                if (input.PurchaseOrderNumber != null)
                {
                    _logger.Debug("setting po number as {0}", input.PurchaseOrderNumber);
                    // only set if not null. Null would indicate that it was not set and just included with other values
                    currentMaster.PONumber = input.PurchaseOrderNumber;
                }

                if (input.OrderLineNumber == null || input.OrderLineNumber < 1)
                {
                    // since the line number is less than 1, we are updating the order.
                    _logger.Debug("line number is less than 1, updating order master");

                    if (!string.IsNullOrEmpty(input.ShipMasterCustomerID))
                    {
                        // if input does not have shipmastercustomerid but has subcustomerid we use it. 
                        // if not we check and set master customer id to keep it the same as subcustomer
                        if (currentMaster.ShipMasterCustomerId != input.ShipMasterCustomerID)
                        {
                            currentMaster.ShipMasterCustomerId = input.ShipMasterCustomerID;
                        }

                        if (input.ShipSubCustomerID != null
                            && input.ShipSubCustomerID >= 0
                            && ((int)currentMaster.ShipSubCustomerId != input.ShipSubCustomerID || input.ShipSubCustomerID == null))
                        {
                            currentMaster.ShipSubCustomerId = (int)input.ShipSubCustomerID;
                        }

                    }
                    if (!string.IsNullOrEmpty(input.ShipAddressTypeCode))
                    {
                        if (input.ShipAddressID != null
                            && input.ShipAddressID > 0)
                        {
                            currentMaster.ShipAddressTypeCodeString = input.ShipAddressTypeCode;
                            currentMaster.ShipAddressId = (long)input.ShipAddressID;
                        }
                    }

                    // there is a bug in Engine where ShipVia code is not being set if ship master customer is changed. 
                    // We set it here so that the ship via cost is included for new lines added and hence the router 
                    // picks the cheapest location including this cost. 
                    if (!string.IsNullOrEmpty(input.ShipViaCode))
                    {
                        var lines = currentMaster.Details.Cast<BRA.IOrderDetail>().Where(detail => detail.OrderLineNumber == detail.RelatedLineNumber &&
                                                      detail.IsNewObjectFlag &&
                                                     (!string.IsNullOrEmpty(detail.ShipViaCodeString) || detail.ProductTypeCodeString == "P")).ToList();

                        foreach (BRA.IOrderDetail oDetail in lines)
                        {
                            if (oDetail.IsNewObjectFlag && oDetail.Subsystem != "PCK")
                            {
                                setProperty("ShipViaCode", input.ShipViaCode, oDetail, false);
                            }

                            var subLines = currentMaster.Details.Cast<BRA.IOrderDetail>().Where(detail => detail.RelatedLineNumber == oDetail.OrderLineNumber
                                                && detail.OrderLineNumber != detail.RelatedLineNumber && detail.IsNewObjectFlag).ToList();
                            foreach (BRA.IOrderDetail oSubLine in subLines)
                            {
                                SetShipVia(input.ShipViaCode, oSubLine, currentMaster);
                            }
                        }
                    }
                    // set bill me later
                    if (input.BillMeLater != null)
                    {
                        setPropertyDetails("IsBillMe", input.BillMeLater,
                                            currentMaster.Details.Cast<BRA.IOrderDetail>().Where(detail => detail.IsNewObjectFlag).ToList()
                                            , false);
                    }

                    // apply coupons to master as we do not know the order lines yet
                    if (!string.IsNullOrEmpty(input.CouponCodes))
                    {
                        ShoppingCartHelper.setMarketCouponCode(input.CouponCodes, masters, null);
                    }

                    if (!string.IsNullOrEmpty(input.EmployerMasterCustomerID))
                    {
                        currentMaster.EmployerMasterCustomerId = input.EmployerMasterCustomerID;
                        currentMaster.EmployerSubCustomerId = input.EmployerSubCustomerID.GetNullAsZero();
                    }
                }
                else
                {
                    _logger.Debug("getting order line {0}", input.OrderLineNumber.ToString());

                    // we do not check for 
                    // newobjectflag (may be path they want to change subline coupon and the subline might have been committed to database)
                    // productofflinecodestring ("" (prod) and subsystem ("BK") (want it to handle only books, subs and offers) for 2 reasons:
                    // 1. These are all sold via packaging only. They are sold as prod only and packaging is done on webserver.
                    // 2. It will also help in the case where importer bundling happens
                    // we can get some IL import code to feed the packaging data - separate piece of work.
                    BRA.IOrderDetail orderDetail = null;

                    if (string.IsNullOrEmpty(input.OrderNumber))
                    {
                        orderDetail = currentMaster.Details.Cast<BRA.IOrderDetail>()
                                .Where(detail => detail.OrderLineNumber == (int)input.OrderLineNumber)
                                .FirstOrDefault();
                    }
                    else
                    {
                        orderDetail = currentMaster.Details.Cast<BRA.IOrderDetail>()
                                .Where(detail => (detail.OrderNumber == input.OrderNumber && detail.OrderLineNumber == (int)input.OrderLineNumber))
                                .FirstOrDefault();
                    }

                    if (orderDetail != null)
                    {
                        if (!string.IsNullOrEmpty(input.ShipMasterCustomerID))
                        {
                            _logger.Debug("found ship master customer ID in input {0}", input.ShipMasterCustomerID);

                            // if input does not have shipmastercustomerid but has subcustomerid we use it. 
                            // if not we check and set master customer id to keep it the same as subcustomer
                            if (orderDetail.ShipMasterCustomerId != input.ShipMasterCustomerID)
                            {
                                _logger.Debug("updating ship master customer ID");
                                orderDetail.ShipMasterCustomerId = input.ShipMasterCustomerID;
                            }

                            if (input.ShipSubCustomerID != null
                                && input.ShipSubCustomerID >= 0
                                && (orderDetail.ShipSubCustomerId != input.ShipSubCustomerID || input.ShipSubCustomerID == null))
                            {
                                orderDetail.ShipSubCustomerId = (int)input.ShipSubCustomerID;
                            }

                        }
                        if (!string.IsNullOrEmpty(input.ShipAddressTypeCode))
                        {
                            if (input.ShipAddressID != null
                                && input.ShipAddressID > 0)
                            {
                                _logger.Debug("updating ship address ID");

                                orderDetail.ShipAddressTypeCodeString = input.ShipAddressTypeCode;
                                orderDetail.ShipAddressId = (long)input.ShipAddressID;
                            }
                        }

                        if (!string.IsNullOrEmpty(input.ShipViaCode))
                        {
                            _logger.Debug("updating ship via code");

                            setProperty("ShipViaCode", input.ShipViaCode, orderDetail, false);
                        }

                        if (!string.IsNullOrEmpty(input.CouponCodes))
                        {
                            _logger.Debug("updating coupon code");

                            ShoppingCartHelper.setMarketCouponCode(input.CouponCodes, masters, orderDetail);
                        }

                        if (input.BillMeLater != null)
                        {
                            _logger.Debug("updating bill me later");
                            orderDetail.IsBillMe = (bool)input.BillMeLater;
                        }
                    }
                    else
                    {
                        // The data received for update might be stale and not point to a valid orderline.
                        throw ValidationHelpers.CreateException("order detail not found for update");
                    }
                }

                ShoppingCartHelper.removeCouponCodes(masters, input.RemovedCouponCodes);

                if (currentMaster.DeferOrderCalculations)
                {
                    currentMaster.DeferOrderCalculations = false;
                }

                ShoppingCartHelper.handlePONumberRequiredIssue(masters[0]);

                // Make sure that the default values are set as the engine will not 
                // set the default values in VI after our responses are processed so the user would
                // have to re-answer our VI after the bill to customer is changed
                _logger.Debug("setting default validation issue responses");
                ValidationHelpers.SetDefaultResponses(currentMaster.ValidationIssues);

                _logger.Debug("setting validation issue responses");
                ValidationHelpers.SetResponses(currentMaster.ValidationIssues, input.UpdateShoppingCartOrderVIResponses);

                if (masters.NotReadyToSaveFlag)
                {
                    _logger.Debug("validating order as some responses could have deleted order lines");

                    // while processing responses above some lines could have been deleted. 
                    // We want to run through VIs again to make sure the order is still valid
                    currentMaster.Validate();
                    ShoppingCartHelper.handlePONumberRequiredIssue(masters[0]);


                    _logger.Debug("set default responses for those that might have been added during validatation");
                    // new VIs might have been added after the previous validatation
                    ValidationHelpers.SetDefaultResponses(currentMaster.ValidationIssues);

                    // there is a bug in engine where master bill to VI is being added later. It is not
                    // there after first validate call before order line numbers are newly after order is committed to DB.
                    // After the validate all the the package comps added so the VI is added after changing bill from one guy to another. Working on this with engine group.
                    if (currentMaster.ValidationIssues.Count > 0)
                    {
                        string key = BRE.MasterBillCustomerChangeIssue.GetKey(currentMaster);

                        if (currentMaster.ValidationIssues.Contains(key) && ((BRE.MasterBillCustomerChangeIssue)currentMaster.ValidationIssues[key]).Responded)
                        {
                            currentMaster.ValidationIssues.Remove(key);
                        }
                    }


                    // check if we can parse for payment required and if he does not need to pay and we call
                    // this method to complete the order and put it in the database. 
                    if (input.FinalizeOrderIfPaymentNotRequired == true)
                    {
                        string lineNumber = string.Empty;

                        if (ShoppingCartHelper.saveOrderIfPaymentNotRequired(StateMgr, masters, input.OrderSessionStateKey, out lineNumber))
                        {
                            result = new ShoppingCartOrderSummaryOutput();
                            result.OrderNumber = currentMaster.OrderNumber;
                            result.OrderLineNumbers = lineNumber;
                            return result;
                        }
                    }

                    ShoppingCartHelper.saveCollectionToSessionStateDB(StateMgr, masters, input.OrderSessionStateKey);
                }
                else
                {
                    _logger.Debug("existing order. save to database");

                    if (masters.Save())
                    {
                        // Refreshes masters with the data available in DB 
                        // Masters returned by EC has information only about records that are eligible for order processing, Not all.
                        masters = (BRA.IOrderMasters)CALNENIX.Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId,
                                    CALNENIX.Enumerations.NamespaceEnum.OrderInfo, "OrderMasters");
                        masters.Fill(currentMaster.OrderNumber);

                        currentMaster = masters[0];
                    }
                }

                // allow callers to check validation issues (e.g. Bill To changed)
                result = ShoppingCartHelper.fillOutputEntity(currentMaster, string.Empty, false).As<ShoppingCartOrderSummaryOutput>();

                if (currentMaster != null)
                {
                    result.OrderBalance = ShoppingCartHelper.GetOrderActualBalace(currentMaster, false);
                }

                o = result;
            }
            catch (Exception ex)
            {
                throw ValidationHelpers.CreateException("Error encountered while updating shopping cart order." + ex.ToString());
            }

            return o;
        }
        private void SetShipVia(string ShipViaCode, BRA.IOrderDetail oSubLine, BRA.IOrderMaster master)
        {
            setProperty("ShipViaCode", ShipViaCode, oSubLine, false);

            var Lines = master.Details.Cast<BRA.IOrderDetail>().Where(detail => detail.RelatedLineNumber == oSubLine.OrderLineNumber
                                                && detail.IsNewObjectFlag).ToList();
            if (Lines.Count > 0)
            {
                foreach (BRA.IOrderDetail oDetail in Lines)
                {
                    SetShipVia(ShipViaCode, oDetail, master);
                }
            }
        }
        /// <summary>
        /// Calls schema set property method on each item in the collection.
        /// </summary>
        /// <param name="propertyName">Name of the property</param>
        /// <param name="value">Value of the object</param>
        /// <param name="details">Collection of order details</param>
        private void setPropertyDetails(string propertyName, object value, List<BRA.IOrderDetail> details,
                                          bool setOnlyIfNull)
        {
            _logger.Debug("Inside setPropertyDetails");

            foreach (BRA.IOrderDetail detail in details)
            {
                setProperty(propertyName, value, detail, setOnlyIfNull);
            }
        }
        /// <summary>
        /// Calls schema set property method using the property name, value provided.
        /// </summary>
        /// <param name="propertyName">Name of the property</param>
        /// <param name="value">Value of the object</param>
        /// <param name="detail">Order detail</param>
        private void setProperty(string propertyName, object value, BRA.IOrderDetail detail,
                                    bool setOnlyIfNull)
        {
            IPropertyInfo pi = ((IPropertyInfoList)detail.Schema)[propertyName];

            if (pi != null)
            {
                if (!(setOnlyIfNull && !string.IsNullOrEmpty(detail.GetPropertyValue(propertyName).ToString())
                     || pi is ICodePropertyInfo && detail.GetPropertyValue(propertyName) == value))
                {
                    detail.SetPropertyValue((PropertyInfo)pi, value, (CALNENIX.Enumerations.ValuePropogationFlags)4);
                    return;
                }
            }

            _logger.Debug("did not set property {0} as it is either not found or values are same", propertyName);
        }
    }
}
