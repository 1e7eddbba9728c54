/*
 * Stores an uploaded customer image. It loads the customer by master and sub customer ID, turns
 * the upload key into a file path under the data-services upload folder, and reads that file's
 * bytes. The bytes go into APP_IMAGE, either updating the customer's current image row or
 * inserting a new row with a freshly numbered ID. The customer collection is then saved so a new
 * ImageId is kept, and the same bytes are sent to the file operation interface.
 * GetFileNameForUpload and IsInsideFolder reject keys whose resolved path would leave the upload
 * folder.
 */
namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    using Milerel.DataServices.Business.Base.Helpers;
    using Milerel.DataServices.Common.Helpers;
    using Milerel.DataServices.Common.Interfaces;
    using Milerel.DataServices.EF.Model.OBNORA.DataModel;
    using Milerel.Persistence;
    using System;
    using System.IO;
    using CALNENIX.Enumerations;
    using CALNENIX.Server.BusinessMessages.FileUploadDownload;
    using CALNENIX.SqlObjects;
    using TITSS = CALNENIX.ThirdPartyInterfaces.FileOperation;

    internal class UploadCusImage : IServiceOperationManager
    {
        private const string CustomerNotFoundMessage = "Customer with MCID #{0} not found";
        private const string InvalidFileNameMessage = "Invalid file name for upload: {0}";
        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {
            // Cast input to object instance
            UploadCusImageInput input = (UploadCusImageInput)entity;

            // Get customer collection object
            CALNENIX.API.CustomerInfo.ICustomers customers = (CALNENIX.API.CustomerInfo.ICustomers)CALNENIX.Global.GetCollection(
                ProductHelpers.OrgId,
                ProductHelpers.OrgUnitId,
                NamespaceEnum.CustomerInfo,
                "Customers");
            // Both IDs are filtered as strings, so SubCustomerId is converted here; anything other
            // than exactly one match is treated as not found.
            customers.Filter.Add("MasterCustomerId", input.MasterCustomerId);
            customers.Filter.Add("SubCustomerId", input.SubCustomerId.ToString());
            customers.Fill();
            string errorMessage;

            // Check if customer exists
            if (customers.Count != 1)
            {
                errorMessage = string.Format(CustomerNotFoundMessage, input.MasterCustomerId);
                throw ValidationHelpers.CreateException(errorMessage);
            }

            // Customer exists, so proceed
            CALNENIX.API.CustomerInfo.ICustomer customer = customers[0];

            // Get full path of image upload file
            string uploadFilePath = GetFileNameForUpload(input.RelatedFileName);

            // Read image file and convert to byte array
            byte[] imageByte = File.ReadAllBytes(uploadFilePath);

            // Image id will always be set, but check for upsert
            QueryRequestCollection queryRequestCollection = new QueryRequestCollection();
            // A nonzero ImageId means an image row already exists, so only its bitmap and ADDDATE
            // are replaced and the ID stays the same.
            if (customer.ImageId != 0)
            {
                UpdateRequest request = new UpdateRequest("APP_IMAGE");
                request.UpdateParameters.Add("APP_IMAGE", "BITMAP_IMAGE", "pBITMAP_IMAGE", imageByte);
                request.UpdateParameters.Add("APP_IMAGE", "ADDDATE", "pADDDATE", CALNENIX.Global.App.ServerDateTime);
                request.QueryParameters.Add("APP_IMAGE", "IMAGE_ID", "pIMAGE_ID", customer.ImageId);
                queryRequestCollection.Add(new QueryRequest(request));
            }
            else
            {
                // Get next image Id
                long imageId = CALNENIX.Global.App.NextNumber("APP_IMAGE", "IMAGE_ID");
                // Insert path: the new ID is written to the row and later assigned to
                // customer.ImageId, which the Save below persists.
                InsertRequest request = new InsertRequest("APP_IMAGE");
                request.QueryParameters.Add("APP_IMAGE", "IMAGE_ID", "pIMAGE_ID", imageId);
                request.QueryParameters.Add("APP_IMAGE", "BITMAP_IMAGE", "pBITMAP_IMAGE", imageByte);

                // Check for AddModOper input parameters
                string addModOperNoComma = AddModOperHelper.GetAddModOper(input);
                // ADDOPER uses the AddModOper value when one is supplied; otherwise it falls back
                // to the customer's own master ID.
                if (!string.IsNullOrWhiteSpace(addModOperNoComma))
                {
                    request.QueryParameters.Add("APP_IMAGE", "ADDOPER", "pADDOPER", addModOperNoComma);
                }
                else
                {
                    request.QueryParameters.Add("APP_IMAGE", "ADDOPER", "pADDOPER", input.MasterCustomerId);
                }

                request.QueryParameters.Add("APP_IMAGE", "ADDDATE", "pADDDATE", CALNENIX.Global.App.ServerDateTime);
                queryRequestCollection.Add(new QueryRequest(request));

                // Set customer image id
                customer.ImageId = imageId;
            }

            // Execute create/update of image
            CALNENIX.Global.Execute(queryRequestCollection);

            // Update customer image
            AddModOperHelper.SetAddModOper(customers, input);
            // IsImageUploaded reflects only this save; the file upload below does not feed into
            // the returned value.
            bool result = customers.Save();

            // Upload file to proper directory
            string serverFilename = string.Format("{0}.profile.png", customer.ImageId);
            // The server file name comes from the final image ID, so image 42 is stored as
            // "42.profile.png" and a later upload for the same customer reuses that name.
            TITSS.UploadFileAsBytes(UploadResourceType.MembershipImage, imageByte, serverFilename,
                String.Empty, true);

            return new UploadCusImageOutput { IsImageUploaded = result };
        }

        /// <summary>
        /// The key must be a 32-character operation ID, then "_", then at least one character of
        /// file name. IndexOf returns the first underscore, so none may appear earlier. For a key
        /// of 32 hex characters followed by "_photo.png", operationId is those 32 characters,
        /// fileName is "photo.png", and the path is uploadDir/operationId/photo.png.
        /// </summary>
        private string GetFileNameForUpload(string fileNameKey)
        {
            string errorMessage;
            if (string.IsNullOrEmpty(fileNameKey) || fileNameKey.Length <= 33 || fileNameKey.IndexOf("_") != 32)
            {
                errorMessage = string.Format(InvalidFileNameMessage, fileNameKey);
                throw ValidationHelpers.CreateException(errorMessage);
            }

            string operationId = fileNameKey.Substring(0, 32);
            // From operationId move to 1 past '_' character to get file name
            string fileName = fileNameKey.Substring(fileNameKey.IndexOf("_") + 1);
            string dirPath = Utils.GetDataServicesFileUploadPath();
            string uploadFilePath = Path.Combine(dirPath, operationId, fileName);

            // An empty upload path resolves against the current directory, which matches how
            // Path.Combine treats the relative result.
            string baseDir = Path.GetFullPath(string.IsNullOrEmpty(dirPath) ? "." : dirPath);
            string operationDir = Path.GetFullPath(Path.Combine(baseDir, operationId));
            // The first check catches an operation ID containing ".." or separators. The second
            // catches a file name with ".." segments or a rooted path, since Path.Combine drops
            // earlier parts when a later part is rooted.
            if (!IsInsideFolder(baseDir, operationDir) ||
                !IsInsideFolder(operationDir, Path.GetFullPath(uploadFilePath)))
            {
                errorMessage = string.Format(InvalidFileNameMessage, fileNameKey);
                throw ValidationHelpers.CreateException(errorMessage);
            }

            return uploadFilePath;
        }

        /// <summary>
        /// A trailing separator is added so that a folder "up" does not match "upload2". The length
        /// check requires the path to be strictly deeper than the folder itself. The comparison
        /// ignores case.
        /// </summary>
        private static bool IsInsideFolder(string folder, string path)
        {
            string separator = Path.DirectorySeparatorChar.ToString();
            string prefix = folder.EndsWith(separator) ? folder : folder + separator;
            return path.Length > prefix.Length && path.StartsWith(prefix, StringComparison.OrdinalIgnoreCase);
        }
    }
}
