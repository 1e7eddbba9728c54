/*
 * Returns a customer's donation order lines. It loads the order masters billed to the given master
 * and sub customer, flattens them into their detail lines and keeps lines that count as donations
 * and are neither cancelled nor pro forma. It then narrows the lines by the caller's product type
 * and order date range and copies each remaining line into an output record. The whole query is a
 * lazy LINQ chain, so none of the tests run until the foreach in DoProcess enumerates it.
 */
using System.Collections.Generic;
using System.Linq;
using CALNENIX;
using CALNENIX.API.Core;
using CALNENIX.API.OrderInfo;
using CALNENIX.API.ProductInfo;
using CALNENIX.Enumerations;
using Milerel.Core;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Logging;
using Milerel.Persistence;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    internal class GetCusDonationHistory : IServiceOperationManager
    {
        /// <summary>
        /// A line counts as a donation when its subsystem is this value, its record type is
        /// donation, or its product has the donation flag; the "OTHER" option in ApplyFilter keeps
        /// only donations that are not in this subsystem.
        /// </summary>
        private const string FundraisingSubsystem = "FND";
        /// <summary>
        /// Lines with this status code or the pro forma code are left out even when they are
        /// donations.
        /// </summary>
        private const string CancelledStatusCode = "C";
        private const string ProformaStatusCode = "P";

        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {
            var data = (GetCusDonationHistoryInput)entity;
            var orderMasters = (IOrderMasters)CALNENIX.Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, NamespaceEnum.OrderMaintenance, "OrderMasters");

            orderMasters.Filter.Add("BillMasterCustomerId", data.BillMasterCustomerId);
            // The sub customer ID is passed as a string, while the master ID is passed as it
            // arrives.
            orderMasters.Filter.Add("BillSubCustomerId", data.BillSubCustomerId.ToString());
            // Fill comes after the filters are added, so only orders for this bill-to customer are
            // loaded.
            orderMasters.Fill();

            // Each master's detail lines are joined into one sequence before the donation and
            // status tests are applied.
            var orderDetails = orderMasters.Cast<IOrderMaster>()
                .SelectMany(orderMaster => orderMaster.Details
                    .Cast<IOrderDetail>(), (orderMaster, orderDetail) => new { orderMaster, orderDetail })
                .Where(a => (a.orderDetail.Subsystem == FundraisingSubsystem ||
                             a.orderDetail.IsRecordTypeDonation ||
                             a.orderDetail.Product.IsDonationFlag) &&
                            a.orderDetail.LineStatusCodeString != CancelledStatusCode &&
                            a.orderDetail.LineStatusCodeString != ProformaStatusCode)
                .Select(a => a.orderDetail);

            // Reassigning the lazy sequence stacks the caller's filters on top of the donation
            // test; nothing is evaluated yet.
            orderDetails = ApplyFilter(orderDetails, data);

            var detailCollection = new System.Data.Objects.DataClasses.EntityCollection<DonationHistoryOrderDetail>();

            foreach (var orderDetail in orderDetails)
            {
                var detail = CreateDonationHistoryOrderDetail(orderDetail);
                detailCollection.Add(detail);
            }

            BusinessEntity result = new GetCusDonationHistoryOutput { DonationHistoryOrderDetails = detailCollection };
            return result;
        }

        /// <summary>
        /// An empty ProductTypeCode adds no type filter, and any code other than "OTHER" must equal
        /// ProductTypeCodeString exactly. Both date bounds are inclusive and each may be given
        /// alone; when From is later than To, the date filter is dropped entirely, so every date
        /// passes instead of none.
        /// </summary>
        private IEnumerable<IOrderDetail> ApplyFilter(IEnumerable<IOrderDetail> orderDetails, GetCusDonationHistoryInput filter)
        {
            var all = orderDetails;
            if (!string.IsNullOrEmpty(filter.ProductTypeCode))
            {
                if (filter.ProductTypeCode == "OTHER")
                {
                    all = all.Where(od => od.Subsystem != FundraisingSubsystem &&
                        (od.IsRecordTypeDonation || od.Product.IsDonationFlag));
                }
                else
                {
                    all = all.Where(od => od.ProductTypeCodeString == filter.ProductTypeCode);
                }
            }

            if (filter.OrderDateFrom != null && filter.OrderDateTo != null && filter.OrderDateFrom.Value > filter.OrderDateTo.Value)
            {
                // The dates are not valid; ignore the filter
            }
            else
            {
                if (filter.OrderDateFrom != null)
                {
                    // The lambdas capture the filter object and read its dates only when the
                    // sequence is enumerated.
                    all = all.Where(t => t.OrderDate >= filter.OrderDateFrom);
                }
                if (filter.OrderDateTo != null)
                {
                    all = all.Where(t => t.OrderDate <= filter.OrderDateTo);
                }
            }
            return all;
        }

        /// <summary>
        /// Picks the first non-empty text among the fund description and the campaign description,
        /// in that order. Otherwise it falls back to the product description, which is returned
        /// even if it is empty.
        /// </summary>
        private static string GetDonationDescription(IOrderDetail orderDetail)
        {
            if (orderDetail.FundInfo != null && !string.IsNullOrEmpty(orderDetail.FundInfo.Description)) return orderDetail.FundInfo.Description;
            if (orderDetail.CampaignInfo != null && !string.IsNullOrEmpty(orderDetail.CampaignInfo.Description)) return orderDetail.CampaignInfo.Description;
            return orderDetail.ProductDescription;
        }

        /// <summary>
        /// CurrentBalanceDue is taken from the scheduled balance and TotalBalanceDue from the final
        /// balance, so the two can differ for lines paid in installments.
        /// </summary>
        private DonationHistoryOrderDetail CreateDonationHistoryOrderDetail(IOrderDetail orderDetail)
        {
            var detail =  new DonationHistoryOrderDetail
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
                DonationDescription = GetDonationDescription(orderDetail),
            };
            var currencyInfo = orderDetail.CurrencyInfo;
            // Without currency info, the currency code and symbol keep their default values.
            if (currencyInfo != null)
            {
                detail.CurrencyCode = currencyInfo.CurrencyCode;
                detail.CurrencySymbol = currencyInfo.CurrencySymbol;
            }
            return detail;
        }
    }
}
