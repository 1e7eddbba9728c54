/*
 * Runs a configurable member directory search and returns its rows or an error code. DoProcess
 * first calls MBR_DIR_SETUP_SEARCH_SP to learn which search procedure to run and which columns to
 * show. It then writes an access-log entry whose flag can stop the search. If a specific address
 * is given, it geocodes that address into latitude and longitude. Finally it runs the configured
 * search procedure and turns each XML result row into displayed values plus a query string. The
 * private helpers read trimmed XML values and split a free-text address into city, state or zip
 * for geocoding.
 */
using System;
using System.Data;
using System.Linq;
using System.Xml;
using System.Xml.Linq;

using Milerel.Persistence;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.Logging;
using static CALNENIX.Global;
using System.Data.Objects.DataClasses;
using CALNENIX.SqlObjects;
using System.Data.OleDb;
using CALNENIX.Server.CDQP.Messages;
using CALNENIX.ThirdPartyInterfaces.CDQP;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    using StoredProcedureRequest = Milerel.DataServices.EF.Model.OBNORA.DataModel.StoredProcedureRequest;
    /// <summary>
    /// Each call builds its own request objects; the only static state is the logger, so DoProcess
    /// keeps nothing between calls.
    /// </summary>
    internal class GetMemberDirectorySearch : IServiceOperationManager
    {
        /// <summary>
        /// Holds one column definition from the setup's Table1. It says which element to read from
        /// each result row, the caption to show, whether the value goes into the row's query
        /// string, whether it is displayed, and its position.
        /// </summary>
        public class SearchResultItem {

            public string COLUMN_NAME { get; set; }
            public string COLUMN_CAPTION { get; set; }
            /// <summary>
            /// Parsed by GetBool, so only a "Y" (any case) sets it; a missing or other value leaves
            /// it false.
            /// </summary>
            public Boolean INCLUDE_IN_QUERY_STRING_FLAG { get; set; }
            public string QUERY_STRING_PARAMETER_NAME { get; set; }
            public Boolean DISPLAY_IN_RESULTS_FLAG { get; set; }
            /// <summary>
            /// Parsed by GetInt, so a missing or non-numeric order becomes 0. Columns that share an
            /// order are grouped together and keep their document order within the group.
            /// </summary>
            public int SORT_ORDER { get; set; }
        }
        static readonly Logger _logger = LogManager.GetCurrentClassLogger();
        /// <summary>
        /// Returns the trimmed text of the element, or null when the element is absent. Columns
        /// missing from a row therefore produce null values, not empty strings.
        /// </summary>
        private string GetValue(XElement e)
        {
            if (e != null)
                return Convert.ToString(e.Value).Trim();
            
            return null;
        }
        /// <summary>
        /// True only when the element exists and its trimmed text equals "Y" ignoring case: "y"
        /// gives true, while "Yes" or a missing element gives false.
        /// </summary>
        private bool GetBool(XElement e)
        {
            return e != null && String.Compare(Convert.ToString(e.Value).Trim(), "Y", true) == 0;
        }
        /// <summary>
        /// Falls back to 0 both for a missing element and for text that int.TryParse rejects: "12"
        /// gives 12, "abc" gives 0.
        /// </summary>
        private int GetInt(XElement e)
        {
            if (e != null)
            {
                int iValue = 0;
                // TryParse sets iValue to 0 when it fails, so a bad value returns 0 rather than an
                // earlier number.
                int.TryParse(Convert.ToString(e.Value).Trim(), out iValue);
                return iValue;
            }
            return 0;
        }

        /// <summary>
        /// Copies the row element into an XmlDocument node and reparses its OuterXml into a fresh
        /// XDocument. Because XDocument.Descendants includes the root, a row that is itself a
        /// "Table" element matches itself. The named child of the first match is returned through
        /// GetValue, so a row without that column yields null.
        /// </summary>
        private String getTableValue(XElement xml, string COLUMN_NAME)
        {
            var doc = new XmlDocument();
            var node = doc.ReadNode(xml.CreateReader()) as XmlElement;
            XDocument xdoc = XDocument.Parse(node.OuterXml);
            var rows = from el in xdoc.Descendants("Table") select el.Element(COLUMN_NAME);

            // A LINQ query result is never null; the real guard is the Count check, which covers
            // input with no "Table" element at all.
            if(rows != null)
            {
                if (rows.Count() > 0)
                {
                    var items = rows.ToList();
                    return GetValue(items[0]);
                }
            }
            return null;
        }

        /// <summary>
        /// Splits a free-text address into space-separated tokens and returns a four-slot array:
        /// city, state, zip, and "TRUE" or "FALSE" for whether a zip was found. For example,
        /// "Springfield, IL 62701" becomes "Springfield  IL 62701" once the comma is replaced and
        /// "Springfield IL 62701" once spaces are collapsed. That gives three tokens whose last
        /// holds a digit, so the result is ["", "", "62701", "TRUE"].
        /// </summary>
        private string[] GetCityStateZip(string address)
        {
            //first check to see if we have commas in addres passed in
            address = address.Trim();

            string city = "";
            string state = "";
            string zip = "";
            bool hasZip = false;

            if (address.Contains(","))
            {
                //check for extra spaces
                address = address.Replace(',', ' ');

                // Collapses the double space left where ", " turned into two spaces, so the split
                // does not produce an empty token for that gap.
                if (address.Contains("  "))
                    address = address.Replace("  ", " ");

                var address_elements = address.Split(' ');
                //s the last element a number?
                int a_count = address_elements.Count();
                // Four tokens ending in a digit are read as a two-word city, a state and a zip:
                // "New York NY 10001" gives city "New York", state "NY", zip "10001".
                if ((a_count == 4) && (address_elements[3].Any(char.IsDigit)))
                {
                    city = address_elements[0] + " " + address_elements[1];
                    state = address_elements[2];
                    zip = address_elements[3];
                    hasZip = true;
                }
                else if (a_count == 3)
                {
                    //is this a 3 element address with a city with two words, or is this a stateZip
                    //if last item has a digit, then it is a stateZip

                    if (address_elements[2].Any(char.IsDigit))
                    {
                        city = address_elements[0];
                        state = address_elements[1];
                        zip = address_elements[2];
                        hasZip = true;
                        //if we are here, we have city, state, zip
                    }
                    else
                    {
                        city = address_elements[0] + " " + address_elements[1];
                        state = address_elements[2];
                        //if we are here, we have city, state, and city has 2 words
                    }


                }
                else if (a_count == 2)
                {
                    //if we are here we still have a city with two words, and without a fivedigit zip
                    city = address_elements[0];
                    state = address_elements[1];
                }
                else if (a_count > 3 && !address_elements[a_count - 1].Any(char.IsDigit))
                {
                    //a city with more than two words, and without a zip
                    city = string.Join(" ", address_elements.Take(a_count - 1));
                    // With four or more tokens and no digit in the last one, every token but the
                    // last forms the city: "Salt Lake City UT" gives city "Salt Lake City" and
                    // state "UT".
                    state = address_elements[a_count - 1];
                }
                else
                {
                    //if we are here, we only have 5 digit zip
                    zip = address_elements[0];
                    // Reached for a single token, or for five or more tokens whose last contains a
                    // digit. In both cases only the first token is kept, as the zip.
                    hasZip = true;
                }

            }
            else
            {
                //no coma addresses...

                //check for extra spaces
                if (address.Contains("  "))
                    address = address.Replace("  ", " ");

                // Without commas the same token rules apply to the raw spacing: "Austin TX" gives
                // city "Austin" and state "TX", and "62701" alone is taken as a zip.
                var address_elements = address.Split(' ');
                int a_count = address_elements.Count();
                if ((a_count == 4) && (address_elements[3].Any(char.IsDigit)))
                {
                    city = address_elements[0] + " " + address_elements[1];
                    state = address_elements[2];
                    zip = address_elements[3];
                    hasZip = true;
                }
                else if (a_count == 3)
                {
                    //is this a 3 element address with a city with two words, or is this a stateZip
                    //if last item has a digit, then it is a stateZip

                    if (address_elements[2].Any(char.IsDigit))
                    {
                        city = address_elements[0];
                        state = address_elements[1];
                        zip = address_elements[2];
                        hasZip = true;
                        //if we are here, we have city, state, zip
                    }
                    else
                    {
                        city = address_elements[0] + " " + address_elements[1];
                        state = address_elements[2];
                        //if we are here, we have city, state, and city has 2 words
                    }


                }
                else if (a_count == 2)
                {
                    //if we are here we still have a city with two words, and without a fivedigit zip
                    city = address_elements[0];
                    state = address_elements[1];
                }
                else if (a_count > 3 && !address_elements[a_count - 1].Any(char.IsDigit))
                {
                    //a city with more than two words, and without a zip
                    city = string.Join(" ", address_elements.Take(a_count - 1));
                    state = address_elements[a_count - 1];
                }
                else
                {
                    // Same fallback as the comma branch: the first token becomes the zip.
                    zip = address_elements[0];
                    hasZip = true;
                }
            }

            // Slot 3 carries the zip flag as text, because GetLatLongFromAddress tests it with
            // Equals("TRUE").
            string[] cityStateZip = new string[4];
            // A found zip takes priority: city and state are blanked, so geocoding uses the zip
            // alone even when a city was also parsed.
            if (hasZip)
            {
                cityStateZip[0] = "";
                cityStateZip[1] = "";
                cityStateZip[2] = zip;
                cityStateZip[3] = "TRUE";
            }
            else
            {
                cityStateZip[0] = city;
                cityStateZip[1] = state;
                cityStateZip[2] = "";
                cityStateZip[3] = "FALSE";
            }


            return cityStateZip;
        }

        /// <summary>
        /// Chooses the geocoding call from the array built by GetCityStateZip. When the flag is
        /// "TRUE", only the zip is passed, as the seventh argument. Otherwise the city and state go
        /// in as the fifth and sixth arguments. All other arguments are empty strings.
        /// </summary>
        private GeoCodeAddressResponse GetLatLongFromAddress(string[] CityStateZip)
        {
            GeoCodeAddressResponse geoCodeAddressReponse;
            if (CityStateZip[3].Equals("TRUE"))
                geoCodeAddressReponse = GeoCodingAddressManager.GeoCodeUSAddress("", "", "", "", "", "", CityStateZip[2], "");
            else
                geoCodeAddressReponse = GeoCodingAddressManager.GeoCodeUSAddress("", "", "", "", CityStateZip[0], CityStateZip[1], "", "");

            return geoCodeAddressReponse;
        }

        /// <summary>
        /// Expects a GetMemberDirectorySearchInput. The cast sits before the try, so an input of
        /// another type throws to the caller instead of becoming an SVCERROR output. Every other
        /// exit returns a GetMemberDirectorySearchOutput: either rows with StartIndex and
        /// TotalCount, or an ErrorCode with an ErrorMessage.
        /// </summary>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            _logger.Trace("Starting GetMemberDirectorySearch");
            // These locals collect the directory id and the caller's search and identity values,
            // which are then written to the access log.
            int dirID = 0;
            string IP_SEARCH_TEXT = "";
            string IP_USER_MCID = "";
            string IP_USER_SCID = "";
            string IP_IPADDR = "";

            // req and res belong to the access-log call, which goes through App.Execute rather
            // than GetStoredProcedureDataXML.
            IStoredProcedureRequest req = null;
            IQueryResult res = null;
            GetMemberDirectorySearchInput input = (GetMemberDirectorySearchInput)o;
            
            try
            {
                string storedProcedureName = null;

                GeoCodeAddressResponse geoCodeAddressReponse;

              
                // The setup lookup needs only the default organization, the default organization
                // unit and the directory id from the input.
                EntityCollection<StoredProcedureParameter> spParameters = new EntityCollection<StoredProcedureParameter>();
                spParameters.Add(new StoredProcedureParameter()
                { Name = "@IP_ORG_ID", Value = ConfigHelper.DefaultOrganizationId, Direction = StoredProcedureParameterDirection.Input });
                spParameters.Add(new StoredProcedureParameter()
                { Name = "@IP_ORG_UNIT_ID", Value = ConfigHelper.DefaultOrganizationUnitId, Direction = StoredProcedureParameterDirection.Input });
                spParameters.Add(new StoredProcedureParameter()
                { Name = "@MBR_DIR_SETUP_ID", Value = input.DirectoryId.ToString(), Direction = StoredProcedureParameterDirection.Input });

                StoredProcedureRequest request = new StoredProcedureRequest
                {
                    StoredProcedureName = "MBR_DIR_SETUP_SEARCH_SP",
                    IsUserDefinedFunction = false,
                    SPParameterList = spParameters
                };

                // execute the QueryData method to obtain the result
                var response = (StoredProcedureOutput)new GetStoredProcedureDataXML().DoProcess(StateMgr, request);


                //grab result
                if ( !String.IsNullOrEmpty( response.Data) && string.Compare(response.Data, "No data found", true) != 0)
                {
                    // The setup response is expected to hold a NewDataSet whose Table gives
                    // SEARCH_SP_NAME and whose Table1 rows give the column definitions.
                    XDocument xdoc = XDocument.Parse(response.Data);
                    // Only the first Table's SEARCH_SP_NAME is used; any further Table elements
                    // are ignored.
                    var rows = from el in xdoc.Descendants("NewDataSet").Descendants("Table") select el.Element("SEARCH_SP_NAME");

                    if (rows != null && rows.Count() > 0)
                    {
                        var items = rows.ToList();
                        storedProcedureName = GetValue(items[0]);

                        // When the name is empty, none of the nested branches run and control
                        // reaches the blank output at the end of the method.
                        if (!String.IsNullOrEmpty(storedProcedureName))
                        {
                            // cols is a deferred query, so Count() and ToList() each run the
                            // projection over Table1 again.
                            var cols = from el in xdoc.Descendants("NewDataSet").Descendants("Table1")
                                       select new SearchResultItem()
                                       {
                                           COLUMN_NAME = GetValue(el.Element("COLUMN_NAME")),
                                           COLUMN_CAPTION = GetValue(el.Element("COLUMN_CAPTION")),
                                           INCLUDE_IN_QUERY_STRING_FLAG = GetBool(el.Element("INCLUDE_IN_QUERY_STRING_FLAG")),
                                           QUERY_STRING_PARAMETER_NAME = GetValue(el.Element("QUERY_STRING_PARAMETER_NAME")),
                                           DISPLAY_IN_RESULTS_FLAG = GetBool(el.Element("DISPLAY_IN_RESULTS_FLAG")),
                                           SORT_ORDER = GetInt(el.Element("SORT_ORDER"))
                                       };

                            if (cols != null && cols.Count() > 0)
                            {

                                var rs = cols.ToList();
                                // OrderBy is stable, and group by keeps the order in which keys
                                // first appear, so groups come out in ascending SORT_ORDER. For
                                // example, orders 2, 1, 2 give group 1, then group 2 holding its
                                // two columns in document order.
                                var groups = from x in rs.OrderBy(x => x.SORT_ORDER)
                                             group x by x.SORT_ORDER;

                                if (groups != null && groups.Count() > 0)
                                {
                                    XDocument results = null;

                                    // Parameters for the configured search procedure. The caller's
                                    // params, optional latitude and longitude, and two output
                                    // parameters are appended below before the call.
                                    EntityCollection<StoredProcedureParameter> spParametersStr = new EntityCollection<StoredProcedureParameter>();
                                    spParametersStr.Add(new StoredProcedureParameter()
                                    { Name = "@IP_ORG_ID", Value = ConfigHelper.DefaultOrganizationId, Direction = StoredProcedureParameterDirection.Input });
                                    spParametersStr.Add(new StoredProcedureParameter()
                                    { Name = "@IP_ORG_UNIT_ID", Value = ConfigHelper.DefaultOrganizationUnitId, Direction = StoredProcedureParameterDirection.Input });
                                    spParametersStr.Add(new StoredProcedureParameter()
                                    { Name = "@IP_START_INDEX", Value = input.StartIndex.ToString(), Direction = StoredProcedureParameterDirection.Input });
                                    spParametersStr.Add(new StoredProcedureParameter()
                                    { Name = "@IP_PAGE_SIZE", Value = input.PageSize.ToString(), Direction = StoredProcedureParameterDirection.Input });

                                    // Each caller param is passed through under its own name, so
                                    // the names must match the search procedure's parameters. Four
                                    // names are also captured for the access log.
                                    if (input.Params != null && input.Params.Count > 0)
                                    {
                                        // dirID is only set when params are present; otherwise 0
                                        // is logged. DirectoryId.Value throws if it has no value,
                                        // and the catch turns that into SVCERROR.
                                        dirID = input.DirectoryId.Value;

                                        foreach (var param in input.Params)
                                        {
                                            // Name matching uses Equals, which is case-sensitive.
                                            // If a name repeats, the last value wins for the log,
                                            // while every copy is still added as a parameter.
                                            if (param.ParamName.Equals("IP_SEARCH_TEXT"))
                                                IP_SEARCH_TEXT = param.ParamValue;
                                            if (param.ParamName.Equals("IP_IDENTITY_MCID"))
                                                IP_USER_MCID = param.ParamValue;
                                            if (param.ParamName.Equals("IP_IDENTITY_SCID"))
                                                IP_USER_SCID = param.ParamValue;
                                            if (param.ParamName.Equals("IP_IDENTITY_IP_ADDR"))
                                                IP_IPADDR = param.ParamValue;

                                            spParametersStr.Add(new StoredProcedureParameter()
                                            { Name = param.ParamName, Value = param.ParamValue, Direction = StoredProcedureParameterDirection.Input });

                                        }
                                    }

                                    req = new CALNENIX.SqlObjects.StoredProcedureRequest("usp_Mbr_Directory_Access_Log");
                                    // A caller with neither a master nor a sub customer id is
                                    // logged by IP address, with a blank master id and sub id "0".
                                    // Otherwise the customer ids are logged with a blank IP
                                    // address.
                                    if (String.IsNullOrEmpty(IP_USER_MCID) && String.IsNullOrEmpty(IP_USER_SCID))
                                    {
                                        req.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_IP_ADDRESS", IP_IPADDR, System.Data.ParameterDirection.Input));
                                        req.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_MASTER_CUSTOMER_ID", "", System.Data.ParameterDirection.Input));
                                        req.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_SUB_CUSTOMER_ID", "0", System.Data.ParameterDirection.Input));
                                        req.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_SEARCH_TERM", IP_SEARCH_TEXT, System.Data.ParameterDirection.Input));
                                        req.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_MDSID", dirID, System.Data.ParameterDirection.Input));

                                    }
                                    else
                                    {
                                        req.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_IP_ADDRESS", "", System.Data.ParameterDirection.Input));
                                        req.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_MASTER_CUSTOMER_ID", IP_USER_MCID, System.Data.ParameterDirection.Input));
                                        req.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_SUB_CUSTOMER_ID", IP_USER_SCID, System.Data.ParameterDirection.Input));
                                        req.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_SEARCH_TERM", IP_SEARCH_TEXT, System.Data.ParameterDirection.Input));
                                        req.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_MDSID", dirID, System.Data.ParameterDirection.Input));
                                    }

                                    // The access-log call also acts as the harvesting check: its
                                    // result decides whether the search may run at all.
                                    res = App.Execute(req);
                                    if(res.Success)
                                    {
                                        // Only the first row of the first table is read. An empty
                                        // first table makes Rows[0] throw, which ends as SVCERROR.
                                        // If no tables come back, the search goes on unchecked.
                                        if (res.DataSet.Tables != null && res.DataSet.Tables.Count > 0)
                                        {
                                            int isResult =  Convert.ToInt32(res.DataSet.Tables[0].Rows[0]["RESULT_FLAG"].GetNullAsZero());
                                            // A RESULT_FLAG of 0 means the search limit has been
                                            // reached, so the search procedure is never called.
                                            // Any other value lets the search proceed.
                                            if (isResult == 0)
                                            {
                                                o = new GetMemberDirectorySearchOutput
                                                {
                                                    ErrorCode = "STOPDATAHARVESTING",
                                                    ErrorMessage = "GetMemberDirectorySearch The search limit has been reached for the set window. Stop data harvesting."
                                                };
                                                return o;
                                            }
                                        }
                                    }
                                    else
                                    {
                                        // A failed log call blocks the search outright with
                                        // NODATAHARVESTING.
                                        o = new GetMemberDirectorySearchOutput
                                        {
                                            ErrorCode = "NODATAHARVESTING",
                                            ErrorMessage = "GetMemberDirectorySearch No Data harvesting data found in database"
                                        };
                                        return o;
                                    }

                                    //a specific address is geocoded and its latitude and longitude passed to the search
                                    if (!string.IsNullOrEmpty(input.SpecificAddress))
                                    {
                                        // The address is reduced to either a zip or a city and
                                        // state before geocoding, so street details in
                                        // SpecificAddress are not part of the lookup.
                                        geoCodeAddressReponse = GetLatLongFromAddress(GetCityStateZip(input.SpecificAddress));
                                        // The search stops only for status "F" with a StatusCode
                                        // of "NO GEOCODE FOUND" (case-insensitive). Any other
                                        // failure goes on with whatever Latitude and Longitude the
                                        // response holds.
                                        if (geoCodeAddressReponse.Status.Equals("F") && geoCodeAddressReponse.StatusCode.ToUpper().Equals("NO GEOCODE FOUND"))
                                        {
                                            _logger.Trace("GetMemberDirectorySearch No Geolocation data found in database for user's address");
                                            o = new GetMemberDirectorySearchOutput { ErrorCode = "NOGEOCODE", ErrorMessage = "GetMemberDirectorySearch No Geolocation data found in database for user's address" };
                                            return o;
                                        }

                                        // Latitude and longitude are sent as strings via ToString,
                                        // so their text format follows the current culture.
                                        spParametersStr.Add(new StoredProcedureParameter { Name = "IP_LATITUDE", Value = geoCodeAddressReponse.Latitude.ToString(), Direction = StoredProcedureParameterDirection.Input });
                                        spParametersStr.Add(new StoredProcedureParameter { Name = "IP_LONGITUDE", Value = geoCodeAddressReponse.Longitude.ToString(), Direction = StoredProcedureParameterDirection.Input});
                                    
                                    }

                                    // Output parameters come back under ParameterReturnValues and
                                    // are read below by position: the first as the total count,
                                    // the second as a message.
                                    spParametersStr.Add(new StoredProcedureParameter() { Name = "@OP_TOTAL_COUNT", Direction = StoredProcedureParameterDirection.Output });
                                    spParametersStr.Add(new StoredProcedureParameter() { Name = "@OP_ERROR_MESSAGE", Direction = StoredProcedureParameterDirection.Output });

                                    StoredProcedureRequest requestStr = new StoredProcedureRequest
                                    {
                                        StoredProcedureName = storedProcedureName,
                                        IsUserDefinedFunction = false,
                                        SPParameterList = spParametersStr
                                    };
                                    
                                    // execute the QueryData method to obtain the result
                                    var responseStr = (StoredProcedureOutput)new GetStoredProcedureDataXML().DoProcess(StateMgr, requestStr);

                                    // An empty response or the text "No data found" (any case)
                                    // ends the search with NODATAFOUND before any parsing.
                                    if (!String.IsNullOrEmpty(responseStr.Data) && string.Compare(responseStr.Data, "No data found", true) != 0)
                                    {
                                        results = XDocument.Parse(responseStr.Data);
                                    }
                                    else
                                    {
                                         _logger.Trace(" GetMemberDirectorySearch No data found in sp");
                                        o = new GetMemberDirectorySearchOutput { ErrorCode = "NODATAFOUND", ErrorMessage = "No data found" };
                                        return o;

                                    }
                                    // results is always set at this point, because the else branch
                                    // above has already returned.
                                    if (results != null)
                                    {
                                        var rows1 = from el in results.Descendants("NewDataSet").Descendants("Table")
                                                    select el;

                                        // When rows are present, each one is built into output.
                                        // When none are, the output parameters are inspected for a
                                        // count or database error instead.
                                        if (rows1 != null && rows1.Count() > 0)
                                        {
                                            GetMemberDirectorySearchOutput outputRows = new GetMemberDirectorySearchOutput();
                                            outputRows.StartIndex = input.StartIndex;
                                            EntityCollection<GetMemberDirectorySearchRow> aRows = new EntityCollection<GetMemberDirectorySearchRow>();
                                            // For each row, columns are walked group by group in
                                            // ascending SORT_ORDER. Every column's value is read,
                                            // flagged columns feed the query string, and only
                                            // displayed columns are added to Results. For example,
                                            // with ID (query name "id", not displayed) and NAME
                                            // (displayed), a row with ID 42 gets OutputQueryString
                                            // "id=42" and one result for NAME.
                                            foreach (var row in rows1)
                                            {
                                                GetMemberDirectorySearchRow aRow = new GetMemberDirectorySearchRow();
                                                aRow.OutputQueryString = "";
                                                EntityCollection<GetMemberDirectorySearchResult> aResults = new EntityCollection<GetMemberDirectorySearchResult>();
                                                foreach (var column in groups)
                                                {
                                                    foreach (var item in column)
                                                    {
                                                        var searchResultItem = new GetMemberDirectorySearchResult();
                                                        searchResultItem.ResultName = item.COLUMN_NAME;
                                                        // getTableValue reparses the row once per column, so
                                                        // the work per row grows with the number of
                                                        // configured columns.
                                                        searchResultItem.ResultValue = getTableValue(row, item.COLUMN_NAME);
                                                        searchResultItem.ResultLabel = item.COLUMN_CAPTION;
                                                        

                                                        if (item.INCLUDE_IN_QUERY_STRING_FLAG && !String.IsNullOrEmpty(item.QUERY_STRING_PARAMETER_NAME))
                                                        {
                                                            // "&" is added only before the second and later
                                                            // pairs, so the string never starts with a
                                                            // separator.
                                                            if (!String.IsNullOrEmpty(aRow.OutputQueryString))
                                                                aRow.OutputQueryString += "&";
                                                            // The value is appended exactly as read; a missing
                                                            // column adds its name and "=" with nothing after
                                                            // it.
                                                            aRow.OutputQueryString += item.QUERY_STRING_PARAMETER_NAME + "=" + searchResultItem.ResultValue;
                                                        }
            
                                                        if (item.DISPLAY_IN_RESULTS_FLAG)
                                                        {
                                                            aResults.Add(searchResultItem);
                                                        }
                                                    }

                                                }
                                                aRow.Results = aResults;
                                                aRows.Add(aRow);
                                            }
                                            outputRows.Rows = aRows;
                                            // TotalCount comes from the first ParameterValue. Text
                                            // that does not parse gives 0, and if there are no
                                            // return values TotalCount keeps its default.
                                            var parameters = from el in results.Descendants("NewDataSet").Descendants("ParameterReturnValues")
                                                             select GetValue(el.Element("ParameterValue"));
                                            if (parameters != null && parameters.Count() > 0)
                                            {
                                                var values = parameters.ToList();
                                                int count = 0;
                                                int.TryParse(values[0], out count);
                                                outputRows.TotalCount = count;
                                            }
                                            _logger.Trace("Ending GetMemberDirectorySearch");
                                            o = outputRows;
                                            return o;
                                        }
                                        else
                                        {
                                            // With no rows, a positive count means the procedure
                                            // reported a problem. A second value of "Count
                                            // Exceeded" (any case) becomes COUNTEXCEEDED, and any
                                            // other second value becomes ERRORFROMDB.
                                            var parameters = from el in results.Descendants("NewDataSet").Descendants("ParameterReturnValues")
                                                             select GetValue(el.Element("ParameterValue"));
                                            if (parameters != null && parameters.Count() > 0)
                                            {
                                                var values = parameters.ToList();
                                                int count = 0;
                                                int.TryParse(values[0], out count);
                                                var outputRows = new GetMemberDirectorySearchOutput();
                                                // A positive count with only one return value
                                                // returns an output with no error code and no rows.
                                                // A count of 0 falls through to the blank output at
                                                // the end.
                                                if (count > 0)
                                                {
                                                    if (values.Count() > 1)
                                                    {
                                                        if (String.Compare(values[1], "Count Exceeded", true) == 0)
                                                        {
                                                            outputRows.ErrorCode = "COUNTEXCEEDED";
                                                            outputRows.ErrorMessage = values[1];
                                                        }
                                                        else
                                                        {
                                                            outputRows.ErrorCode = "ERRORFROMDB";
                                                            outputRows.ErrorMessage = values[1];
                                                        }
                                                    }
                                                    o = outputRows;
                                                    return o;
                                                }
                                                _logger.Trace("Ending GetMemberDirectorySearch error");
                                            }
                                        }


                                    }
                                }
                            }
                        }
                    }
                }
                else
                {
                    _logger.Trace("GetMemberDirectorySearch No data found in setup");
                    o = new GetMemberDirectorySearchOutput { ErrorCode = "NOSETUP", ErrorMessage = "GetMemberDirectorySearch No data found in setup" };
                    return o;
                }

            }
            catch (Exception ex)
            {
                // Any exception in the try, including XML parse errors and failed casts of
                // responses, is logged and returned as SVCERROR. The message includes the inner
                // exception's message when there is one.
                _logger.ErrorException("Exception thrown inside GetMemberDirectorySearch.DoProcess - " + ex.Message, ex);
                o = new GetMemberDirectorySearchOutput { ErrorCode = "SVCERROR", ErrorMessage = "Exception thrown inside GetMemberDirectorySearch" + ex.Message + " " + (ex.InnerException != null ? ex.InnerException.Message : "") };
                return o;
            }
            // Reached when the setup names no procedure, defines no columns, or the search returns
            // no rows without a positive count. Callers then get an output with no rows and no
            // error code.
            return new GetMemberDirectorySearchOutput();
        }
    }
}
