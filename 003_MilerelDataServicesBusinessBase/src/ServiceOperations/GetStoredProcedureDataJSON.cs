/*
 * Runs a caller-named database function or stored procedure with the caller's parameter values and
 * returns every result table as JSON text in StoredProcedureOutput.Data. When
 * IsUserDefinedFunction is true, a SELECT statement is built as text: a table-function SELECT *
 * FROM or a scalar SELECT dbo. call, with each value quoted. Otherwise a CALNENIX stored-procedure
 * request is built from named, directed parameters. Both paths turn the DataSet into a dictionary
 * keyed by table name, each holding a list of column-to-value rows. A rejected name, an empty
 * result or a failed call each yield the text "No data found".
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
namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    /// <summary>
    /// Business class for GetStoredProcedureDataJSON WebServiceOperation
    /// </summary>
   class GetStoredProcedureDataJSON : IServiceOperationManager
    {
       /// <summary>
       /// Function names may contain only letters, digits, underscores, dots and square brackets,
       /// so a name such as [dbo].[fn_x] passes while one with spaces or quotes is rejected before
       /// any SQL text is built.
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
                if (string.IsNullOrEmpty(storedProcedureName) || !SafeObjectName.IsMatch(storedProcedureName))
                {
                    oOutput.Data = "No data found";
                    return oOutput;
                }
                bool blnFirst = false;

                DataSet dsRecords = null;


                StringBuilder sbInvocation = new StringBuilder();
                // A null IsUDFScalar counts as false, so the table-valued form is the default.
                // Example: fn_x with two parameters yields SELECT * FROM fn_x(a, b), and a scalar
                // function yields SELECT dbo.fn_x(a, b), with a and b the quoted values.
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
                // Only values are written, in list order, so the list must follow the function's
                // parameter order; names are read only to fill in the organization defaults.
                foreach (StoredProcedureParameter param in oEntity.SPParameterList)
                {
                    // blnFirst starts false and is set after the first value, so the separator
                    // goes before every value except the first.
                    if (blnFirst)
                    {
                        sbInvocation.Append(", ");
                    }
                    // Contains is a case-sensitive substring test, so any name holding org_id,
                    // such as @org_id, gets the configured default when its value is null. A name
                    // holding org_unit_id does not contain org_id and reaches the second branch.
                    // The assignment changes the parameter object in the request entity itself.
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
                // Data is produced only when the set is non-null and its first table has rows; an
                // empty first table gives "No data found" even if later tables hold rows.
                if (dsRecords != null && dsRecords.Tables.Count > 0 && dsRecords.Tables[0].Rows.Count > 0)
                {
                    var rowsDict = new Dictionary<string, object>();
                    rowsDict = convertDataSetToDictionary(dsRecords);

                    var serializer = new JavaScriptSerializer();
                    var output = new StringBuilder();
                    serializer.Serialize(rowsDict, output);
                    string sJSON = output.ToString();
                    oOutput.Data = sJSON;
                }
                else
                {
                    oOutput.Data = "No data found";
                }

            }
            else
            {
                // On this path, values are bound as named parameters on a stored-procedure request
                // rather than written into SQL text.
                IStoredProcedureRequest request = new CALNENIX.SqlObjects.StoredProcedureRequest(oEntity.StoredProcedureName);

                foreach (StoredProcedureParameter param in oEntity.SPParameterList)
                {
                    // Direction is stored as an int and matched against the ParameterDirection
                    // values Input and Output.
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

                // Only Success is checked, so a successful call with no rows still serializes,
                // giving table entries with empty lists instead of "No data found".
                if (result.Success)
                {
                    var rowsDict = new Dictionary<string, object>();
                    rowsDict = convertDataSetToDictionary(result.DataSet);

                    var serializer = new JavaScriptSerializer();
                    var output = new StringBuilder();
                    serializer.Serialize(rowsDict, output);
                    string sJSON = output.ToString();
                    oOutput.Data = sJSON;
                }
                else
                {
                    oOutput.Data = "No data found";
                }
            }


            return oOutput;
       }
       /// <summary>
       /// Each table becomes one entry keyed by its TableName, so a DataSet with Table and Table1
       /// serializes as {"Table":[...],"Table1":[...]}.
       /// </summary>
       private Dictionary<string, object> convertDataSetToDictionary(DataSet ipDataSet)
       {
           var dictParent = new Dictionary<string, object>();
           foreach (DataTable dt in ipDataSet.Tables)
           {
               dictParent.Add(dt.TableName, convertDataRowsToDictionary(dt));
           }

           return dictParent;
       }
       /// <summary>
       /// Each row becomes a dictionary from column name to cell value, filled in column order;
       /// DBNull cells are stored as they are.
       /// </summary>
       private List<Dictionary<string, object>> convertDataRowsToDictionary(DataTable dsTable)
       {
           var dictRowsparent = new List<Dictionary<string, object>>();
           foreach (DataRow dr in dsTable.Rows)
           {
               Dictionary<string, object> dictRows = new Dictionary<string, object>();

               for (int col = 0; col <= dsTable.Columns.Count - 1; col++)
               {
                   dictRows.Add(dsTable.Columns[col].ColumnName, dr[col]);
               }
               dictRowsparent.Add(dictRows);
           }
           return dictRowsparent;
       }
    }
}
