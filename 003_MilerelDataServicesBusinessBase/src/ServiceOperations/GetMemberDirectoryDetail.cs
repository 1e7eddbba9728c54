/*
 * Reads a member directory's detail layout and returns the matching member data grouped into
 * captioned sections. A first stored procedure, MBR_DIR_SETUP_DETAIL_SP, returns two XML tables
 * for the directory id. "Table" names the detail procedure and the query-string parameters it
 * accepts. "Table1" lists one row per displayed column, tagged with its section, caption and
 * result-table index. The named procedure is then run with the caller's matching parameters. Each
 * section's columns are read from every row of its result table, and outcomes are reported through
 * ErrorCode values rather than exceptions.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using Milerel.DataServices.Common.Interfaces;
using Milerel.Persistence;
using Milerel.DataServices.EF.Model.Base.DataModel;
using System.Data.Objects.DataClasses;
using System.Xml;
using System.Xml.Linq;

using Milerel.DataServices.Business.Base.Helpers;
using Milerel.Logging;
using Milerel.DataServices.Business.Base.ServiceOperations;

using System.Diagnostics;
using System.ServiceModel;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    /// <summary>
    /// Calls Entity SP with given parameters.....
    /// </summary>
    class GetMemberDirectoryDetail : IServiceOperationManager
    {
        /// <summary>
        /// One row of the setup's "Table1" list, describing a single displayed column and the
        /// section it belongs to.
        /// </summary>
        public class DetailResultItem
        {
            /// <summary>
            /// Chooses which table of the detail output feeds this section: 0 reads "Table", while
            /// n reads "Table" followed by n.
            /// </summary>
            public int TABLE_INDEX { get; set; }
            /// <summary>
            /// Key used to group the column rows into sections.
            /// </summary>
            public int MBR_DIR_SETUP_DETAIL_SECTION_ID { get; set; }
            public string SECTION_TITLE { get; set; }
            public string RELATIONSHIP_TYPE_CODE { get; set; }
            public string COLUMN_NAME { get; set; }
            public string CAPTION_TEXT { get; set; }
        }

        #region Local Methods
        /// <summary>
        /// Returns the trimmed text of an element, or null when the element is absent, so missing
        /// columns map to null rather than throwing.
        /// </summary>
        private string GetValue(XElement e)
        {
            if (e != null)
                return Convert.ToString(e.Value).Trim();
            else
                return null;
        }
        /// <summary>
        /// True only when the trimmed text equals "Y", ignoring case; a missing element or any
        /// other text gives false.
        /// </summary>
        private bool GetBool(XElement e)
        {
            if (e != null)
                return (string.Compare(Convert.ToString(e.Value).Trim(),"Y",true)==0);
            else
                return false;
        }
        /// <summary>
        /// Missing elements and text that does not parse as an integer both give 0, because
        /// TryParse leaves i at 0 on failure.
        /// </summary>
        private int GetInt(XElement e)
        {
            if (e != null)
            {
                int i = 0;
                Int32.TryParse(Convert.ToString(e.Value).Trim(), out i);
                return i;
            }
            else
                return 0;
        }
        private string getTableValue(XElement xml, string COLUMN_NAME)
        {
            XmlDocument xmlDoc = new XmlDocument();
            XmlElement xe = xmlDoc.ReadNode(xml.CreateReader()) as XmlElement;
            XDocument elementList = XDocument.Parse(xe.OuterXml);
            var p = (from el in elementList.Descendants("Table")
                     select el.Element(COLUMN_NAME));
            if (p != null && p.Count() > 0)
            {
                List<XElement> pp = p.ToList();
                return GetValue(pp[0]);
            }
            else
                return null;
        }

        /// <summary>
        /// Converts the element to an XmlDocument node and reparses its OuterXml, then takes the
        /// COLUMN_NAME child of the first element in document order. For
        /// &lt;Table&gt;&lt;NAME&gt;Ann &lt;/NAME&gt;&lt;/Table&gt;, the first descendant is Table,
        /// so the result is "Ann". If that child is missing, the result is null.
        /// </summary>
        private string getColumnValue(XElement xml, string COLUMN_NAME)
        {
            XmlDocument xmlDoc = new XmlDocument();
            XmlElement xe = xmlDoc.ReadNode(xml.CreateReader()) as XmlElement;
            XDocument elementList = XDocument.Parse(xe.OuterXml);
            var p = (from el in elementList.Descendants() 
                     select el.Element(COLUMN_NAME));
            if (p != null && p.Count() > 0)
            {
                List<XElement> pp = p.ToList();
                return GetValue(pp[0]);
            }
            else
                return null;
        }
        #endregion Local Methods

        /// <summary>
        /// Shared by all instances; every exit path of DoProcess traces through it.
        /// </summary>
        private static Logger _logger = LogManager.GetCurrentClassLogger();
        /// <summary>
        /// Returns an empty output when the setup has no data, NOSETUP when the setup yields no
        /// procedure name or no column rows, NODATAFOUND when the detail procedure returns nothing,
        /// and SVCERROR on any exception inside the try.
        /// </summary>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            _logger.Trace("Starting GetMemberDirectoryDetail");
            // The cast sits outside the try, so an input of another type throws to the caller
            // instead of becoming an SVCERROR output.
            GetMemberDirectoryDetailInput input = (GetMemberDirectoryDetailInput)o;

            try
            {
                string detailSpName = null;


                #region get the DIR DETAIL SP name
                // Organization and unit come from configuration, not from the caller; only the
                // directory id is caller supplied.
                StoredProcedureRequest ip1 = new StoredProcedureRequest();
                EntityCollection<StoredProcedureParameter> ip1ParamList = new EntityCollection<StoredProcedureParameter>();
                ip1ParamList.Add(new StoredProcedureParameter { Name = "@IP_ORG_ID", Value = ConfigHelper.DefaultOrganizationId, Direction = 1 });
                ip1ParamList.Add(new StoredProcedureParameter { Name = "@IP_ORG_UNIT_ID", Value = ConfigHelper.DefaultOrganizationUnitId, Direction = 1 });

                ip1ParamList.Add(new StoredProcedureParameter { Name = "@MBR_DIR_SETUP_ID", Value = input.DirectoryId.ToString(), Direction = 1 });
                ip1.StoredProcedureName = "MBR_DIR_SETUP_DETAIL_SP";
                ip1.IsUserDefinedFunction = false;
                ip1.SPParameterList = ip1ParamList;

                // The procedure runs through the XML stored-procedure operation, whose Data holds
                // the result set as XML text or the literal "No data found".
                GetStoredProcedureDataXML getDetailsSp = new GetStoredProcedureDataXML();
                var detailStoredProcOutput = getDetailsSp.DoProcess(StateMgr, ip1) as StoredProcedureOutput;

                #region Extract the data and build the result params

                // The marker text is compared case-insensitively, and an empty Data is treated the
                // same way. Both return an output with no error code.
                if (!String.IsNullOrEmpty(detailStoredProcOutput.Data) && string.Compare(detailStoredProcOutput.Data, "No data found", true) != 0)
                {
                    XDocument info = XDocument.Parse(detailStoredProcOutput.Data);

                    // Each "Table" row is joined as name:params, so even missing elements produce
                    // at least ":" and the split below always has two parts.
                    var dirSetupInfo = (from el in info.Descendants("NewDataSet").Descendants("Table")
                                        select GetValue(el.Element("DETAIL_SP_NAME")) + ":" + GetValue(el.Element("QUERY_STRING_PARAMETER_NAME"))
                                      );

                    if (dirSetupInfo != null && dirSetupInfo.Count() > 0)
                    {
                        List<string> dirSetupInfoList = dirSetupInfo.ToList();
                        // Only the first setup row is used. For example,
                        // "MBR_DETAIL_SP:@MBR_ID,@YEAR" splits into the procedure name and
                        // "@MBR_ID,@YEAR".
                        string[] detailSpAndQueryStringParamNames = dirSetupInfoList[0].Trim().Split(':');
                        if (detailSpAndQueryStringParamNames.Length > 0)
                        {
                            detailSpName = detailSpAndQueryStringParamNames[0];
                        }

                        // An empty name falls through to the NOSETUP return at the end.
                        if (!String.IsNullOrEmpty(detailSpName))
                        {
                            //sp name was found, get the params
                            string[] queryStringParamNames = detailSpAndQueryStringParamNames[1].Split(',');
                            //BuildSpList
                            var dirSetupMetaInfo = (from el in info.Descendants("NewDataSet").Descendants("Table1")
                                                    select new DetailResultItem
                                                    {
                                                        // A missing or non-numeric index or section id
                                                        // becomes 0 through GetInt.
                                                        TABLE_INDEX = GetInt(el.Element("TABLE_INDEX")),
                                                        SECTION_TITLE = GetValue(el.Element("SECTION_TITLE")),
                                                        COLUMN_NAME = GetValue(el.Element("COLUMN_NAME")),
                                                        CAPTION_TEXT = GetValue(el.Element("CAPTION_TEXT")),
                                                        RELATIONSHIP_TYPE_CODE = GetValue(el.Element("RELATIONSHIP_TYPE_CODE")),
                                                        MBR_DIR_SETUP_DETAIL_SECTION_ID = GetInt(el.Element("MBR_DIR_SETUP_DETAIL_SECTION_ID"))
                                                    }
                          );
                            if (dirSetupMetaInfo != null && dirSetupMetaInfo.Count() > 0)
                            {
                                List<DetailResultItem> listResults = dirSetupMetaInfo.ToList();
                                // GroupBy keeps sections in the order their ids first appear and
                                // keeps each section's columns in row order, which fixes the
                                // output order.
                                var sections = listResults.GroupBy(x => x.MBR_DIR_SETUP_DETAIL_SECTION_ID);
                                if (sections != null && sections.Count() > 0)
                                {
                                    #region Build and Execute SP
                                    XDocument detailResults = null;

                                    StoredProcedureRequest ip2 = new StoredProcedureRequest();
                                    EntityCollection<StoredProcedureParameter> ip2ParamList = new EntityCollection<StoredProcedureParameter>();
                                    // The detail procedure receives the same configured
                                    // organization parameters as the setup call.
                                    ip2ParamList.Add(new StoredProcedureParameter { Name = "@IP_ORG_ID", Value = ConfigHelper.DefaultOrganizationId, Direction = 1 });
                                    ip2ParamList.Add(new StoredProcedureParameter { Name = "@IP_ORG_UNIT_ID", Value = ConfigHelper.DefaultOrganizationUnitId, Direction = 1 });
                                    //set rest of params values

                                    if (input.Params != null && input.Params.Count > 0 && queryStringParamNames.Length > 0)
                                    {
                                        // A caller parameter is forwarded only when its name
                                        // exactly matches one of the comma-separated setup names.
                                        // Matching is case-sensitive and untrimmed, so " @YEAR"
                                        // would not match "@YEAR". Parameters the setup does not
                                        // list are dropped silently.
                                        foreach (GetMemberDirectoryDetailParam item in input.Params)
                                        {
                                            if (queryStringParamNames.Contains(item.ParamName))
                                            {
                                                ip2ParamList.Add(new StoredProcedureParameter { Name = item.ParamName, Value = item.ParamValue, Direction = 1 });
                                            }
                                        }
                                    }

                                    // The procedure name comes from setup data, not from the
                                    // caller.
                                    ip2.StoredProcedureName = detailSpName;
                                    ip2.IsUserDefinedFunction = false;
                                    ip2.SPParameterList = ip2ParamList;

                                    GetStoredProcedureDataXML getDetailsInfo = new GetStoredProcedureDataXML();
                                    var detailSPOutput = getDetailsInfo.DoProcess(StateMgr, ip2) as StoredProcedureOutput;
                                    // An empty result or the "No data found" marker ends the call
                                    // with NODATAFOUND, even though the layout was found.
                                    if (!String.IsNullOrEmpty(detailSPOutput.Data) && string.Compare(detailSPOutput.Data, "No data found", true) != 0)
                                    {
                                        detailResults = XDocument.Parse(detailSPOutput.Data);
                                    }
                                    else
                                    {
                                        _logger.Trace("Ending GetMemberDirectoryDetail No Data Found in SP");
                                        return new GetMemberDirectoryDetailOutput { ErrorCode = "NODATAFOUND", ErrorMessage = "No data found" };
                                    }
                                    #endregion Build and Execute SP

                                    if (detailResults != null)
                                    {
                                        GetMemberDirectoryDetailOutput getMemberDirectoryDetailOutput = new GetMemberDirectoryDetailOutput();
                                        EntityCollection<GetMemberDirectoryDetailSection> sectionsCol = new EntityCollection<GetMemberDirectoryDetailSection>();
                                        foreach (var section in sections)
                                        {
                                            GetMemberDirectoryDetailSection gmdd = new GetMemberDirectoryDetailSection();
                                            // Title, table index and relationship code come from
                                            // the section's first column row; later rows in the
                                            // same section are not consulted for these.
                                            gmdd.SectionName = section.First().SECTION_TITLE;
                                            gmdd.TableIndex = section.First().TABLE_INDEX;
                                            gmdd.RelationshipTypeCode = section.First().RELATIONSHIP_TYPE_CODE;
                                            EntityCollection<GetMemberDirectoryDetailRow> rowsCol = new EntityCollection<GetMemberDirectoryDetailRow>();
                                            string tableName = "Table";
                                            // Example: TABLE_INDEX 0 reads "Table", while
                                            // TABLE_INDEX 2 reads "Table2", matching the DataSet
                                            // naming of the detail procedure's result sets.
                                            if (gmdd.TableIndex != null && gmdd.TableIndex != 0)
                                            {
                                                tableName = "Table" + gmdd.TableIndex;
                                            }

                                                // Each element of the chosen table becomes one
                                                // output row; when the table is absent, the section
                                                // gets no rows.
                                                var data = (from el in detailResults.Descendants("NewDataSet").Descendants(tableName)
                                                            select el);
                                                if (data != null && data.Count() > 0)
                                                {
                                                    foreach (var element in data)
                                                    {
                                                        GetMemberDirectoryDetailRow gmddr = new GetMemberDirectoryDetailRow();
                                                        EntityCollection<GetMemberDirectoryDetailResult> resCol = new EntityCollection<GetMemberDirectoryDetailResult>();
                                                        // Every row carries one result per section column,
                                                        // in setup order. Each result holds the caption, the
                                                        // column name and the row's value, or null when the
                                                        // row lacks that column.
                                                        foreach (var item in section)
                                                        {
                                                            GetMemberDirectoryDetailResult d = new GetMemberDirectoryDetailResult();
                                                            d.ResultName = item.CAPTION_TEXT;
                                                            d.ResultValue = getColumnValue(element, item.COLUMN_NAME);
                                                            d.ColumnName = item.COLUMN_NAME;
                                                            resCol.Add(d);
                                                        }
                                                        gmddr.Results = resCol;
                                                        if (gmddr.Results.Count > 0)
                                                            rowsCol.Add(gmddr);
                                                    }
                                                }
                                            gmdd.Rows = rowsCol;
                                            // A section whose result table produced no rows is
                                            // left out of the output.
                                            if (gmdd.Rows.Count > 0)
                                                sectionsCol.Add(gmdd);
                                        }
                                        // Sections and rows are built only after the detail
                                        // procedure succeeds, so a partial output is never
                                        // returned.
                                        getMemberDirectoryDetailOutput.Sections = sectionsCol;
                                        _logger.Trace("Ending GetMemberDirectoryDetail");
                                        return getMemberDirectoryDetailOutput;
                                    }
                                }
                            }
                        }
                    }
                }
                else
                {
                    _logger.Trace("Ending GetMemberDirectoryDetail No Data Found in setup");
                    return new GetMemberDirectoryDetailOutput();
                }
                #endregion Extract the data and build the result params

                _logger.Trace("Ending GetMemberDirectoryDetail nothing to do");
                // Reached when setup data exists but yields no procedure name, no "Table" rows, or
                // no "Table1" column rows.
                return new GetMemberDirectoryDetailOutput { ErrorCode = "NOSETUP", ErrorMessage = "GetMemberDirectoryDetail No data found in setup" };
                #endregion get the DIR DETAIL SP name
            }
            catch (Exception ex)
            {
                // Any exception, including XML parse failures of either procedure's Data, is
                // logged with its stack and turned into an output, so callers see no exceptions
                // from inside the try.
                _logger.ErrorException("Exception thrown inside GetMemberDirectoryDetail.DoProcess - " + ex.Message, ex);
                // The message appends the exception's message and, when present, its inner
                // exception's message.
                return new GetMemberDirectoryDetailOutput { ErrorCode = "SVCERROR", ErrorMessage = "Exception thrown inside GetMemberDirectoryDetail" + ex.Message + " " + (ex.InnerException != null ? ex.InnerException.Message : string.Empty) };
            }
        }
    }
}
