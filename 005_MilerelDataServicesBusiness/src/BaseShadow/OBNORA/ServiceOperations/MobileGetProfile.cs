/*
 * Builds a mobile profile for one customer by running the MOBILE2_GET_PROFILE stored procedure and
 * mapping its result tables into a MobileGetProfileOutput, along with comma-separated lookup lists
 * read from the cached application codes. DoProcess casts the incoming entity, sets six procedure
 * parameters, and fills the output only when the first result table has at least one row.
 * GetFullProfile then reads table 0 for the header row, table 1 for addresses, table 2 for all
 * communications and, for record type "C", table 3 for the company contact. Most helpers catch any
 * exception, log it and throw a new exception with a generic message, so callers see only that
 * message. No instance state is shared; the only static member is the logger.
 */
using System;
using System.Linq;
using System.Data;
using System.Data.Objects.DataClasses;
using Milerel.Core;
using Milerel.DataServices.Business.Base;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Common.Services;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.DataServices.Serialization;
using System.Collections.Generic;
using System.Text;
using Milerel.DataServices.Common.Helpers;
using Milerel.Logging;
using CALNENIX.API.ApplicationInfo;
using CALNENIX.API;
using CALNENIX.SqlObjects;
using CALNENIX.Shared;
using static CALNENIX.Global;
using CALNENIX.DALFactory;
using CALNENIX.API.CachedApplicationData;
using System.Security.Cryptography;
using System.Data.Objects;
using Milerel.DataServices.Common;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    /// <summary>
    /// Service operation whose entry point is DoProcess; GetAddressList is also public and can map
    /// any address table with the same columns.
    /// </summary>
    internal class MobileGetProfile : IServiceOperationManager
    {
        /// <summary>
        /// Shared by every instance; GetCommLocationList logs through Utils.WriteToLog instead.
        /// </summary>
        static Logger _logger = LogManager.GetCurrentClassLogger();

        /// <summary>
        /// The argument must be a MobileGetProfileInput, otherwise the cast throws inside the try
        /// and surfaces as the generic exception. When the procedure fails or returns no header
        /// row, the output is returned without a profile entry, lookup lists or default countries.
        /// </summary>
        public BusinessEntity DoProcess(Persistence.IBocStateProvider StateMgr, BusinessEntity o)
        {
            MobileGetProfileInput poinput = null;
            MobileGetProfileOutput output = null;
            IStoredProcedureRequest ospr = null;
            IQueryResult odRes = null;
            string strCommList = string.Empty;

            try
            {

                poinput = (MobileGetProfileInput)o;

                output = new MobileGetProfileOutput();
                ospr = new StoredProcedureRequest("MOBILE2_GET_PROFILE");

                ospr.InvocationParameters.Add(
                    new StoredProcedureParameterItem("@IP_MCID", poinput.MasterCustomerId)
                );
                // A missing optional id is sent as 0, so a null SubCustomerId becomes @IP_SCID =
                // 0.
                ospr.InvocationParameters.Add(
                    new StoredProcedureParameterItem("@IP_SCID", poinput.SubCustomerId.HasValue ? poinput.SubCustomerId.Value : 0)
                );
                ospr.InvocationParameters.Add(
                    new StoredProcedureParameterItem("@IP_REQ_MCID", poinput.ReqMasterCustomerId)
                );
                ospr.InvocationParameters.Add(
                    new StoredProcedureParameterItem("@IP_REQ_SCID", poinput.ReqSubCustomerId.HasValue ? poinput.ReqSubCustomerId.Value : 0)
                );
                // Null and false both map to 0; only an explicit true sends 1.
                ospr.InvocationParameters.Add(
                    new StoredProcedureParameterItem("@IP_IS_STAFF", poinput.IsStaff.HasValue && poinput.IsStaff.Value ? 1 : 0)
                );
                ospr.InvocationParameters.Add(
                    new StoredProcedureParameterItem("@IP_RECORD_TYPE", poinput.RecordType)
                );

                odRes = App.Execute(ospr);

                // All four conditions must hold before anything is mapped. Only table 0 is checked
                // here; GetFullProfile indexes tables 1 and 2 (and 3 for record type "C")
                // directly, so a shorter result set ends in the caught exception.
                if (odRes.Success && !odRes.DataSet.Tables.IsNull() && odRes.DataSet.Tables.Count > 0 && odRes.DataSet.Tables[0].Rows.Count > 0)
                {
                    // The profile added here is read back below as the first element of Entry to
                    // pick the phone country.
                    output.Entry.Add(GetFullProfile(poinput, odRes.DataSet));
                    // These lists are strings of "CODE:Description" pairs joined by commas; the
                    // CodeList properties below carry the same codes as structured pairs sorted by
                    // display order.
                    output.AddressTypeList = GetAppCodeList("CUS", "ADDRESS_TYPE");
                    output.NamePrefixList = GetAppCodeList("CUS", "NAME_PREFIX");
                    output.NamePrefixCodeList = GetAppCodeAndDescriptionList("CUS", "NAME_PREFIX");
                    output.NameSuffixList = GetAppCodeList("CUS", "NAME_SUFFIX");
                    output.NameSuffixCodeList = GetAppCodeAndDescriptionList("CUS", "NAME_SUFFIX");
                    output.CommunicationLocationList = GetCommLocationList("PHONE");
                    output.EmailLocationList = GetCommLocationList("EMAIL");
                    output.URLLocationList = GetCommLocationList("WEB");
                    output.DefaultCountry = ApplicationDataCache.get_ApplicationOrganization(ConfigHelper.DefaultOrganizationId).DefaultCountryCodeString;

                    // The phone country comes from the primary address, falling back to the first
                    // address in table order; with no addresses it stays unset and takes the
                    // default below.
                    var oMobileProfileAddresses = output.Entry.ElementAt(0).Addresses.Where(x => x.Primary == true).FirstOrDefault();
                    if (oMobileProfileAddresses == null)
                    {
                        oMobileProfileAddresses = output.Entry.ElementAt(0).Addresses.FirstOrDefault();
                    }
                    if (oMobileProfileAddresses != null)
                    {
                        output.DefaultCountryForPhone = oMobileProfileAddresses.Country;
                    }

                    // Both defaults fall back to "USA" when null or empty, for example when the
                    // default organization has no default country code.
                    if (string.IsNullOrEmpty(output.DefaultCountry))
                        output.DefaultCountry = "USA";

                    if (string.IsNullOrEmpty(output.DefaultCountryForPhone))
                        output.DefaultCountryForPhone = "USA";
                }
            }
            catch (Exception ex)
            {
                // poinput is still null if the cast failed, so IsNull guards the serialization;
                // the input is logged as XML to help reproduce the call.
                _logger.Error("Input Parameter : " + Environment.NewLine +
                   (poinput.IsNull() ? "" : poinput.ToSerializedXml()));

                _logger.ErrorException("Exception thrown inside MobileGetProfile.DoProcess - " + ex.Message, ex);
                // The original exception is replaced by a generic one; its details survive only in
                // the log.
                throw ValidationHelpers.CreateException("Exception thrown while fetching user profile");
            }

            return output;
        }

        /// <summary>
        /// Every scalar field is read from the first row of table 0. Id joins the ids with a
        /// hyphen: MasterCustomerId "000123" with SubCustomerId 0 gives "000123-0", and a null
        /// SubCustomerId gives "000123-" with a trailing hyphen.
        /// </summary>
        private MobileFullProfile GetFullProfile(MobileGetProfileInput param, DataSet dsMain)
        {
            MobileFullProfile entry = null;
            MobilePhoto ophoto = null;

            try
            {
                entry = new MobileFullProfile();
                entry.Id = string.Concat(param.MasterCustomerId, "-", param.SubCustomerId.HasValue ? param.SubCustomerId.Value.ToString() : string.Empty);
                entry.MasterCustomerId = param.MasterCustomerId;
                entry.SubCustomerId = param.SubCustomerId.HasValue ? param.SubCustomerId.Value.ToString() : string.Empty;
                entry.OrganizationId = dsMain.Tables[0].Rows[0]["org_id"].GetNullAsEmptyString();
                entry.OrganizationUnitId = dsMain.Tables[0].Rows[0]["org_unit_id"].GetNullAsEmptyString();
                entry.PreferredCurrency = dsMain.Tables[0].Rows[0]["currency_code"].GetNullAsEmptyString();
                entry.Type = dsMain.Tables[0].Rows[0]["record_type"].GetNullAsEmptyString();
                entry.Credentials = dsMain.Tables[0].Rows[0]["name_credentials"].GetNullAsEmptyString();
                entry.DisplayName = dsMain.Tables[0].Rows[0]["label_name"].GetNullAsEmptyString();
                // Both directory flags are true only for an exact "Y"; "N", lowercase "y" and null
                // (read as empty) all give false.
                entry.IncludeInDirectory = (dsMain.Tables[0].Rows[0]["Include_In_Directory_Flag"].GetNullAsEmptyString().Equals("Y") ? true : false);
                entry.IncludeInMobileDirectory = (dsMain.Tables[0].Rows[0]["Include_In_Web_Mobile_Directory_Flag"].GetNullAsEmptyString().Equals("Y") ? true : false);
                entry.Name = GetNameComponents(dsMain.Tables[0].Rows[0]);
                // Tables 1 and 2 are the address and communication tables; table 2 is filtered
                // three times by its option_3 column into phones, emails and URLs.
                entry.Addresses = GetAddressList(dsMain.Tables[1]);
                entry.PhoneNumbers = GetPhoneList(dsMain.Tables[2]);
                entry.Emails = GetURLOrEmailList(dsMain.Tables[2], "EMAIL");
                entry.Urls = GetURLOrEmailList(dsMain.Tables[2], "WEB");
                entry.JobTitle = dsMain.Tables[0].Rows[0]["PRIMARY_JOB_TITLE"].GetNullAsEmptyString();

                // A photo is added only when image_id is not null; its URL combines the configured
                // image base with the id plus ".profile.png", so image_id 42 yields a path ending
                // "42.profile.png". Otherwise Photos is not assigned here.
                if (dsMain.Tables[0].Rows[0]["image_id"] != System.DBNull.Value)
                {
                    ophoto = new MobilePhoto();
                    ophoto.Value = ModExtensions.URLCombine(ConfigHelper.MobileCustomerImages, dsMain.Tables[0].Rows[0]["image_id"].ToString() + ".profile.png");
                    ophoto.Type = "profile";
                    entry.Photos = new EntityCollection<MobilePhoto>();
                    entry.Photos.Add(ophoto);
                }

                // An organization entry is created only for a non-null, non-empty company_name;
                // Field<string> requires that column to be typed as string.
                if (!dsMain.Tables[0].Rows[0].IsNull("company_name") && dsMain.Tables[0].Rows[0].Field<string>("company_name").Length > 0)
                {
                    entry.Organization = new EntityCollection<MobileProfileOrganization>();
                    entry.Organization.Add(new MobileProfileOrganization
                    {
                        Name = dsMain.Tables[0].Rows[0].Field<string>("company_name")
                    });
                }

                // Only record type "C" reads table 3; a null RecordType throws here and becomes
                // the generic exception.
                if (param.RecordType.Equals("C"))
                {
                    entry.CompanyContact = GetCompanyContactInfo(dsMain.Tables[3]);
                }

            }
            catch (Exception ex)
            {
                _logger.ErrorException("Exception thrown while generating a full mobile profile - " + ex.Message, ex);
                throw ValidationHelpers.CreateException("Exception thrown while generating a full mobile profile");
            }

            return entry;
        }

        /// <summary>
        /// Removes the "Businessfax" and "Homefax" tokens, case-sensitively, then collapses doubled
        /// commas in one pass: "Home,Businessfax,Work" becomes "Home,,Work" and then "Home,Work". A
        /// removed token at either end leaves its comma, so "Homefax,Work" gives ",Work".
        /// </summary>
        private string BuildCommListWithoutFax(string pstrCommList)
        {
            string strCommList = string.Empty;
            try
            {
                strCommList = pstrCommList.Replace("Businessfax", "");
                strCommList = strCommList.Replace("Homefax", "");
                strCommList = strCommList.Replace(",,", ",");
            }
            catch (Exception ex)
            {
                _logger.ErrorException("Exception thrown while building communication list without fax - " + ex.Message, ex);
                throw ValidationHelpers.CreateException("Exception thrown while creating building communication list without fax");
            }

            return strCommList;
        }

        /// <summary>
        /// Keeps only codes available to the web, ordered by DisplayOrder. There is no try/catch
        /// here, so a failure passes unchanged to the catch in DoProcess.
        /// </summary>
        private EntityCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.CodeAndDescription> GetAppCodeAndDescriptionList(string subSystem, string type)
        {
            var appCollection = ApplicationDataCache.get_ApplicationCodes(subSystem, type);
            EntityCollection<CodeAndDescription> finalList = (from x in appCollection.Cast<IApplicationCode>()
                                                        where x.AvailableToWebFlag == true
                                                        orderby x.DisplayOrder
                                                        select new CodeAndDescription() { Code = x.Code, Description = x.Description }).ToEntityCollection();
            return finalList;
        }

        /// <summary>
        /// Walks the cached codes in cache order, keeping those available to the web. BLANK and
        /// SEASONAL are skipped only when the type is ADDRESS_TYPE. Each kept code is written as
        /// "Code:Description", for example "HOME:Home,WORK:Work".
        /// </summary>
        private string GetAppCodeList(string subSystem, string type)
        {
            IApplicationCodes oAppCodes = null;
            List<string> ignoreAddressTypeCodes = null;
            StringBuilder strSB = null;

            try
            {
                ignoreAddressTypeCodes = new List<string>();
                ignoreAddressTypeCodes.Add("BLANK");
                ignoreAddressTypeCodes.Add("SEASONAL");
                oAppCodes = (IApplicationCodes)ApplicationDataCache.get_ApplicationCodes(subSystem, type);
                strSB = new StringBuilder();
                for (int i = 0; i <= oAppCodes.Count - 1; i++)
                {
                    if (oAppCodes[i].AvailableToWebFlag)
                    {
                        if (string.Compare(type, "ADDRESS_TYPE") == 0 && ignoreAddressTypeCodes.Contains(oAppCodes[i].Code))
                            continue;
                        // The separator goes before every item after the first, so the result
                        // never starts or ends with a comma, and an empty code list returns "".
                        if (strSB.Length > 0)
                        {
                            strSB.Append(",");
                        }
                        if (string.Compare(type, "NAME_SUFFIX") == 0)
                        {
                            strSB.Append(string.Format("{0}:{1}", oAppCodes[i].Code, oAppCodes[i].Description));
                        }
                        else
                        {
                            strSB.Append(string.Format("{0}:{1}", oAppCodes[i].Code, oAppCodes[i].Description));
                        }
                    }
                }
            }
            catch (Exception ex)
            {
                _logger.ErrorException("Exception thrown while generating an application code list - " + ex.Message, ex);
                throw ValidationHelpers.CreateException("Exception thrown while generating an application code list");
            }

            return strSB.ToString();
        }

        /// <summary>
        /// Reads the CUS COMM_LOCATION codes and keeps those available to the web whose Option5
        /// contains the requested type as a substring, so an Option5 of "PHONE,EMAIL" matches both
        /// PHONE and EMAIL. A null Option5 throws and becomes the generic exception.
        /// </summary>
        private string GetCommLocationList(string type)
        {
            IApplicationCodes oAppCodes = null;
            StringBuilder strSB = null;

            try
            {
                oAppCodes = (IApplicationCodes)ApplicationDataCache.get_ApplicationCodes("CUS", "COMM_LOCATION");
                strSB = new StringBuilder();
                for (int i = 0; i <= oAppCodes.Count - 1; i++)
                {
                    if (oAppCodes[i].AvailableToWebFlag && oAppCodes[i].Option5.Contains(type))
                    {
                        // Each item is written with a leading comma, giving
                        // ",HOME:Home,WORK:Work"; the TrimStart on return strips the first one.
                        strSB.Append(string.Format(",{0}:{1}", oAppCodes[i].Code, oAppCodes[i].Description));
                    }
                }
            }
            catch (Exception ex)
            {
                Common.Helpers.Utils.WriteToLog("Exception thrown while generating an application code list - " + ex.Message, ex);
                throw ValidationHelpers.CreateException("Exception thrown while generating an application code list");
            }

            return strSB.ToString().TrimStart(',');
        }

        /// <summary>
        /// Maps each address row, in table order, to one MobileProfileAddresses. The numeric
        /// columns are read with Field&lt;decimal&gt;, so they must be typed as decimal. An address
        /// is Primary only when Priority_Seq is non-null and exactly 0, and CanEdit is true only
        /// when company_mast_cust is null.
        /// </summary>
        public EntityCollection<MobileProfileAddresses> GetAddressList(DataTable pdtAddress)
        {
            EntityCollection<MobileProfileAddresses> colMPAddress = null;

            try
            {
                // Returns null when latitude is null. A decimal's string form is never empty, so
                // every non-null latitude yields one Geo entry; a null longitude becomes an empty
                // string.
                Func<DataRow, EntityCollection<MobileProfileGeo>> GetProfileGeo = dr =>
                {
                    EntityCollection<MobileProfileGeo> colGeo = null;

                    if (dr["latitude"] != System.DBNull.Value)
                    {
                        decimal latitude = dr.Field<decimal>("latitude");
                        if (latitude.ToString().Length > 0)
                        {
                            colGeo = new EntityCollection<MobileProfileGeo>();
                            colGeo.Add(new MobileProfileGeo()
                            {
                                Latitude = dr.Field<decimal>("latitude").ToString(),
                                Longitude = System.DBNull.Value.Equals(dr["longitude"]) ? string.Empty : dr.Field<decimal>("longitude").ToString()
                            });
                        }
                    }
                    return colGeo;
                };

                // Type is the proper-cased address type code, while TypeDesc and CountryDesc come
                // from the cache by the raw codes.
                colMPAddress = pdtAddress.AsEnumerable().Select(dr => new MobileProfileAddresses()
                {
                    Id = System.DBNull.Value.Equals(dr["cus_address_id"]) ? string.Empty : Convert.ToString(dr.Field<decimal>("cus_address_id")),
                    Type = dr["address_type_code"].GetNullAsEmptyString().ConvertToProperCase(),
                    TypeDesc = ApplicationDataCache.get_ApplicationCode("CUS", "ADDRESS_TYPE", dr["address_type_code"].GetNullAsEmptyString()).Description,
                    StreetAddress = dr["address_1"].GetNullAsEmptyString(),
                    CanEdit = System.DBNull.Value.Equals(dr["company_mast_cust"]),
                    Address2 = dr["address_2"].GetNullAsEmptyString(),
                    Address3 = dr["address_3"].GetNullAsEmptyString(),
                    Address4 = dr["address_4"].GetNullAsEmptyString(),
                    Primary = !System.DBNull.Value.Equals(dr["Priority_Seq"]) && dr.Field<decimal>("Priority_Seq") == 0.0M,
                    Locality = dr["city"].GetNullAsEmptyString(),
                    Region = dr["state"].GetNullAsEmptyString(),
                    PostalCode = dr["postal_code"].GetNullAsEmptyString(),
                    Country = dr["country_code"].GetNullAsEmptyString(),
                    CountryDesc = ApplicationDataCache.get_Country(dr["country_code"].GetNullAsEmptyString()).CountryDescription,
                    Formatted = dr["formatted_address"].GetNullAsEmptyString().Replace(Environment.NewLine, "/n"),
                    Geo = GetProfileGeo(dr)
                }).ToEntityCollection();

            }
            catch (Exception ex)
            {
                _logger.ErrorException("Exception thrown while generating a list of profile addresses - " + ex.Message, ex);
                throw ValidationHelpers.CreateException("Exception thrown while generating a list of profile addresses");
            }

            return colMPAddress;
        }

        /// <summary>
        /// Returns a one-element collection built from the header row, or null when the row is
        /// null; DoProcess always passes the first row of table 0.
        /// </summary>
        private EntityCollection<MobileProfileName> GetNameComponents(DataRow pdrName)
        {
            EntityCollection<MobileProfileName> tempName = null;
            try
            {
                if (pdrName != null)
                {
                    tempName = new EntityCollection<MobileProfileName>();
                    tempName.Add(new MobileProfileName
                    {
                        FamilyName = pdrName["last_name"].GetNullAsEmptyString(),
                        GivenName = pdrName["first_name"].GetNullAsEmptyString(),
                        Formatted = pdrName["label_name"].GetNullAsEmptyString(),
                        MiddleName = pdrName["middle_name"].GetNullAsEmptyString(),
                        HonorificSuffix = pdrName["name_suffix"].GetNullAsEmptyString(),
                        HonorificPrefix = pdrName["name_prefix"].GetNullAsEmptyString()
                    });
                }
            }
            catch (Exception ex)
            {
                _logger.ErrorException("Exception thrown while generating a MobileProfileName - " + ex.Message, ex);
                throw ValidationHelpers.CreateException("Exception thrown while generating a MobileProfileName");
            }
            return tempName;
        }

        /// <summary>
        /// Picks the communication rows whose option_3 is PHONE and keeps them in table order, with
        /// no sort, unlike emails and URLs.
        /// </summary>
        private EntityCollection<MobilePhoneNumbers> GetPhoneList(DataTable dtComms)
        {
            EntityCollection<MobilePhoneNumbers> colPhoneNumbers = null;

            StringBuilder strWhereClause = null;

            try
            {
                strWhereClause = new StringBuilder();
                strWhereClause.AppendFormat("(option_3 = '{0}')", "PHONE");
                List<DataRow> dr = dtComms.Select(strWhereClause.ToString()).ToList<DataRow>();

                // Id joins the type and location codes with a comma, so codes T and L give "T,L".
                // Primary is true only for an exact "Y".
                colPhoneNumbers = dr.Select(dr1 => new MobilePhoneNumbers()
                {
                    Id = (dr1["comm_type_code"].GetNullAsEmptyString() + "," + dr1["comm_location_code"].GetNullAsEmptyString()),
                    Value = dr1["formatted_phone_address"].GetNullAsEmptyString(),
                    Primary = dr1["primary_flag"].GetNullAsEmptyString().Equals("Y"),
                    Type = dr1["comm_location_code"].GetNullAsEmptyString().ConvertToProperCase(),
                    TypeDesc = ApplicationDataCache.get_ApplicationCode("CUS", "COMM_LOCATION", dr1["comm_location_code"].GetNullAsEmptyString()).Description,
                    Country = dr1["country_code"].GetNullAsEmptyString()

                }).ToEntityCollection();


            }
            catch (Exception ex)
            {
                _logger.ErrorException("Exception thrown while generating a list of Phone Numbers - " + ex.Message, ex);
                throw ValidationHelpers.CreateException("Exception thrown while generating a list of Phone Numbers");
            }
            return colPhoneNumbers;
        }

        /// <summary>
        /// Filters on option_3 equal to the given Type, which is placed inside quotes in the filter
        /// expression; the callers pass the fixed strings EMAIL and WEB. Rows are sorted by
        /// primary_flag descending, so "Y" rows come before "N" rows. The address itself is still
        /// read from the formatted_phone_address column.
        /// </summary>
        private EntityCollection<MobileNameValues> GetURLOrEmailList(DataTable dtComms, string Type)
        {
            EntityCollection<MobileNameValues> colURLEmails = null;

            StringBuilder strWhereClause = null;

            try
            {
                strWhereClause = new StringBuilder();
                strWhereClause.AppendFormat("option_3 = '{0}'", Type);

                colURLEmails = dtComms.Select(strWhereClause.ToString(), "primary_flag desc").ToList<DataRow>().Select(dr => new MobileNameValues()
                {
                    Id = dr["comm_type_code"].GetNullAsEmptyString() + "," + dr["comm_location_code"].GetNullAsEmptyString(),
                    Value = dr["formatted_phone_address"].GetNullAsEmptyString(),
                    Primary = dr["primary_flag"].GetNullAsEmptyString().Equals("Y"),
                    Type = dr["comm_location_code"].GetNullAsEmptyString().ConvertToProperCase(),
                    TypeDesc = ApplicationDataCache.get_ApplicationCode("CUS", "COMM_LOCATION", dr["comm_location_code"].GetNullAsEmptyString()).Description
                }).ToEntityCollection();

            }
            catch (Exception ex)
            {
                _logger.ErrorException("Exception thrown while generating a list of URLS or Phone Numbers- " + ex.Message, ex);
                throw ValidationHelpers.CreateException("Exception thrown while generating a list of URLS or Phone Numbers");
            }
            return colURLEmails;
        }
        
        /// <summary>
        /// Uses only the first row of the table and ignores any others. A null or empty table
        /// returns null, leaving the profile without a company contact.
        /// </summary>
        private EntityCollection<MobileCompanyContact> GetCompanyContactInfo(DataTable dt)
        {
            EntityCollection<MobileCompanyContact> ccList = null;
            try
            {
                if (!dt.IsNull() && dt.Rows.Count > 0)
                {
                    ccList = new EntityCollection<MobileCompanyContact>();

                    ccList.Add(new MobileCompanyContact
                    {
                        MasterCustomerId = dt.Rows[0]["RELATED_MASTER_CUSTOMER_ID"].GetNullAsEmptyString()
                        ,SubCustomerId = System.DBNull.Value.Equals(dt.Rows[0]["RELATED_SUB_CUSTOMER_ID"]) ? string.Empty : Convert.ToString(dt.Rows[0].Field<decimal>("RELATED_SUB_CUSTOMER_ID"))
                        , Name = dt.Rows[0]["RELATED_NAME"].GetNullAsEmptyString()
                        , Email = dt.Rows[0]["PRIMARY_EMAIL_ADDRESS"].GetNullAsEmptyString()
                        , Phone = dt.Rows[0]["PRIMARY_PHONE"].GetNullAsEmptyString()
                    });
                }
            }
            catch (Exception ex)
            {
                _logger.ErrorException("Exception thrown while creating a MobileCompanyContract - " + ex.Message, ex);
                throw ValidationHelpers.CreateException("Exception thrown while creating a MobileCompanyContract");
            }

            return ccList;
        }
    }
}
