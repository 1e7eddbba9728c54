/*
 * Builds a mobile profile response for one customer by running the stored procedure
 * MOBILE2_GET_PROFILE and mapping its result tables into entity objects. DoProcess sends the input
 * ids, staff flag and record type to the procedure. When the first table has a row, it calls
 * GetFullProfile, which reads table 0 for the main row, table 1 for addresses, table 2 for phones,
 * emails and URLs, and table 3 for the related contact when the record type is "C". DoProcess then
 * adds comma-joined and ordered code lists read from the cached application data, and picks
 * default countries. Each helper logs a failure and rethrows it as a generic validation exception,
 * which DoProcess catches, logs again and replaces with its own.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.Objects.DataClasses;
using System.Linq;
using System.Text;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.DataServices.Serialization;
using Milerel.Logging;


namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    /// <summary>
    /// Stateless apart from the static logger, so one instance can serve repeated DoProcess calls;
    /// each call builds its output from scratch.
    /// </summary>
    internal class MobileGetProfile : IServiceOperationManager
    {   
        /// <summary>
        /// Shared by every method except GetCommLocationList, which writes to the common Utils log
        /// instead.
        /// </summary>
        private static Logger _logger = LogManager.GetCurrentClassLogger();

        /// <summary>
        /// The BusinessEntity passed in must be a MobileGetProfileInput or the cast throws, which
        /// lands in the catch below. StateMgr is not read. If the procedure fails or returns no row
        /// in its first table, the output comes back with no entry added and none of the code lists
        /// or default countries set.
        /// </summary>
        public BusinessEntity DoProcess(Milerel.Persistence.IBocStateProvider StateMgr, BusinessEntity o)
        {
            MobileGetProfileInput param = null;
            MobileGetProfileOutput result = null;
            CALNENIX.SqlObjects.IStoredProcedureRequest apiRequest = null;
            CALNENIX.SqlObjects.IQueryResult apiResult = null;
            string milerelAddrId = string.Empty;
            
            try
            {
                // Cast inside the try so a wrong input type is logged and converted like any other
                // failure; param is then still null, which the catch checks before serializing it.
                param = (MobileGetProfileInput)o;
                result = new MobileGetProfileOutput();
                apiRequest = new CALNENIX.SqlObjects.StoredProcedureRequest("MOBILE2_GET_PROFILE");
                apiRequest.InvocationParameters.Add(new CALNENIX.SqlObjects.StoredProcedureParameterItem("@IP_MCID", param.MasterCustomerId, ParameterDirection.Input));
                // A null sub customer id is sent as 0, not as a database null; the requesting sub
                // customer id is treated the same way.
                apiRequest.InvocationParameters.Add(new CALNENIX.SqlObjects.StoredProcedureParameterItem("@IP_SCID", param.SubCustomerId.HasValue ? param.SubCustomerId.Value : 0, ParameterDirection.Input));
                apiRequest.InvocationParameters.Add(new CALNENIX.SqlObjects.StoredProcedureParameterItem("@IP_REQ_MCID", param.ReqMasterCustomerId, ParameterDirection.Input));
                apiRequest.InvocationParameters.Add(new CALNENIX.SqlObjects.StoredProcedureParameterItem("@IP_REQ_SCID", param.ReqSubCustomerId.HasValue ? param.ReqSubCustomerId.Value : 0 , ParameterDirection.Input));
                // Collapses the nullable flag to an integer: true gives 1, while false or null
                // gives 0.
                apiRequest.InvocationParameters.Add(new CALNENIX.SqlObjects.StoredProcedureParameterItem("@IP_IS_STAFF", (param.IsStaff.HasValue && param.IsStaff.Value) ? 1 : 0 , ParameterDirection.Input));
                apiRequest.InvocationParameters.Add(new CALNENIX.SqlObjects.StoredProcedureParameterItem("@IP_RECORD_TYPE", param.RecordType, ParameterDirection.Input));

                // Execution errors surface either as an exception, caught below, or as Success
                // being false, in which case the empty output is returned without logging.
                apiResult = CALNENIX.Global.App.Execute(apiRequest);

                if (apiResult.Success)
                {
                    // Only the first table's row count is checked. GetFullProfile then reads
                    // tables 1 and 2 unconditionally, and table 3 for record type "C", so the
                    // procedure must return those tables whenever table 0 has a row.
                    if (!apiResult.DataSet.Tables.IsNull() && apiResult.DataSet.Tables.Count > 0 && apiResult.DataSet.Tables[0].Rows.Count > 0)
                    {
                        // The profile is always the single entry, which is why the address lookups
                        // below use ElementAt(0).
                        result.Entry.Add(GetFullProfile(param, apiResult.DataSet));
                        // The String lists are "CODE:Description" pairs joined by commas, in cache
                        // order. The two CodeList properties are collections filtered the same way
                        // but sorted by DisplayOrder.
                        result.AddressTypeList = GetAppCodeList("CUS", "ADDRESS_TYPE");
                        result.NamePrefixList = GetAppCodeList("CUS", "NAME_PREFIX");
                        result.NamePrefixCodeList = GetAppCodeAndDescriptionList("CUS", "NAME_PREFIX");
                        result.NameSuffixList = GetAppCodeList("CUS", "NAME_SUFFIX");
                        result.NameSuffixCodeList = GetAppCodeAndDescriptionList("CUS", "NAME_SUFFIX");
                        // All three lists come from the same COMM_LOCATION code table, split by
                        // whether each code's Option5 text contains the given word.
                        result.CommunicationLocationList = GetCommLocationList("PHONE");
                        result.EmailLocationList = GetCommLocationList("EMAIL");
                        result.URLLocationList = GetCommLocationList("WEB");
                        // The organization's default country code is used. If it is empty, it is
                        // replaced with "USA" further down.
                        result.DefaultCountry = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_ApplicationOrganization(Milerel.DataServices.Business.Base.Helpers.ConfigHelper.DefaultOrganizationId).DefaultCountryCodeString;

                        // Find the Primary address for the person
                       MobileProfileAddresses default_address = result.Entry.ElementAt(0).Addresses.Where(x => { return (x.Primary ?? false) == true; }).FirstOrDefault();

                        // No Primary was found so get the first address.
                        if (default_address == null)
                        {
                            default_address = result.Entry.ElementAt(0).Addresses.FirstOrDefault();
                        }

                        // A profile with no addresses leaves DefaultCountryForPhone unset here, so
                        // the check below gives it "USA". For example, if the addresses have
                        // Priority_Seq 2 and 0, the second one is Primary and its country_code is
                        // used.
                        if (default_address != null)
                        {
                            result.DefaultCountryForPhone = default_address.Country;
                        }

                        // Set USA as the default Phone and address Country when the profile doesn't have these
                        if (string.IsNullOrEmpty(result.DefaultCountry))
                        {
                            result.DefaultCountry = "USA";
                        }
                        if (string.IsNullOrEmpty(result.DefaultCountryForPhone))
                        {
                            result.DefaultCountryForPhone = "USA";
                        }

                    }
                }
            }
            catch (Exception ex)
            {
                // Serializes the input, or logs an empty string when the cast failed, so the
                // failing request can be reproduced from the log.
                _logger.Error("Input Parameter : " + Environment.NewLine + (param.IsNull() ? "" : param.ToSerializedXml()));
                _logger.ErrorException("Exception thrown inside MobileGetProfile.DoProcess - " + ex.Message, ex);
                // The caller never sees the inner exception or message; details exist only in the
                // log written above.
                throw ValidationHelpers.CreateException("Exception thrown while fetching user profile");
            }

            return result;
        }


        /// <summary>
        /// Builds the single full profile from the procedure's DataSet, reading the main fields
        /// from the first row of table 0. Any failure, including one already wrapped by a helper,
        /// is logged and rethrown with this method's generic message.
        /// </summary>
        private MobileFullProfile GetFullProfile(MobileGetProfileInput param, DataSet dsMain)
        {
            MobileFullProfile profile = null;
            MobilePhoto photo = null;

            try
            {
                // Id joins the master id and sub id with a hyphen. For example, master "A1" with
                // sub 0 gives "A1-0", and with no sub id it gives "A1-". The two directory flags
                // are true only for an exact "Y", so null or lower-case values become false.
                profile = new MobileFullProfile
                {
                    Id = param.MasterCustomerId + "-" + (param.SubCustomerId.HasValue ? param.SubCustomerId.Value.ToString(): string.Empty),
                    MasterCustomerId = param.MasterCustomerId,
                    SubCustomerId = param.SubCustomerId.HasValue ? param.SubCustomerId.Value.ToString() : string.Empty,
                    OrganizationId = dsMain.Tables[0].Rows[0]["org_id"].GetNullAsEmptyString(),
                    OrganizationUnitId = dsMain.Tables[0].Rows[0]["org_unit_id"].GetNullAsEmptyString(),
                    PreferredCurrency = dsMain.Tables[0].Rows[0]["currency_code"].GetNullAsEmptyString(),
                    Type = dsMain.Tables[0].Rows[0]["record_type"].GetNullAsEmptyString(),
                    Credentials = dsMain.Tables[0].Rows[0]["name_credentials"].GetNullAsEmptyString(),
                    DisplayName = dsMain.Tables[0].Rows[0]["label_name"].GetNullAsEmptyString(),
                    IncludeInDirectory = dsMain.Tables[0].Rows[0]["Include_In_Directory_Flag"].GetNullAsEmptyString().Equals("Y") ? true : false,
                    IncludeInMobileDirectory = dsMain.Tables[0].Rows[0]["Include_In_Web_Mobile_Directory_Flag"].GetNullAsEmptyString().Equals("Y") ? true : false,
                    Name = GetNameComponents(dsMain.Tables[0].Rows[0]),
                    Addresses = GetAddressList(dsMain.Tables[1]),
                    PhoneNumbers = GetPhoneList(dsMain.Tables[2]),
                    Emails = GetURLOrEmailList(dsMain.Tables[2], "EMAIL"),
                    Urls = GetURLOrEmailList(dsMain.Tables[2], "WEB"),
                    JobTitle = dsMain.Tables[0].Rows[0]["PRIMARY_JOB_TITLE"].GetNullAsEmptyString() 
                   
                };
                

                // Profile Picture
                if (dsMain.Tables[0].Rows[0]["image_id"] != DBNull.Value)
                {
                    photo = new MobilePhoto();
                    // The file name is the image_id value plus ".profile.png". For example,
                    // image_id 42 gives "42.profile.png", combined with the configured customer
                    // image base URL. Photos stays unset when image_id is null.
                    photo.Value = Milerel.DataServices.Business.Base.Helpers.ModExtensions.URLCombine(Milerel.DataServices.Business.Base.Helpers.ConfigHelper.MobileCustomerImages, dsMain.Tables[0].Rows[0]["image_id"] + ".profile.png");
                    photo.Type = "profile";
                    profile.Photos = new EntityCollection<MobilePhoto>();
                    profile.Photos.Add(photo);
                }

                // Compay Information
                if (!dsMain.Tables[0].Rows[0].IsNull("company_name"))
                {
                    // Both a database null and an empty string leave Organization unset; only a
                    // non-empty company name creates the one-item collection.
                    if (dsMain.Tables[0].Rows[0].Field<string>("company_name").Length > 0)
                    {
                        profile.Organization = new EntityCollection<MobileProfileOrganization>();
                        profile.Organization.Add(new MobileProfileOrganization()
                        {
                            Name = dsMain.Tables[0].Rows[0].Field<string>("company_name")
                        });
                    }
                }

                // Company Contact
                if (param.RecordType.Equals("C"))
                {
                    // Table 3 is read only for this record type, so other record types do not need
                    // the procedure to return a fourth table.
                    profile.CompanyContact = GetCompanyContactInfo(dsMain.Tables[3]);
                }
            }
            catch (Exception ex)
            {
                _logger.ErrorException("Exception thrown while generating a full mobile profile - "  + ex.Message, ex);
                throw ValidationHelpers.CreateException("Exception thrown while generating a full mobile profile");
            }
            return profile;
        }

        /// <summary>
        /// Removes the words "Businessfax" and "Homefax" from a comma list and then merges one pair
        /// of doubled commas. For example, "Home,Businessfax,Work" becomes "Home,,Work" and then
        /// "Home,Work". A null argument throws and is rethrown as a generic exception.
        /// </summary>
        private string BuildCommListWithoutFax(string pstrCommList)
        {
            string sOut = string.Empty;
            try
            {
                sOut = pstrCommList.Replace("Businessfax", "");
                sOut = sOut.Replace("Homefax", "");
                sOut = sOut.Replace(",,", ",");
            }
            catch (Exception ex)
            {
                _logger.ErrorException("Exception thrown while building communication list without fax - " + ex.Message, ex);
                throw ValidationHelpers.CreateException("Exception thrown while creating building communication list without fax");
            }
            return sOut;
        }


        /// <summary>
        /// Has no try/catch, so a cache failure propagates straight to DoProcess's catch. It keeps
        /// only codes marked available to the web, sorted by DisplayOrder, as Code and Description
        /// pairs.
        /// </summary>
        private EntityCollection<CodeAndDescription> GetAppCodeAndDescriptionList(string subSystem, string type)
        {
            CALNENIX.API.ApplicationInfo.IApplicationCodes codes = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_ApplicationCodes(subSystem, type);
            var c = codes.Cast<CALNENIX.API.ApplicationInfo.IApplicationCode>()
                                   .Where(x => x.AvailableToWebFlag)
                                   .OrderBy(z => z.DisplayOrder)                                  
                                   .Select(y => new CodeAndDescription()
                                   {
                                       Code = y.Code,
                                       Description = y.Description
                                   }).ToEntityCollection<CodeAndDescription>();
            return c;

        }

        /// <summary>
        /// Returns web-available codes as one string such as "MR:Mister,MS:Miss", in the order the
        /// cache holds them, with no sorting. An empty result is an empty string, not null.
        /// </summary>
        private string GetAppCodeList(string subSystem, string type)
        {
            CALNENIX.API.ApplicationInfo.IApplicationCodes codes = null;
            List<string> excludeCodes = null;
            StringBuilder strbld = null;

            try
            {
                // prefix code list to exclude from return list
                excludeCodes = new List<string>();
                // These two codes are skipped only when the type is ADDRESS_TYPE. For prefix or
                // suffix lists they pass through if they are web-available.
                excludeCodes.Add("BLANK");
                excludeCodes.Add("SEASONAL");

                codes = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_ApplicationCodes(subSystem, type);
                strbld = new StringBuilder();
                // Index-based loop over the cached code collection; a count of zero skips it and
                // yields an empty string.
                for (int i = 0; i <= codes.Count - 1; i++)
                {
                    if (codes[i].AvailableToWebFlag)
                    {
                        if (string.Compare(type, "ADDRESS_TYPE") == 0 && excludeCodes.Contains(codes[i].Code))
                        {
                            continue; // skip excluded address type codes
                        }

                        // The comma is added before every item except the first, so there is no
                        // leading or trailing separator. Excluded codes are skipped before this
                        // check, so they leave no empty slot.
                        if (strbld.Length > 0)
                        {
                            strbld.Append(",");
                        }

                        if (string.Compare(type, "NAME_SUFFIX") == 0)
                        {
                            strbld.Append(string.Format("{0}:{1}", codes[i].Code, codes[i].Description));
                        }
                        else
                        {
                            strbld.Append(string.Format("{0}:{1}", codes[i].Code, codes[i].Description));
                        }
                    }
                }
            }
            catch (Exception ex)
            {
                _logger.ErrorException("Exception thrown while generating an application code list - " + ex.Message, ex);
                throw ValidationHelpers.CreateException("Exception thrown while generating an application code list");
            }
            return strbld.ToString();
        }


        /// <summary>
        /// Lists web-available COMM_LOCATION codes whose Option5 contains the given type word. This
        /// is a substring test, so a code whose Option5 lists both PHONE and EMAIL appears in both
        /// lists. It is case-sensitive.
        /// </summary>
        private string GetCommLocationList(string type)
        {
            CALNENIX.API.ApplicationInfo.IApplicationCodes codes = null;
            StringBuilder strbld = null;

            try
            {
                codes = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_ApplicationCodes("CUS", "COMM_LOCATION"); 
                strbld = new StringBuilder();
                for (int i = 0; i <= codes.Count - 1; i++)
                {
                    if (codes[i].AvailableToWebFlag)
                    {
                        // A code whose Option5 is null would throw here, ending the whole call
                        // through the catch.
                        if (codes[i].Option5.Contains(type))
                        {
                            // Every item is written with a leading comma, and the one before the
                            // first item is trimmed off on return. For example, ",H:Home,W:Work"
                            // becomes "H:Home,W:Work".
                            strbld.Append(string.Format(",{0}:{1}", codes[i].Code, codes[i].Description));
                        }
                    }
                }
            }
            catch (Exception ex)
            {
                Milerel.DataServices.Common.Helpers.Utils.WriteToLog("Exception thrown while generating an application code list - " + ex.Message, ex);
                throw ValidationHelpers.CreateException("Exception thrown while generating an application code list");
            }
            // TrimStart removes every leading comma, not just one. That is harmless here because
            // each item starts with a single comma.
            return strbld.ToString().TrimStart(',');
        }

        /// <summary>
        /// Maps each row of the address table to an address entity, one per row, in table order; an
        /// empty table gives an empty collection. The type and country descriptions are looked up
        /// in the application cache per row, and a failed lookup aborts the whole list.
        /// </summary>
        public EntityCollection<MobileProfileAddresses> GetAddressList(DataTable pdtAddress)
        {
            EntityCollection<MobileProfileAddresses> profileAddressCollection = null;
            List<Milerel.DataServices.EF.Model.Base.DataModel.MobileProfileAddresses> profileAddressList;
            
            try
            {
                 profileAddressList = (from dr in pdtAddress.AsEnumerable()
                                      select new Milerel.DataServices.EF.Model.Base.DataModel.MobileProfileAddresses()
                                      {
                                          // The id column is read as a decimal and turned into a
                                          // string, empty when null. Priority_Seq 0 marks the
                                          // Primary address, and a null or any other value is not
                                          // Primary. CanEdit is true only when company_mast_cust
                                          // is null. Formatted replaces each Environment.NewLine
                                          // with the two characters "/n".
                                          Id = DBNull.Value.Equals(dr["cus_address_id"]) ? string.Empty : Convert.ToString(dr.Field<decimal>("cus_address_id")),
                                          Type = dr["address_type_code"].GetNullAsEmptyString().ConvertToProperCase(),
                                          TypeDesc = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_ApplicationCode("CUS", "ADDRESS_TYPE", dr["address_type_code"].GetNullAsEmptyString()).Description,
                                          StreetAddress = dr["address_1"].GetNullAsEmptyString(),
                                          CanEdit = DBNull.Value.Equals(dr["company_mast_cust"]) ? true : false,
                                          Address2 = dr["address_2"].GetNullAsEmptyString(),                
                                          Address3 = dr["address_3"].GetNullAsEmptyString(),                
                                          Address4 = dr["address_4"].GetNullAsEmptyString(),                    
                                          Primary = DBNull.Value.Equals(dr["Priority_Seq"]) ? false : dr.Field<decimal>("Priority_Seq") == 0 ? true : false,
                                          Locality = dr["city"].GetNullAsEmptyString(),
                                          Region = dr["state"].GetNullAsEmptyString(),
                                          PostalCode = dr["postal_code"].GetNullAsEmptyString(),
                                          Country = dr["country_code"].GetNullAsEmptyString(),
                                          CountryDesc = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_Country(dr["country_code"].GetNullAsEmptyString()).CountryDescription,
                                          Formatted = dr["formatted_address"].GetNullAsEmptyString().Replace(Environment.NewLine,"/n"),
                                          Geo = GetProfileGeo(dr)                                      
                                      }).ToList();
                 // Materialized to a List first, so all lookups run inside this try and their
                 // errors are logged here.
                 profileAddressCollection = profileAddressList.ToEntityCollection<MobileProfileAddresses>();
            }
            catch (Exception ex)
            {
                _logger.ErrorException("Exception thrown while generating a list of profile addresses - "  + ex.Message, ex);
                throw ValidationHelpers.CreateException("Exception thrown while generating a list of profile addresses");
            }
            return profileAddressCollection;
        }

        /// <summary>
        /// Returns null, not an empty collection, when latitude is null. Otherwise it returns one
        /// entry with both coordinates as decimal strings, and an empty longitude when that column
        /// is null.
        /// </summary>
        private EntityCollection<MobileProfileGeo> GetProfileGeo(DataRow dr)
        {
            EntityCollection<MobileProfileGeo> geoList = null;
            // The latitude column must hold decimals; Field<decimal> throws on another type, and
            // the exception reaches GetAddressList's catch because this method has none.
            if (dr["latitude"] != DBNull.Value && dr.Field<decimal>("latitude").ToString().Length > 0)
            {
                 geoList = new EntityCollection<MobileProfileGeo>();
                 geoList.Add(new MobileProfileGeo()
                {
                    Latitude = dr.Field<decimal>("latitude").ToString(),
                    Longitude = DBNull.Value.Equals(dr["longitude"]) ? string.Empty : dr.Field<decimal>("longitude").ToString()
                });
            }
            return geoList;
        }

        /// <summary>
        /// Wraps the name fields of the main row in a one-item collection, or returns null if the
        /// row is null. Missing columns throw and are rethrown as a generic exception.
        /// </summary>
        private EntityCollection<MobileProfileName> GetNameComponents(DataRow pdrName)
        {
            EntityCollection<MobileProfileName> nameComponents = null;
            try
            {
                // The caller passes Rows[0], which throws earlier if there is no row, so in
                // practice this guard only matters for other callers.
                if (pdrName != null)
                {
                    nameComponents = new EntityCollection<MobileProfileName>();
                    nameComponents.Add(new MobileProfileName()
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
            return nameComponents;
        }

        /// <summary>
        /// Keeps only communication rows whose option_3 equals PHONE. Unlike the email and URL
        /// list, these rows are not sorted by primary flag, so they keep the table's order.
        /// </summary>
        private EntityCollection<MobilePhoneNumbers> GetPhoneList(DataTable dtComms)
        {
            EntityCollection<MobilePhoneNumbers> phoneList = null;
            StringBuilder strCommFilter = null;

            try
            {
                strCommFilter = new StringBuilder();
                // DataTable.Select filter syntax; the literal is fixed, so no caller text enters
                // the expression.
                strCommFilter.AppendFormat("(option_3 = '{0}')", "PHONE");
                 
                // Apply filter to data table
                List<DataRow> result = dtComms.Select(strCommFilter.ToString()).ToList();

                 // Id joins comm_type_code and comm_location_code with a comma, e.g. "PHONE,HOME".
                 // Primary is true only for an exact "Y". The phone's country code is copied
                 // through, which the email and URL entities do not carry.
                 phoneList = (from dr in result
                              select new Milerel.DataServices.EF.Model.Base.DataModel.MobilePhoneNumbers()
                                      {
                                          Id = dr["comm_type_code"].GetNullAsEmptyString() + "," + dr["comm_location_code"].GetNullAsEmptyString(),
                                          Value = dr["formatted_phone_address"].GetNullAsEmptyString(),
                                          Primary = dr["primary_flag"].GetNullAsEmptyString().Equals("Y"),
                                          Type = dr["comm_location_code"].GetNullAsEmptyString().ConvertToProperCase(),
                                          TypeDesc = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_ApplicationCode("CUS", "COMM_LOCATION", dr["comm_location_code"].GetNullAsEmptyString()).Description,
                                          Country = dr["country_code"].GetNullAsEmptyString()
                                      }).ToEntityCollection<MobilePhoneNumbers>();
            }
            catch (Exception ex)
            {
                _logger.ErrorException("Exception thrown while generating a list of Phone Numbers - " + ex.Message, ex);
                throw ValidationHelpers.CreateException("Exception thrown while generating a list of Phone Numbers");
            }
            return phoneList;
        }


        /// <summary>
        /// Serves both the EMAIL and WEB lists from the same communication table by filtering
        /// option_3 on the type passed in. The address text is read from the
        /// formatted_phone_address column for both.
        /// </summary>
        private EntityCollection<MobileNameValues> GetURLOrEmailList(DataTable dtComms, string Type)
        {
            EntityCollection<MobileNameValues> urlList = null;
            StringBuilder strCommFilter = null;

            try
            {
                strCommFilter = new StringBuilder();
                strCommFilter.AppendFormat("option_3 = '{0}'", Type);

                // Sorting primary_flag descending puts "Y" rows ahead of "N" rows, so the primary
                // email or URL comes first. The Type argument is placed into the filter unescaped,
                // so it must not contain a quote.
                List<DataRow> result = dtComms.Select(strCommFilter.ToString(), "primary_flag desc").ToList();

                 urlList = (from dr in result
                            select new Milerel.DataServices.EF.Model.Base.DataModel.MobileNameValues()
                                   {
                                       Id = dr["comm_type_code"].GetNullAsEmptyString() + "," + dr["comm_location_code"].GetNullAsEmptyString(),
                                       Value = dr["formatted_phone_address"].GetNullAsEmptyString(),
                                       Primary = dr["primary_flag"].GetNullAsEmptyString().Equals("Y"),
                                       Type = dr["comm_location_code"].GetNullAsEmptyString().ConvertToProperCase(),
                                       TypeDesc = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_ApplicationCode("CUS", "COMM_LOCATION", dr["comm_location_code"].GetNullAsEmptyString()).Description
                                   }).ToEntityCollection<MobileNameValues>();
            }
            catch (Exception ex)
            {
                _logger.ErrorException("Exception thrown while generating a list of URLS or Phone Numbers- " + ex.Message, ex);
                throw ValidationHelpers.CreateException("Exception thrown while generating a list of URLS or Phone Numbers");
            }
            return urlList;
        }


        /// <summary>
        /// Builds the related contact from the first row of table 3 only; any further rows are
        /// ignored. A null or empty table returns null, leaving CompanyContact unset.
        /// </summary>
        private EntityCollection<MobileCompanyContact> GetCompanyContactInfo(DataTable dt) 
        {
            EntityCollection<MobileCompanyContact> entityCollection = null;
            try
            {
                // The related sub id column is read as a decimal and converted to a string, or to
                // an empty string when null; the other fields become empty strings when null.
                if (!dt.IsNull() && dt.Rows.Count > 0)
                {
                    entityCollection = new EntityCollection<MobileCompanyContact>();
                    entityCollection.Add(new MobileCompanyContact()
                    {
                        MasterCustomerId = dt.Rows[0]["RELATED_MASTER_CUSTOMER_ID"].GetNullAsEmptyString(),
                        SubCustomerId = DBNull.Value.Equals(dt.Rows[0]["RELATED_SUB_CUSTOMER_ID"]) ? string.Empty : Convert.ToString(dt.Rows[0].Field<decimal>("RELATED_SUB_CUSTOMER_ID")),
                        Name = dt.Rows[0]["RELATED_NAME"].GetNullAsEmptyString(),
                        Email = dt.Rows[0]["PRIMARY_EMAIL_ADDRESS"].GetNullAsEmptyString(),
                        Phone = dt.Rows[0]["PRIMARY_PHONE"].GetNullAsEmptyString()
                    });
                }
            }
            catch (Exception ex)
            {
                _logger.ErrorException("Exception thrown while creating a MobileCompanyContract - " + ex.Message, ex);
                throw ValidationHelpers.CreateException("Exception thrown while creating a MobileCompanyContract");
            }
            return entityCollection;
        }

    }
}
