/*
 * Runs the affiliate roster stored procedure with the caller's filter, paging and sort values and
 * turns each returned row into a roster item on an AffiliateRoster. DoProcess checks the input,
 * then builds the request through the two AddInputParam overloads, executes it and maps the first
 * result table column by column. Rows also carry the overall match count, which is collected into
 * TotalItems. When the query fails or returns no rows, an empty roster with a zero total comes
 * back instead of null. Errors raised after validation are rethrown as a plain Exception whose
 * message includes the original exception text.
 */
using Milerel.DataServices.Business.OBNORA.Helpers;
using Milerel.DataServices.Common.Exceptions;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.Logging;
using Milerel.Persistence;
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.Objects.DataClasses;
using static CALNENIX.Global;
using CALNENIX.SqlObjects;

namespace Milerel.DataServices.Business.OBNORA.ServiceOperations
{
    /// <summary>
    /// Service Operation to Get Roster Data
    /// </summary>
    internal class GetAffiliateRoster : IServiceOperationManager
    {
        /// <summary>
        /// Static logger shared by every instance, used only for trace messages around the request
        /// setup.
        /// </summary>
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();
        /// <summary>
        /// Here in this function we first will check the input object and then execute the main logic to return the output
        /// </summary>
        /// <param name="StateMgr"></param>
        /// <param name="inputObj"></param>
        /// <returns></returns>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity inputObj)
        {
            // Declared outside the row loop and reassigned for each row, so it only ever holds the
            // current row's raw census relationship value.
            string _censusContactRelationshipCodeString = string.Empty;
            _logger.Trace("Called Service Operation GetAffiliateRoster");
            var _input = inputObj as AffiliateRosterInput;
            AffiliateRoster entity = null;

            // A null entity or one of another type both fail the 'as' cast and end up here, before
            // the try block, so this validation exception reaches the caller without being
            // wrapped.
            if (_input == null)
            {
                _logger.Trace("Input was invalid, hence throwing");
                throw ValidationHelpers.CreateException("Input entity AffiliateRosterInput is null");
            }

            try
            {
                _logger.Trace("Setting up SP Request for GetAffiliateRoster");

                // Parameters are added in the order below; each null-free value is passed as
                // given, and string filters the caller leaves unset are passed through unchanged.
                IStoredProcedureRequest _request = new StoredProcedureRequest("usp_Web_Get_Affiliate_Roster");
                AddInputParam(_request, "ip_segment_owner_master_customer_id", _input.SegmentOwnerMasterCustomerId);
                // A missing sub customer id is sent as 0, and this goes through the int overload
                // of AddInputParam.
                AddInputParam(_request, "ip_segment_owner_sub_customer_id", _input.SegmentOwnerSubCustomerId.GetValueOrDefault(0));
                AddInputParam(_request, "ip_first_name", _input.FirstName);
                AddInputParam(_request, "ip_last_name", _input.LastName);
                AddInputParam(_request, "ip_email_address", _input.Email);
                AddInputParam(_request, "ip_city", _input.City);
                AddInputParam(_request, "ip_state", _input.StateCode);
                AddInputParam(_request, "ip_country_code", _input.CountryCode);
                AddInputParam(_request, "ip_role_code", _input.RoleCode);
                AddInputParam(_request, "ip_primary_job_title", _input.JobTitle);
                AddInputParam(_request, "ip_new_member_identifier", _input.NewlyAddedMemberIdentifier);
                // Paging defaults to page 1 with 20 rows per page when the caller gives no values;
                // the stored procedure applies the paging, and this code only forwards the
                // numbers.
                AddInputParam(_request, "ip_page_size", _input.PageSize.GetValueOrDefault(20));
                AddInputParam(_request, "ip_page_number", _input.PageNumber.GetValueOrDefault(1));
                // The two nullable census flags become "Y" or "N" strings; an unset flag counts as
                // false and is sent as "N".
                AddInputParam(_request, "ip_is_used_for_census", _input.UserDefinedIsUsedForCensus.GetValueOrDefault(false) ? "Y" : "N");
                AddInputParam(_request, "ip_key_contact_census", _input.UserDefinedKeyContactFlag.GetValueOrDefault(false) ? "Y" : "N");
                AddInputParam(_request, "ip_sort_field", _input.SortField);
                _logger.Trace("End added all input params for SP");

                QueryRequest _queryRequest = new QueryRequest(_request);
                var _queryResult = App.Execute(_queryRequest);

                // A result with Success false is not treated as an error here; like an empty
                // table, it falls through to the empty-roster branch below.
                if (_queryResult.Success && _queryResult.DataSet != null
                    && _queryResult.DataSet.Tables.Count > 0 && _queryResult.DataSet.Tables[0].Rows.Count > 0)
                {
                    entity = new AffiliateRoster();

                    // Keeps the largest TOTAL_ITEMS value seen across the rows; this is the figure
                    // reported at the end.
                    long _maxTotalItems = 0;

                    /*Note: SP will return the same total count in each row. Hence setting this to 0 and storing the maxtotalitems here for future use*/ 
                    entity.TotalItems = 0;

                    // Only the first table of the result set is read; nullable columns fall back
                    // to 0 for numeric fields and an empty string for text fields.
                    foreach (DataRow dr in _queryResult.DataSet.Tables[0].Rows)
                    {
                        RosterItem item = new RosterItem();
                        item.CustomerSegmentId = (dr.IsNull("CUS_SEGMENT_ID") ? 0 : Convert.ToInt64(dr["CUS_SEGMENT_ID"]));
                        item.SegmentLinkId1 = (dr.IsNull("SEGMENT_LINK_ID1") ? string.Empty : Convert.ToString(dr["SEGMENT_LINK_ID1"]));
                        item.OrganizationId = (dr.IsNull("ORG_ID") ? string.Empty : Convert.ToString(dr["ORG_ID"]));
                        item.OrganizationUnitId = (dr.IsNull("ORG_UNIT_ID") ? string.Empty : Convert.ToString(dr["ORG_UNIT_ID"]));
                        item.EmployerMasterCustomerId = (dr.IsNull("EMPLOYER_MASTER_CUSTOMER_ID") ? string.Empty : Convert.ToString(dr["EMPLOYER_MASTER_CUSTOMER_ID"]));
                        item.EmployerSubCustomerId = (dr.IsNull("EMPLOYER_SUB_CUSTOMER_ID") ? 0 : Convert.ToInt32(dr["EMPLOYER_SUB_CUSTOMER_ID"]));
                        item.MasterCustomerId = (dr.IsNull("MASTER_CUSTOMER_ID") ? string.Empty : Convert.ToString(dr["MASTER_CUSTOMER_ID"]));
                        item.SubCustomerId = (dr.IsNull("SUB_CUSTOMER_ID") ? 0 : Convert.ToInt32(dr["SUB_CUSTOMER_ID"]));
                        item.LastName = (dr.IsNull("LAST_NAME") ? string.Empty : Convert.ToString(dr["LAST_NAME"]));
                        item.FirstName = (dr.IsNull("FIRST_NAME") ? string.Empty : Convert.ToString(dr["FIRST_NAME"]));
                        item.Name = (dr.IsNull("NAME") ? string.Empty : Convert.ToString(dr["NAME"]));
                        item.PrimaryEmailAddress = (dr.IsNull("PRIMARY_EMAIL_ADDRESS") ? string.Empty : Convert.ToString(dr["PRIMARY_EMAIL_ADDRESS"]));
                        item.PrimaryPhone = (dr.IsNull("PRIMARY_PHONE") ? string.Empty : Convert.ToString(dr["PRIMARY_PHONE"]));
                        item.PrimaryJobTitle = (dr.IsNull("PRIMARY_JOB_TITLE") ? string.Empty : Convert.ToString(dr["PRIMARY_JOB_TITLE"]));
                        item.RelationshipCode = (dr.IsNull("RELATIONSHIP_CODE") ? string.Empty : Convert.ToString(dr["RELATIONSHIP_CODE"]));
                        item.City = (dr.IsNull("CITY") ? string.Empty : Convert.ToString(dr["CITY"]));
                        item.State = (dr.IsNull("STATE") ? string.Empty : Convert.ToString(dr["STATE"]));
                        item.PostalCode = (dr.IsNull("POSTAL_CODE") ? string.Empty : Convert.ToString(dr["POSTAL_CODE"]));
                        item.CountryCode = (dr.IsNull("COUNTRY_CODE") ? string.Empty : Convert.ToString(dr["COUNTRY_CODE"]));
                        item.CountryDescription = (dr.IsNull("COUNTRY_DESCR") ? string.Empty : Convert.ToString(dr["COUNTRY_DESCR"]));
                        item.FormattedAddress = (dr.IsNull("FORMATTED_ADDRESS") ? string.Empty : Convert.ToString(dr["FORMATTED_ADDRESS"]));
                        item.Status = (dr.IsNull("STATUS") ? string.Empty : Convert.ToString(dr["STATUS"]));
              
                        // The raw value is a comma-separated list of code|description pairs, for
                        // example "A|Alpha,B|Beta".
                        _censusContactRelationshipCodeString = (dr.IsNull("CENSUS_CONTACT_RELATIONSHIP_CODE") ? string.Empty : Convert.ToString(dr["CENSUS_CONTACT_RELATIONSHIP_CODE"]));
                        if (!String.IsNullOrEmpty(_censusContactRelationshipCodeString))
                        {
                            var _splitPair = _censusContactRelationshipCodeString.Split(',');
                            if (_splitPair != null && _splitPair.Length > 0)
                            {
                                foreach (var split in _splitPair)
                                {
                                    // Entries without a '|' give a single element and are skipped;
                                    // any text after a second '|' is ignored.
                                    var pair = split.Split('|');
                                    if (pair != null && pair.Length > 1)
                                    {
                                        // A ", " separator is added only after the first kept
                                        // pair, so "A|Alpha,B|Beta" gives the code "A, B" and the
                                        // description string "Alpha, Beta".
                                        if (!String.IsNullOrEmpty(item.CensusContactRelationshipCode))
                                            item.CensusContactRelationshipCode = item.CensusContactRelationshipCode + ", ";

                                        if (!String.IsNullOrEmpty(item.CensusContactRelationshipCodeString))
                                            item.CensusContactRelationshipCodeString = item.CensusContactRelationshipCodeString + ", ";

                                        item.CensusContactRelationshipCode = item.CensusContactRelationshipCode + pair[0];
                                        item.CensusContactRelationshipCodeString = item.CensusContactRelationshipCodeString + pair[1];

                                    }
                                }
                            }
                        }

                        item.JobFunctionCodeString = (dr.IsNull("JOB_FUNCTION_CODE") ? string.Empty : Convert.ToString(dr["JOB_FUNCTION_CODE"]));
                        // These three flags are true only for the exact value "Y"; a database null
                        // reads as an empty string and therefore gives false.
                        item.HasOBNORAServicesRelationship = dr["HAS_OBNORA_SERVICES_RELATIONSHIP"].ToString() == "Y"; 
                        item.HasOBNORASurveyInfoRelationship =  dr["HAS_OBNORA_SURVEY_INFO_RELATIONSHIP"].ToString() == 
                            "Y"; 
                        item.HasOBNORAWebAccessRelationship = dr["HAS_OBNORA_WEB_ACCESS_RELATIONSHIP"].ToString() == "Y";
                        // Overwritten on every row, with null read as 0; since each row repeats
                        // the same total, only the tracked maximum matters.
                        entity.TotalItems = (dr.IsNull("TOTAL_ITEMS") ? 0 : Convert.ToInt64(dr["TOTAL_ITEMS"]));
                        if (_maxTotalItems < entity.TotalItems)
                            _maxTotalItems = entity.TotalItems.Value;

                        entity.Items.Add(item);
                    }
                    // Sets the final total once after the loop, e.g. rows reporting 57, 57, 57
                    // give a TotalItems of 57 even though only one page of items was added.
                    entity.TotalItems = _maxTotalItems;
                }

                // Reached when the query failed or returned no rows; callers get an empty
                // collection and a zero total rather than null.
                if (entity == null)
                {
                    entity = new AffiliateRoster()
                    {
                        TotalItems = 0,
                        Items = new EntityCollection<RosterItem>()
                    };
                }

                return entity;
            }
            catch (Exception ex)
            {
                // Catches anything thrown inside the try, including mapping errors such as a
                // failed Convert, and rethrows it as a generic Exception whose message has the
                // original exception's ToString output appended.
                throw new Exception("DoProcess - GetAffiliateRoster: Error encountered while fetching Roster Data for Customer." + ex.ToString());
            }
        }

        #region Private Methods

        /// <summary>
        /// Add Input Param to SP request param Collection
        /// </summary>
        /// <param name="request"></param>
        /// <param name="paramName"></param>
        /// <param name="paramValue"></param>
        private void AddInputParam(IStoredProcedureRequest request, string paramName, string paramValue)
        {
            // String overload: values go in as input-direction parameters, appended to the
            // request's parameter collection in call order.
            request.InvocationParameters.Add(new StoredProcedureParameterItem(paramName, paramValue, ParameterDirection.Input));
        }

        /// <summary>
        /// Add Input Param to SP request param Collection
        /// </summary>
        /// <param name="request"></param>
        /// <param name="paramName"></param>
        /// <param name="paramValue"></param>
        private void AddInputParam(IStoredProcedureRequest request, string paramName, int paramValue)
        {
            // Int overload, chosen for the sub customer id and the page values once their nullable
            // defaults have been applied.
            request.InvocationParameters.Add(new StoredProcedureParameterItem(paramName, paramValue, ParameterDirection.Input));
        }
        #endregion

    }
}
