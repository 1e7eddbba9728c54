/*
 * Runs a caller-named database function or stored procedure and returns its rows as XML text in
 * StoredProcedureOutput.Data. Function calls are built as SELECT text from the quoted parameter
 * values once the name passes a pattern check. Stored procedures get a CALNENIX request with
 * named, directed parameters. Table-function and stored-procedure results are written by
 * GetXmlStringFromDataSet as one element per row with one child per column, while scalar-function
 * results use DataSet.GetXml. A failed procedure call logs its validation messages at trace level
 * before returning "No data found".
 */
using System;
using System.Linq;
using System.Text;
using System.Text.RegularExpressions;
using System.Collections.Generic;
using Milerel.DataServices.Common.Interfaces;
using Milerel.Persistence;
using CALNENIX.Cache;
using CALNENIX.DbUtility;
using CALNENIX.DataAccess;
using CALNENIX.Interfaces;
using CALNENIX.SqlObjects;
using System.Data;
using System.Web.Script.Serialization;
using System.Web.UI;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.DataServices.Business.Base.Helpers;
using System.Data.SqlClient;
using System.Xml;
using System.IO;
using Milerel.Logging;
namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    /// <summary>
    /// Business class for GetStoredProcedureDataXML WebServiceOperation
    /// </summary>
    class GetStoredProcedureDataXML : IServiceOperationManager
    {
        /// <summary>
        /// Static logger shared by all instances; only the failed stored-procedure path writes to
        /// it.
        /// </summary>
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();
        /// <summary>
        /// Same character rule as the JSON operation: letters, digits, underscore, dot and square
        /// brackets, checked before the name is placed into SQL text.
        /// </summary>
        private static readonly Regex SafeObjectName = new Regex(@"^[A-Za-z0-9_\.\[\]]+$");
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            Milerel.DataServices.EF.Model.Base.DataModel.StoredProcedureRequest oEntity = (Milerel.DataServices.EF.Model.Base.DataModel.StoredProcedureRequest)o;
            StoredProcedureOutput oOutput = new StoredProcedureOutput();


            ParameterDirection parameterDirection = new ParameterDirection();

            if (oEntity.IsUserDefinedFunction == true)
            {



                string storedProcedureName = oEntity.StoredProcedureName;
                // An empty or non-matching name returns the "No data found" text at once. This is
                // the same text used for an empty result, so callers cannot tell the two apart
                // from Data alone.
                if (string.IsNullOrEmpty(storedProcedureName) || !SafeObjectName.IsMatch(storedProcedureName))
                {
                    oOutput.Data = "No data found";
                    return oOutput;
                }
                bool blnFirst = false;

                DataSet dsRecords = null;


                StringBuilder sbInvocation = new StringBuilder();
                // The table-valued form is used unless IsUDFScalar is true, with null counting as
                // false. Example: fn_x with two parameters yields SELECT * FROM fn_x(a, b), while
                // a scalar function yields SELECT dbo.fn_x(a, b), with a and b the quoted values.
                if (oEntity.IsUDFScalar.GetValueOrDefault(false) == false)
                {
                    sbInvocation.Append("SELECT " + "*" + " FROM ");
                    sbInvocation.Append(storedProcedureName);
                }
                else
                {
                    sbInvocation.Append("SELECT dbo.");
                    sbInvocation.Append(storedProcedureName);
                }
                sbInvocation.Append("(");

                

                // Values are written positionally in list order, so the list must follow the
                // function's parameter order; names are read only to fill in the organization
                // defaults.
                foreach (StoredProcedureParameter param in oEntity.SPParameterList)
                {
                    // blnFirst becomes true after the first value, so a comma precedes every value
                    // but the first.
                    if (blnFirst)
                    {
                        sbInvocation.Append(", ");
                    }
                    // A null value on a parameter whose name contains org_id, tested
                    // case-sensitively, is replaced by the configured default organization id; a
                    // name containing org_unit_id gets the unit default instead. The change is
                    // made on the parameter object itself.
                    if (param.Name.Contains("org_id") && param.Value == null)
                    {
                        param.Value = ConfigHelper.DefaultOrganizationId;
                    }
                    else if (param.Name.Contains("org_unit_id") && param.Value == null)
                    {
                        param.Value = ConfigHelper.DefaultOrganizationUnitId;
                    }
                    sbInvocation.Append(CALNENIX.Common.Functions.QuoteString(param.Value));
                    blnFirst = true;

                }
                sbInvocation.Append(")");

                SimpleRequest req = new SimpleRequest(storedProcedureName, sbInvocation.ToString());
                RequestSet set = new RequestSet();
                set.Add(req);
                
               
                  


                dsRecords = CALNENIX.Global.GetDataSet(set);
                // Data is produced only when the first table has at least one row; a null set, no
                // tables or an empty first table gives "No data found".
                if (dsRecords != null && dsRecords.Tables.Count > 0 && dsRecords.Tables[0].Rows.Count > 0)
                {
                    // IsUDFScalar is checked again here: scalar results use the DataSet's standard
                    // GetXml output, while table results use the per-row format of
                    // GetXmlStringFromDataSet.
                    if (oEntity.IsUDFScalar.GetValueOrDefault(false) == false)
                    {
                        oOutput.Data = GetXmlStringFromDataSet(dsRecords);
                    }
                    else
                    {
                        oOutput.Data = dsRecords.GetXml();
                    }
                    
                    
                }
                else
                {
                    oOutput.Data = "No data found";
                }

            }

            else
            {
                IStoredProcedureRequest request = new CALNENIX.SqlObjects.StoredProcedureRequest(oEntity.StoredProcedureName);

                // Direction is stored as an int and matched against the ParameterDirection values
                // Input and Output before each parameter is added by name.
                foreach (StoredProcedureParameter param in oEntity.SPParameterList)
                {
                    switch (param.Direction)
                    {
                        case (int)ParameterDirection.Input:
                            parameterDirection = ParameterDirection.Input;
                            break;
                        case (int)ParameterDirection.Output:
                            parameterDirection = ParameterDirection.Output;
                            break;
                    }

                    request.InvocationParameters.Add(new StoredProcedureParameterItem(param.Name, param.Value, parameterDirection));

                }

                var queryRequest = new CALNENIX.SqlObjects.QueryRequest(request);
                CALNENIX.SqlObjects.IQueryResult result = CALNENIX.Global.App.Execute(queryRequest);

                // Success alone decides the branch, so a successful call with no rows still yields
                // XML, just without row elements.
                if (result.Success)
                {
                    oOutput.Data = GetXmlStringFromDataSet(result.DataSet);
                }
                else
                {
                    _logger.Trace("GetStoredProcedureDataXML No data found " + Convert.ToString(oEntity.StoredProcedureName));
                    // Each validation message is logged at trace level on its own line, after the
                    // line that names the procedure.
                    if (result != null && result.ValidationMessages != null && result.ValidationMessages.Count > 0)
                    {
                        for (int i = 0; i < result.ValidationMessages.Count; i++)
                        {
                            _logger.Trace("GetStoredProcedureDataXML ValidationMessages: " + result.ValidationMessages[i].ToString());
                        }
                    }
                    oOutput.Data = "No data found";
                }
            }



            return oOutput;
            



        }

        /// <summary>
        /// Writes the DataSet as Root, then the DataSetName element, then one element per row named
        /// after its table, each holding one element per column with the value as text. It then
        /// returns the inner XML of Root. Example: DataSet NewDataSet with table Table and a row Id
        /// 5, Name null gives a NewDataSet element containing a Table element with Id 5 and an
        /// empty Name element.
        /// </summary>
        private string GetXmlStringFromDataSet(DataSet dataSet)
        {
            
            // The writer targets a MemoryStream so the output can be reread with XmlReader;
            // WriteStartDocument(true) adds a declaration with standalone="yes", which the reread
            // below drops again.
            using (MemoryStream ms = new MemoryStream())
            {
                XmlWriterSettings xmlWriterSettings = new XmlWriterSettings();
                xmlWriterSettings.Indent = true;
                using (System.Xml.XmlWriter xmlWriter = System.Xml.XmlWriter.Create(ms, xmlWriterSettings))
                {
                    xmlWriter.WriteStartDocument(true);
                    xmlWriter.WriteStartElement("Root");
                    //Write the data set name as an element

                    xmlWriter.WriteStartElement(dataSet.DataSetName);
                    //Iterate through each of the rows and write the element name as table 
                    //Element Value as the XML data received

                    for (int p = 0; p <= dataSet.Tables.Count - 1; p++)
                    {
                        DataTable table = dataSet.Tables[p];
                        foreach (DataRow row in table.Rows)
                        {
                            xmlWriter.WriteStartElement(table.TableName);

                          
                            // Values are matched to columns by index, so ItemArray[i] is always
                            // written under the name of Columns[i]; table and column names are
                            // used directly as element names.
                            for (int i = 0; i < row.ItemArray.Length; i++)
                            {
                                // DBNull becomes an empty element, so every row has the same child
                                // elements; other values become text through Convert.ToString,
                                // which formats numbers and dates in the current culture.
                                if (row.ItemArray[i] == System.DBNull.Value)
                                {
                                    xmlWriter.WriteStartElement(table.Columns[i].ColumnName);
                                    xmlWriter.WriteString(string.Empty);
                                    xmlWriter.WriteEndElement();
                                }
                                else
                                {
                                    xmlWriter.WriteStartElement(table.Columns[i].ColumnName);
                                    xmlWriter.WriteString(System.Convert.ToString(row.ItemArray[i]));
                                    xmlWriter.WriteEndElement();
                                }


                            }
                            xmlWriter.WriteEndElement();
                        }
                    }

                    //End the data set element    
                    xmlWriter.WriteEndElement();

                    // Closes Root; the DataSetName element was closed just above, and
                    // WriteEndDocument then ends the document.
                    xmlWriter.WriteEndElement();

                    xmlWriter.WriteEndDocument();
                    xmlWriter.Flush();
                }
                //Return the SQL XML string

                ms.Position = 0;
                // The stream is rewound first so reading starts at the declaration. MoveToContent
                // skips to Root, and ReadInnerXml returns only Root's children, so the string
                // starts at the DataSetName element with no declaration and no Root wrapper.
                XmlReader xr = XmlReader.Create(ms);
                xr.MoveToContent();
                string outputxml = xr.ReadInnerXml();
                return outputxml;
                
            }

            
        }
    }
}
