/*
 * Resolves information about a digital content delivery file, drawing on an order line when it can
 * and on the file's setup record otherwise. Without a ship-to master customer id, or when no
 * active ECD order line matches the search, FindDCDSetup returns setup-only info keyed by file id.
 * Otherwise the first matching order line is combined with its first DCD setup. FillDCDSetupFields
 * copies the setup's fields in both paths, so the two outputs share those values.
 */
using System;
using System.Data.Common;
using System.Data.EntityClient;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.IO;
using CALNENIX;
using CALNENIX.Enumerations;
using CALNENIX.BusinessRuleEngine;
using CALNENIX.Shared.SecurityObjects;
using CALNENIX.DataAccess;
using CALNENIX.Interfaces;
using CALNENIX.API.OrderInfo;
using CALNENIX.API.DigitalContentDeliveryInfo;
using Milerel.DataServices.Common.Models;

using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Serialization;
using Milerel.DataServices.Common.Attributes;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.ShoppingCart;
using Milerel.Persistence;
using Milerel.DataServices.Common.Helpers;

using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using CALNENIX.API.Core;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    /// <summary>
    /// Service operation for get DCD (Digital Content Delivery) File Info
    /// </summary>
    internal class GetDcdFileInfo : IServiceOperationManager
    {
        #region Constants

        /// <summary>
        /// Order lines are searched only in this subsystem.
        /// </summary>
        private const string EcdSubsystem = "ECD";        
        /// <summary>
        /// Only order lines with this line status code are searched.
        /// </summary>
        private const string ActiveStatusCode = "A";

        #endregion

        #region IServiceOperationManager

        /// <summary>
        /// Returns the DCD file information for the customer's order or, if none is found, from the DCD setup.
        /// </summary>
        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {
            var input = (GetDcdFileInfoInput)entity;

            // With no ship-to customer, no order can be looked up, so only setup fields are
            // returned and the order number, dates and download counts stay unset.
            if (string.IsNullOrEmpty(input.ShipMasterCustomerId))
            {
                return FindDCDSetup(input.FileId);
            }

            // An empty collection is taken from Global.GetCollection and set as the search target
            // so the search results can be loaded into it.
            var orderDetails = (IOrderDetailECDInfoList)Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, NamespaceEnum.OrderInfo, "OrderDetailECDInfoList");
            var search = new SearchObject(ProductHelpers.OrgId, ProductHelpers.OrgUnitId);
            search.Target = orderDetails;
            
            // Order number and line number are optional filters; without them, any active ECD line
            // for this customer and file can match.
            if (!string.IsNullOrEmpty(input.OrderNumber))
            {
                search.Parameters.Add("OrderNumber", input.OrderNumber);
            }
            // A null or zero line number adds no filter, because GetNullAsZero turns null into 0.
            if (input.OrderLineNumber.GetNullAsZero() != 0)
            {
                search.Parameters.Add("OrderLineNumber", input.OrderLineNumber.ToString());
            }
            
            // File id, ship-to customer, subsystem and active status are always required, and all
            // the values are passed as strings.
            search.Parameters.Add("FileId", input.FileId.ToString());
            search.Parameters.Add("OrderDetail.ShipMasterCustomerId", input.ShipMasterCustomerId);
            search.Parameters.Add("OrderDetail.ShipSubCustomerId", input.ShipSubCustomerId.ToString());
            search.Parameters.Add("OrderDetail.Subsystem", EcdSubsystem);
            search.Parameters.Add("OrderDetail.LineStatusCode", ActiveStatusCode);
            // The search must run before Fill, which loads its results into the collection.
            search.Search();
            
            orderDetails.Fill(search);

            // A customer with no active purchase of this file still gets the setup info rather
            // than an error.
            if (orderDetails.Count == 0)
            {
                return FindDCDSetup(input.FileId);
            }

            // Only the first match is used; any further matching lines are ignored.
            return CreateFileInfo(orderDetails[0]);
        }

        #endregion IServiceOperationManager

        #region Implementation
        
        /// <summary>
        /// Finds DCD setup by id and fills DCD file info with appropriate values if found.
        /// </summary>
        /// <param name="fileID">DCD file id</param>
        /// <exception cref="ArgumentException">
        /// Throws if DCD setup with file id was not found 
        /// </exception>
        /// <returns></returns>
        private DcdFileInfo FindDCDSetup(long fileID)
        {
            // The setup list is filled by file id alone, with no customer or order involved.
            var deliverySetups = Collections.Get<IDigitalContentDeliverySetupList>(
                x => x.Fill(fileID));

            // Exactly one setup must match. Zero or several both raise the same "File #n not
            // found" error, for example "File #42 not found".
            if (deliverySetups.Count != 1)
            {
                string message = string.Format("File #{0} not found", fileID);
                throw ValidationHelpers.CreateException(message);
            }

            var fileInfo = new DcdFileInfo();
            IDigitalContentDeliverySetup deliverySetup = deliverySetups.First();
            FillDCDSetupFields(fileInfo, deliverySetup);
            return fileInfo;
        }
        
        /// <summary>
        /// Fills fields of information file using DCD setup 
        /// </summary>
        /// <param name="info">File information to be filled</param>
        /// <param name="deliverySetup">DCD setup</param>
        private void FillDCDSetupFields(
            DcdFileInfo info, IDigitalContentDeliverySetup deliverySetup)
        {
            // Copies every setup field used by both paths, without touching the order-specific
            // fields.
            info.DocumentTitle = deliverySetup.DocumentTitle;
            info.LimitedDownloadsFlag = deliverySetup.LimitedDownloadsFlag;
            info.DownloadsAllowed = deliverySetup.DownloadsAllowed;
            info.OrderValidFrom = deliverySetup.ValidFrom;
            info.OrderValidTo = deliverySetup.ValidTo;
            info.AccessDownloadFlag = deliverySetup.AccessDownloadFlag;
            info.AccessViewFlag = deliverySetup.AccessViewFlag;
            info.ContentTypeCode = deliverySetup.ContentTypeCodeString;
            info.DisplayWatermarkFlag = deliverySetup.DisplayWatermarkFlag;
            info.WatermarkText = deliverySetup.WatermarkText;
            info.Description = deliverySetup.Description;
            info.ContentSourceCode = deliverySetup.ContentSourceCodeString;
            info.ProductId = deliverySetup.ProductId;
            info.DisplayCopyrightAccessFlag = deliverySetup.DisplayCopyrightAccessFlag;
            info.CopyrightText = deliverySetup.CopyrightText;
            info.AllowPrintFlag = deliverySetup.AllowPrintFlag;
        }

        /// <summary>
        /// Creates file information from the DCD order detail 
        /// and its DCD setup
        /// </summary>
        /// <param name="dcdOrderDetail">DCD order detail</param>
        private DcdFileInfo CreateFileInfo(IOrderDetailECDInfo dcdOrderDetail)
        {
            // Only the first attached setup is used. A null entry raises the same "not found"
            // error as a failed setup lookup.
            IDigitalContentDeliverySetup deliverySetup = dcdOrderDetail.DCDFileDetails[0];
            if (deliverySetup == null)
            {
                string message = string.Format("File #{0} not found", dcdOrderDetail.FileId);
                throw ValidationHelpers.CreateException(message);
            }

            // The order-specific fields come from the order line and its order detail.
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
                DownloadsCount = dcdOrderDetail.DownloadCount
            };

            // This runs after the order fields are set, so the setup's ProductId replaces the one
            // taken from the order detail.
            FillDCDSetupFields(fileInfo, deliverySetup);
            return fileInfo;
        }

        #endregion Implementation

    }
}
