/*
 * Returns the text of the model's XML metadata file from the bin folder, wrapped in a
 * GeneralStringOutput. A missing file yields an empty string rather than an error. Any failure
 * while locating or reading it is rethrown as a DataServiceException with status 400.
 */
using System;
using Milerel.DataServices.Business.Base;
using Milerel.Persistence;
using Milerel.DataServices.Common.Interfaces;
using CALNENIX.API.Interfaces;
using CALNENIX.Enumerations;
using System.Data.Services;
using System.IO;
using Milerel.Logging;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Helpers;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    /// <summary>
    /// serviceOperation GetMetadata
    /// Returns the metadata file of the data model
    /// </summary> 
    internal class GetMetadata : IServiceOperationManager
    {
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            GeneralStringOutput output = new GeneralStringOutput();
            try
            {
                output.ReturnValue = getMetadata();
            }
            catch (Exception e)
            {
                // The 400 status and the full exception text, stack trace included, go back to the
                // service caller.
                throw new DataServiceException(400,
                            "Error encountered while loading Metadata." + e.ToString());
            }
            return output;
        }

        private string getMetadata()
        {
            string binPath = ReflectionHelper.GetBinFolderPath();
            // The file name is fixed and is resolved against the folder returned by
            // ReflectionHelper.GetBinFolderPath.
            string strPath = Path.Combine(binPath, "Milerel.DataServices.EF.Model.OBNORA.xml");
            if (File.Exists(strPath))
            {
                return File.ReadAllText(strPath);
            }
            // A missing file is not an error; callers receive an empty ReturnValue.
            return string.Empty;
        }
    }
}
