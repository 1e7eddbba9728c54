/*
 * Returns the contents of DataImportMetadata.xml from the application's bin folder as the string
 * value of a GeneralStringOutput. GetMetadata parses the file with XDocument and re-serializes it,
 * and DoProcess wraps any failure in a validation exception.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Entities;
using Milerel.DataServices.Common.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Persistence;
using System;
using System.IO;
using System.Xml.Linq;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    /// <summary>
    /// Class to fetch the MetaData.
    /// </summary>
    internal class GetDataImportMetadata : IServiceOperationManager
    {
        /// <summary>
        /// Does the process.
        /// </summary>
        /// <param name="StateMgr">The state MGR.</param>
        /// <param name="o">The o.</param>
        /// <returns></returns>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            GeneralStringOutput output = new GeneralStringOutput();
            try
            {
                // A missing file gives an empty ReturnValue rather than an error.
                output.ReturnValue = GetMetadata();
            }
            catch (Exception ex)
            {
                throw ValidationHelpers.CreateException("Error encountered while generating Metadata." + ex.ToString());
            }
            return output;
        }

        /// <summary>
        /// Gets the metadata.
        /// </summary>
        /// <returns></returns>
        private string GetMetadata()
        {
            string baseDirectory = ReflectionHelper.GetBinFolderPath();
            string filePath = Path.Combine(baseDirectory, "DataImportMetadata.xml");
            if (File.Exists(filePath))
            {
                // Loading parses the whole document, so malformed XML throws and is wrapped by the
                // caller. ToString then returns re-serialized markup without the XML declaration.
                XDocument loaded = XDocument.Load(filePath);
                return loaded.ToString();
            }
            return String.Empty;
        }
    }
}
