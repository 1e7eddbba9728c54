//Generated code for Shadow Class

using System;
using System.Collections.Generic;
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
using System.Text;


namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    using System.Data.SqlClient;
    using System;
    using System.Linq;
    using Milerel.DataServices.Common;
    using Milerel.DataServices.Common.Interfaces;
    using Milerel.DataServices.Common.Exceptions;
    using Milerel.DataServices.EF.Model;
    using CALNENIX.Persistence;
    using System.Xml.Serialization;
    using System.Data.Services;
    using System.Data.Services.Common;
    using Milerel.Persistence;
    using CALNENIX.VAF.BOM.ORM;
    using System.Web.Script.Serialization;
    using Milerel.DataServices.EF.Model.OBNORA.DataModel;
    using CALNENIX.SqlObjects;
    using CALNENIX.DataAccess;
    using Milerel.DataServices.Business.Base.Helpers;
    using System.Collections.Generic;

    /// <summary>
    /// Handles a StoredProcedureRequest in one of two ways and returns the rows as a JSON string in
    /// StoredProcedureOutput.Data. A user-defined function is called through SQL text that the code
    /// builds itself, and a stored procedure through a request with named parameters. Either way,
    /// the rows pass through the dictionary converters below before JavaScriptSerializer writes
    /// them.
    /// </summary>
    internal class GetStoredProcedureDataJSON : IServiceOperationManager
    {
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
            // The hard cast throws InvalidCastException if o is any other entity type, and it does
            // so before any query runs.
            var lcInput = (Milerel.DataServices.EF.Model.OBNORA.DataModel.StoredProcedureRequest)o;
            var storedProcedureOutput = new StoredProcedureOutput();
            // Only the stored-procedure branch uses this. It keeps its value from one loop pass to
            // the next and starts at default(ParameterDirection), which is zero.
            var parameterDirection = new ParameterDirection();

            // The function branch writes the call out as SQL text and runs it through GetDataSet.
            // The other branch hands named parameters to a stored-procedure request and never
            // builds SQL text.
            if (lcInput.IsUserDefinedFunction)
            {
                String FunctionName = lcInput.StoredProcedureName;
                bool addingComma = false;
                DataSet lcDataSet = null;
                var sbUDF = new StringBuilder();

                // A null IsUDFScalar counts as table-valued. For a table-valued function, the name
                // "dbo.fn" gives "SELECT * FROM [dbo].[fn](". For a scalar function, the name "fn"
                // gives "SELECT dbo.[fn](", because this path adds the dbo schema itself.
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

                // Arguments are positional and follow SPParameterList order. Parameter names
                // matter only for the org defaulting below. Two parameters give "(v1, v2)", where
                // each v is QuoteString's rendering of the value.
                foreach (StoredProcedureParameter param in lcInput.SPParameterList)
                {
                    // addingComma turns true after the first argument, so the separator goes
                    // between arguments and never before the first one.
                    if (addingComma)
                    {
                        sbUDF.Append(", ");
                    }

                    // Contains is a case-sensitive substring test, so a name such as "ip_org_id"
                    // matches too. "org_unit_id" does not contain "org_id", so it falls through to
                    // the second test. The default is written back into the caller's parameter
                    // object, not only into the SQL text.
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

                // The finished SQL text goes into a request set with one entry, and GetDataSet
                // runs that set.
                SimpleRequest lobjRequest = new SimpleRequest(FunctionName, sbUDF.ToString(), null);
                RequestSet lobjRequestSet = new RequestSet();
                lobjRequestSet.Add(lobjRequest);
                lcDataSet = CALNENIX.Global.GetDataSet(lobjRequestSet);

                // The placeholder text is used only when there is no DataSet or its first table is
                // missing or empty. Rows in later tables do not count toward this test.
                if (lcDataSet != null && lcDataSet.Tables.Count > 0 && lcDataSet.Tables[0].Rows.Count > 0)
                {
                    var dictionaryCollections = new Dictionary<string, object>();
                    // The empty dictionary made on the line above is thrown away and replaced by
                    // the converted one.
                    dictionaryCollections = convertDataSetToDictionary(lcDataSet);

                    var serializer = new JavaScriptSerializer();
                    var sb = new StringBuilder();
                    // The serialized shape is {"TableName":[{"Column":value,...},...]}, with one
                    // array per table and one object per row.
                    serializer.Serialize(dictionaryCollections, sb);

                    storedProcedureOutput.Data = sb.ToString();
                }
                else
                {
                    storedProcedureOutput.Data = "No data found";
                }
            }
            else
            {
                // Parameters here are bound by name, so list order does not shape the call. The
                // org_id and org_unit_id defaulting does not happen on this path.
                IStoredProcedureRequest sp = new CALNENIX.SqlObjects.StoredProcedureRequest(lcInput.StoredProcedureName);
                foreach (StoredProcedureParameter param in lcInput.SPParameterList)
                {
                    // Direction codes 1 and 2 map to Input and Output. Any other code keeps the
                    // direction of the previous parameter, or the zero value if it is the first
                    // parameter.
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

                // Success alone decides this branch. A successful call that returns no rows still
                // serializes, and each table becomes an empty array.
                if (res.Success)
                {
                    var dictionaryCollections = new Dictionary<string, object>();
                    dictionaryCollections = convertDataSetToDictionary(res.DataSet);

                    var serializer = new JavaScriptSerializer();
                    var sb = new StringBuilder();
                    serializer.Serialize(dictionaryCollections, sb);

                    storedProcedureOutput.Data = sb.ToString();
                }
                else
                {
                    // On failure, Data holds the same placeholder text as an empty function
                    // result.
                    storedProcedureOutput.Data = "No data found";
                }
            }

            return storedProcedureOutput;
        }

        /// <summary>
        /// Puts brackets around each dot-separated part of a name. "dbo.fn" becomes "[dbo].[fn]".
        /// "[dbo].[fn]" comes out unchanged, because leading and trailing brackets are trimmed
        /// first. A "]" inside a part is doubled, so "a]b" becomes "[a]]b]". A null or empty name
        /// is returned as it is.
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
        /// Uses table names as keys. Dictionary.Add throws ArgumentException if two tables share a
        /// name, and a null DataSet throws at the Tables access.
        /// </summary>
        private Dictionary<string, object> convertDataSetToDictionary(DataSet ipDataSet)
        {
            var dictionaryCollections = new Dictionary<string, object>();

            foreach (DataTable dsTable in ipDataSet.Tables)
            {
                dictionaryCollections.Add(dsTable.TableName, convertDataRowsToDictionary(dsTable));
            }

            return dictionaryCollections;
        }

        /// <summary>
        /// Each row becomes a dictionary from column name to value, in row order. Cells are copied
        /// as the raw objects, so a database null arrives as DBNull.Value.
        /// </summary>
        private List<Dictionary<string, object>> convertDataRowsToDictionary(DataTable dsTable)
        {
            List<Dictionary<string, object>> listCollections = new List<Dictionary<string, object>>();
            Dictionary<string, object> dictionaryRow;

            foreach (DataRow dataRow in dsTable.Rows)
            {
                dictionaryRow = new Dictionary<string, object>();
                for (int colCounter = 0; colCounter <= dsTable.Columns.Count - 1; colCounter++)
                {
                    dictionaryRow.Add(dsTable.Columns[colCounter].ColumnName, dataRow[colCounter]);
                }
                listCollections.Add(dictionaryRow);
            }

            return listCollections;
        }

        #endregion
    }
}
