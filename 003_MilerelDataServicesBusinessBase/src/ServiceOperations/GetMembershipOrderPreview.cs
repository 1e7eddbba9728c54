/*
 * Prices a membership order without saving it. An order master created in preview mode and flagged
 * not ready to save gets the main membership product, then the requested rate structure, rate code
 * and currency, then each requested sub-product under the main line. Order calculations are
 * deferred while lines are added and switched back on before totals are read. The output carries
 * the order balance, the actual amount to pay, the first line's cycle dates and renewable flag,
 * the order's best rate structure, and a "productId|rateStructure" list joined with "~". Any
 * failure, including validation errors, is rethrown as a new exception carrying the original
 * exception text.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Exceptions;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Logging;
using Milerel.Persistence;
using System;
using System.Diagnostics.CodeAnalysis;
using System.Linq;
using System.Text;
using CALNENIX.API.ApplicationInfo;
using CALNENIX.API.OrderInfo;
using CALNENIX.API.ProductInfo;
using CALNENIX.Enumerations;
using CALNENIX.SqlObjects;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    class GetMembershipOrderPreview : IServiceOperationManager
    {

        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        /// <summary>
        /// Get the Membership Order Preview
        /// </summary>
        /// <param name="StateMgr"></param>
        /// <param name="o"></param>
        /// <returns></returns>
        [SuppressMessage("Microsoft.Reliability", "CA2000:DisposeObjectsBeforeLosingScope")]
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            //get the input entity
            var input = (GetMembershipOrderPreviewInput)o;
            GetMembershipOrderPreviewOutput finalResponse = new GetMembershipOrderPreviewOutput();

            try
            {
                // The helper builds a fresh collection holding a single new row, so index 0 is the
                // order being previewed.
                var omColl = GetOrderMastersCollection(StateMgr, input.SessionStateKey, input.MasterCustomerId, input.SubCustomerId);

                IOrderMaster om = omColl[0];


                if (!string.IsNullOrEmpty(input.ExcludedChaptersFromWebJoin))
                {
                    om.ExcludedChaptersFromWebJoin = input.ExcludedChaptersFromWebJoin;
                }

                // Calculations stay deferred until all lines and rates are set, and are switched
                // back on once the sub-products are added.
                om.DeferOrderCalculations = true;
                var odtColl = om.AddProduct(input.MembershipProductId.Value);

                // An order left with no detail lines after AddProduct is treated the same as one
                // with error-severity issues.
                if (HandleValidationErrors(om) || (om.Details.Count == 0))
                {
                    _logger.Debug("Validation issues occured while adding main membership product to order");
                    // This BusinessException is caught by the catch below and wrapped like any
                    // other error.
                    throw new BusinessException(omColl.ValidationIssues);
                }


                // Details[0] is taken to be the main membership line added just above; a null
                // input value leaves that setting as the product supplied it.
                if (!input.RateStructure.IsNull())
                {
                    om.Details[0].RateStructureString = input.RateStructure;
                }
                if (!input.RateCode.IsNull())
                {
                    om.Details[0].RateCodeString = input.RateCode;
                }
                if (!input.CurrencyCode.IsNull())
                {
                    om.CurrencyCodeString = input.CurrencyCode;
                }

                // Validation is checked again because setting the rate structure, rate code or
                // currency can add issues.
                if (HandleValidationErrors(om))
                {
                    _logger.Debug("Validation issues occured while setting Rate Structure, Rate Code and Currency Code for the Order Master");
                    throw new BusinessException(omColl.ValidationIssues);
                }

                foreach (var subProduct in input.SubProducts)
                {
                    // Each sub-product is attached to the main line by the order line number
                    // AddProduct returned, and a false result aborts the whole preview.
                    bool result = om.AddSubProduct(subProduct.ProductId.Value, odtColl[0].OrderLineNumber);

                    if (result)
                    {
                        //if sub product is added, then changes to rate structure and quantity needs to be set
                        IOrderDetail subProductLine = (IOrderDetail)om.Details.FindObject("ProductId", subProduct.ProductId);

                        // The line is found by product ID, so the first detail line carrying that
                        // product receives these values.
                        if (!subProduct.RateStructure.IsNull())
                        {
                            subProductLine.RateStructureString = subProduct.RateStructure;
                        }
                        if (!subProduct.RateCode.IsNull())
                        {
                            subProductLine.RateCodeString = subProduct.RateCode;
                        }
                        // Quantity is applied only when it is present and positive; zero or null
                        // keeps the line's existing quantity.
                        if (!subProduct.Quantity.IsNull() && subProduct.Quantity > 0)
                        {
                            subProductLine.OrderQuantity = subProduct.Quantity.Value;
                        }
                    }
                    else
                    {
                        throw ValidationHelpers.CreateException(string.Format("Unable to add SubProduct: {0} for Main ProductId: {1}", subProduct.ProductId, input.MembershipProductId));
                    }
                }

                if (HandleValidationErrors(om))
                {
                    _logger.Debug("Validation issues occured while adding sub products");
                    throw new BusinessException(omColl.ValidationIssues);
                }

                // Calculations resume here, before the balance, amount to pay and cycle dates are
                // read.
                om.DeferOrderCalculations = false;

                finalResponse.Amount = om.OrderBalance;
                // AmountToPay comes from the shopping-cart helper and is separate from the raw
                // OrderBalance stored in Amount.
                finalResponse.AmountToPay = ShoppingCartHelper.GetOrderActualBalace(om, false);
                finalResponse.MembershipBeginDate = om.Details[0].CycleBeginDate;
                finalResponse.MembershipEndDate = om.Details[0].CycleEndDate;
                finalResponse.ProductRenewableFlag = om.Details[0].Product.RenewableFlag;
                StringBuilder sb = null;
                // Builds the summary string. For lines with products 101 at STD and 205 at FREE,
                // the result is "101|STD~205|FREE"; the first entry has no leading "~".
                foreach (IOrderDetail line in om.Details)
                {
                    if (sb == null)
                    {
                        sb = new StringBuilder();
                        sb.AppendFormat("{0}|{1}", line.ProductId, line.RateStructureString);
                    }
                    else
                    {
                        sb.AppendFormat("~{0}|{1}", line.ProductId, line.RateStructureString);
                    }
                }
                // With no detail lines the builder stays null, and the field is set to an empty
                // string instead.
                if (sb != null)
                {
                    finalResponse.RateStructures = sb.ToString();
                }
                else
                {
                    finalResponse.RateStructures = string.Empty;
                }
                finalResponse.BestRateStructure = om.RateStructureString;

                // The order and its collection are disposed after every output value has been read
                // from them.
                om.Dispose();
                omColl.Dispose();



            }
            catch (Exception ex)
            {
                // Every exception, including the validation BusinessExceptions above, is replaced
                // by one created through ValidationHelpers with the full ex.ToString() appended to
                // its message.
                throw ValidationHelpers.CreateException("Error encountered while creating a Preview Order." + ex.ToString());
            }
            return finalResponse;

        }

        /// <summary>
        /// Internal method to check for validation errors.
        /// </summary>
        /// <param name="master"></param>
        /// <returns></returns>
        private static bool HandleValidationErrors(IOrderMaster master)
        {
            // Returns true at the first issue of Error severity; issues of any other severity are
            // ignored, and an empty issue list gives false.
            foreach (CALNENIX.API.Core.Validation.IIssue _issue in master.ValidationIssues)
            {
                if (_issue.Severity == CALNENIX.API.Core.Validation.IssueSeverityEnum.Error)
                {
                    return true;
                }
            }

            return false;
        }

        /// <summary>
        /// Get the Order Masters collection and set the basic minimum required properties and return the collection
        /// </summary>
        /// <param name="StateMgr"></param>
        /// <param name="SessionStateKey"></param>
        /// <param name="MasterCustomerId"></param>
        /// <param name="SubCustomerId"></param>
        /// <returns></returns>
        private IOrderMasters GetOrderMastersCollection(IBocStateProvider StateMgr, string SessionStateKey, string MasterCustomerId, int? SubCustomerId = null)
        {
            //get the OrderMaster collection
            var omColl = (IOrderMasters)CALNENIX.Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, CALNENIX.Enumerations.NamespaceEnum.Order, "OrderMasters");

            // Both flags are set on the collection before AddNew creates the order row.
            omColl.CreateOrderInPreviewMode = true;
            omColl.NotReadyToSaveFlag = true;

            omColl.AddNew();

            // Every preview order uses the order method code "WEB".
            omColl[0].OrderMethodCodeString = "WEB";

            //Check if MasterCustomerId is passed and set it as the Shipping Customer Id since validation as the shipping info
            if (!string.IsNullOrEmpty(MasterCustomerId))
            {
                // The ship-to fields are set only when a master customer ID is given, and a
                // missing sub ID defaults to 0.
                omColl[0].ShipMasterCustomerId = MasterCustomerId;
                if (SubCustomerId.HasValue)
                {
                    omColl[0].ShipSubCustomerId = SubCustomerId.Value;
                }
                else
                {
                    omColl[0].ShipSubCustomerId = 0;
                }
            }

            return omColl;
        }
    }
}
