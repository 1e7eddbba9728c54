/*
 * Stores a customer's uploaded profile picture. It loads the one customer matching the master and
 * sub IDs, resolves the uploaded file under the data-services upload folder, and reads its bytes.
 * Those bytes go to the APP_IMAGE table: as an update of the existing row when the customer
 * already has an image ID, or as an insert under a newly numbered ID that is then set on the
 * customer. After the table write runs and the customer collection is saved, the same bytes are
 * published as the "{imageId}.profile.png" application image resource, replacing any existing
 * file. The output reports only whether the customer save succeeded.
 */
using System;
using System.IO;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Persistence;
using CALNENIX.API.CustomerInfo;
using CALNENIX.SqlObjects;
using CALNENIX.ThirdPartyInterfaces;
using ProductHelpers = Milerel.DataServices.Business.Base.Helpers.ProductHelpers;
using AddModOperHelper = Milerel.DataServices.Business.Base.Helpers.AddModOperHelper;
using ValidationHelpers = Milerel.DataServices.Business.Base.Helpers.ValidationHelpers;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    class UploadCusImage : IServiceOperationManager
    {

        /// <summary>
        /// These format strings are filled with the master customer ID and the rejected file name
        /// respectively.
        /// </summary>
        private const string CustomerNotFoundMessage = "Customer with MCID #{0} not found";
        private const string InvalidFileNameMessage = "Invalid file name for upload: {0}";

        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {
           var input = (UploadCusImageInput)entity;


            // need to find the customer

            var customers = (ICustomers)CALNENIX.Global.GetCollection(ProductHelpers.OrgId, 
                ProductHelpers.OrgUnitId, CALNENIX.Enumerations.NamespaceEnum.Customer, "Customers");


            customers.Filter.Add("MasterCustomerId", input.MasterCustomerId);
            customers.Filter.Add("SubCustomerId", input.SubCustomerId.ToString());
            customers.Fill();

            // Zero or several matching customers are both rejected with the not-found message.
            if (customers.Count != 1)
            {
                string category = string.Format(CustomerNotFoundMessage, input.MasterCustomerId);

                throw ValidationHelpers.CreateException(category);
            }

            ICustomer customer = customers[0];

            // This throws before anything is written if the file name is malformed or resolves
            // outside the upload root.
            string localFile = this.GetFileNameForUpload(input.RelatedFileName);


            // The file is read fully into memory, and these bytes feed both the database row and
            // the published resource.
            byte[] byteArray = File.ReadAllBytes(localFile);
   
            // now - create the APP_IMAGE record and assign it to the Customer
            var queryRequests = new QueryRequestCollection();
            // A non-zero ImageId means the customer already has an image row, so that row is
            // overwritten in place and keeps its ID.
            if (customer.ImageId != 0)
            {
                var request = new UpdateRequest("APP_IMAGE");

                request.UpdateParameters.Add("APP_IMAGE", // table name
                                                 "BITMAP_IMAGE", // real column
                                                 "pBITMAP_IMAGE", // parameter
                                                 byteArray);


                request.UpdateParameters.Add("APP_IMAGE", // table name
                                                 "ADDDATE", // real column
                                                 "pADDDATE", // parameter
                                                 CALNENIX.Global.App.ServerDateTime);

                // The existing IMAGE_ID is the row key; only BITMAP_IMAGE and ADDDATE change.
                request.QueryParameters.Add("APP_IMAGE", // table name
                                                "IMAGE_ID", // real column
                                                "pIMAGE_ID", // parameter
                                                customer.ImageId);   

                queryRequests.Add(new QueryRequest(request, null));
            }
            else
            {
                // get the next number
                var imageId = CALNENIX.Global.App.NextNumber("APP_IMAGE", "IMAGE_ID");

                // The new row's key comes from the application's next-number counter for
                // APP_IMAGE.IMAGE_ID, taken before the insert is built.
                var request = new InsertRequest("APP_IMAGE");


                // add the key
                request.QueryParameters.Add("APP_IMAGE", // table name
                    "IMAGE_ID", // real column
                    "pIMAGE_ID", // parameter
                    imageId);   

      
                // add the picture bytes
                request.QueryParameters.Add("APP_IMAGE", // table name
                                                "BITMAP_IMAGE", // real column
                                                "pBITMAP_IMAGE", // parameter
                                                byteArray);

                // ADDOPER is the operator from the helper when it is non-blank, and otherwise the
                // customer's own master ID.
                string usr = AddModOperHelper.GetAddModOper(input);
                if (!string.IsNullOrWhiteSpace(usr))
                {
                    request.QueryParameters.Add("APP_IMAGE", // table name
                                                    "ADDOPER", // real column
                                                    "pADDOPER", // parameter
                                                    usr);                   
                }
                else
                {
                    request.QueryParameters.Add("APP_IMAGE", // table name
                                                               "ADDOPER", // real column
                                                               "pADDOPER", // parameter
                                                               input.MasterCustomerId);  
                }


                request.QueryParameters.Add("APP_IMAGE", // table name
                                               "ADDDATE", // real column
                                               "pADDDATE", // parameter
                                               CALNENIX.Global.App.ServerDateTime);


                // The insert is only queued here and runs at Execute below; the new ID is then set
                // on the customer object, to be saved with the collection.
                queryRequests.Add(new QueryRequest(request, null));


                // lastly - set the image id on the customer
                customer.ImageId = imageId;
             

            }

            // The queued request runs before the customer save, so the image row is written before
            // the customer is saved with its ID.
            CALNENIX.Global.Execute(queryRequests);

         

            AddModOperHelper.SetAddModOper(customers, input);
            // success covers only this save; the table write and the file upload do not change it.
            bool success = customers.Save();

         

            // now - lastly, actually put in the pictures, etc.
            string fileName = string.Format("{0}.profile.png", customer.ImageId);


            // The resource name uses customer.ImageId after any assignment above, so new and
            // existing images both publish under a name such as "42.profile.png".
            CALNENIX.Server.BusinessMessages.FileUploadDownload.UploadResourceType resourceType = CALNENIX.Server.BusinessMessages.FileUploadDownload.UploadResourceType.ApplicationImages;
    

            // publish it to the resource path
            FileOperation.UploadFileAsBytes(resourceType,
                byteArray, fileName, "", true); // override



            return new UploadCusImageOutput()
            {
                IsImageUploaded = success
            };


        }

        /// <summary>
        /// The file name user passed in has an ID prefix
        /// </summary>
        /// <param name="fileNameKey"></param>
        /// <returns></returns>
        private string GetFileNameForUpload(string fileNameKey)
        {
            // Expects a 32-character key, an underscore at index 32 and at least one character
            // after it. IndexOf finds the first "_", so the key itself cannot contain one. For
            // example, 32 characters plus "_photo.png" has length 42 and passes.
            if (string.IsNullOrEmpty(fileNameKey) || fileNameKey.Length <= 33 || fileNameKey.IndexOf("_") != 32)
            {
                string category = string.Format(InvalidFileNameMessage, fileNameKey);
                throw ValidationHelpers.CreateException(category);
            }


            // The key names a subfolder of the upload root, and the rest is the file name inside
            // that subfolder.
            string key = fileNameKey.Substring(0, 32); //the key....
            // IndexOf("_") is 32 here, so this takes everything after the key's underscore.
            string actualFileName = fileNameKey.Substring(fileNameKey.IndexOf("_") + 1); // the real name     
            string serverRoot = Milerel.DataServices.Common.Helpers.Utils.GetDataServicesFileUploadPath();

            string fullPath = Path.GetFullPath(Path.Combine(serverRoot, key, actualFileName));
            // The root is normalised to end in exactly one separator, so a sibling folder whose
            // name merely begins with the root's name fails the StartsWith test.
            string rootPath = Path.GetFullPath(serverRoot).TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar) + Path.DirectorySeparatorChar;
            // Rejects a file name that carries directory parts of its own, such as "../x.png" or
            // "a/b.png", and any combined path that resolves outside the root, compared
            // case-insensitively.
            if (Path.GetFileName(actualFileName) != actualFileName || !fullPath.StartsWith(rootPath, StringComparison.OrdinalIgnoreCase))
            {
                throw ValidationHelpers.CreateException(string.Format(InvalidFileNameMessage, fileNameKey));
            }

            // Returns the combined path without the GetFullPath normalisation used in the check.
            return Path.Combine(serverRoot, key, actualFileName);
        }

    }
}
