/*
 * Lists a ship-to customer's downloadable file order lines. A search over the order-detail ECD
 * info collection is limited to the given master and sub customer, subsystem "ECD" and line status
 * "A", and the collection is filled from it. The results are then narrowed by keyword or order
 * number and by order date range. Each line is combined with its first file detail into a
 * DcdFileInfo. The narrowing is lazy and runs during the foreach in DoProcess. A line whose first
 * file detail is null raises a validation exception, either during the keyword match or when the
 * line is mapped.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using CALNENIX;
using CALNENIX.Enumerations;
using CALNENIX.API.Core;
using CALNENIX.API.CustomerInfo;
using CALNENIX.API.OrderInfo;
using CALNENIX.API.ProductInfo;
using Milerel.Core;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Logging;
using Milerel.Persistence;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    internal class GetDcdFileInfoList : IServiceOperationManager
    {
        private const string EcdSubsystem = "ECD";
        private const string ActiveStatusCode = "A";

        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {
            var data = (GetDcdFileInfoListInput)entity;
            var dcdOrderDetails = (IOrderDetailECDInfoList)CALNENIX.Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, NamespaceEnum.OrderInfo, "OrderDetailECDInfoList");

            var searchObject = new SearchObject(ProductHelpers.OrgId, ProductHelpers.OrgUnitId)
            {
                Target = dcdOrderDetails
            };
            // The parameter names are paths into the nested order detail; as in the donation
            // query, the sub customer ID is sent as a string.
            searchObject.Parameters.Add("OrderDetail.ShipMasterCustomerId", data.ShipMasterCustomerId);
            searchObject.Parameters.Add("OrderDetail.ShipSubCustomerId", data.ShipSubCustomerId.ToString());
            searchObject.Parameters.Add("OrderDetail.Subsystem", EcdSubsystem);
            searchObject.Parameters.Add("OrderDetail.LineStatusCode", ActiveStatusCode);

            // Search runs first, and the collection is then filled from the same search object.
            searchObject.Search();
            dcdOrderDetails.Fill(searchObject);

            var fileInfos = new System.Data.Objects.DataClasses.EntityCollection<DcdFileInfo>();

            // Filtering happens after the fill, in memory, on the lines the search returned.
            var filteredDetails = ApplyFilter(dcdOrderDetails, data);

            foreach (var dcdOrderDetail in filteredDetails)
            {
                var fileInfo = CreateFileInfo(dcdOrderDetail);
                fileInfos.Add(fileInfo);
            }

            return new GetDcdFileInfoListOutput {FileInfos = fileInfos};
        }

        /// <summary>
        /// A keyword keeps a line when it appears, ignoring case, anywhere in the order number or
        /// in the document title. For example, "rep" keeps a line titled "Annual Report". As in the
        /// donation history, the date bounds are inclusive and a reversed From/To range disables
        /// the date filter.
        /// </summary>
        private IEnumerable<IOrderDetailECDInfo> ApplyFilter(IOrderDetailECDInfoList dcdOrderDetails, GetDcdFileInfoListInput filter)
        {
            var all = dcdOrderDetails.Cast<IOrderDetailECDInfo>().Select(dcdOrderDetail => dcdOrderDetail);
            if (!string.IsNullOrEmpty(filter.KeywordOrOrderNumber))
            {
                // The title is looked up once per line and paired with it, so both checks use the
                // same value; a line without a file detail throws here.
                all = all.Select(detail => new {detail, documentTitle = GetDocumentTitle(detail)})
                    .Where(a =>
                        ContainsIgnoreCase(a.detail.OrderNumber, filter.KeywordOrOrderNumber) ||
                        ContainsIgnoreCase(a.documentTitle, filter.KeywordOrOrderNumber))
                    .Select(a => a.detail);
            }

            if (filter.OrderDateFrom != null && filter.OrderDateTo != null && filter.OrderDateFrom.Value > filter.OrderDateTo.Value)
            {
                // The dates are not valid; ignore the filter
            }
            else
            {
                if (filter.OrderDateFrom != null)
                {
                    // Order dates come from the nested OrderDetail rather than from the ECD info
                    // itself.
                    all = all.Where(detail => detail.OrderDetail.OrderDate >= filter.OrderDateFrom);
                }
                if (filter.OrderDateTo != null)
                {
                    all = all.Where(detail => detail.OrderDetail.OrderDate <= filter.OrderDateTo);
                }
            }

            return all;
        }

        private DcdFileInfo CreateFileInfo(IOrderDetailECDInfo dcdOrderDetail)
        {
            var dcdFileDetail = dcdOrderDetail.DCDFileDetails[0];

            if (dcdFileDetail == null)
            {
                string message = string.Format("File #{0} not found", dcdOrderDetail.FileId);
                throw ValidationHelpers.CreateException(message);
            }

            return new DcdFileInfo
                       {
                           OrderNumber = dcdOrderDetail.OrderNumber,
                           OrderLineNumber = dcdOrderDetail.OrderLineNumber,
                           OrderDate = dcdOrderDetail.OrderDetail.OrderDate,
                           ProductId = dcdOrderDetail.OrderDetail.ProductId,
                           FileId = dcdOrderDetail.FileId,
                           FileName = dcdOrderDetail.FileName,
                           FileStatus = dcdOrderDetail.StatusString,
                           DownloadUntilDate = dcdOrderDetail.DownloadUntilDate,
                           NumberOfDownloadsPurchased = dcdOrderDetail.NumberOfDownloadsPurchased,
                           DownloadsCount = dcdOrderDetail.DownloadCount,
                           DocumentTitle = dcdFileDetail.DocumentTitle,
                           LimitedDownloadsFlag = dcdFileDetail.LimitedDownloadsFlag,
                           DownloadsAllowed = dcdFileDetail.DownloadsAllowed,
                           OrderValidFrom = dcdFileDetail.ValidFrom,
                           OrderValidTo = dcdFileDetail.ValidTo,
                           AccessDownloadFlag = dcdFileDetail.AccessDownloadFlag,
                           AccessViewFlag = dcdFileDetail.AccessViewFlag,
                           ContentTypeCode = dcdFileDetail.ContentTypeCodeString,
                           ContentSourceCode = dcdFileDetail.ContentSourceCodeString,
                           DisplayCopyrightAccessFlag = dcdFileDetail.DisplayCopyrightAccessFlag,
                           CopyrightText = dcdFileDetail.CopyrightText,
                       };
        }

        /// <summary>
        /// Null or empty input never matches. Otherwise the ordinal, case-insensitive IndexOf finds
        /// "REPORT" at 7 in "Annual Report", which is at least 0, so it matches. The caller only
        /// calls this with a non-empty value.
        /// </summary>
        private bool ContainsIgnoreCase(string input, string value)
        {
            if (string.IsNullOrEmpty(input))
            {
                return false;
            }
            else
            {
                return input.IndexOf(value, StringComparison.OrdinalIgnoreCase) >= 0;
            }
        }

        /// <summary>
        /// Uses the same first-detail lookup and the same null check as CreateFileInfo, so the
        /// keyword filter and the mapping fail in the same way.
        /// </summary>
        private string GetDocumentTitle(IOrderDetailECDInfo dcdOrderDetail)
        {
            var dcdFileDetail = dcdOrderDetail.DCDFileDetails[0];
            if (dcdFileDetail == null)
            {
                string message = string.Format("File #{0} not found", dcdOrderDetail.FileId);
                throw ValidationHelpers.CreateException(message);
            }
            return dcdFileDetail.DocumentTitle;
        }
    }
}
