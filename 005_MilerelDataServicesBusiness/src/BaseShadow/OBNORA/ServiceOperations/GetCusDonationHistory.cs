/*
 * Builds a customer's donation history from the orders billed to them. DoProcess loads the order
 * masters for the bill-to master and sub customer and flattens their detail lines. It keeps the
 * donation lines that are not cancelled or proforma, narrows them with ApplyFilter by product type
 * and order date range, and maps each remaining line through CreateDonationHistoryOrderDetail. The
 * LINQ chain is deferred, so all filtering runs only when the output loop enumerates it.
 */
using System.Collections.Generic;
using System.Data.Objects.DataClasses;
using System.Linq;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.Persistence;
using CALNENIX.API.OrderInfo;
using CALNENIX.Enumerations;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    class GetCusDonationHistory : IServiceOperationManager
    {
        /// <summary>
        /// This subsystem code marks fundraising lines. It also separates the OTHER product type
        /// filter from all other lines.
        /// </summary>
        private const string FundraisingSubsystem = "FND";
        /// <summary>
        /// Line status codes excluded from the history, compared against LineStatusCodeString.
        /// </summary>
        private const string CancelledStatusCode = "C";
        private const string ProformaStatusCode = "P";

        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {
            GetCusDonationHistoryInput input = (GetCusDonationHistoryInput)(entity);

            // Get order masters
            IOrderMasters orderMasters = (IOrderMasters)CALNENIX.Global.GetCollection(
                ProductHelpers.OrgId,
                ProductHelpers.OrgUnitId,
                NamespaceEnum.Order,
                "OrderMasters");
            // Orders are matched by the bill-to customer IDs; the sub customer ID is passed as a
            // string.
            orderMasters.Filter.Add("BillMasterCustomerId", input.BillMasterCustomerId);
            orderMasters.Filter.Add("BillSubCustomerId", input.BillSubCustomerId.ToString());
            // A line counts as a donation when its subsystem is FND, its record type is donation,
            // or its product has the donation flag. Example: a non-FND line whose product has
            // IsDonationFlag set is kept, but the same line with status C is dropped.
            orderMasters.Fill();

            // Flatten order details
            IEnumerable<IOrderDetail> orderDetails = orderMasters.Cast<IOrderMaster>()
                .SelectMany(orderMaster => orderMaster.Details.Cast<IOrderDetail>(),
                            (orderMaster, orderDetail) => new { orderMaster, orderDetail })
                .Where(pair => (pair.orderDetail.Subsystem == FundraisingSubsystem ||
                                  pair.orderDetail.IsRecordTypeDonation ||
                                  pair.orderDetail.Product.IsDonationFlag) &&
                        pair.orderDetail.LineStatusCodeString != CancelledStatusCode &&
                        pair.orderDetail.LineStatusCodeString != ProformaStatusCode)
                .Select(pair => pair.orderDetail);

            // Apply filter
            orderDetails = ApplyFilter(orderDetails, input);

            // Build output
            EntityCollection<DonationHistoryOrderDetail> donationHistoryOrderDetails = new EntityCollection<DonationHistoryOrderDetail>();
            // Enumerating here runs the deferred selection and filters against the loaded order
            // masters.
            foreach (IOrderDetail orderDetail in orderDetails)
            {
                DonationHistoryOrderDetail donationHistoryOrderDetail = CreateDonationHistoryOrderDetail(orderDetail);
                donationHistoryOrderDetails.Add(donationHistoryOrderDetail);
            }

            return new GetCusDonationHistoryOutput
                       {
                           DonationHistoryOrderDetails = donationHistoryOrderDetails
                       };
        }

        /// <summary>
        /// Each filter is chained onto the sequence only when its input is set, so an input with no
        /// filters returns every donation line.
        /// </summary>
        private IEnumerable<IOrderDetail> ApplyFilter(IEnumerable<IOrderDetail> orderDetails, GetCusDonationHistoryInput filter)
        {
            IEnumerable<IOrderDetail> result = orderDetails;
            if (!string.IsNullOrEmpty(filter.ProductTypeCode))
            {
                // OTHER selects donation lines outside the fundraising subsystem, that is, lines
                // kept only because of the record type or the product's donation flag. Any other
                // code must equal ProductTypeCodeString exactly, case included.
                if (filter.ProductTypeCode == "OTHER")
                {
                    result = result.Where(od => od.Subsystem != FundraisingSubsystem &&
                        (od.IsRecordTypeDonation || od.Product.IsDonationFlag));
                }
                else
                {
                    result = result.Where(od => od.ProductTypeCodeString == filter.ProductTypeCode);
                }
            }
            // When both dates are given and From is later than To, this empty branch applies no
            // date bounds at all. Example: a From date after the To date returns the same lines as
            // giving no dates.
            if (filter.OrderDateFrom.HasValue && filter.OrderDateTo.HasValue &&
                filter.OrderDateFrom.GetValueOrDefault() > filter.OrderDateTo.GetValueOrDefault())
            {
                // Order date from cannot be greater than order date to.
            }
            else
            {
                // Both bounds are inclusive and compare the full OrderDate value against the
                // nullable filter dates. Either bound can be used on its own.
                if (filter.OrderDateFrom.HasValue)
                {
                    result = result.Where(t => t.OrderDate >= filter.OrderDateFrom);
                }
                if (filter.OrderDateTo.HasValue)
                {
                    result = result.Where(t => t.OrderDate <= filter.OrderDateTo);
                }
            }
            return result;
        }

        /// <summary>
        /// Picks the first non-empty description in the order fund, campaign, product. The product
        /// description is returned even if it is empty.
        /// </summary>
        private static string GetDonationDescription(IOrderDetail orderDetail)
        {
            if (orderDetail.FundInfo != null && !string.IsNullOrEmpty(orderDetail.FundInfo.Description))
            {
                return orderDetail.FundInfo.Description;
            }

            if (orderDetail.CampaignInfo != null && !string.IsNullOrEmpty(orderDetail.CampaignInfo.Description))
            {
                return orderDetail.CampaignInfo.Description;
            }

            return orderDetail.ProductDescription;
        }

        /// <summary>
        /// Maps one order line. Currency code and symbol keep their defaults when the line has no
        /// CurrencyInfo.
        /// </summary>
        private DonationHistoryOrderDetail CreateDonationHistoryOrderDetail(IOrderDetail orderDetail)
        {
            DonationHistoryOrderDetail donationHistoryOrderDetail = new DonationHistoryOrderDetail
                                                                        {
                                                                            OrderNumber = orderDetail.OrderNumber,
                                                                            OrderLineNumber = orderDetail.OrderLineNumber,
                                                                            ProductId = orderDetail.ProductId,
                                                                            OrderDate = orderDetail.OrderDate,
                                                                            ProductTypeCode = orderDetail.ProductTypeCodeString,
                                                                            BaseTotalAmount = orderDetail.BaseTotalAmount,
                                                                            AmountPaid = orderDetail.PaidAmount,
                                                                            CurrentBalanceDue = orderDetail.CurrentBalanceDuebySchedule,
                                                                            TotalBalanceDue = orderDetail.TotalFinalBalance,
                                                                            DonationDescription = GetDonationDescription(orderDetail)
                                                                        };

            if (orderDetail.CurrencyInfo != null)
            {
                donationHistoryOrderDetail.CurrencyCode = orderDetail.CurrencyInfo.CurrencyCode;
                donationHistoryOrderDetail.CurrencySymbol = orderDetail.CurrencyInfo.CurrencySymbol;
            }

            return donationHistoryOrderDetail;
        }
    }
}
