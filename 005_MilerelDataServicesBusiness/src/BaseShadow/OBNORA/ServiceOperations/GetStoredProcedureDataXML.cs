//Generated code for Shadow Class

using System;
using System.Linq;
using System.Text;
using CALNENIX.VAF;
using CALNENIX.SqlObjects;
using CALNENIX.Common;
using System.Data;
using CALNENIX.BOF;
using CALNENIX.BOF.BusinessObjects;
using CALNENIX.BOF.BusinessObjects.Calculations;
using CALNENIX.BOF.BusinessObjects.Collections;
using CALNENIX.BOF.BusinessObjects.NameObjects;
using CALNENIX.BOF.BusinessObjects.NameObjects.Collections;
using CALNENIX.API.Core;
using CALNENIX.Logging;
using CALNENIX.Validation;
using CALNENIX.Enumerations;
using CALNENIX.TSWeb;
using CALNENIX.Licensing;
using CALNENIX.Interfaces;
using CALNENIX.Caching;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Common.Exceptions;
using Milerel.DataServices.EF.Model.OBNORA;
using Milerel.Persistence;
using System.IO;
using System.Text;


namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    using System;
    using System.Data.SqlClient;
    using System.Linq;
    using System.Xml;
    using Milerel.DataServices.Common;
    using Milerel.DataServices.Common.Interfaces;
    using Milerel.DataServices.Common.Exceptions;
    using Milerel.DataServices.EF.Model;
    using CALNENIX.Persistence;
    using System.Xml.Serialization;
    using System.IO;
    using System.Data.Services;
    using System.Data.Services.Common;
    using Milerel.Persistence;
    using CALNENIX.VAF.BOM.ORM;
    using System.Web.Script.Serialization;
    using Milerel.DataServices.EF.Model.OBNORA.DataModel;
    using CALNENIX.SqlObjects;
    using CALNENIX.DataAccess;
    using Milerel.DataServices.Business.Base.Helpers;
    using Milerel.Logging;

    /// <summary>
    /// Runs the same two paths as the JSON operation but returns the rows as an XML string. When a
    /// stored-procedure call fails, it also traces the procedure name and each validation message
    /// before returning the placeholder text.
    /// </summary>
    internal class GetStoredProcedureDataXML : IServiceOperationManager
    {
        #region Static Fields

        /// <summary>
        /// The _logger.
        /// </summary>
        private static Logger _logger = LogManager.GetCurrentClassLogger();

        #endregion

        #region Public Methods and Operators

        /// <summary>
        /// Get a stored procedure or UDF data.
        /// </summary>
        /// <param name="StateMgr">The state MGR.</param>
        /// <param name="o">The o.</param>
        /// <returns>
        /// BusinessEntity.
        /// </returns>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            // The hard cast throws InvalidCastException for any other entity type, before any
            // query runs.
            var lcInput = (Milerel.DataServices.EF.Model.OBNORA.DataModel.StoredProcedureRequest)o;
            var storedProcedureOutput = new StoredProcedureOutput();
            // Carries a direction from one parameter to the next in the stored-procedure loop and
            // starts at default(ParameterDirection), which is zero.
            var parameterDirection = new ParameterDirection();

            if (lcInput.IsUserDefinedFunction)
            {
                String FunctionName = lcInput.StoredProcedureName;
                bool addingComma = false;
                DataSet lcDataSet = null;
                var sbUDF = new StringBuilder();

                // A null IsUDFScalar counts as table-valued. A scalar call always gets "dbo." in
                // front of the bracketed name, so the name "fn" gives "SELECT dbo.[fn](".
                if (!(lcInput.IsUDFScalar ?? false))
                {
                    sbUDF.Append("SELECT * FROM ");
                    sbUDF.Append(QuoteObjectName(FunctionName));
                }
                else
                {
                    sbUDF.Append("SELECT dbo.");
                    sbUDF.Append(QuoteObjectName(FunctionName));
                }

                sbUDF.Append("(");
                
                // Values are placed in list order and separated by ", ". Names are used only to
                // fill in missing org defaults.
                foreach (StoredProcedureParameter param in lcInput.SPParameterList)
                {
                    if (addingComma)
                    {
                        sbUDF.Append(", "); 
                    }

                    // The default organization or unit id is written into the caller's parameter
                    // object when its Value is null. The match is a case-sensitive substring test
                    // on the name.
                    if (param.Name.Contains("org_id") && param.Value == null)
                    {
                        param.Value = ConfigHelper.DefaultOrganizationId;
                    }
                    else if (param.Name.Contains("org_unit_id") && param.Value == null)
                    {
                        param.Value = ConfigHelper.DefaultOrganizationUnitId;
                    }

                    sbUDF.Append(CALNENIX.Common.Functions.QuoteString(param.Value));

                    addingComma = true;
                }

                sbUDF.Append(")");

                // Wraps the SQL text in a request set with one entry, which is what GetDataSet
                // takes.
                SimpleRequest lobjRequest = new SimpleRequest(FunctionName, sbUDF.ToString(), null);
                RequestSet lobjRequestSet = new RequestSet();
                lobjRequestSet.Add(lobjRequest);
                lcDataSet = CALNENIX.Global.GetDataSet(lobjRequestSet);

                // Only the first table's row count decides whether the placeholder text is
                // returned.
                if (lcDataSet != null && lcDataSet.Tables.Count > 0 && lcDataSet.Tables[0].Rows.Count > 0)
                {
                    // The two kinds of function produce different layouts. Table-valued results go
                    // through the writer below, with the outer Root removed. Scalar results use
                    // DataSet.GetXml, whose elements follow the DataSet's own naming and may carry
                    // schema-related markup.
                    if (!(lcInput.IsUDFScalar ?? false))
                    {
                        storedProcedureOutput.Data = GetXmlStringFromDataSet(lcDataSet);
                    }
                    else
                    {
                        storedProcedureOutput.Data = lcDataSet.GetXml();
                    }
                }
                else
                {
                    storedProcedureOutput.Data = "No data found";
                }
            }
            else
            {
                IStoredProcedureRequest sp = new CALNENIX.SqlObjects.StoredProcedureRequest(lcInput.StoredProcedureName);
                foreach (StoredProcedureParameter param in lcInput.SPParameterList)
                {
                    // Codes 1 and 2 become Input and Output. Any other code keeps the direction
                    // from the previous parameter.
                    switch (param.Direction)
                    {
                        case 1:
                            parameterDirection = ParameterDirection.Input;
                            break;
                        case 2:
                            parameterDirection = ParameterDirection.Output;
                            break;
                    }

                    sp.InvocationParameters.Add(new StoredProcedureParameterItem(param.Name, param.Value, parameterDirection));
                }

                QueryRequest req = new QueryRequest(sp);
                IQueryResult res = CALNENIX.Global.App.Execute(req);

                // On success, even an empty DataSet is turned into XML, so an empty result is just
                // the DataSetName element.
                if (res.Success)
                {
                    storedProcedureOutput.Data = GetXmlStringFromDataSet(res.DataSet);
                }
                else
                {
                    // Convert.ToString gives an empty string for a null procedure name instead of
                    // throwing.
                    _logger.Trace("GetStoredProcedureDataXML No data found " + Convert.ToString(lcInput.StoredProcedureName));
                    // Each validation message is traced on its own line, in collection order.
                    if (res != null && res.ValidationMessages != null && res.ValidationMessages.Count > 0)
                    {
                        for (int validCount = 0; validCount < res.ValidationMessages.Count; validCount++)
                        {
                            _logger.Trace("GetStoredProcedureDataXML ValidationMessages: " + res.ValidationMessages[validCount].ToString());
                        }
                    }

                    storedProcedureOutput.Data = "No data found";
                }
            }

            return storedProcedureOutput;
        }

        #endregion

        #region Methods

        /// <summary>
        /// Brackets each part of a dotted name. "dbo.fn" becomes "[dbo].[fn]", existing outer
        /// brackets are trimmed first, and an inner "]" is doubled. A null or empty name is
        /// returned unchanged.
        /// </summary>
        private static string QuoteObjectName(string objectName)
        {
            if (string.IsNullOrEmpty(objectName))
            {
                return objectName;
            }

            return string.Join(".", objectName.Split('.').Select(part => "[" + part.Trim('[', ']').Replace("]", "]]") + "]"));
        }

        /// <summary>
        /// Get the XML string from data set
        /// </summary>
        /// <param name="dataSet">The input dataset</param>
        /// <returns>The xml as string</returns>
        private string GetXmlStringFromDataSet(DataSet dataSet)
        {
            string retString;

            // Writes the XML into memory, then reads it back and keeps only what lies inside Root.
            // The returned string therefore starts at the DataSetName element, has no XML
            // declaration, and keeps the indentation whitespace. Example: a DataSet "NewDataSet"
            // with a table "Table" holding ID 5 gives
            // <NewDataSet><Table><ID>5</ID></Table></NewDataSet>.
            using (var memStream = new MemoryStream())
            {
                var xmlWriterSettings = new XmlWriterSettings { Indent = true };
                // Element names come straight from the DataSet, table and column names. A name
                // that is not a valid XML name makes the writer throw.
                using (var xmlWriter = XmlWriter.Create(memStream, xmlWriterSettings))
                {
                    xmlWriter.WriteStartDocument(true);
                    xmlWriter.WriteStartElement("Root");

                    xmlWriter.WriteStartElement(dataSet.DataSetName);
                    // Here colCounter indexes tables and rowCounter indexes columns. Each row
                    // becomes an element named after its table, so the rows of every table sit
                    // side by side under one DataSetName element. A table with no rows writes
                    // nothing.
                    for (int colCounter = 0; colCounter <= dataSet.Tables.Count - 1; colCounter++)
                    {
                        DataTable drTable = dataSet.Tables[colCounter];

                        foreach (DataRow dataRow in drTable.Rows)
                        {
                            xmlWriter.WriteStartElement(drTable.TableName);
                            for (int rowCounter = 0; rowCounter < dataRow.ItemArray.Length; rowCounter++)
                            {
                                // A DBNull cell becomes an empty element, so it looks the same in
                                // the output as an empty string.
                                if (dataRow.ItemArray[rowCounter] == System.DBNull.Value)
                                {
                                    xmlWriter.WriteStartElement(drTable.Columns[rowCounter].ColumnName);
                                    xmlWriter.WriteString(string.Empty);
                                    xmlWriter.WriteEndElement();
                                }
                                else
                                {
                                    xmlWriter.WriteStartElement(drTable.Columns[rowCounter].ColumnName);
                                    // Convert.ToString formats numbers and dates with the current
                                    // culture.
                                    xmlWriter.WriteString(Convert.ToString(dataRow.ItemArray[rowCounter]));
                                    xmlWriter.WriteEndElement();
                                }
                            }

                            xmlWriter.WriteEndElement();
                        }
                    }

                    xmlWriter.WriteEndElement();

                    xmlWriter.WriteEndElement();
                    xmlWriter.WriteEndDocument();
                    // Once this using block ends, every byte is in memStream. That must be true
                    // before the stream is rewound for reading.
                    xmlWriter.Flush();
                }

                // Rewinding is required, because the writer left the position at the end of the
                // stream and the reader would otherwise find nothing.
                memStream.Position = 0;
                XmlReader xr = XmlReader.Create(memStream);
                // MoveToContent skips the XML declaration and stops on Root, so ReadInnerXml
                // returns Root's children without Root itself.
                xr.MoveToContent();
                string inner = xr.ReadInnerXml();
                retString = inner;
            }

            return retString;
        }

        #endregion
    }
}
