/*
 * Validates a mobile user's login and, on success, returns a one-item profile collection.
 * DoProcess calls CheckUserAndReturnProfile, which chooses between two paths. In SSO mode, an SSO
 * service returns a "master|sub" customer id and the customer is loaded by that id. Otherwise, the
 * customer is loaded by user name and the decrypted stored password is compared with the supplied
 * one. Both paths fill a ReturnUserCheck with the profile table, an address table and an
 * authorized flag. When the user is authorized, BuildBaseProfile maps the first profile row into a
 * profile with names, roles, encrypted ids and a composite user key, and TrackValidLogins records
 * the login. Most helpers log their own exception and throw a generic validation exception, which
 * DoProcess logs and wraps again.
 */
using DS = Milerel.DataServices.Common.Interfaces;
using Milerel.Logging;
using P5_Extensions = Milerel.DataServices.Business.Base.Helpers;
using P5_Serialization = Milerel.DataServices.Serialization;
using SSO = Milerel.DataServices.Business.Base.MilerelSSO;
using Sql = CALNENIX.SqlObjects;
using Api = CALNENIX.API.Core;
using Milerel.Persistence;
using System;
using System.Collections.Generic;
using System.Data.Objects.DataClasses;
using System.Linq;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.DataServices.Common.Interfaces;
using System.Data;
using CALNENIX.SqlObjects;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    using EF = Milerel.DataServices.EF.Model.OBNORA.DataModel;
    class MobileValidateUserCredentials : IServiceOperationManager
    {
        /// <summary>
        /// Static logger shared by every instance; each catch block writes to it before throwing.
        /// </summary>
        private static Logger _logger = LogManager.GetCurrentClassLogger();

        /// <summary>
        /// Return Unique User Key Based on CustomerId | SubCustomerId | OrgID | OrgUnitID | DB Name
        /// </summary>
        private string BuildUniqueKeyForUser(EF.MobileBaseProfile oprofile)
        {
            string strUserKey = string.Empty;
            // The database name comes from the CALNENIX setting "SeatInformation.DatabaseName" and
            // forms the last segment of the key.
            string strDBName =  (string)CALNENIX.Configuration.Settings.GetValue("SeatInformation.DatabaseName");
            // Joins five values with pipes, e.g. master "000123", sub "0", org "ORG", unit "UNIT"
            // and database "DB" give "000123|0|ORG|UNIT|DB".
            strUserKey = string.Format("{0}|{1}|{2}|{3}|{4}", oprofile.MasterCustomerId, oprofile.SubCustomerId,
                                            oprofile.OrganizationId, oprofile.OrganizationUnitId, strDBName);      

            return strUserKey;
        }


        /// <summary>
        /// Main entry point to Validate User Credentails
        /// </summary>
        public DS.BusinessEntity DoProcess(IBocStateProvider StateMgr, DS.BusinessEntity o)
        {
            EF.MobileValidateUserCredentialsInput input = null;
            EF.MobileValidateUserCredentialsOutput operationOutput = null;
            ReturnUserCheck ucValidate = null;

            try
            {
               // The cast is inside the try, so an input of the wrong type surfaces as the generic
               // validation exception.
               input = (EF.MobileValidateUserCredentialsInput)o;

               // User name and password are passed through GetNullAsEmptyString before the
               // credential check.
               ucValidate = CheckUserAndReturnProfile(input.UserName.GetNullAsEmptyString(), input.Password.GetNullAsEmptyString());
               operationOutput = new EF.MobileValidateUserCredentialsOutput();

               // IsValidUser is set from the authorization flag alone; if the profile table then
               // fails IsValid, Entry is left unset even though the user is valid.
               if (ucValidate.UserAuthorized == true)
               {
                   operationOutput.IsValidUser = true;
                   if (ucValidate.UserProfile.IsValid())
                   {
                       operationOutput.Entry = BuildBaseProfile(ucValidate.UserProfile.Rows[0], ucValidate.UserAddresses);
                   }
                   // The login is recorded only after authorization; if recording throws, the
                   // caller gets the generic exception instead of the successful output.
                   TrackValidLogins(input.UserName.GetNullAsEmptyString());
               }
               else
               {
                   // Wrong credentials give an output with IsValidUser false rather than an
                   // exception.
                   operationOutput.IsValidUser = false;
               }
            }
            catch (Exception ex)
            {
                // Only the user name is logged here, never the password.
                _logger.Error("Input Parameter : " + Environment.NewLine + ((input.IsNull()) ? "" : input.UserName.GetNullAsEmptyString()));
                _logger.ErrorException("Exception thrown inside MobileGetProfile.DoProcess - " + ex.Message, ex);
                // The caller gets a fixed message; the original error details appear only in the
                // log.
                throw ValidationHelpers.CreateException("Exception thrown while fetching user profile");
            }

            return operationOutput;
        }

        /// <summary>
        /// Builds a prifle collection with a single profile object loaded with all required profile infomation
        /// </summary>
        private EntityCollection<EF.MobileBaseProfile> BuildBaseProfile(DataRow profileRow, DataTable dtAddresses)
        {
            EntityCollection<EF.MobileBaseProfile> uslist = null;
            EF.MobileBaseProfile current = null;

            try
            {
                // When the row fails IsValid, an empty profile is still created so that addresses
                // can be attached and a one-item collection returned.
                if (profileRow.IsValid())
                {
                    // SUB_CUSTOMER_ID is read with Field<decimal>, so the column must be
                    // decimal-typed; DBNull gives an empty string. Roles come from the role branch
                    // of BuildProfileEmailOrRoles, and ProfileEmails from the other branch.
                    current = new EF.MobileBaseProfile
                    {
                        MasterCustomerId = profileRow["MASTER_CUSTOMER_ID"].GetNullAsEmptyString(),
                        SubCustomerId = ((DBNull.Value.Equals(profileRow["SUB_CUSTOMER_ID"]) ? string.Empty : Convert.ToString(profileRow.Field<decimal>("SUB_CUSTOMER_ID")))),
                        DisplayName = profileRow["LABEL_NAME"].GetNullAsEmptyString(),
                        OrganizationId = profileRow["ORG_ID"].GetNullAsEmptyString(),
                        OrganizationUnitId = profileRow["ORG_UNIT_ID"].GetNullAsEmptyString(),
                        CCType = profileRow["RECEIPT_TYPE_CODE"].GetNullAsEmptyString(),
                        CCNumber = profileRow["CC_REFERENCE"].GetNullAsEmptyString(),
                        PreferredCurrency = profileRow["CURRENCY_CODE"].GetNullAsEmptyString(),
                        ProfileName = new EntityCollection<EF.MobileProfileName>(),                       
                        ProfileEmails = BuildProfileEmailOrRoles(profileRow, false),
                        ProfileRoles = BuildProfileEmailOrRoles(profileRow, true),
                    };

                    // Id joins master and sub ids with a hyphen, e.g. "000123" and "0" give
                    // "000123-0"; it uses the already-converted SubCustomerId.
                    current.Id = profileRow["MASTER_CUSTOMER_ID"].GetNullAsEmptyString() + "-" + current.SubCustomerId;
                    // Encrypted copies of both ids are stored next to the plain values.
                    current.EncrMasterCustomerId = CALNENIX.Common.Encryption.Encrypt(current.MasterCustomerId);
                    current.EncrSubCustomerId = CALNENIX.Common.Encryption.Encrypt(current.SubCustomerId);
                    // ProfileName was created empty in the initializer and receives exactly one
                    // name entry here.
                    current.ProfileName.Add(BuildProfileName(profileRow));

                    // When the row has no organization id, organization and unit are both replaced
                    // by the configured defaults; this runs before BuildUniqueKeyForUser, so the
                    // key includes the defaults.
                    if (current.OrganizationId.Length == 0)
                    {
                        current.OrganizationId = ConfigHelper.DefaultOrganizationId;
                        current.OrganizationUnitId = ConfigHelper.DefaultOrganizationUnitId;
                    }

                    current.UserKey = BuildUniqueKeyForUser(current);
                }
                else
                {
                    current = new EF.MobileBaseProfile();
                }

                // Addresses are mapped by a fresh MobileGetProfile instance and attached to either
                // the filled or the empty profile.
                if (dtAddresses.IsValid())
                {
                    current.ProfileAddresses = new MobileGetProfile().GetAddressList(dtAddresses);
                }

                // A collection is returned only on success, and it holds exactly one profile.
                uslist = new EntityCollection<EF.MobileBaseProfile>();
                uslist.Add(current);
            }
            catch(Exception ex)
            {
                _logger.ErrorException("Exception thrown inside MobileValidateUserCredentials.BuildBaseProfile - " + ex.Message, ex);
                throw ValidationHelpers.CreateException("Exception thrown while building a valid profile");
            }

            return uslist;
        }


        /// <summary>
        /// After authorizing the user, get the customer info and build a single profile collection and return that back
        /// to the caller
        /// </summary>
        private ReturnUserCheck CheckUserAndReturnProfile(string strUserName, string strPassword)
        {
            ReturnUserCheck ucValidate = null;
            SSO.CustomerAuthenticateAndGetCustomerIdResult rsult = null;
            DataSet rsultSet = null;
            string strEncrDBPassword = string.Empty;
            bool isPasswordMatched = false;

            try
            {
                // The result starts with UserAuthorized false, and each failed check below leaves
                // it that way.
                ucValidate = new ReturnUserCheck();

                // A configuration flag chooses between SSO authentication and the local password
                // comparison.
                if (ConfigHelper.IsAuthorizationModeSSO)
                {
                    try
                    {
                        // A failed SSO call is logged here with an SSO-specific message and
                        // rethrown, then logged again and wrapped by the outer catch.
                        rsult = SvcSSOClient.Current.CustomerAuthenticateAndGetCustomerInfo(null, null,
                                                                                                      strUserName,
                                                                                                      strPassword,
                                                                                                      "MOBILE_LOGIN");
                    }
                    catch(Exception ex)
                    {
                        _logger.ErrorException("Exception thrown while fetching data from SSO Service - " + ex.Message, ex);
                        throw;
                    }
                    // The customer is looked up only when the SSO result is true and carries a
                    // non-empty customer id.
                    if (rsult.Result && string.IsNullOrEmpty(rsult.CustomerId) == false)
                    {

                        // The id is expected as "master|sub", e.g. "000123|0" splits into "000123"
                        // and "0".
                        string[] CustomerId = rsult.CustomerId.Split('|');


                        // With fewer than two parts, the user stays unauthorized. The sub part
                        // goes through Convert.ToInt32, so non-numeric text throws and becomes the
                        // generic error.
                        if (CustomerId.IsNull() == false && CustomerId.Length > 1)
                        {
                            // Call the Main Procedure to Validate the User
                            rsultSet = GetCustomerInfoById(CustomerId[0], Convert.ToInt32(CustomerId[1]));

                            // The first table holds the profile, and the second, when not null,
                            // holds the addresses.
                            if (rsultSet.IsNull() == false && rsultSet.Tables.IsNull() == false && rsultSet.Tables.Count > 0)
                            {
                                ucValidate.UserProfile = rsultSet.Tables[0];
                                if (rsultSet.Tables[1].IsNull() == false)
                                {
                                    ucValidate.UserAddresses = rsultSet.Tables[1];
                                }

                                // In SSO mode, the password was already checked by the SSO
                                // service, so authorization only requires at least one profile
                                // row.
                                ucValidate.UserAuthorized = (ucValidate.UserProfile.Rows.Count == 0) ? false : true;
                            }

                        }
                    }
                }
                else
                {
                    // Call the Main Procedure to Validate the User
                    rsultSet = GetCustomerInfo(strUserName);

                    // The same table layout as the SSO path is expected: profile first, then
                    // addresses.
                    if (rsultSet.IsNull() == false && rsultSet.Tables.IsNull() == false && rsultSet.Tables.Count > 0)
                    {
                        ucValidate.UserProfile = rsultSet.Tables[0];

                        if (rsultSet.Tables[1].IsNull() == false)
                        {
                            ucValidate.UserAddresses = rsultSet.Tables[1];
                        }

                        if (ucValidate.UserProfile.IsValid())
                        {
                            // The stored password is taken, still encrypted, from the PASSWORD
                            // column of the first profile row.
                            strEncrDBPassword = ucValidate.UserProfile.Rows[0]["PASSWORD"].GetNullAsEmptyString();
                        }

                        // The decrypted value is compared with the supplied password by
                        // string.Equals, which is case-sensitive.
                        isPasswordMatched = CALNENIX.Common.Encryption.Decrypt(strEncrDBPassword).Equals(strPassword);
                        // Authorized only when a profile row exists and the password matched.
                        ucValidate.UserAuthorized = (ucValidate.UserProfile.Rows.Count == 0) ? false : (isPasswordMatched);
                    }
                }
            }
            catch(Exception ex)
            {
                _logger.ErrorException("Exception thrown inside MobileValidateUserCredentials.CheckUserAndReturnProfile - " + ex.Message, ex);
                throw ValidationHelpers.CreateException("Exception thrown while validating user credentials and building a valid profile");
            }
            return ucValidate;
        }

        /// <summary>
        /// Builds the profile name collection
        /// </summary>
        private EF.MobileProfileName BuildProfileName(DataRow profileRow)
        {
            EF.MobileProfileName pname = null;
            try
            {
                // Only first and last names are mapped; BuildBaseProfile adds this single entry to
                // ProfileName.
                pname = new EF.MobileProfileName
                {
                    FamilyName = profileRow["LAST_NAME"].GetNullAsEmptyString(),
                    GivenName = profileRow["FIRST_NAME"].GetNullAsEmptyString()
                };
            }
            catch (Exception ex)
            {
                _logger.ErrorException("Exception thrown inside MobileValidateUserCredentials.BuildProfileName - " + ex.Message, ex);
                throw ValidationHelpers.CreateException("Exception thrown while building a profile name");
            }
            return pname;
        }

          
        /// <summary>
        /// Set the user role for Constitutent, Staff and Member
        /// </summary>
        private EntityCollection<EF.MobileNameValues> BuildProfileEmailOrRoles(DataRow profileRow, bool isRole)
        {
            EntityCollection<EF.MobileNameValues> pe = null;
            try
            {
                  // The collection is always created, so even the non-role branch returns one
                  // entry.
                  pe = new EntityCollection<EF.MobileNameValues>();

                // The role branch adds four entries in a fixed order, each Value being
                // bool.ToString text ("True" or "False").
                if (isRole)
                {
                    // CONSTITUENT is always "True" for any profile that reaches this method.
                    pe.Add(new EF.MobileNameValues
                   {
                       Id = "CONSTITUENT",
                       Value = true.ToString(),
                       Primary = false,
                   });

                   // STAFF is "True" only when ISSTAFFMEMBER is exactly "Y"; "y", "N" or empty all
                   // give "False".
                   pe.Add(new EF.MobileNameValues
                   {
                       Id = "STAFF",
                       Value = (profileRow["ISSTAFFMEMBER"].GetNullAsEmptyString().Equals("Y")).ToString(),
                       Primary = false
                   });

                   pe.Add(new EF.MobileNameValues
                   {
                       Id = "MEMBER",
                       Value = (profileRow["ISMEMBER"].GetNullAsEmptyString().Equals("Y")).ToString(),
                       Primary = false
                   });

                   // IsProfileEditable is "True" only when the column, read through GetNullAsZero,
                   // equals 1.
                   pe.Add(new EF.MobileNameValues
                   {
                       Id = "IsProfileEditable",
                       Value = (profileRow["ISPROFILEEDITABLE"].GetNullAsZero() == 1).ToString(),
                       Primary = false
                   });
                }
                else
                {
                    // The non-role branch adds one entry with no Id, whose Value is the
                    // ISPROFILEEDITABLE number as text, e.g. 1 gives "1".
                    pe.Add(new EF.MobileNameValues
                    {                       
                        Value = (profileRow["ISPROFILEEDITABLE"].GetNullAsZero()).ToString()
                    });
                }

            }
            catch (Exception ex)
            {
                _logger.ErrorException("Exception thrown inside MobileValidateUserCredentials.BuildProfileEmailOrRoles - " + ex.Message, ex);
                throw ValidationHelpers.CreateException("Exception thrown while building a profile role");
            }
            return pe;
        }


        /// <summary>
        /// Gets the customerInfo for a login
        /// </summary>
        private DataTable GetCustomerInfoForLogin(string strUserName)
        {
            Api.SearchObject search = null;
            Api.SearchProperty so = null;
            DataTable dtResult = null;
            Dictionary<string, string> dctFields = null;
            string strOrgId = string.Empty;
            string strOrgUnitId = string.Empty;
            string strFieldvalue = string.Empty;

            try
            {
                strOrgId = ConfigHelper.DefaultOrganizationId;
                strOrgUnitId = ConfigHelper.DefaultOrganizationUnitId;

                // Searches the "Customers" collection of the default organization and unit from
                // configuration.
                search = new Api.SearchObject(strOrgId, strOrgUnitId);                
                search.Target = CALNENIX.Global.GetCollection(strOrgId, strOrgUnitId, CALNENIX.Enumerations.NamespaceEnum.CALNENIX, "Customers");

                // Keys are the property names to return; only a non-empty value is used as a
                // search value.
                dctFields = new Dictionary<string, string>();
                dctFields.Add("firstname", string.Empty);
                dctFields.Add("lastname", string.Empty);
                dctFields.Add("LabelName", string.Empty);
                dctFields.Add("CurrencyCode", string.Empty);
                dctFields.Add("OrganizationId", string.Empty);
                dctFields.Add("OrganizationUnitId", string.Empty);
                dctFields.Add("PrimaryEmailAddress", string.Empty);
                dctFields.Add("WebUsers.Password", string.Empty);
                dctFields.Add("WebUsers.DisableLoginFlag", string.Empty);
                dctFields.Add("WebUsers.IsPasswordChangeRequired", string.Empty);
                dctFields.Add("MasterCustomerId", string.Empty);
                dctFields.Add("SubCustomerId", string.Empty);
                dctFields.Add("SubCustomerId", strUserName);

                // Keys are walked by position through ElementAt; each property is shown in results
                // and has UseInQuery set to false.
                for (int counter = 0; counter < dctFields.Count; counter++)
                {
                    so = new Api.SearchProperty
                    {
                        PropertyName = dctFields.Keys.ElementAt(counter),
                        UseInQuery = false,
                        ShowInResults = true
                    };

                    // A value is assigned only when it is non-empty, so empty entries stay plain
                    // result columns.
                    if (dctFields.TryGetValue(so.PropertyName, out strFieldvalue) == true && strFieldvalue.Length > 0)
                    {
                        so.Value = strFieldvalue;
                    }
                    search.Parameters.Add(so);
                }

                search.Search();

                // dtResult stays null when the search produced no results object.
                if (search.Results.IsNull() == false)
                {
                    dtResult = search.Results.Table;
                }

            }
            catch(Exception ex)
            {
                _logger.ErrorException("Exception thrown inside MobileValidateUserCredentials.GetCustomerInfoForLogin - " + ex.Message, ex);
                throw ValidationHelpers.CreateException("Exception thrown while fetching customer info for login");
            }

            return dtResult;
        }

        /// <summary>
        /// Gets the customer info by customer id.
        /// </summary>
        private DataSet GetCustomerInfoById(string strMasterCustomerId, int subCustomerId)
        {

            IStoredProcedureRequest spRequest = null;
            IQueryResult qResults = null;
            QueryRequest qryRequest = null;
            string strProcedureName = string.Empty;

            try
            {
                // Looks up credentials by master and sub customer id, for the SSO path.
                strProcedureName = "MOBILE2_GET_USER_CREDENTIALS_BY_ID";
                
                spRequest = new StoredProcedureRequest(strProcedureName);

                spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_MC_ID",
                                                                                    strMasterCustomerId.GetNullAsEmptyString(),
                                                                                    ParameterDirection.Input));

                spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_SC_ID",
                                                                                    subCustomerId,
                                                                                    ParameterDirection.Input));

                // The stored procedure request is wrapped in a QueryRequest before it is executed.
                qryRequest = new QueryRequest(spRequest);

                qResults = CALNENIX.Global.App.Execute(qryRequest);
            }
            catch (Exception ex)
            {
                _logger.ErrorException("Exception thrown inside MobileValidateUserCredentials.GetCustomerInfoById - " + ex.Message, ex);
                throw ValidationHelpers.CreateException("Exception thrown while fetching user credentials by customerId");
            }

            // The result is read after the try block, so the returned DataSet is whatever the
            // query result holds, with no check here.
            return qResults.DataSet;

        }
        /// <summary>
        /// Gets the Customer Information (Main Procedure)
        /// </summary>
        private DataSet GetCustomerInfo(string strUserName)
        {
            IStoredProcedureRequest spRequest = null;
            IQueryResult qResults = null;
            QueryRequest qryRequest = null;
            string strProcedureName = string.Empty;
            try
            {
                // Looks up credentials by user name, for the local password path; the caller reads
                // table 0 as the profile and table 1 as addresses.
                strProcedureName = "MOBILE2_GET_USER_CREDENTIALS";
                spRequest = new StoredProcedureRequest(strProcedureName);

                spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_USER_ID",
                                                                                    strUserName.GetNullAsEmptyString(),
                                                                                    ParameterDirection.Input));

                qryRequest = new QueryRequest(spRequest);

                qResults = CALNENIX.Global.App.Execute(qryRequest);
            }

            catch(Exception ex)
            {
                _logger.ErrorException("Exception thrown inside MobileValidateUserCredentials.GetCustomerInfo - " + ex.Message, ex);
                throw ValidationHelpers.CreateException("Exception thrown while fetching user credentials");
            }

            return qResults.DataSet;
        }

        private void TrackValidLogins(string strUserName)
        {
            IStoredProcedureRequest spRequest = null;                   
            QueryRequest qryRequest = null;
            string strProcedureName = string.Empty;
            try
            {
                // Records a successful login by user name; the query result is discarded.
                strProcedureName = "MOBILE2_TRACK_VALID_LOGINS";
                spRequest = new StoredProcedureRequest(strProcedureName);

                spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_USER_ID",
                                                                                    strUserName.GetNullAsEmptyString(),
                                                                                    ParameterDirection.Input));
                
                qryRequest = new QueryRequest(spRequest);

                CALNENIX.Global.App.Execute(qryRequest);
            }

            catch(Exception ex)
            {
                _logger.ErrorException("Exception thrown inside MobileValidateUserCredentials.GetCustomerInfo - " + ex.Message, ex);
                throw ValidationHelpers.CreateException("Exception thrown while fetching user credentials");
            }
        }

    }

    /// <summary>
    /// Carries the outcome of CheckUserAndReturnProfile to DoProcess: the profile table, the
    /// optional address table and the authorization flag.
    /// </summary>
    internal class ReturnUserCheck
    {
        /// <summary>
        /// Defaults to false and is set only by the profile-row checks in
        /// CheckUserAndReturnProfile.
        /// </summary>
        public bool UserAuthorized { get; set; }
        public DataTable UserProfile { get; set; }
        public DataTable UserAddresses { get; set; }
    }



}
