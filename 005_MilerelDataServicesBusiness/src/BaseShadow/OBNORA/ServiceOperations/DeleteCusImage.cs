/*
 * Removes a customer's profile image. The customer's image reference is cleared and saved, the
 * matching application image record is removed and saved, and the stored file named after the
 * image id is deleted if it exists. The customer is found by master and sub id through a filtered
 * fill, and its ImageId selects the application image. Nothing changes unless exactly one
 * application image matches.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.Persistence;
using System;
using CALNENIX.ApplicationFramework.Infrastructure.ApplicationConfiguration;
using CALNENIX;
using Milerel.DataServices.Common.Exceptions;
using CALNENIX.API.Core;
using CALNENIX.API.CustomerInfo;
using CALNENIX.API.ApplicationInfo;
using CALNENIX.Enumerations;
using CALNENIX.Server.BusinessMessages.FileUploadDownload;
using CALNENIX.ThirdPartyInterfaces;
using Milerel.Logging;
using System.Data.Services;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    class DeleteCusImage : IServiceOperationManager
    {
        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {
            var input = (DeleteCusImageInput)entity;

            //Run a query on Customers and related tables as your data requires
            //to get the ICustomer object           

            ICustomers pCustomers = (ICustomers)Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, NamespaceEnum.CustomerInfo, "Customers");
            pCustomers.Filter.Add("MasterCustomerId", input.MasterCustomerId);
            pCustomers.Filter.Add("SubCustomerId", input.SubCustomerId.ToString());
            pCustomers.Fill();
            // The filter is expected to match a customer; the first match is the one changed.
            ICustomer pCustomer = pCustomers[0];
          

            long ImageID = pCustomer.ImageId;
            

            //Fill Loading Logic for pAppImages object
            IApplicationImages pAppImages = (IApplicationImages)Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, NamespaceEnum.ApplicationInfo, "ApplicationImages");
            pAppImages.Fill(ImageID);

            // Starts true, so the result is true when no image matches and nothing is deleted;
            // when one matches, each save's result is ANDed in and both must succeed.
            var isSaved = true;

            //ApplicationImage for the imageId is found
            if (pAppImages.Count == 1)
            {
                //Delete the imageId from the customer owner
                pCustomer.SourceRow["IMAGE_ID"] = System.DBNull.Value;
                AddModOperHelper.SetAddModOper(pCustomers, entity);
                isSaved &= pCustomers.Save();


                //Now delete the ApplicationImage

                pAppImages.Remove(pAppImages[0]);
                AddModOperHelper.SetAddModOper(pAppImages, entity);
                isSaved &= pAppImages.Save();

                // delete the physical image file
                string RemoteFileLocation = null;
                // The file name is the image id plus ".profile.png", e.g. image id 42 gives
                // "42.profile.png".
                string FilePath = string.Format("{0}.profile.png", ImageID);

                // The delete is skipped when the remote file is not found, and the file step never
                // changes isSaved.
                if (CALNENIX.ThirdPartyInterfaces.FileOperation.ResourceFileExist(UploadResourceType.RemoteImageFile, FilePath, ref RemoteFileLocation))
                {
                    CALNENIX.ThirdPartyInterfaces.FileOperation.DeleteFile(UploadResourceType.RemoteImageFile,
                                                                        FilePath);
                }
            }
            return new DeleteCusImageOutput { IsImageDeleted = isSaved };
        }
    }
}
