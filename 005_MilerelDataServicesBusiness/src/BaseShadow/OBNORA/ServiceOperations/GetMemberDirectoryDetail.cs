/*
 * Builds a member directory detail view in two stored-procedure passes through
 * GetStoredProcedureDataXML, parsing each result as XML. MBR_DIR_SETUP_DETAIL_SP, called with the
 * organization, organization unit and directory id, returns setup data. Its "Table" rows name a
 * detail procedure and a comma-separated list of accepted parameter names, and its "Table1" rows
 * describe display columns by section, result table index, column name and caption. The detail
 * procedure is then called with the organization pair plus those input Params whose names are on
 * the accepted list. Each setup section is filled from the matching result table, one row per
 * result element and one result per configured column. Outcomes are reported through ErrorCode
 * (NODATAFOUND, NOSETUP or SVCERROR), or through an empty output when setup returned nothing.
 */
using System;
using System.Linq;
using DataContracts = Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Interfaces;
using Milerel.Logging;
using Milerel.Persistence;
using System.Collections.Generic;
using System.Xml.Linq;
using System.Xml;
using System.Data.Objects.DataClasses;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{

    internal class GetMemberDirectoryDetail : IServiceOperationManager
    {
        /// <summary>
        /// Traces entry and each return path, and records exceptions caught in DoProcess.
        /// </summary>
        private static Logger _logger = LogManager.GetCurrentClassLogger();

        /// <summary>
        /// Holds one "Table1" setup row. Rows sharing a section id form one section, whose results
        /// follow these items in setup order.
        /// </summary>
        public class DetailResultItem
        {
            public int TABLE_INDEX { get; set; }
            public int MBR_DIR_SETUP_DETAIL_SECTION_ID { get; set; }
            public string SECTION_TITLE { get; set; }
            public string RELATIONSHIP_TYPE_CODE { get; set; }
            public string COLUMN_NAME { get; set; }
            public string CAPTION_TEXT { get; set; }

        }
        /// <summary>
        /// Returns the element's trimmed text, or null when the element is absent.
        /// </summary>
        private string GetValue(XElement e)
        {
            if (e != null)
            {
                return Convert.ToString(e.Value).Trim();
            }
            return null;
        }
        /// <summary>
        /// True only when the trimmed text equals "Y" ignoring case; an absent element or any other
        /// text gives false.
        /// </summary>
        private bool GetBool(XElement e)
        {
            if (e != null)
            {
                if (String.Compare(Convert.ToString(e.Value).Trim(), "Y", true) == 0)
                {
                    return true;
                }
            }
            return false;
        }
        /// <summary>
        /// Parses the trimmed text as an int. An absent element or unparsable text gives 0, so " 3
        /// " yields 3 and "abc" yields 0.
        /// </summary>
        private int GetInt(XElement e)
        {
            if (e != null)
            {
                int i = 0;
                int.TryParse(Convert.ToString(e.Value).Trim(), out i);
                return i;
            }
            return 0;
        }
        /// <summary>
        /// Copies the element into a standalone XDocument through XmlDocument. It then takes the
        /// COLUMN_NAME child of the first "Table" descendant; if that Table lacks the column, the
        /// result is null even when a later Table has it.
        /// </summary>
        private string getTableValue(XElement xml, string COLUMN_NAME)
        {
            XmlDocument doc = new XmlDocument();
            XmlElement output = doc.ReadNode(xml.CreateReader()) as XmlElement;
            XDocument uiJsonData = XDocument.Parse(output.OuterXml);
            var elements =
                   from el in uiJsonData.Descendants("Table")
                   select el.Element(COLUMN_NAME);
            if (elements != null && elements.Count() > 0)
            {
                List<XElement> result = elements.ToList();
                return GetValue(result[0]);
            }
            return null;
        }
        /// <summary>
        /// Uses the same copy. Descendants() of the new document starts with the root element
        /// itself, so the value comes from the row element's own direct child. For example,
        /// &lt;Table&gt;&lt;NAME&gt;Ann&lt;/NAME&gt;&lt;/Table&gt; with "NAME" gives "Ann", and a
        /// row without that child gives null.
        /// </summary>
        private string getColumnValue(XElement xml, string COLUMN_NAME)
        {

            XmlDocument doc = new XmlDocument();
            XmlElement output = doc.ReadNode(xml.CreateReader()) as XmlElement;
            XDocument uiJsonData = XDocument.Parse(output.OuterXml);
            var elements =
                   from el in uiJsonData.Descendants()
                   select el.Element(COLUMN_NAME);
            if (elements != null && elements.Count() > 0)
            {
                List<XElement> result = elements.ToList();
                return GetValue(result[0]);
            }

            return null;
        }
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            _logger.Trace("Starting GetMemberDirectoryDetail");

            // This cast sits outside the try, so input of another entity type throws
            // InvalidCastException to the caller instead of returning SVCERROR.
            DataContracts.GetMemberDirectoryDetailInput ipParams = (DataContracts.GetMemberDirectoryDetailInput)o;
            try
            {
                // Stays null unless the first setup row names a detail procedure.
                string SPNameDetail = null;
                EntityCollection<DataContracts.StoredProcedureParameter> SPParameterList = new EntityCollection<DataContracts.StoredProcedureParameter>();
                // The organization and organization unit ids come from ConfigHelper defaults; the
                // detail call repeats the same pair.
                SPParameterList.Add(new DataContracts.StoredProcedureParameter()
                {
                    Name = "@IP_ORG_ID",
                    Value = ConfigHelper.DefaultOrganizationId,
                    Direction = DataContracts.StoredProcedureParameter.ParameterDirection.Input
                });

                SPParameterList.Add(new DataContracts.StoredProcedureParameter()
                {
                    Name = "@IP_ORG_UNIT_ID",
                    Value = ConfigHelper.DefaultOrganizationUnitId,
                    Direction = DataContracts.StoredProcedureParameter.ParameterDirection.Input
                });
                SPParameterList.Add(new DataContracts.StoredProcedureParameter()
                {
                    Name = "@MBR_DIR_SETUP_ID",
                    Value = ipParams.DirectoryId.ToString(),
                    Direction = DataContracts.StoredProcedureParameter.ParameterDirection.Input
                });

                DataContracts.StoredProcedureRequest request = new DataContracts.StoredProcedureRequest()
                {
                    StoredProcedureName = "MBR_DIR_SETUP_DETAIL_SP",
                    IsUserDefinedFunction = false,
                    SPParameterList = SPParameterList
                };
                // One instance serves both the setup and the detail calls. Its Data is parsed as
                // XML unless it is empty or equals "No data found", compared ignoring case.
                GetStoredProcedureDataXML gspdml = new GetStoredProcedureDataXML();
                DataContracts.StoredProcedureOutput output = (DataContracts.StoredProcedureOutput)gspdml.DoProcess(StateMgr, request);
                // When setup returns nothing, the code skips to the plain output that carries no
                // ErrorCode.
                if (!string.IsNullOrEmpty(output.Data) && (String.Compare(output.Data, "No data found", true) != 0))
                {
                    XDocument uiJsonData = XDocument.Parse(output.Data);
                    // Each "Table" row becomes "procedure:parameters". A missing element
                    // contributes an empty string, so a row with neither element gives ":".
                    var query =
                            from el in uiJsonData.Descendants("NewDataSet").Descendants("Table")
                            select GetValue(el.Element("DETAIL_SP_NAME")) + ":" + GetValue(el.Element("QUERY_STRING_PARAMETER_NAME"));
                    if (query != null && query.Count() > 0)
                    {
                        // Only the first setup row is used; any further "Table" rows are ignored.
                        List<string> qry = query.ToList();
                        // For example, "DIR_DETAIL_SP:MEMBER_ID,ORG_ID" splits into
                        // ["DIR_DETAIL_SP", "MEMBER_ID,ORG_ID"]. Split always returns at least one
                        // element.
                        string[] qry1 = qry[0].Trim().Split(':');
                        string[] qryParams = null;
                        if (qry1.Length > 0)
                        {
                            SPNameDetail = qry1[0];
                        }
                        if (!string.IsNullOrEmpty(SPNameDetail))
                        {
                            // The projection always inserts a colon, so a non-empty name
                            // guarantees a second element. The list is not trimmed, so "A, B"
                            // gives " B", which will not match a parameter named "B".
                            qryParams = qry1[1].Split(',');

                            #region QueryDetailCmd
                            // Missing TABLE_INDEX or section id elements become 0 through GetInt.
                            var queryDetail =
                                from el in uiJsonData.Descendants("NewDataSet").Descendants("Table1")
                                select (new GetMemberDirectoryDetail.DetailResultItem
                                {
                                    TABLE_INDEX = GetInt(el.Element("TABLE_INDEX")),
                                    SECTION_TITLE = GetValue(el.Element("SECTION_TITLE")),
                                    COLUMN_NAME = GetValue(el.Element("COLUMN_NAME")),
                                    CAPTION_TEXT = GetValue(el.Element("CAPTION_TEXT")),
                                    RELATIONSHIP_TYPE_CODE = GetValue(el.Element("RELATIONSHIP_TYPE_CODE")),
                                    MBR_DIR_SETUP_DETAIL_SECTION_ID = GetInt(el.Element("MBR_DIR_SETUP_DETAIL_SECTION_ID"))
                                });
                            // With no "Table1" rows, execution falls through to the NOSETUP
                            // result.
                            if (queryDetail != null && queryDetail.Count() > 0)
                            {
                                List<GetMemberDirectoryDetail.DetailResultItem> result = queryDetail.ToList();
                                // GroupBy keeps groups in order of each section id's first
                                // appearance and keeps the items' order within each group.
                                var grpResult = from x in result
                                                group x by x.MBR_DIR_SETUP_DETAIL_SECTION_ID;
                                if (grpResult != null && grpResult.Count() > 0)
                                {
                                    XDocument DetailjsonData = null;
                                    EntityCollection<DataContracts.StoredProcedureParameter> DetailSPParameterList = new EntityCollection<DataContracts.StoredProcedureParameter>();
                                    DetailSPParameterList.Add(new DataContracts.StoredProcedureParameter()
                                    {
                                        Name = "@IP_ORG_ID",
                                        Value = ConfigHelper.DefaultOrganizationId,
                                        Direction = DataContracts.StoredProcedureParameter.ParameterDirection.Input
                                    });

                                    DetailSPParameterList.Add(new DataContracts.StoredProcedureParameter()
                                    {
                                        Name = "@IP_ORG_UNIT_ID",
                                        Value = ConfigHelper.DefaultOrganizationUnitId,
                                        Direction = DataContracts.StoredProcedureParameter.ParameterDirection.Input
                                    });

                                    // Enumerable.Contains compares names exactly and
                                    // case-sensitively. Matching ParamName values are passed on
                                    // unchanged as the parameter names, and a name supplied twice
                                    // is added twice.
                                    if (ipParams.Params != null && ipParams.Params.Count > 0 && qryParams.Length > 0)
                                    {
                                        foreach (DataContracts.GetMemberDirectoryDetailParam p in ipParams.Params)
                                        {
                                            if (qryParams.Contains(p.ParamName))
                                            {
                                                DetailSPParameterList.Add(new DataContracts.StoredProcedureParameter()
                                                {
                                                    Name = p.ParamName,
                                                    Value = p.ParamValue,
                                                    Direction = DataContracts.StoredProcedureParameter.ParameterDirection.Input
                                                });
                                            }
                                        }
                                    }
                                    DataContracts.StoredProcedureRequest detailRequest = new DataContracts.StoredProcedureRequest()
                                    {
                                        StoredProcedureName = SPNameDetail,
                                        IsUserDefinedFunction = false,
                                        SPParameterList = DetailSPParameterList
                                    };

                                    DataContracts.StoredProcedureOutput detailOutput = (DataContracts.StoredProcedureOutput)gspdml.DoProcess(StateMgr, detailRequest);

                                    // Empty output or "No data found" from the detail procedure
                                    // ends the call with NODATAFOUND.
                                    if (!string.IsNullOrEmpty(detailOutput.Data) && (String.Compare(detailOutput.Data, "No data found", true) != 0))
                                    {
                                        DetailjsonData = XDocument.Parse(detailOutput.Data);
                                    }
                                    else
                                    {
                                        _logger.Trace("Ending GetMemberDirectoryDetail No Data Found in SP");
                                        return new DataContracts.GetMemberDirectoryDetailOutput()
                                        {
                                            ErrorCode = "NODATAFOUND",
                                            ErrorMessage = "No data found"
                                        };
                                    }
                                    if (DetailjsonData != null)
                                    {
                                        DataContracts.GetMemberDirectoryDetailOutput discountOutput = new DataContracts.GetMemberDirectoryDetailOutput();
                                        EntityCollection<DataContracts.GetMemberDirectoryDetailSection> Sections = new EntityCollection<DataContracts.GetMemberDirectoryDetailSection>();

                                        // The section's title, table index and relationship code
                                        // come from the first item in its group.
                                        foreach (var detail in grpResult)
                                        {
                                            DataContracts.GetMemberDirectoryDetailSection section = new DataContracts.GetMemberDirectoryDetailSection();
                                            section.SectionName = detail.First().SECTION_TITLE;
                                            section.TableIndex = detail.First().TABLE_INDEX;
                                            section.RelationshipTypeCode = detail.First().RELATIONSHIP_TYPE_CODE;

                                            EntityCollection<DataContracts.GetMemberDirectoryDetailRow> Rows = new EntityCollection<DataContracts.GetMemberDirectoryDetailRow>();

                                            // Index 0 or null selects "Table", and any other index
                                            // is appended, so 2 selects "Table2".
                                            var qy = from el in DetailjsonData.Descendants("NewDataSet").Descendants("Table" + ((section.TableIndex==0 || !section.TableIndex.HasValue)?"":section.TableIndex.ToString()))
                                                     select (el);

                                            if (qy != null && qy.Count() > 0)
                                            {
                                                // Each matching table element becomes one row
                                                // holding a value for every column configured in
                                                // this section.
                                                foreach (XElement detailElement in qy)
                                                {
                                                    DataContracts.GetMemberDirectoryDetailRow Row = new DataContracts.GetMemberDirectoryDetailRow();
                                                    EntityCollection<DataContracts.GetMemberDirectoryDetailResult> Results = new EntityCollection<DataContracts.GetMemberDirectoryDetailResult>();
                                                    foreach (DetailResultItem r in detail)
                                                    {
                                                        DataContracts.GetMemberDirectoryDetailResult Result = new DataContracts.GetMemberDirectoryDetailResult();                                                        
                                                        Result.ResultName = r.CAPTION_TEXT;
                                                        // The value is null when the row element has no
                                                        // direct child with that column name.
                                                        Result.ResultValue = getColumnValue(detailElement, r.COLUMN_NAME);
                                                        Result.ColumnName = r.COLUMN_NAME;
                                                        Results.Add(Result);
                                                    }
                                                    Row.Results = Results;
                                                    if (Row.Results.Count > 0)
                                                        Rows.Add(Row);
                                                }
                                            }
                                            section.Rows = Rows;
                                            // A section whose table is absent from the detail
                                            // result is dropped. For example, a section pointing
                                            // at Table3 gets no rows when only Table and Table1
                                            // came back.
                                            if (section.Rows.Count > 0)
                                                Sections.Add(section);
                                        }
                                        discountOutput.Sections = Sections;
                                        _logger.Trace("Ending GetMemberDirectoryDetail");
                                        return discountOutput;
                                    }
                                }
                            }
                            #endregion QueryDetailCmd
                        }
                    }
                    // Reached when the setup names no detail procedure or has no "Table1" rows.
                    _logger.Trace("Ending GetMemberDirectoryDetail nothing to do");
                    return new DataContracts.GetMemberDirectoryDetailOutput()
                                {
                                    ErrorCode = "NOSETUP",
                                    ErrorMessage = "GetMemberDirectoryDetail No data found in setup"
                                };
                }
                _logger.Trace("Ending GetMemberDirectoryDetail No Data Found in setup");
                // Setup returned no data, so the output goes back with no error code or sections.
                return new DataContracts.GetMemberDirectoryDetailOutput();

            }
            catch (Exception ex)
            {
                // Exceptions inside the try, such as XML parse errors, are logged and returned as
                // SVCERROR. The message is joined to the class name without a separator and
                // followed by the inner exception's message when there is one.
                _logger.ErrorException("Exception thrown inside GetMemberDirectoryDetail.DoProcess - " + ex.Message, ex);
                return new DataContracts.GetMemberDirectoryDetailOutput()
                {
                    ErrorCode = "SVCERROR",
                    ErrorMessage = "Exception thrown inside GetMemberDirectoryDetail" + ex.Message + " " + (ex.InnerException != null ? ex.InnerException.Message : string.Empty)
                };
            }
        }

    }
}
