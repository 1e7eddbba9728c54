/*
 * Lists the downloadable ECD files on a ship-to customer's active order lines. DoProcess first
 * loads OrderDetailECDInfoList through a search on customer, subsystem and line status.
 * ApplyFilter then narrows those rows in memory by keyword and order date. CreateFileInfo turns
 * each remaining row into a DcdFileInfo, built from the line and from the first entry of its
 * DCDFileDetails. GetDocumentTitle and CreateFileInfo use the same first-entry lookup and raise
 * the same error when that entry is null. The filters are lazy LINQ, so they run, and can throw,
 * only when DoProcess enumerates them.
 */
using System;
using System.Collections.Generic;
using System.Data.Objects.DataClasses;
using System.Linq;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using CALNENIX.API.Core;
using CALNENIX.API.OrderInfo;
using CALNENIX.Enumerations;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    internal class GetDcdFileInfoList : IServiceOperationManager
    {
        #region Constants

        /// <summary>
        /// Value placed in the OrderDetail.Subsystem search parameter, which restricts the search
        /// to ECD lines.
        /// </summary>
        private const string EcdSubsystem = "ECD";
        /// <summary>
        /// Sent as OrderDetail.LineStatusCode, so only lines carrying this status code come back
        /// from the search.
        /// </summary>
        private const string ActiveStatusCode = "A";

        #endregion

        public BusinessEntity DoProcess(Milerel.Persistence.IBocStateProvider provider, BusinessEntity entity)
        {
            // The cast throws InvalidCastException if the caller passes any other entity type.
            GetDcdFileInfoListInput input = (GetDcdFileInfoListInput)entity;
            
            IOrderDetailECDInfoList dcdOrderDetails = (IOrderDetailECDInfoList)CALNENIX.Global.GetCollection(
                ProductHelpers.OrgId,
                ProductHelpers.OrgUnitId,
                NamespaceEnum.OrderInfo,
                "OrderDetailECDInfoList");

            SearchObject searchObject = new SearchObject(ProductHelpers.OrgId, ProductHelpers.OrgUnitId);
            searchObject.Target = (IBusinessObjectCollection)dcdOrderDetails;
            searchObject.Parameters.Add("OrderDetail.ShipMasterCustomerId", input.ShipMasterCustomerId);
            // The sub-customer id is sent as text, while the master customer id is passed as
            // given.
            searchObject.Parameters.Add("OrderDetail.ShipSubCustomerId", input.ShipSubCustomerId.ToString());
            searchObject.Parameters.Add("OrderDetail.Subsystem", EcdSubsystem);
            searchObject.Parameters.Add("OrderDetail.LineStatusCode", GetDcdFileInfoList.ActiveStatusCode);
            // The search is executed first and then handed to Fill on the same collection it
            // targets.
            searchObject.Search();

            dcdOrderDetails.Fill(searchObject);

            var fileInfos = new EntityCollection<DcdFileInfo>();
            var filtredDcdOrderDetails = ApplyFilter(dcdOrderDetails, input);
            // Enumerating here is what runs the deferred filter chain from ApplyFilter, including
            // its GetDocumentTitle calls, so a missing file entry can throw from inside this loop.
            foreach (IOrderDetailECDInfo dcdOrderDetail in filtredDcdOrderDetails)
            {
                DcdFileInfo fileInfo = CreateFileInfo(dcdOrderDetail);
                fileInfos.Add(fileInfo);
            }

            return new GetDcdFileInfoListOutput { FileInfos = fileInfos };
        }

        /// <summary>
        /// Filter dcd orders by its title or order number, order date 
        /// </summary>
        /// <param name="dcdOrderDetails"></param>
        /// <param name="filter"></param>
        /// <returns></returns>
        private IEnumerable<IOrderDetailECDInfo> ApplyFilter(IOrderDetailECDInfoList dcdOrderDetails, GetDcdFileInfoListInput filter)
        {
            // The identity Select turns the collection into a lazy sequence that the optional
            // filters below are chained onto.
            var list = dcdOrderDetails
                .Cast<IOrderDetailECDInfo>()
                .Select(dcdOrderDetail => dcdOrderDetail);

            // Keyword matching is skipped for null or empty input. Otherwise a row is kept when
            // its order number or its document title contains the text, ignoring case. For
            // example, "abc" matches order number "XABC1".
            if (!String.IsNullOrEmpty(filter.KeywordOrOrderNumber))
            {
                list = list
                    .Select(detail => new { detail, documentTitle = GetDocumentTitle(detail) })
                    .Where(a => ContainsIgnoreCase(a.detail.OrderNumber, filter.KeywordOrOrderNumber) || ContainsIgnoreCase(a.documentTitle, filter.KeywordOrOrderNumber))
                    .Select(a => a.detail);
            }

            // When both dates are set and From is later than To, the date filters are skipped. The
            // list is then returned with only the keyword filter, if any, applied.
            if (filter.OrderDateFrom != null && filter.OrderDateTo != null && filter.OrderDateFrom > filter.OrderDateTo)
            {
                return list;
            }

            // Each bound is inclusive and is applied on its own, so either one may be set without
            // the other.
            if (filter.OrderDateFrom != null)
            {
                list = list.Where(detail => detail.OrderDetail.OrderDate >= filter.OrderDateFrom);
            }
            if (filter.OrderDateTo != null)
            {
                list = list.Where(detail => detail.OrderDetail.OrderDate <= filter.OrderDateTo);
            }

            return list;
        }

        private DcdFileInfo CreateFileInfo(IOrderDetailECDInfo dcdOrderDetail)
        {
            var dcdFile = dcdOrderDetail.DCDFileDetails[0];
            if (dcdFile == null)
            {
                string errorMsg = String.Format("File #{0} not found", dcdOrderDetail.FileId);
                throw ValidationHelpers.CreateException(errorMsg);
            }

            var fileInfo = new DcdFileInfo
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
                    DocumentTitle = dcdFile.DocumentTitle,
                    LimitedDownloadsFlag = dcdFile.LimitedDownloadsFlag,
                    DownloadsAllowed = dcdFile.DownloadsAllowed,
                    OrderValidFrom = dcdFile.ValidFrom,
                    OrderValidTo = dcdFile.ValidTo,
                    AccessDownloadFlag = dcdFile.AccessDownloadFlag,
                    AccessViewFlag = dcdFile.AccessViewFlag,
                    ContentTypeCode = dcdFile.ContentTypeCodeString,
                    ContentSourceCode = dcdFile.ContentSourceCodeString,
                    DisplayCopyrightAccessFlag = dcdFile.DisplayCopyrightAccessFlag,
                    CopyrightText = dcdFile.CopyrightText
                };

            return fileInfo;
        }

        /// <summary>
        /// Returns false for a null or empty input, so rows lacking an order number or a title
        /// never match. A non-empty input matches when value occurs anywhere in it under an
        /// ordinal, case-insensitive comparison.
        /// </summary>
        private bool ContainsIgnoreCase(string input, string value)
        {
            if (String.IsNullOrEmpty(input))
            {
                return false;
            }
            
            return input.IndexOf(value, StringComparison.OrdinalIgnoreCase) >= 0;            
        }

        /// <summary>
        /// Reads the title used for keyword matching, with the same null check and message as
        /// CreateFileInfo.
        /// </summary>
        private string GetDocumentTitle(IOrderDetailECDInfo dcdOrderDetail)
        {
            var dcdFile = dcdOrderDetail.DCDFileDetails[0];
            if (dcdFile == null)
            {
                string errorMsg = String.Format("File #{0} not found", dcdOrderDetail.FileId);
                throw ValidationHelpers.CreateException(errorMsg);
            }

            return dcdFile.DocumentTitle;
        }
    }
}
