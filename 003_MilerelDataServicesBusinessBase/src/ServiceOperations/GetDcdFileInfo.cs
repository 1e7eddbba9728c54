/*
 * Builds a DcdFileInfo for a digital content file, either from an order line that bought it or
 * from the file's delivery setup alone. Without a ShipMasterCustomerId, only the setup is read
 * through FindDCDSetup. Otherwise an order-detail ECD search runs first, by file, ship-to
 * customer, EcdSubsystem and ActiveStatusCode, and falls back to the same setup lookup when it
 * finds nothing. Both paths finish through FillDCDSetupFields, so setup-level settings are
 * reported the same way. A missing file is reported by throwing a validation exception, not by
 * returning null.
 */
using System.Linq;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Persistence;
using CALNENIX.API.Core;
using CALNENIX.API.DigitalContentDeliveryInfo;
using CALNENIX.API.OrderInfo;
using CALNENIX.API.SystemsInfo;
using CALNENIX.Enumerations;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    internal class GetDcdFileInfo : IServiceOperationManager
    {
        /// <summary>
        /// Fixed search values: only order lines with this subsystem and this line status are
        /// considered.
        /// </summary>
        const string EcdSubsystem = "ECD";
        const string ActiveStatusCode = "A";

        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {
            var input = (GetDcdFileInfoInput)entity;

            if (string.IsNullOrEmpty(input.ShipMasterCustomerId))
                return this.FindDCDSetup(input.FileId);
            else
            {
                //check if within the global setup entries
                //If found, you will return those details, otherwise
                //we will fetch the data from the DCD setup file directly.
                var dcdOrderDetails = (IOrderDetailECDInfoList)Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, NamespaceEnum.OrderInfo, "OrderDetailECDInfoList");

                CALNENIX.API.Core.SearchObject obj = new CALNENIX.API.Core.SearchObject(ProductHelpers.OrgId, ProductHelpers.OrgUnitId);
                obj.Target = dcdOrderDetails;

                // OrderNumber narrows the search only when given. OrderLineNumber narrows it only
                // when nonzero, with null treated as zero by GetNullAsZero.
                if (!string.IsNullOrEmpty(input.OrderNumber))
                    obj.Parameters.Add("OrderNumber", input.OrderNumber);
                if (input.OrderLineNumber.GetNullAsZero() != 0)
                    obj.Parameters.Add("OrderLineNumber", input.OrderLineNumber.ToString());

                obj.Parameters.Add("FileId", input.FileId.ToString());
                obj.Parameters.Add("OrderDetail.ShipMasterCustomerId", input.ShipMasterCustomerId);
                obj.Parameters.Add("OrderDetail.ShipSubCustomerId", input.ShipSubCustomerId.ToString());
                obj.Parameters.Add("OrderDetail.Subsystem", EcdSubsystem);
                obj.Parameters.Add("OrderDetail.LineStatusCode", ActiveStatusCode);
                
                // Search must run before Fill(obj), which fills the collection from the search
                // object.
                obj.Search();
                dcdOrderDetails.Fill(obj);

                // When several order lines match, the first one is used.
                if (dcdOrderDetails.Count == 0)
                    return this.FindDCDSetup(input.FileId);
                else
                    return this.CreateFileInfo(dcdOrderDetails[0]);
            }
        }

        /// <summary>
        /// No Access to order or the order was not found
        /// </summary>
        private DcdFileInfo FindDCDSetup(long fileID)
        {
            // The setup list is filled by file id. Zero rows and more than one row both throw, so
            // the result always comes from exactly one setup.
            var list = Collections.Get<IDigitalContentDeliverySetupList>(x => x.Fill(fileID));
            if (list.Count != 1)
            {
                var message = $"File #{fileID} not found";
                throw ValidationHelpers.CreateException(message);
            }

            var result = new DcdFileInfo();
            var deliverySetup = CollectionExtenstions.First<IDigitalContentDeliverySetup>(list);

            FillDCDSetupFields(result, deliverySetup);

            return result;
        }

        /// <summary>
        /// Copies the setup's display, download and access settings. The setup's ValidFrom and
        /// ValidTo land in OrderValidFrom and OrderValidTo.
        /// </summary>
        private void FillDCDSetupFields(DcdFileInfo info, IDigitalContentDeliverySetup deliverySetup)
        {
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

        private DcdFileInfo CreateFileInfo(IOrderDetailECDInfo dcdOrderDetail)
        {
            // Only the first entry of DCDFileDetails is used. A null entry there throws the same
            // not-found error as FindDCDSetup.
            var deliverySetup = dcdOrderDetail.DCDFileDetails[0];
            if (deliverySetup == null)
            {
                var message = $"File #{dcdOrderDetail.FileId} not found";
                throw ValidationHelpers.CreateException(message);
            }

            var result = new DcdFileInfo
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

            // This runs after the initializer, so the ProductId taken from the order detail is
            // replaced by the setup's ProductId.
            FillDCDSetupFields(result, deliverySetup);

            return result;
        }
    }
}
