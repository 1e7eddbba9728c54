/*
 * Runs a member directory search whose behaviour is read from a setup stored procedure: the setup
 * names the search procedure to call and lists the result columns to read, label, show and put
 * into each row's query string. Before searching, the caller is recorded through an access-log
 * procedure, and the search stops if the log call fails or returns a RESULT_FLAG of 0. An optional
 * free-text address is reduced to either a zip or a city and state, geocoded, and passed on as
 * latitude and longitude. The search result's Table elements become output rows, and its
 * ParameterReturnValues supply a total count or an error text. Failures are reported as outputs
 * carrying an error code rather than as thrown exceptions.
 */
#region using directives

using System;
using System.Data;
using System.Data.Objects.DataClasses;
using System.Linq;
using System.Xml;
using System.Xml.Linq;
using Milerel.Logging;
using Milerel.DataServices.Common.Interfaces;
using CALNENIX.SqlObjects;
using CALNENIX.ThirdPartyInterfaces.CDQP;
using CALNENIX.Server.CDQP.Messages;
using Milerel.Persistence;
using Milerel.DataServices.Business.Base.Helpers;

using CALNENIX;
using Milerel.DataServices.EF.Model.Base.DataModel;

#endregion

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    /// <summary>
    /// Implements IServiceOperationManager through DoProcess; the private helpers below exist only
    /// to serve it. The only field is the static logger, so each call builds its own parameter
    /// lists and setup items.
    /// </summary>
    class GetMemberDirectorySearch : IServiceOperationManager
    {
        /// <summary>
        /// Shared by every call; it records trace messages at the start, at the normal end and on
        /// several early returns, and logs the exception in the catch block.
        /// </summary>
        private static Logger _logger = LogManager.GetCurrentClassLogger();
        /// <summary>
        /// One column definition taken from a Table1 row of the setup result: which result column
        /// to read, its caption, whether and under what name it joins the row's query string,
        /// whether it is shown, and its sort position.
        /// </summary>
        public class SearchResultItem
        {
            public string COLUMN_NAME { get; set; }
            public string COLUMN_CAPTION { get; set; }
            /// <summary>
            /// Set from a "Y" flag; it puts the column into OutputQueryString only when
            /// QUERY_STRING_PARAMETER_NAME is also non-empty.
            /// </summary>
            public bool INCLUDE_IN_QUERY_STRING_FLAG { get; set; }
            public string QUERY_STRING_PARAMETER_NAME { get; set; }
            public bool DISPLAY_IN_RESULTS_FLAG { get; set; }
            /// <summary>
            /// Orders the columns in every output row; columns with the same value fall into one
            /// group and keep their setup order.
            /// </summary>
            public int SORT_ORDER { get; set; }
        }
        /// <summary>
        /// Returns the trimmed text, or null when the element is absent, so a missing column stays
        /// distinct from an empty one; every string read from the returned XML passes through here.
        /// </summary>
        private string GetValue(XElement e)
        {
            if (e != null)
                return Convert.ToString(e.Value).Trim();
            else
                return null;
        }
        /// <summary>
        /// True only when the trimmed text equals "Y" ignoring case, so "y" also counts; "N", any
        /// other text, empty text or a missing element all give false.
        /// </summary>
        private bool GetBool(XElement e)
        {
            if (e != null)
                return String.Compare(Convert.ToString(e.Value).Trim(), "Y", true) == 0;
            else
                return false;
        }
        /// <summary>
        /// On failure TryParse sets val to 0, so " 5 " gives 5 while "abc", empty text or a missing
        /// element give 0; setup rows without a valid SORT_ORDER therefore sort together at 0.
        /// </summary>
        private int GetInt(XElement e)
        {
            if (e != null)
            {
                int val = 0;
                int.TryParse(Convert.ToString(e.Value).Trim(), out val);
                return val;
            }
            else
                return 0;
        }
        /// <summary>
        /// Reads one named column from one result row. The row is copied through an XmlDocument
        /// reader and reparsed as its own XDocument; Descendants on that document includes the root
        /// Table element, so the row's own child with the given name is found. A row without that
        /// child gives a null element, and GetValue turns it into null.
        /// </summary>
        private string getTableValue(XElement xml, string COLUMN_NAME)
        {
            var xdoc = new XmlDocument();
            XmlElement cmpNode = xdoc.ReadNode(xml.CreateReader()) as XmlElement;
            XDocument vDoc = XDocument.Parse(cmpNode.OuterXml);
            var vResults = from el in vDoc.Descendants("Table")
                           select el.Element(COLUMN_NAME);

            // A query expression is never null, so Count() is the check that matters; with no
            // Table element the method returns null, and otherwise only the first match is used.
            if (vResults != null && vResults.Count() > 0)
            {
                var valueElements = vResults.ToList();
                return GetValue(valueElements[0]);
            }
            return null;
        }

        /// <summary>
        /// Turns a free-text location into a four-slot array: [0] city, [1] state, [2] zip, and [3]
        /// the text "TRUE" when a zip was chosen or "FALSE" when city and state were.
        /// GetLatLongFromAddress reads slot 3 to decide which fields to geocode.
        /// </summary>
        private string[] GetCityStateZip(string address)
        {
            // Trimming first keeps leading or trailing spaces from producing empty tokens at
            // either end of the split.
            string set_address = address.Trim();
            string City;
            string State;
            string Zip;
            bool isWholeAddress = false;
            string[] ParsedAddress = new string[4];

            // Commas become spaces, so "Springfield, IL 62701" splits the same way as "Springfield
            // IL 62701".
            if (set_address.Contains(","))
            {
                set_address = set_address.Replace(',', ' ');
                if (set_address.Contains("  "))
                {
                    // Replace makes a single pass, so two spaces become one, but three spaces in a
                    // row still leave a double space and therefore an empty token, which changes
                    // the token count used below.
                    set_address = set_address.Replace("  ", " ");
                }

                // The number of tokens and whether the last token contains any digit decide
                // between a zip reading and a city/state reading.
                var SpaceSplit = set_address.Split(' ');
                var count = SpaceSplit.Count();
                // Four tokens with a digit in the last, e.g. "New York NY 10001", give city "New
                // York", state "NY" and zip "10001"; the final step keeps only the zip.
                if (count == 4 && SpaceSplit[3].Any(char.IsDigit)) //CityState or country, Zip
                {
                    City = SpaceSplit[0] + " " + SpaceSplit[1];
                    State = SpaceSplit[2];
                    Zip = SpaceSplit[3];
                    isWholeAddress = true;
                }
                else if (count == 3) //City, State, Zip or CityState, Country
                {
                    // With three tokens, a digit in the last one means city, state and zip, e.g.
                    // "Austin TX 78701"; otherwise the first two tokens form the city and the
                    // third is the state, e.g. "San Diego CA".
                    if (SpaceSplit[2].Any(char.IsDigit))
                    {
                        City = SpaceSplit[0];
                        State = SpaceSplit[1];
                        Zip = SpaceSplit[2];
                        isWholeAddress = true;
                    }
                    else
                    {
                        City = SpaceSplit[0] + " " + SpaceSplit[1];
                        State = SpaceSplit[2];
                        Zip = "";
                    }
                }
                else if (count == 2) // City, State
                {
                    // Two tokens are taken as city and state, e.g. "Boston MA"; digits are not
                    // checked in this case.
                    City = SpaceSplit[0];
                    State = SpaceSplit[1];
                    Zip = "";
                }
                else if (count > 3 && !SpaceSplit[count - 1].Any(char.IsDigit)) // City, State
                {
                    City = string.Join(" ", SpaceSplit.Take(count - 1));
                    State = SpaceSplit[count - 1];
                    Zip = "";
                }
                else
                {
                    // Every remaining case is a single token, or five or more tokens ending in one
                    // with a digit. The first token is used as the zip, so "90210" gives zip
                    // "90210".
                    Zip = SpaceSplit[0];
                    isWholeAddress = true;
                    City = "";
                    State = "";
                }
            }
            else
            {
                // Input without commas follows the same token rules; the only change made to it is
                // collapsing double spaces.
                if (set_address.Contains("  "))
                {
                    set_address = set_address.Replace("  ", " ");
                }

                var SpaceSplit = set_address.Split(' ');
                var count = SpaceSplit.Count();
                if (count == 4 && SpaceSplit[3].Any(char.IsDigit)) //CityState or country, Zip
                {
                    City = SpaceSplit[0] + " " + SpaceSplit[1];
                    State = SpaceSplit[2];
                    Zip = SpaceSplit[3];
                    isWholeAddress = true;
                }
                else if (count == 3) //City, State, Zip or CityState, Country
                {
                    if (SpaceSplit[2].Any(char.IsDigit))
                    {
                        City = SpaceSplit[0];
                        State = SpaceSplit[1];
                        Zip = SpaceSplit[2];
                        isWholeAddress = true;
                    }
                    else
                    {
                        City = SpaceSplit[0] + " " + SpaceSplit[1];
                        State = SpaceSplit[2];
                        Zip = "";
                    }
                }
                else if (count == 2) // City, State
                {
                    City = SpaceSplit[0];
                    State = SpaceSplit[1];
                    Zip = "";
                }
                else if (count > 3 && !SpaceSplit[count - 1].Any(char.IsDigit)) // City, State
                {
                    City = string.Join(" ", SpaceSplit.Take(count - 1));
                    State = SpaceSplit[count - 1];
                    Zip = "";
                }
                else
                {
                    Zip = SpaceSplit[0];
                    isWholeAddress = true;
                    City = "";
                    State = "";
                }
            }

            // Only one form reaches the geocoder. A zip result blanks city and state even when
            // they were parsed, as in the four-token case, and a city/state result blanks the zip.
            if (isWholeAddress)
            {
                ParsedAddress[0] = "";
                ParsedAddress[1] = "";
                ParsedAddress[2] = Zip;
                ParsedAddress[3] = "TRUE";
            }
            else
            {
                ParsedAddress[0] = City;
                ParsedAddress[1] = State;
                ParsedAddress[2] = "";
                ParsedAddress[3] = "FALSE";
            }
            return ParsedAddress;
        }

        /// <summary>
        /// Calls GeoCodingAddressManager.GeoCodeUSAddress with the zip as the seventh argument when
        /// slot 3 is "TRUE", and otherwise with city and state as the fifth and sixth. Every other
        /// argument is an empty string, and the response goes back to DoProcess unchanged.
        /// </summary>
        private GeoCodeAddressResponse GetLatLongFromAddress(string[] CityStateZip)
        {
            GeoCodeAddressResponse geocode;
            if (CityStateZip[3].Equals("TRUE"))
            {
                geocode = GeoCodingAddressManager.GeoCodeUSAddress("", "", "", "", "", "", CityStateZip[2], "");
            }
            else
            {
                geocode = GeoCodingAddressManager.GeoCodeUSAddress("", "", "", "", CityStateZip[0], CityStateZip[1], "", "");
            }

            return geocode;
        }


        /// <summary>
        /// Casts the request to GetMemberDirectorySearchInput, then runs four stages in order:
        /// setup lookup, access logging, optional geocoding and the configured search. Each stage
        /// can return early with an error-coded GetMemberDirectorySearchOutput. Exceptions inside
        /// the try are returned with code SVCERROR, and paths that match no case fall through to
        /// the empty output at the end.
        /// </summary>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            _logger.Trace("Starting GetMemberDirectorySearch");
            // These locals are filled from the caller's parameters and sent to the access-log
            // procedure. profileid stays 0 unless at least one parameter is supplied.
            int profileid = 0;
            string searchTerm = "";
            string masterCustomerId = "";
            string subCustomerId = "";
            string ipAddress = "";
            CALNENIX.SqlObjects.IStoredProcedureRequest invokingRequest = null;
            IQueryResult queryResult = null;

            // This cast sits before the try block, so a request of another type throws
            // InvalidCastException to the caller instead of producing an SVCERROR output.
            Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectorySearchInput vSP = (Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectorySearchInput)o;
            try
            {
                string vSPName = null;

                //query spname using directory name
                EntityCollection<Milerel.DataServices.EF.Model.Base.DataModel.StoredProcedureParameter> vSpParameterList = new EntityCollection<Milerel.DataServices.EF.Model.Base.DataModel.StoredProcedureParameter>();
                // The setup is looked up by the configured default organization and organization
                // unit plus the requested directory id. ToString on a nullable DirectoryId with no
                // value gives an empty string.
                vSpParameterList.Add(new Milerel.DataServices.EF.Model.Base.DataModel.StoredProcedureParameter { Name = "@IP_ORG_ID", Value = ConfigHelper.DefaultOrganizationId, Direction = (int)ParameterDirection.Input });
                vSpParameterList.Add(new Milerel.DataServices.EF.Model.Base.DataModel.StoredProcedureParameter { Name = "@IP_ORG_UNIT_ID", Value = ConfigHelper.DefaultOrganizationUnitId, Direction = (int)ParameterDirection.Input });
                vSpParameterList.Add(new Milerel.DataServices.EF.Model.Base.DataModel.StoredProcedureParameter { Name = "@MBR_DIR_SETUP_ID", Value = vSP.DirectoryId.ToString(), Direction = (int)ParameterDirection.Input });

                // The setup result is read in two parts: Table rows carry SEARCH_SP_NAME, and
                // Table1 rows carry the column definitions.
                Milerel.DataServices.EF.Model.Base.DataModel.StoredProcedureRequest vStoredProc = new Milerel.DataServices.EF.Model.Base.DataModel.StoredProcedureRequest { StoredProcedureName = "MBR_DIR_SETUP_SEARCH_SP", IsUserDefinedFunction = false, SPParameterList = vSpParameterList };

                Milerel.DataServices.Business.Base.ServiceOperations.GetStoredProcedureDataXML spName = new Milerel.DataServices.Business.Base.ServiceOperations.GetStoredProcedureDataXML();
                // Runs through the GetStoredProcedureDataXML operation; its Data text is parsed as
                // XML below unless it is empty or equals "No data found".
                Milerel.DataServices.EF.Model.Base.DataModel.StoredProcedureOutput vSpOutput = (Milerel.DataServices.EF.Model.Base.DataModel.StoredProcedureOutput)spName.DoProcess(StateMgr, vStoredProc);

                // An empty result or "No data found" in any case is the only route to NOSETUP. A
                // setup that parses but has no usable procedure name or no column rows ends at the
                // empty output at the bottom instead.
                if (!string.IsNullOrEmpty(vSpOutput.Data) && String.Compare(vSpOutput.Data, "No data found", true) != 0)
                {
                    XDocument vDoc = XDocument.Parse(vSpOutput.Data);
                    var vSPResults = from el in vDoc.Descendants("NewDataSet").Descendants("Table")
                                     select el.Element("SEARCH_SP_NAME");

                    // Only the first Table's SEARCH_SP_NAME is used. If it is missing or blank,
                    // nothing further runs.
                    if (vSPResults != null && vSPResults.Count() > 0)
                    {
                        var valueElements = vSPResults.ToList();
                        vSPName = GetValue(valueElements[0]);
                        if (!string.IsNullOrEmpty(vSPName))
    {
                            // Each Table1 row becomes one SearchResultItem. Missing child elements
                            // become null strings, false flags or sort order 0 through the helpers
                            // above.
                            var resultSetup = from el in vDoc.Descendants("NewDataSet").Descendants("Table1")
                                              select new SearchResultItem
                                              {
                                                  COLUMN_NAME = GetValue(el.Element("COLUMN_NAME")),
                                                  COLUMN_CAPTION = GetValue(el.Element("COLUMN_CAPTION")),
                                                  INCLUDE_IN_QUERY_STRING_FLAG = GetBool(el.Element("INCLUDE_IN_QUERY_STRING_FLAG")),
                                                  QUERY_STRING_PARAMETER_NAME = GetValue(el.Element("QUERY_STRING_PARAMETER_NAME")),
                                                  DISPLAY_IN_RESULTS_FLAG = GetBool(el.Element("DISPLAY_IN_RESULTS_FLAG")),
                                                  SORT_ORDER = GetInt(el.Element("SORT_ORDER"))
                                              };

                            if (resultSetup != null && resultSetup.Count() > 0)
                            {
                                var items = resultSetup.ToList();
                                // OrderBy is stable and GroupBy keeps first-occurrence order, so
                                // sort orders 2, 1, 2 give groups [1] and [2, 2] in setup order.
                                // The query is deferred and runs again each time it is enumerated,
                                // including once for every result row below.
                                var itemGroups = from x in items.OrderBy(x => x.SORT_ORDER)
                                                 group x by x.SORT_ORDER;
                                if (itemGroups != null && itemGroups.Count() > 0)
                                {
                                    XDocument vResultDoc = null;
                                    // Parameters for the configured search are added in a fixed
                                    // order: organization, unit and paging, then every caller
                                    // parameter, then optional coordinates, then the two output
                                    // parameters.
                                    EntityCollection<StoredProcedureParameter> vList = new EntityCollection<StoredProcedureParameter>();
                                    vList.Add(new StoredProcedureParameter { Name = "@IP_ORG_ID", Value = ConfigHelper.DefaultOrganizationId, Direction = (int)ParameterDirection.Input });
                                    vList.Add(new StoredProcedureParameter { Name = "@IP_ORG_UNIT_ID", Value = ConfigHelper.DefaultOrganizationUnitId, Direction = (int)ParameterDirection.Input });
                                    // StartIndex and PageSize are passed on as text exactly as the
                                    // caller sent them.
                                    vList.Add(new StoredProcedureParameter { Name = "@IP_START_INDEX", Value = vSP.StartIndex.ToString(), Direction = (int)ParameterDirection.Input });
                                    vList.Add(new StoredProcedureParameter { Name = "@IP_PAGE_SIZE", Value = vSP.PageSize.ToString(), Direction = (int)ParameterDirection.Input });

                                    // Every caller parameter is forwarded to the search under its
                                    // own name. Four names are also captured for the access log,
                                    // compared case-sensitively with Equals and without an "@"
                                    // prefix.
                                    if (vSP.Params != null)
                                    {
                                        if (vSP.Params.Count > 0)
                                        {
                                            // Evaluated only when Params has entries. With a null
                                            // or empty list, the access log receives 0 as the
                                            // directory id.
                                            profileid = vSP.DirectoryId.Value;
                                            foreach (var parameter in vSP.Params)
                                            {
                                                if (parameter.ParamName.Equals("IP_SEARCH_TEXT"))
                                                {
                                                    searchTerm = parameter.ParamValue;
                                                }
                                                else if (parameter.ParamName.Equals("IP_IDENTITY_MCID"))
                                                {
                                                    masterCustomerId = parameter.ParamValue;
                                                }
                                                else if (parameter.ParamName.Equals("IP_IDENTITY_SCID"))
                                                {
                                                    subCustomerId = parameter.ParamValue;
                                                }
                                                else if (parameter.ParamName.Equals("IP_IDENTITY_IP_ADDR"))
                                                {
                                                    ipAddress = parameter.ParamValue;
                                                }
                                                vList.Add(new StoredProcedureParameter { Name = parameter.ParamName, Value = parameter.ParamValue, Direction = (int)ParameterDirection.Input });
                                            }
                                        }
                                    }

                                                // Each search that gets this far is first recorded
                                                // through usp_Mbr_Directory_Access_Log. This call
                                                // goes through CALNENIX.Global.App.Execute rather
                                                // than GetStoredProcedureDataXML, and its result
                                                // decides whether the search continues.
                                                invokingRequest = new CALNENIX.SqlObjects.StoredProcedureRequest("usp_Mbr_Directory_Access_Log");
                                                // Callers with neither customer id are logged by IP
                                                // address, with an empty master id and sub id "0".
                                                // Identified callers are logged by their customer
                                                // ids with an empty IP address. The search term and
                                                // directory id are sent in both cases.
                                                if (string.IsNullOrEmpty(masterCustomerId) && string.IsNullOrEmpty(subCustomerId))
                                                {
                                                    invokingRequest.InvocationParameters.Add(new CALNENIX.SqlObjects.StoredProcedureParameterItem("@IP_IP_ADDRESS", ipAddress, System.Data.ParameterDirection.Input));
                                                    invokingRequest.InvocationParameters.Add(new CALNENIX.SqlObjects.StoredProcedureParameterItem("@IP_MASTER_CUSTOMER_ID", "", System.Data.ParameterDirection.Input));
                                                    invokingRequest.InvocationParameters.Add(new CALNENIX.SqlObjects.StoredProcedureParameterItem("@IP_SUB_CUSTOMER_ID", "0", System.Data.ParameterDirection.Input));
                                                    invokingRequest.InvocationParameters.Add(new CALNENIX.SqlObjects.StoredProcedureParameterItem("@IP_SEARCH_TERM", searchTerm, System.Data.ParameterDirection.Input));
                                                    invokingRequest.InvocationParameters.Add(new CALNENIX.SqlObjects.StoredProcedureParameterItem("@IP_MDSID", profileid, System.Data.ParameterDirection.Input));
                                                }
                                                else
                                                {
                                                    invokingRequest.InvocationParameters.Add(new CALNENIX.SqlObjects.StoredProcedureParameterItem("@IP_IP_ADDRESS", "", System.Data.ParameterDirection.Input));
                                                    invokingRequest.InvocationParameters.Add(new CALNENIX.SqlObjects.StoredProcedureParameterItem("@IP_MASTER_CUSTOMER_ID", masterCustomerId, System.Data.ParameterDirection.Input));
                                                    invokingRequest.InvocationParameters.Add(new CALNENIX.SqlObjects.StoredProcedureParameterItem("@IP_SUB_CUSTOMER_ID", subCustomerId, System.Data.ParameterDirection.Input));
                                                    invokingRequest.InvocationParameters.Add(new CALNENIX.SqlObjects.StoredProcedureParameterItem("@IP_SEARCH_TERM", searchTerm, System.Data.ParameterDirection.Input));
                                                    invokingRequest.InvocationParameters.Add(new CALNENIX.SqlObjects.StoredProcedureParameterItem("@IP_MDSID", profileid, System.Data.ParameterDirection.Input));
                                                }
                                                queryResult = CALNENIX.Global.App.Execute(invokingRequest);
                                                // A failed log call ends the search with
                                                // NODATAHARVESTING. A successful one continues
                                                // unless its result flag says otherwise; a null or
                                                // empty table collection lets the search proceed.
                                                if (queryResult.Success == true)
                                                {
                                                    if (!Milerel.DataServices.Business.Base.Helpers.ModExtensions.IsNull(queryResult.DataSet.Tables) && queryResult.DataSet.Tables.Count > 0)
                                                    {
                                                        // Reads RESULT_FLAG from the first row of the first
                                                        // table. A value of 0 returns STOPDATAHARVESTING,
                                                        // reporting that the search limit for the current
                                                        // window is reached, and any other value lets the
                                                        // search run. A first table with no rows throws here
                                                        // and ends as SVCERROR.
                                                        int resultflag = Convert.ToInt32(ModExtensions.GetNullAsZero(queryResult.DataSet.Tables[0].Rows[0]["RESULT_FLAG"]));
                                                        if (resultflag == 0)
                                                        {
                                                            return new Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectorySearchOutput
                                                            {
                                                                ErrorCode = "STOPDATAHARVESTING",
                                                                ErrorMessage = "GetMemberDirectorySearch The search limit has been reached for the set window. Stop data harvesting."
                                                            };
                                                        }
                                                    }

                                                }
                                                else
                                                {
                                                    return new Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectorySearchOutput
                                                    {
                                                        ErrorCode = "NODATAHARVESTING",
                                                        ErrorMessage = "GetMemberDirectorySearch No Data harvesting data found in database"
                                                    };
                                                }

                                    // Runs only when the caller gave a specific address. The
                                    // coordinates are added as IP_LATITUDE and IP_LONGITUDE
                                    // without an "@" prefix, like the forwarded caller parameters.
                                    if (!string.IsNullOrEmpty(vSP.SpecificAddress))
                                    {
                                        GeoCodeAddressResponse latlong = GetLatLongFromAddress(GetCityStateZip(vSP.SpecificAddress));

                                        // Only status "F" together with status code "NO GEOCODE
                                        // FOUND" in any case stops the search with NOGEOCODE. Any
                                        // other response passes its Latitude and Longitude on as
                                        // text.
                                        if (latlong.Status.Equals("F") && latlong.StatusCode.ToUpper().Equals("NO GEOCODE FOUND"))
                                        {
                                            _logger.Trace("GetMemberDirectorySearch No Geolocation data found in database for user's address");
                                            return new Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectorySearchOutput
                                            {
                                                ErrorCode = "NOGEOCODE",
                                                ErrorMessage = "GetMemberDirectorySearch No Geolocation data found in database for user's address"
                                            };
                                        }
                                        vList.Add(new StoredProcedureParameter { Name = "IP_LATITUDE", Value = latlong.Latitude.ToString(), Direction = (int)ParameterDirection.Input });
                                        vList.Add(new StoredProcedureParameter { Name = "IP_LONGITUDE", Value = latlong.Longitude.ToString(), Direction = (int)ParameterDirection.Input });
                                    }

                                    // After the search, the first ParameterValue under
                                    // ParameterReturnValues is taken as the total count. On the
                                    // no-row path, the second is taken as an error text.
                                    vList.Add(new StoredProcedureParameter { Name = "@OP_TOTAL_COUNT", Direction = (int)ParameterDirection.Output });
                                    vList.Add(new StoredProcedureParameter { Name = "@OP_ERROR_MESSAGE", Direction = (int)ParameterDirection.Output });

                                    // The procedure name comes from the setup result, so the
                                    // directory's configuration decides which search procedure
                                    // runs.
                                    Milerel.DataServices.EF.Model.Base.DataModel.StoredProcedureRequest vSpResult = new Milerel.DataServices.EF.Model.Base.DataModel.StoredProcedureRequest { StoredProcedureName = vSPName, IsUserDefinedFunction = false, SPParameterList = vList };
                                    Milerel.DataServices.EF.Model.Base.DataModel.StoredProcedureOutput vSpResultOutput = (Milerel.DataServices.EF.Model.Base.DataModel.StoredProcedureOutput)new Milerel.DataServices.Business.Base.ServiceOperations.GetStoredProcedureDataXML().DoProcess(StateMgr, vSpResult);

                                    // As with the setup call, an empty result or "No data found"
                                    // in any case returns NODATAFOUND.
                                    if (!string.IsNullOrEmpty(vSpResultOutput.Data) && String.Compare(vSpResultOutput.Data, "No data found", true) != 0)
                                    {
                                        vResultDoc = XDocument.Parse(vSpResultOutput.Data);
                                    }
                                    else
                                    {
                                        _logger.Trace(" GetMemberDirectorySearch No data found in sp");
                                        return new Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectorySearchOutput
                                        {
                                            ErrorCode = "NODATAFOUND",
                                            ErrorMessage = "No data found"
                                        };
                                    }

                                    if (vResultDoc != null)
                                    {
                                        // Each Table element in the search result becomes one
                                        // output row, mapped against every configured column.
                                        var NewDataSetElements = from el in vResultDoc.Descendants("NewDataSet").Descendants("Table")
                                                                 select el;
                                        if (NewDataSetElements != null && NewDataSetElements.Count() > 0)
                                        {
                                            // Rows path: the request's StartIndex is copied into
                                            // the output.
                                            Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectorySearchOutput output = new Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectorySearchOutput();

                                            output.StartIndex = vSP.StartIndex;

                                            EntityCollection<Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectorySearchRow> coll = new EntityCollection<Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectorySearchRow>();

                                            foreach (XElement el in NewDataSetElements)
                                            {
                                                Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectorySearchRow vRow = new Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectorySearchRow();
                                                // Starts empty, so the first pair is written without
                                                // a leading "&".
                                                vRow.OutputQueryString = "";
                                                EntityCollection<Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectorySearchResult> collResults = new EntityCollection<Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectorySearchResult>();
                                                // Columns are visited in ascending SORT_ORDER. Each
                                                // value is looked up by column name in this row and
                                                // is null when the row lacks that column.
                                                foreach (var group in itemGroups)
                                                {
                                                    foreach (SearchResultItem item in group)
                                                    {
                                                        Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectorySearchResult vResultRow = new Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectorySearchResult();
                                                        vResultRow.ResultName = item.COLUMN_NAME;
                                                        vResultRow.ResultValue = getTableValue(el, item.COLUMN_NAME);
                                                        vResultRow.ResultLabel = item.COLUMN_CAPTION;

                                                        // Flagged columns with a parameter name are appended
                                                        // as name=value pairs joined by "&" in column order,
                                                        // e.g. "id=42&type=A". Values go in exactly as read,
                                                        // so a null value adds just "name=".
                                                        if (item.INCLUDE_IN_QUERY_STRING_FLAG == true && !string.IsNullOrEmpty(item.QUERY_STRING_PARAMETER_NAME))
                                                        {
                                                            if (!string.IsNullOrEmpty(vRow.OutputQueryString))
                                                                vRow.OutputQueryString = vRow.OutputQueryString + "&";

                                                            vRow.OutputQueryString = vRow.OutputQueryString + item.QUERY_STRING_PARAMETER_NAME + "=" + vResultRow.ResultValue;
                                                        }

                                                        // Display and query-string use are independent: a
                                                        // hidden column can still feed the query string, and
                                                        // every column is looked up whether or not it is
                                                        // shown.
                                                        if (item.DISPLAY_IN_RESULTS_FLAG == true)
                                                            collResults.Add(vResultRow);
                                                    }
                                                }
                                                // Each row holds only its displayed columns, in
                                                // column order, including entries whose value is
                                                // null.
                                                vRow.Results = collResults;
                                                coll.Add(vRow);
                                            }
                                            output.Rows = coll;

                                            // The first ParameterValue becomes TotalCount, or 0
                                            // when it cannot be parsed. When no
                                            // ParameterReturnValues element exists, TotalCount is
                                            // left unset.
                                            var valueResults = from el in vResultDoc.Descendants("NewDataSet").Descendants("ParameterReturnValues")
                                                               select el.Element("ParameterValue");

                                            if (valueResults != null && valueResults.Count() > 0)
                                            {
                                                var returnValueElements = valueResults.ToList();
                                                int count = 0;
                                                int.TryParse(GetValue(returnValueElements[0]), out count);
                                                output.TotalCount = count;
                                            }

                                            _logger.Trace("Ending GetMemberDirectorySearch");
                                            return output;
                                        }
                                        else
                                        {
                                            // No-row path: the procedure's return values, already
                                            // trimmed by GetValue, decide which error is reported.
                                            var resultValueResults = from el in vResultDoc.Descendants("NewDataSet").Descendants("ParameterReturnValues")
                                                                     select GetValue(el.Element("ParameterValue"));

                                            if (resultValueResults != null && resultValueResults.Count() > 0)
                                            {
                                                var returnValueElements = resultValueResults.ToList();
                                                int count = 0;
                                                int.TryParse(returnValueElements[0], out count);

                                                Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectorySearchOutput output = new Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectorySearchOutput();

                                                // When the first value is positive and a second
                                                // exists, "Count Exceeded" in any case gives
                                                // COUNTEXCEEDED and any other text gives
                                                // ERRORFROMDB, with that text as the message. A
                                                // positive first value with no second value returns
                                                // an output with no rows and no error set here.
                                                if (count > 0)
                                                {
                                                    if (returnValueElements.Count() > 1)
                                                    {
                                                        if (String.Compare(returnValueElements[1], "Count Exceeded", true) == 0)
                                                        {
                                                            output.ErrorCode = "COUNTEXCEEDED";
                                                            output.ErrorMessage = returnValueElements[1];
                                                        }
                                                        else
                                                        {
                                                            output.ErrorCode = "ERRORFROMDB";
                                                            output.ErrorMessage = returnValueElements[1];
                                                        }
                                                    }
                                                    return output;
                                                }

                                                // Reached when the first value is 0, negative or
                                                // unparsable; execution continues to the output
                                                // built at the end.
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
                    return new Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectorySearchOutput
                    {
                        ErrorCode = "NOSETUP",
                        ErrorMessage = "GetMemberDirectorySearch No data found in setup"
                    };
                }
            }
            catch (Exception ex)
            {
                // Any exception inside the try is logged and returned with code SVCERROR, as a
                // GetMemberDirectoryStructureOutput. Its message appends the inner exception's
                // message when there is one.
                _logger.ErrorException("Exception thrown inside GetMemberDirectorySearch.DoProcess - " + ex.Message, ex);
                return new Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectoryStructureOutput
                {
                    ErrorCode = "SVCERROR",
                    ErrorMessage = "Exception thrown inside GetMemberDirectorySearch" + ex.Message + " " + (ex.InnerException != null ? ex.InnerException.Message : "")
                };
            }

            // Fallback when no earlier return was taken, for example a blank procedure name, no
            // column rows, a no-row result without a positive first value, or no
            // ParameterReturnValues at all. It is a new output with no properties set here.
            return new Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectorySearchOutput();
        }
    }
}
