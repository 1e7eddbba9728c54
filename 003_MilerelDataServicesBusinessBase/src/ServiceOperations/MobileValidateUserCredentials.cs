/*
 * Checks a mobile user's name and password and, for an authorized user, returns a profile built
 * from stored-procedure results. CheckUserAndReturnProfile either authenticates through the SSO
 * client and then loads the customer by the returned id, or loads the customer by user name and
 * compares the decrypted stored password. The profile and address tables it returns go to
 * BuildBaseProfile, which maps the first row into a MobileBaseProfile with name, role flags and a
 * composite user key. An authorized check is then recorded by a third stored procedure. Each
 * helper logs its exception and throws a generic one from ValidationHelpers.CreateException.
 */
using System;
using System.Linq;
using System.Data;
using System.Data.Objects.DataClasses;

using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Common.Exceptions;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.DataServices.Business.Base.MilerelSSO;

using CALNENIX;
using CALNENIX.API.Core;
using Milerel.Logging;
using CALNENIX.SqlObjects;
using CALNENIX.Enumerations;
using CALNENIX.Enumerations.Configuration;
using CALNENIX.Configuration;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    /// <summary>
    /// Holds no per-call state apart from the shared static logger; each DoProcess call runs the
    /// whole check and builds a new output object.
    /// </summary>
    internal class MobileValidateUserCredentials : IServiceOperationManager
    {
        private static Logger _logger = LogManager.GetCurrentClassLogger();
        /// <summary>
        /// Joins master id, sub id, organization id, organization unit id and the
        /// SeatInformation.DatabaseName config setting with pipes, in that order; e.g. master M1,
        /// sub 0, org O and unit U give M1|0|O|U| followed by the setting value. BuildBaseProfile
        /// calls it only after defaulting empty organization ids, so the key carries the defaults
        /// when the row had none.
        /// </summary>
        private string BuildUniqueKeyForUser(MobileBaseProfile oprofile)
        {
            string strReturn = string.Empty;
            var seatInfo = Settings.GetValue("SeatInformation.DatabaseName", SettingsPropertyTypeEnum.ConfigFile);
            strReturn = string.Format("{0}|{1}|{2}|{3}|{4}", new object[] {
                                     oprofile.MasterCustomerId,
                                     oprofile.SubCustomerId,
                                     oprofile.OrganizationId,
                                     oprofile.OrganizationUnitId, seatInfo});
            return strReturn;
        }
        /// <summary>
        /// IsValidUser mirrors the credential check; Entry is set only for an authorized user whose
        /// profile table passes IsValid, otherwise it stays null.
        /// </summary>
        public Milerel.DataServices.Common.Interfaces.BusinessEntity DoProcess(Milerel.Persistence.IBocStateProvider StateMgr, Milerel.DataServices.Common.Interfaces.BusinessEntity o)
        {
            MobileValidateUserCredentialsInput input = null;
            MobileValidateUserCredentialsOutput serviceOutput = null;
            ReturnUserCheck userCheck = null;

            try
            {
                input = (MobileValidateUserCredentialsInput)o;
                // A null user name or password is turned into an empty string before the check.
                userCheck = CheckUserAndReturnProfile(input.UserName.GetNullAsEmptyString(), input.Password.GetNullAsEmptyString());
                serviceOutput = new MobileValidateUserCredentialsOutput();

                if (userCheck.UserAuthorized)
                {
                    serviceOutput.IsValidUser = true;
                    if (userCheck.UserProfile.IsValid())
                    {
                        serviceOutput.Entry = BuildBaseProfile(userCheck.UserProfile.Rows[0], userCheck.UserAddresses);
                    }
                    // Login tracking runs only after authorization and inside this try, so a
                    // failure there turns an authorized login into the generic exception below.
                    TrackValidLogins(input.UserName.GetNullAsEmptyString());
                }
                else
                {
                    serviceOutput.IsValidUser = false;
                }
            }
            catch (Exception ex)
            {
                // input stays null when the cast above throws, so the user name is logged only
                // when the cast succeeded.
                _logger.Error("Input Parameter : " + Environment.NewLine + (input.IsNull() == false ? "UserName: " + input.UserName.GetNullAsEmptyString() : ""));
                _logger.ErrorException("Exception thrown inside MobileGetProfile.DoProcess - " + ex.Message, ex);
                // Callers receive only this generic message; the original exception and any
                // message wrapped by the helpers survive only in the log.
                throw ValidationHelpers.CreateException("Exception thrown while fetching user profile");
            }
            return serviceOutput;
        }
        /// <summary>
        /// Maps the profile row and the address table into a collection holding exactly one
        /// MobileBaseProfile. A row that fails IsValid still yields an empty profile, and addresses
        /// are attached to it whenever the address table is valid.
        /// </summary>
        private EntityCollection<MobileBaseProfile> BuildBaseProfile(DataRow profileRow, DataTable dtAddresses)
        {
            EntityCollection<MobileBaseProfile> col = null;
            MobileBaseProfile profile = null;

            try
            {
                if (profileRow.IsValid())
                {
                    // SUB_CUSTOMER_ID is read as a decimal and turned into a string, so DBNull
                    // gives an empty sub id and 0 gives "0"; emails and roles both come from
                    // BuildProfileEmailOrRoles with the flag switched.
                    profile = new MobileBaseProfile()
                    {
                        MasterCustomerId = profileRow["MASTER_CUSTOMER_ID"].GetNullAsEmptyString(),
                        SubCustomerId = DBNull.Value.Equals(profileRow["SUB_CUSTOMER_ID"]) ? string.Empty : Convert.ToString(profileRow.Field<decimal>("SUB_CUSTOMER_ID")),
                        DisplayName = profileRow["LABEL_NAME"].GetNullAsEmptyString(),
                        OrganizationId = profileRow["ORG_ID"].GetNullAsEmptyString(),
                        OrganizationUnitId = profileRow["ORG_UNIT_ID"].GetNullAsEmptyString(),
                        CCType = profileRow["RECEIPT_TYPE_CODE"].GetNullAsEmptyString(),
                        CCNumber = profileRow["CC_REFERENCE"].GetNullAsEmptyString(),
                        PreferredCurrency = profileRow["CURRENCY_CODE"].GetNullAsEmptyString(),
                        ProfileName = new EntityCollection<MobileProfileName>(),
                        ProfileEmails = BuildProfileEmailOrRoles(profileRow, false),
                        ProfileRoles = BuildProfileEmailOrRoles(profileRow, true)
                    };
                    // Id joins master and sub ids with a dash, e.g. M1 and 0 give M1-0.
                    profile.Id = profileRow["MASTER_CUSTOMER_ID"].GetNullAsEmptyString() + "-" + profile.SubCustomerId;
                    profile.EncrMasterCustomerId = CALNENIX.Common.Encryption.Encrypt(profile.MasterCustomerId);
                    profile.EncrSubCustomerId = CALNENIX.Common.Encryption.Encrypt(profile.SubCustomerId);
                    profile.ProfileName.Add(BuildProfileName(profileRow));

                    // Both organization ids fall back to the configured defaults together, but
                    // only the organization id being empty triggers it.
                    if (profile.OrganizationId.Length == 0)
                    {
                        profile.OrganizationId = ConfigHelper.DefaultOrganizationId;
                        profile.OrganizationUnitId = ConfigHelper.DefaultOrganizationUnitId;
                    }
                    // Must stay after the defaulting above so the key holds the final organization
                    // values.
                    profile.UserKey = BuildUniqueKeyForUser(profile);
                }
                else
                    profile = new MobileBaseProfile();

                if (dtAddresses.IsValid())
                {
                    profile.ProfileAddresses = new MobileGetProfile().GetAddressList(dtAddresses);
                }

                col = new EntityCollection<MobileBaseProfile>();
                col.Add(profile);
            }
            catch (Exception ex)
            {
                _logger.ErrorException("Exception thrown inside MobileValidateUserCredentials.BuildBaseProfile - " + ex.Message, ex);
                throw ValidationHelpers.CreateException("Exception thrown while building a valid profile");
            }
            return col;
        }
        /// <summary>
        /// Chooses one of two authorization paths by configuration and returns the profile and
        /// address tables with the flag. UserAuthorized stays false whenever the lookup yields no
        /// dataset or no tables.
        /// </summary>
        private ReturnUserCheck CheckUserAndReturnProfile(string strUserName, string strPassword)
        {
            ReturnUserCheck userCheck = null;
            CustomerAuthenticateAndGetCustomerIdResult result = null;
            DataSet userCredentialsds = null;
            string strStoredPassword = string.Empty;
            bool isPasswordCorrect = false;

            try
            {
                userCheck = new ReturnUserCheck();
                if (ConfigHelper.IsAuthorizationModeSSO)
                {
                    try
                    {
                        result = SvcSSOClient.Current.CustomerAuthenticateAndGetCustomerInfo(
                            null, null, strUserName, strPassword, "MOBILE_LOGIN");        
                    }
                    catch (Exception ex)
                    {
                        _logger.ErrorException("Exception thrown while fetching data from SSO Service - " + ex.Message, ex);
                        // Rethrown as is, then caught by the outer handler below and replaced with
                        // the generic validation exception.
                        throw;
                    }
                    
                    if (result.Result && !string.IsNullOrEmpty(result.CustomerId))
                    {
                        // The SSO customer id is split on a pipe into master and sub id; e.g. M1|0
                        // loads master M1 with sub 0. With fewer than two parts nothing is loaded,
                        // and a non-numeric second part makes Convert.ToInt32 throw.
                        string[] ch = result.CustomerId.Split('|');
                        if (ch.IsNull() == false && ch.Length > 1)
                        {
                            userCredentialsds = GetCustomerInfoById(ch[0], Convert.ToInt32(ch[1]));

                            if (userCredentialsds.IsNull() == false && userCredentialsds.Tables.IsNull() == false && userCredentialsds.Tables.Count > 0)
                            {
                                userCheck.UserProfile = userCredentialsds.Tables[0];

                                if (userCredentialsds.Tables[1].IsNull() == false)
                                {
                                    // Get address list
                                    userCheck.UserAddresses = userCredentialsds.Tables[1];
                                }

                                // No password is compared on this path; a successful SSO result
                                // plus at least one profile row authorizes the user.
                                userCheck.UserAuthorized = (userCheck.UserProfile.Rows.Count == 0 ? false : true);
                            }
                        }
                    }
                }
                else
                {
                    userCredentialsds = GetCustomerInfo(strUserName);

                    if (userCredentialsds.IsNull() == false && userCredentialsds.Tables.IsNull() == false && userCredentialsds.Tables.Count > 0)
                    {
                        userCheck.UserProfile = userCredentialsds.Tables[0];

                        if (userCredentialsds.Tables[1].IsNull() == false)
                        {
                            // Get address list
                            userCheck.UserAddresses = userCredentialsds.Tables[1];
                        }

                        if (userCheck.UserProfile.IsValid())
                        {
                            strStoredPassword = userCheck.UserProfile.Rows[0]["PASSWORD"].GetNullAsEmptyString();
                        }
                        // string.Equals is ordinal and case-sensitive, so the decrypted stored
                        // password must match the given one exactly.
                        isPasswordCorrect = CALNENIX.Common.Encryption.Decrypt(strStoredPassword).Equals(strPassword);
                        // An empty profile table forces false regardless of the comparison.
                        userCheck.UserAuthorized = (userCheck.UserProfile.Rows.Count == 0 ? false : isPasswordCorrect);
                    }
                }
            }
            catch (Exception ex)
            {
                _logger.ErrorException("Exception thrown inside MobileValidateUserCredentials.CheckUserAndReturnProfile - " + ex.Message, ex);
                throw ValidationHelpers.CreateException("Exception thrown while validating user credentials and building a valid profile");
            }
            return userCheck;
        }
        /// <summary>
        /// Builds the single name entry from LAST_NAME and FIRST_NAME; null columns become empty
        /// strings.
        /// </summary>
        private MobileProfileName BuildProfileName(DataRow profileRow)
        {
            MobileProfileName profileName = null;

            try
            {
                profileName = new MobileProfileName()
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
            return profileName;
        }
        /// <summary>
        /// With isRole set, returns four flags as bool strings (True or False): CONSTITUENT is
        /// always True, STAFF and MEMBER are True only when their column is exactly Y, and
        /// IsProfileEditable is True only when its column reads as 1. Otherwise it returns one
        /// entry without an Id whose Value is the ISPROFILEEDITABLE number as text, which
        /// BuildBaseProfile stores as ProfileEmails.
        /// </summary>
        private EntityCollection<MobileNameValues> BuildProfileEmailOrRoles(DataRow profileRow, bool isRole)
        {
            EntityCollection<MobileNameValues> col = null;
            try
            {
                col = new EntityCollection<MobileNameValues>();
                if (isRole)
                {
                    col.Add(new MobileNameValues()
                    {
                        Id = "CONSTITUENT",
                        Value = true.ToString(),
                        Primary = false
                    });

                    col.Add(new MobileNameValues()
                    {
                        Id = "STAFF",
                        Value = (profileRow["ISSTAFFMEMBER"].GetNullAsEmptyString().Equals("Y")).ToString(),
                        Primary = false
                    });

                    col.Add(new MobileNameValues()
                    {
                        Id = "MEMBER",
                        Value = (profileRow["ISMEMBER"].GetNullAsEmptyString().Equals("Y")).ToString(),
                        Primary = false
                    });
                    col.Add(new MobileNameValues()
                    {
                        Id = "IsProfileEditable",
                        Value = (profileRow["ISPROFILEEDITABLE"].GetNullAsZero() == 1).ToString(),
                        Primary = false
                    });
                    
                }
                else
                {
                    col.Add(new MobileNameValues()
                    {
                        Value = profileRow["ISPROFILEEDITABLE"].GetNullAsZero().ToString()
                    });
                }

            }
            catch (Exception ex)
            {
                _logger.ErrorException("Exception thrown inside MobileValidateUserCredentials.BuildProfileEmailOrRoles - " + ex.Message, ex);
                throw ValidationHelpers.CreateException("Exception thrown while building a profile role");
            }
            return col;
        }

        /// <summary>
        /// Runs MOBILE2_GET_USER_CREDENTIALS_BY_ID with master and sub ids;
        /// CheckUserAndReturnProfile reads table 0 as the profile and table 1 as addresses.
        /// </summary>
        private DataSet GetCustomerInfoById(string strMasterCustomerId, int subCustomerId)
        {
            IStoredProcedureRequest spr = null;
            IQueryResult res = null;
            QueryRequest req = null;
            string strSP = string.Empty;

            try
            {
                strSP = "MOBILE2_GET_USER_CREDENTIALS_BY_ID";
                spr = new StoredProcedureRequest(strSP);
                spr.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_MC_ID", strMasterCustomerId.GetNullAsEmptyString(), ParameterDirection.Input));
                spr.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_SC_ID", subCustomerId, ParameterDirection.Input));

                req = new QueryRequest(spr);
                res = Global.App.Execute(req);
            }
            catch (Exception ex)
            {
                _logger.ErrorException("Exception thrown inside MobileValidateUserCredentials.GetCustomerInfoById - " + ex.Message, ex);
                throw ValidationHelpers.CreateException("Exception thrown while fetching user credentials by customerId");
            }
            // The caller checks the returned dataset and its tables for null before using them.
            return res.DataSet;
        }

        /// <summary>
        /// Same pattern as the by-id lookup but keyed only on the user name; its profile row
        /// supplies the encrypted PASSWORD column compared by the caller.
        /// </summary>
        private DataSet GetCustomerInfo(string strUserName)
        {
            IStoredProcedureRequest spr = null;
            IQueryResult res = null;
            QueryRequest req = null;
            string strSP = string.Empty;

            try
            {
                strSP = "MOBILE2_GET_USER_CREDENTIALS";
                spr = new StoredProcedureRequest(strSP);
                spr.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_USER_ID", strUserName.GetNullAsEmptyString(), ParameterDirection.Input));

                req = new QueryRequest(spr);
                res = Global.App.Execute(req);
            }
            catch (Exception ex)
            {
                _logger.ErrorException("Exception thrown inside MobileValidateUserCredentials.GetCustomerInfo - " + ex.Message, ex);
                throw ValidationHelpers.CreateException("Exception thrown while fetching user credentials");
            }
            return res.DataSet;
        }

        /// <summary>
        /// Records a successful login for the user name; the query result is discarded.
        /// </summary>
        private void TrackValidLogins(string strUserName)
        {
            IStoredProcedureRequest spr = null;
            QueryRequest req = null;
            string strSP = string.Empty;

            try
            {
                strSP = "MOBILE2_TRACK_VALID_LOGINS";
                spr = new StoredProcedureRequest(strSP);
                spr.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_USER_ID", strUserName.GetNullAsEmptyString(), ParameterDirection.Input));

                req = new QueryRequest(spr);
                Global.App.Execute(req);
            }
            catch (Exception ex)
            {
                _logger.ErrorException("Exception thrown inside MobileValidateUserCredentials.GetCustomerInfo - " + ex.Message, ex);
                throw ValidationHelpers.CreateException("Exception thrown while fetching user credentials");
            }
        }
    }
    /// <summary>
    /// Carries the outcome of CheckUserAndReturnProfile; UserAuthorized defaults to false and both
    /// tables stay null when the lookups return nothing.
    /// </summary>
    internal class ReturnUserCheck
    {
        public bool UserAuthorized { get; set; }
        public DataTable UserProfile { get; set; }
        public DataTable UserAddresses { get; set; }
    }
}
