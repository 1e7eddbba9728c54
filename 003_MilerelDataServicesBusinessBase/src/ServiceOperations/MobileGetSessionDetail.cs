/*
 * Returns the detail of one session to a mobile client by running MOBILE2_GET_SESSION_DETAIL for
 * the requested session ID. When the procedure returns a table, DoProcess chooses a rate-structure
 * list from the customer fields and lets BuildResponse turn the rows into sessions priced from the
 * application cache. BuildResponse folds rows that share a product_id into one MobileSession and
 * gathers each distinct speaker from them. NoDataFound tells the caller whether a usable table
 * came back. Errors are logged with the serialized input and rethrown with a fixed message instead
 * of the exception text.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Extensions;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.DataServices.Serialization;
using Milerel.Logging;
using System;
using System.Linq;
using CALNENIX.API.CachedApplicationData;
using CALNENIX.SqlObjects;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    class MobileGetSessionDetail : IServiceOperationManager
    {
        private static Logger _logger = LogManager.GetCurrentClassLogger();
        /// <summary>
        /// The cast to MobileGetSessionDetailInput sits outside the try block, so a wrong entity
        /// type is not logged here.
        /// </summary>
        public BusinessEntity DoProcess(Milerel.Persistence.IBocStateProvider StateMgr, Milerel.DataServices.Common.Interfaces.BusinessEntity o)
        {
            MobileGetSessionDetailOutput output = new MobileGetSessionDetailOutput();
            var input = (MobileGetSessionDetailInput)o;
            string qrs = string.Empty;
            try
            {
                // A null sessionID is sent as 0 through GetSPRequest.
                IStoredProcedureRequest request = GetSPRequest("MOBILE2_GET_SESSION_DETAIL", input.sessionID);
                var resultSet = CALNENIX.Global.App.Execute(request);
                if (resultSet.Success && resultSet.DataSet != null && resultSet.DataSet.Tables.Count > 0)
                {
                    //Qualified Rate Structure Operations
                    //Check mcid is null. if yes, use default Rate Structure
                    //if mcid not null, use QRS passed in request, else get Qualified Rate Structure from product helper
                    if (string.IsNullOrEmpty(input.MasterCustomerId))
                    {
                        // Without a customer, the default rate structure of the configured default
                        // org and unit is used.
                        qrs = ApplicationDataCache.get_DefaultRateStructure(ConfigHelper.DefaultOrganizationId, ConfigHelper.DefaultOrganizationUnitId).RateStructure;
                    }
                    else
                    {
                        if (string.IsNullOrEmpty(input.QualifiedRateStructure))
                        {
                            // A null SubCustomerId is sent as 0, and the same customer pair fills
                            // both pairs of arguments.
                            qrs = ProductHelpers.GetQualifiedRateStructure(input.MasterCustomerId, input.SubCustomerId ?? 0, input.MasterCustomerId, input.SubCustomerId ?? 0);
                        }
                        else
                        {
                            qrs = input.QualifiedRateStructure;
                        }
                    }
                    output.SessionDetail = BuildResponse(resultSet.DataSet.Tables[0], qrs);
                    // NoDataFound is false whenever a table came back, even if that table has no
                    // rows and SessionDetail is empty.
                    output.NoDataFound = false;
                }
                else
                    output.NoDataFound = true;
            }


            catch (Exception ex)
            {
                _logger.ErrorException($"{Environment.NewLine} Exception Occured in 'MobileGetSessionDetail' Service Operation" + $"{Environment.NewLine}============================= The error description is : ", ex);
                _logger.Error($"{Environment.NewLine} Input Parameters for 'MobileGetSessionDetail' Service Operation are :" + $"{Environment.NewLine}============================={Environment.NewLine}{input.ToSerializedXml()}");
                // Callers get only this fixed message; the details are in the log lines above.
                throw ValidationHelpers.CreateException("An error occurred in the 'MobileGetSessionDetail' service operation.");
            }
            return output;
        }

        private IStoredProcedureRequest GetSPRequest(string spName, long? sessionID)
        {
            IStoredProcedureRequest spRequest = new StoredProcedureRequest(spName);
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@SESSION_ID", sessionID ?? 0, System.Data.ParameterDirection.Input));
            return spRequest;
        }

        /// <summary>
        /// Expects one row per session and speaker pair. The first row seen for a product_id
        /// decides the session fields, and later rows with the same ID only add speakers.
        /// </summary>
        public System.Data.Objects.DataClasses.EntityCollection<MobileSession> BuildResponse(System.Data.DataTable dtMain, string QRS)
        {
            int cnt = 0;
            System.Data.Objects.DataClasses.EntityCollection<MobileSession> resultEntityCollection = new System.Data.Objects.DataClasses.EntityCollection<MobileSession>();
            MobileSession obj = null;
            foreach (System.Data.DataRow dr in dtMain.Rows)
            {
                obj = new MobileSession();
                string mcid = string.Empty;
                // The product_id column supplies the session ID, and that ID is also used as the
                // product key for the price lookup below.
                obj.SessionID = dr["product_id"] != DBNull.Value ? Convert.ToInt64(dr["product_id"].ToString()) : 0;
                obj.Title = dr["short_name"].GetNullAsEmptyString();
                // Convert.ToString formats the dates with the current culture, so the text shape
                // depends on the server's culture settings.
                obj.StartDateTime = dr["start_date"] != DBNull.Value ? Convert.ToString(Convert.ToDateTime(dr["start_date"])) : string.Empty;
                obj.EndDateTime = dr["end_date"] != DBNull.Value ? Convert.ToString(Convert.ToDateTime(dr["end_date"])) : string.Empty;
                obj.Description = dr["text"].GetNullAsEmptyString();
                obj.OrgID = dr["org_id"].GetNullAsEmptyString();
                obj.OrgUnitID = dr["org_unit_id"].GetNullAsEmptyString();
                obj.MemberPrice = dr["memberprice"] != DBNull.Value ? Convert.ToDecimal(dr["memberprice"].ToString()) : 0;
                var baseCurrency = ProductHelpers.BaseCurrency;
                var listRS = ProductHelpers.ListRateStructure;
                var memRS = ProductHelpers.MemberRateStructure;

                // A price lookup is made for every row, including rows whose session is already in
                // the collection and whose new object is then dropped.
                var prodIDs = new string[] { obj.SessionID.ToString() };
                // Splits the trimmed list on commas and drops empty pieces, so "SM, STD" gives
                // "SM" and " STD".
                var rateStructures = QRS.Trim().Split(new[] { ',' }, StringSplitOptions.RemoveEmptyEntries);

                var priceFromCache = ApplicationDataCache.get_GetWebEnabledProductsWithPriceFromCache(prodIDs, rateStructures, baseCurrency, baseCurrency, listRS, memRS);
                obj.Price = priceFromCache[0].ListPrice;
                obj.MemberPrice = priceFromCache[0].MemberPrice;
                obj.YourPrice = priceFromCache[0].YourPrice;
                obj.YourPriceRateCode = priceFromCache[0].YourPriceRateCode;
                obj.YourPriceRateStructure = priceFromCache[0].YourPriceRateStructure;
                obj.Location = dr["assigned_room_id"].GetNullAsEmptyString();
                MobileCoords cords = new MobileCoords();
                cords.Cords = "34";
                MobileCoords cords2 = new MobileCoords();
                cords2.Cords = "45";

                System.Data.Objects.DataClasses.EntityCollection<MobileCoords> scords = new System.Data.Objects.DataClasses.EntityCollection<MobileCoords>();
                scords.Add(cords);
                scords.Add(cords2);
                obj.FloorPlan =  new System.Data.Objects.DataClasses.EntityCollection<MobileFloorPlan>() { new MobileFloorPlan() { Room = obj.Location, Image = "test.png", Coords =  scords} };
                // The search is linear in the sessions collected so far. When it finds a match,
                // the freshly built object is discarded and the existing one receives the speaker.
                var existing = resultEntityCollection.FirstOrDefault(s => s.SessionID == obj.SessionID);
                if (existing != null)
                {
                    obj = existing;
                }
                mcid = dr["master_customer_id"].GetNullAsEmptyString();
                // Rows with an empty master_customer_id add no speaker, so a session without any
                // speaker rows keeps SpeakerList null.
                if (!string.IsNullOrEmpty(mcid))
                {
                    if (obj.SpeakerList == null)
                    {
                        obj.SpeakerList = new System.Data.Objects.DataClasses.EntityCollection<MobileSpeaker>();
                    }
                    // Speakers are matched by exact MasterCustomerID, so rows (S1, A), (S1, B),
                    // (S1, A) give one session S1 with speakers A and B.
                    cnt = obj.SpeakerList.Count(c => c.MasterCustomerID.Equals(mcid));
                    if (cnt == 0)
                    {

                        obj.SpeakerList.Add(new MobileSpeaker()
                        {
                            MasterCustomerID = mcid,
                            SubCustomerID = dr["sub_customer_id"] != DBNull.Value ? Convert.ToInt32(dr["sub_customer_id"].ToString()) : 0,
                            Name = dr["label_name"].GetNullAsEmptyString(),
                            FirstName = dr["first_name"].GetNullAsEmptyString(),
                            LastName = dr["last_name"].GetNullAsEmptyString()
                        });
                    }
                }
                // Only a session not seen before is added, which keeps one entry per SessionID in
                // first-seen order.
                if (existing == null)
                {
                    resultEntityCollection.Add(obj);
                }
            }
            return resultEntityCollection;
        }
    }
}
