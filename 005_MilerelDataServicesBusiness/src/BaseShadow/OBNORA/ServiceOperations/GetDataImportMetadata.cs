/*
 * Returns the text of DataImportMetadata.xml from the application's bin folder as a string in a
 * GeneralStringOutput. DoProcess calls GetMetadata and turns any exception into a validation
 * exception. If the file does not exist, the result is an empty string and not an error.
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
using Milerel.DataServices.Common.Models;

using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Serialization;
using Milerel.DataServices.Common.Attributes;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.ShoppingCart;
using Milerel.Persistence;
using Milerel.DataServices.Common.Helpers;

using System.Xml.Linq;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    /// <summary>
    /// This service operation is to retrieve the data import metadata.
    /// </summary>
    internal class GetDataImportMetadata : IServiceOperationManager
    {
        #region Service

        /// <summary>
        /// This is Service Operation Manager to get Meta Data for Data Import Configuration Set.
        /// </summary>
        /// <param name="StateMgr"></param>
        /// <param name="o"></param>
        /// <returns></returns>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            // The input entity is not read; the result depends only on the file on disk.
            GeneralStringOutput output = new GeneralStringOutput();

            try
            {
                // Reading or parsing failures, malformed XML included, land in the catch below.
                output.ReturnValue = GetMetadata();
            }
            catch (Exception ex)
            {
                // The message ends with the full ex.ToString(), so the exception type, its message
                // and the stack trace all reach the caller.
                throw ValidationHelpers.CreateException("Error encountered while generating Metadata." + ex.ToString());
            }
            return output;
        }

        #endregion Service

        #region Implementation

        /// <summary>
        /// Returns metadata XML
        /// </summary>
        /// <returns></returns>
        private string GetMetadata()
        {
            string folderPath = ReflectionHelper.GetBinFolderPath();

            // The file name is fixed, so only the bin folder location can vary.
            string strFilename = Path.Combine(folderPath, "DataImportMetadata.xml");

            if (File.Exists(strFilename))
            {
                // Load parses the file, so what comes back is re-serialized XML, not the raw
                // bytes. XDocument.ToString indents the output and leaves out the XML declaration.
                XDocument doc = XDocument.Load(strFilename);
                return doc.ToString();
            }
            else
            {
                // A missing file is treated as no metadata, so callers must tell an empty string
                // apart from real content.
                return String.Empty;
            }
        }

        #endregion Implementation    
    }
}
