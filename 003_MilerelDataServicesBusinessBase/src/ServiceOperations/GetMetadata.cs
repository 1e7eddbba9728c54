/*
 * Returns the text of the model XML file found in the bin folder, wrapped in a
 * GeneralStringOutput. If the file is missing, the result is an empty string; a read error becomes
 * a DataServiceException with status 400.
 */
using System.Data.Services;
using Milerel.DataServices.Common.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Logging;
using Milerel.Persistence;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    internal class GetMetadata : IServiceOperationManager
    {
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            var rv = new GeneralStringOutput();

            try
            {
                rv.ReturnValue = getMetadata();
            }
            catch (System.Exception ex)
            {
                // The caught exception's full text is appended directly after the message, with no
                // separator.
                throw new DataServiceException(400, "Error encountered while loading Metadata." + ex.ToString());
            }

            return rv;
        }

        private string getMetadata()
        {
            string GatherDataModelsFolderPath = ReflectionHelper.GetBinFolderPath();
            string metadataFileFullPath = System.IO.Path.Combine(GatherDataModelsFolderPath, "Milerel.DataServices.EF.Model.Base.xml");

            // This existence check is why a missing file produces an empty ReturnValue rather than
            // an exception.
            if (System.IO.File.Exists(metadataFileFullPath))
            {
                return System.IO.File.ReadAllText(metadataFileFullPath);
            }
            else
                return string.Empty;
        }
    }
}
