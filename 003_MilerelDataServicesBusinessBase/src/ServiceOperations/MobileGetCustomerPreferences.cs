/*
 * Reads a customer's directory preferences through a stored procedure and returns them as named
 * boolean entries, together with the org and customer keys. DoProcess fills in the default
 * organization when none is given, builds the request with GetCustomerPreferencesSPRequest, and
 * runs and converts it with GenerateCustomerPreferences. Each helper wraps its own failures in a
 * data service exception. The catch in DoProcess also catches those and replaces them with its own
 * message.
 */
using System;
using System.Linq;
using System.Data;
using System.Data.Objects.DataClasses;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Common.CommonTypes;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Logging;
using Milerel.DataServices.Serialization;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    internal class MobileGetCustomerPreferences : IServiceOperationManager
    {
        public BusinessEntity DoProcess(Persistence.IBocStateProvider StateMgr, BusinessEntity o)
        {
            MobileGetCustomerPreferencesInput mobileGetCustomerPreferencesInput = null;
            MobileGetCustomerPreferencesOutputList mobileGetCustomerPreferencesOutputList = null;

            CALNENIX.SqlObjects.IStoredProcedureRequest request = null;
            try
            {
                mobileGetCustomerPreferencesInput = (MobileGetCustomerPreferencesInput)o;

                // The org unit is replaced only together with an empty OrgId. An OrgId supplied
                // without an OrgUnitId is passed on unchanged.
                if (string.IsNullOrEmpty(mobileGetCustomerPreferencesInput.OrgId))
                {
                    //Set Default Org and OrgUnit to avoid null in input parameters
                    mobileGetCustomerPreferencesInput.OrgId = ConfigHelper.DefaultOrganizationId;
                    mobileGetCustomerPreferencesInput.OrgUnitId = ConfigHelper.DefaultOrganizationUnitId;
                }
                request = GetCustomerPreferencesSPRequest
                            (
                                "MOBILE2_GET_CUSTOMER_PREFERENCES",
                                mobileGetCustomerPreferencesInput.OrgId,
                                mobileGetCustomerPreferencesInput.OrgUnitId,
                                mobileGetCustomerPreferencesInput.MasterCustomerId,
                                mobileGetCustomerPreferencesInput.SubCustomerId
                            );

                mobileGetCustomerPreferencesOutputList = GenerateCustomerPreferences
                                                            (
                                                                new CALNENIX.SqlObjects.QueryRequest(request),
                                                                mobileGetCustomerPreferencesInput.OrgId,
                                                                mobileGetCustomerPreferencesInput.OrgUnitId,
                                                                mobileGetCustomerPreferencesInput.MasterCustomerId,
                                                                mobileGetCustomerPreferencesInput.SubCustomerId
                                                            );
            }
            catch (Exception)
            {
                // Any failure, including the exceptions thrown by the two helpers, reaches the
                // caller with this single message.
                throw ValidationHelpers.CreateException("Exception thrown while fetching customer preferences");
            }
            return mobileGetCustomerPreferencesOutputList;
        }

        private CALNENIX.SqlObjects.IStoredProcedureRequest GetCustomerPreferencesSPRequest(string spName, string orgID, string orgUnitID, string masterCustomerID, int? subCustomerID)
        {
            CALNENIX.SqlObjects.IStoredProcedureRequest request = null;
            try
            {
                request = new CALNENIX.SqlObjects.StoredProcedureRequest(spName);

                request.InvocationParameters.Add(new CALNENIX.SqlObjects.StoredProcedureParameterItem("@IP_ORG_ID", orgID, ParameterDirection.Input));
                request.InvocationParameters.Add(new CALNENIX.SqlObjects.StoredProcedureParameterItem("@IP_ORG_UNIT_ID", orgUnitID, ParameterDirection.Input));
                request.InvocationParameters.Add(new CALNENIX.SqlObjects.StoredProcedureParameterItem("@IP_MCID", masterCustomerID, ParameterDirection.Input));

                if (subCustomerID.HasValue)
                {
                    request.InvocationParameters.Add(new CALNENIX.SqlObjects.StoredProcedureParameterItem("@IP_SCID", subCustomerID.Value, ParameterDirection.Input));
                }
            }
            catch (Exception)
            {
                throw ValidationHelpers.CreateException("Error generating a StoredProcedureRequest object");
            }

            return request;
        }

        /// <summary>
        /// Returns null when the query fails or its first table has no rows, and DoProcess then
        /// returns that null.
        /// </summary>
        private MobileGetCustomerPreferencesOutputList GenerateCustomerPreferences(CALNENIX.SqlObjects.QueryRequest queryRequest, string orgID, string orgUnitID, string masterCustomerID, int? subCustomerID)
        {
            MobileGetCustomerPreferencesOutputList mobileGetCustomerPreferencesOutputList = null;
            EntityCollection<MobileGetCustomerPreferencesOutput> entityCustomerPrefCollection = null;
            CALNENIX.SqlObjects.IQueryResult results = null;

            // The lambda builds a new list on every call and assigns it to the captured local
            // before returning it.
            Func<DataTable, EntityCollection<MobileGetCustomerPreferencesOutput>> generateCustomerPreferences = (dt) =>
            {
                entityCustomerPrefCollection = new EntityCollection<MobileGetCustomerPreferencesOutput>();
                MobileGetCustomerPreferencesOutput mobileGetCustomerPreferencesOutput = null;

                // Each row yields one entry per recognized column, in column order. For example,
                // two rows with both flag columns give four entries.
                foreach (DataRow row in dt.Rows)
                {
                    foreach (DataColumn column in dt.Columns)
                    {
                        if (column.ColumnName == "INCLUDE_IN_DIRECTORY_FLAG")
                        {
                            // Value is true only for exactly "Y", case-sensitive. A null column
                            // becomes an empty string and gives false.
                            mobileGetCustomerPreferencesOutput = new MobileGetCustomerPreferencesOutput { Name = "IncludeInDirectory"
                                                                                                        , Caption = "Include in Directory"
                                                                                                        , Value = row["INCLUDE_IN_DIRECTORY_FLAG"].GetNullAsEmptyString().Equals("Y") };
                            entityCustomerPrefCollection.Add(mobileGetCustomerPreferencesOutput);
                        }
                        if (column.ColumnName == "INCLUDE_IN_WEB_MOBILE_DIRECTORY_FLAG")
                        {
                            mobileGetCustomerPreferencesOutput = new MobileGetCustomerPreferencesOutput { Name = "IncludeInMobileDirectory"
                                                                                                        , Caption = "Include in Mobile Directory"
                                                                                                        , Value = row["INCLUDE_IN_WEB_MOBILE_DIRECTORY_FLAG"].GetNullAsEmptyString().Equals("Y")
                            };

                            entityCustomerPrefCollection.Add(mobileGetCustomerPreferencesOutput);
                        }
                    }
                }
                return entityCustomerPrefCollection;
            };
            try
            {
                results = CALNENIX.Global.App.Execute(queryRequest);

                if (results.Success)
                {
                    //Step 1 - Read output from the DB and convert the DataTable to EntityCollection
                    if (results.DataSet.Tables != null)
                    {
                        if (results.DataSet.Tables.Count > 0 && results.DataSet.Tables[0].Rows.Count > 0)
                        {
                            // SubCustomerId echoes the input even when it was null and not sent to
                            // the procedure.
                            mobileGetCustomerPreferencesOutputList = new MobileGetCustomerPreferencesOutputList()
                            {
                                OrgId = orgID,
                                OrgUnitId = orgUnitID,
                                MasterCustomerId = masterCustomerID,
                                SubCustomerId = subCustomerID,
                                CustomerPreferencesList = generateCustomerPreferences(results.DataSet.Tables[0])
                            };
                        }
                    }
                }
            }
            catch (Exception)
            {
                throw ValidationHelpers.CreateException("Error generating MobileGetCustomerPreferencesOutputList");
            }
            return mobileGetCustomerPreferencesOutputList;
        }
    }
}
