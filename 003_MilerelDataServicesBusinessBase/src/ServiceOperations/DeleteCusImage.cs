/*
 * Removes a customer's profile image. It loads the one customer matching the input master and sub
 * IDs, reads that customer's image ID, and loads the matching application image record. When
 * exactly one image record is found, the customer's IMAGE_ID column is set to database null and
 * saved, the image record is removed and saved, and the published "{imageId}.profile.png" resource
 * file is deleted if it exists. The reported result is the AND of the two saves, and a missing
 * image counts as already deleted.
 */
using System;
using System.Diagnostics;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Persistence;
using CALNENIX.API.ApplicationInfo;
using CALNENIX.API.CustomerInfo;
using CALNENIX.API.OrderInfo;
using CALNENIX.SqlObjects;
using CALNENIX.ThirdPartyInterfaces;
using ProductHelpers = Milerel.DataServices.Business.Base.Helpers.ProductHelpers;
using AddModOperHelper = Milerel.DataServices.Business.Base.Helpers.AddModOperHelper;
using ValidationHelpers = Milerel.DataServices.Business.Base.Helpers.ValidationHelpers;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    class DeleteCusImage : IServiceOperationManager
    {

   
        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {
            var input = (DeleteCusImageInput)entity;


            // need to find the customer

            var customers = (ICustomers)CALNENIX.Global.GetCollection(ProductHelpers.OrgId,
                ProductHelpers.OrgUnitId, CALNENIX.Enumerations.NamespaceEnum.Customer, "Customers");


            customers.Filter.Add("MasterCustomerId", input.MasterCustomerId);
            customers.Filter.Add("SubCustomerId", input.SubCustomerId.ToString());
            customers.Fill();

            // Debug.Assert is only compiled into debug builds, so in release builds the count is
            // not checked here and the first row is read directly.
            Debug.Assert(customers.Count == 1, "Should be just one customer");


            ICustomer customer = customers[0];

            long imageId = customer.ImageId;

            // FIND the application image object


            var appImages = (IApplicationImages)CALNENIX.Global.GetCollection(ProductHelpers.OrgId, 
                                    ProductHelpers.OrgUnitId,CALNENIX.Enumerations.NamespaceEnum.ApplicationInfo,
                                    "ApplicationImages");


            // Fills the image collection by the image ID taken from the customer row above.
            appImages.Fill(imageId);

            bool success = true;

            // Zero or several matching image records both take this early exit, which leaves the
            // customer and the images untouched.
            if (appImages.Count != 1)
            {
                return new DeleteCusImageOutput() // no image and no work to do, pass it back
                {
                    IsImageDeleted = true
                };
            }


            // set it to null on the customer
            ((CALNENIX.API.Core.IBusinessObject)customer).SourceRow["IMAGE_ID"] = DBNull.Value;



            AddModOperHelper.SetAddModOper(customers, input);
            // The &= keeps success false once any save fails; for example, a customer save of true
            // and an image save of false gives false.
            success &= customers.Save();       


            appImages.Remove(appImages[0]);

            AddModOperHelper.SetAddModOper(appImages, input);
            success &= appImages.Save();       

            // DELETE APP IMAGE, along with the file
            string err = null;
            // For image ID 42 the resource name is "42.profile.png", the same pattern
            // UploadCusImage publishes under.
            string fileName = string.Format("{0}.profile.png", imageId);
            CALNENIX.Server.BusinessMessages.FileUploadDownload.UploadResourceType resourceType = CALNENIX.Server.BusinessMessages.FileUploadDownload.UploadResourceType.ApplicationImages;
            bool fileExists = FileOperation.ResourceFileExist(resourceType,
                fileName, ref err, "");
            // The file step runs after both saves and does not change success, so a skipped or
            // failed file deletion is not reflected in the output.
            if (fileExists)
            {
                FileOperation.DeleteFile(resourceType, fileName, "");
            }
        

            return new DeleteCusImageOutput()
            {
                IsImageDeleted = success
            };


        }
    }
}
