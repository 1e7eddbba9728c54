/*
 * Loads the details of one session through MOBILE2_GET_SESSION_DETAIL and returns it as
 * MobileSession entries with speakers and prices for a rate structure. DoProcess runs the
 * procedure built by GetSPRequest and chooses the qualified rate structure. It then passes the
 * first table and that rate structure to BuildResponse. BuildResponse merges rows that repeat a
 * session into one entry and collects each row's speaker. It also looks up each row's prices in
 * ApplicationDataCache.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.Objects.DataClasses;
using System.Linq;

using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.DataServices.Serialization;
using Milerel.Logging;
using Milerel.Persistence;

using CALNENIX.API.CachedApplicationData;
using CALNENIX.API.WebInfo;
using static CALNENIX.Global;
using CALNENIX.SqlObjects;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    /// <summary>
    /// Service operation class to perform custom business operation MobileGetSessionDetail
    /// </summary>
    internal class MobileGetSessionDetail : IServiceOperationManager
    {
        /// <summary>
        /// A single static logger is shared by all calls of this operation.
        /// </summary>
        static Logger _logger = LogManager.GetCurrentClassLogger();

        /// <summary>
        /// Returns NoDataFound true when the procedure fails or returns no tables; otherwise one
        /// MobileSession per session in the first table.
        /// </summary>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            // Creating output entity to return.
            MobileGetSessionDetailOutput mosOP = new MobileGetSessionDetailOutput();

            // The cast is outside the try, so an input of the wrong type propagates as an
            // InvalidCastException and is neither logged nor wrapped.
            MobileGetSessionDetailInput mosIP = (MobileGetSessionDetailInput)o;

            string qualifiedRateStructure = string.Empty;

            try
            {
                IStoredProcedureRequest request = GetSPRequest("MOBILE2_GET_SESSION_DETAIL", mosIP.sessionID);
                IQueryResult result = App.Execute(request);

                // A result whose first table has zero rows still lands here, giving NoDataFound
                // false and an empty SessionDetail.
                if (result.Success && result.DataSet != null && result.DataSet.Tables.Count > 0)
                {
                    #region Rate Structure
                    // The choice goes in three steps. With no customer, the default organization's
                    // rate structure is used. With a customer but no supplied value, the structure
                    // is computed for that customer, with SubCustomerId 0 when absent. Otherwise
                    // the caller's value is used as given.
                    if (string.IsNullOrEmpty(mosIP.MasterCustomerId))
                    {
                        qualifiedRateStructure = ApplicationDataCache.get_DefaultRateStructure(Milerel.DataServices.Business.Base.Helpers.ConfigHelper.DefaultOrganizationId, Milerel.DataServices.Business.Base.Helpers.ConfigHelper.DefaultOrganizationUnitId).RateStructure;
                    }
                    else if (string.IsNullOrEmpty(mosIP.QualifiedRateStructure))
                    {
                        // The same customer ids are passed in both customer positions of the
                        // helper.
                        qualifiedRateStructure = ProductHelpers.GetQualifiedRateStructure(mosIP.MasterCustomerId, mosIP.SubCustomerId.GetValueOrDefault(0), mosIP.MasterCustomerId, mosIP.SubCustomerId.GetValueOrDefault(0));
                    }
                    else
                    {
                        qualifiedRateStructure = mosIP.QualifiedRateStructure;
                    }
                    #endregion

                    mosOP.SessionDetail = BuildResponse(result.DataSet.Tables[0], qualifiedRateStructure);

                    mosOP.NoDataFound = false;
                }
                else
                {
                    mosOP.NoDataFound = true;
                }
            }
            catch (Exception ex)
            {
                // Both the exception and the serialized input go to the log before the generic
                // exception is thrown.
                _logger.ErrorException(string.Format("{0} Exception Occured in 'MobileGetSessionDetail' Service Operation{0}============================= The error description is : ", Environment.NewLine), ex);
                _logger.Error("{0} Input Parameters for 'MobileGetSessionDetail' Service Operation are :{0}============================={0}{1}", Environment.NewLine, mosIP.ToSerializedXml());
                // The details are logged above; the caller receives a general message only.
                throw ValidationHelpers.CreateException("An error occurred in the 'MobileGetSessionDetail' service operation.");
            }
            return mosOP;
        }

        /// <summary>
        /// A missing session id is sent as 0.
        /// </summary>
        private IStoredProcedureRequest GetSPRequest(string spName, long? sessionID)
        {
            IStoredProcedureRequest request = new StoredProcedureRequest(spName);

            request.InvocationParameters.Add(new StoredProcedureParameterItem("@SESSION_ID", sessionID.HasValue ? sessionID.Value : 0, ParameterDirection.Input));
            return request;
        }

        /// <summary>
        /// Returns sessions in the order each product_id first appears. A table with no rows gives
        /// an empty collection rather than null.
        /// </summary>
        public EntityCollection<MobileSession> BuildResponse(DataTable dtMain, string QRS)
        {
            int count = 0;

            EntityCollection<MobileSession> entityCollection = new EntityCollection<MobileSession>();
            MobileSession item = null;
            string BASE_CURRENCY, LIST_RATE_STRUCTURE, MEMBER_RATE_STRUCTURE;

            foreach (DataRow dr in dtMain.Rows)
            {
                item = new MobileSession();
                string mcid = string.Empty;

                // product_id is converted through its string form, so any value whose text Int64
                // can parse is accepted. The lookup happens before this row's item is added, so it
                // only finds earlier rows.
                item.SessionID = dr["product_id"] != System.DBNull.Value ? Convert.ToInt64(dr["product_id"].ToString()) : 0;
                MobileSession existing = entityCollection.FirstOrDefault(s => s.SessionID == item.SessionID);
                item.Title = dr["short_name"].GetNullAsEmptyString();
                // Converted to text with the current culture's default date format, or an empty
                // string when null.
                item.StartDateTime = dr["start_date"] != System.DBNull.Value ? Convert.ToString(Convert.ToDateTime(dr["start_date"])) : string.Empty;
                item.EndDateTime = dr["end_date"] != System.DBNull.Value ? Convert.ToString(Convert.ToDateTime(dr["end_date"])) : string.Empty;
                item.Description = dr["text"].GetNullAsEmptyString();
                item.OrgID = dr["org_id"].GetNullAsEmptyString();
                item.OrgUnitID = dr["org_unit_id"].GetNullAsEmptyString();
                // This value is replaced by the cached MemberPrice a few lines below.
                item.MemberPrice = dr["memberprice"] != System.DBNull.Value ? Convert.ToDecimal(dr["memberprice"].ToString()) : 0;

                #region product_price
                BASE_CURRENCY = ProductHelpers.BaseCurrency;
                LIST_RATE_STRUCTURE = ProductHelpers.ListRateStructure;
                MEMBER_RATE_STRUCTURE = ProductHelpers.MemberRateStructure;

                // The rate structure list is trimmed only at its ends and then split on commas,
                // with empty entries dropped. For example, "A,,B" gives ["A","B"], but "A, B"
                // gives ["A"," B"]. The lookup runs for every row, including repeat rows for a
                // session whose item is later discarded.
                ITmarWebProductViewList productsWithPrice = ApplicationDataCache.get_GetWebEnabledProductsWithPriceFromCache((new string[]{item.SessionID.ToString()}), QRS.Trim().Split(new[] { ',' }, StringSplitOptions.RemoveEmptyEntries), BASE_CURRENCY, BASE_CURRENCY, LIST_RATE_STRUCTURE, MEMBER_RATE_STRUCTURE);

                // Reads the first entry of the lookup, so the lookup has to return at least one
                // product for this session.
                item.Price = productsWithPrice[0].ListPrice;
                item.MemberPrice= productsWithPrice[0].MemberPrice;
                item.YourPrice = productsWithPrice[0].YourPrice;
                item.YourPriceRateCode = productsWithPrice[0].YourPriceRateCode;
                item.YourPriceRateStructure = productsWithPrice[0].YourPriceRateStructure;
                #endregion

                item.Location = dr["assigned_room_id"].GetNullAsEmptyString();

                // Placeholder floor plan coordinates.
                EntityCollection<MobileCoords> coords = new EntityCollection<MobileCoords>();
                coords.Add(new MobileCoords() { Cords = "34"});
                coords.Add(new MobileCoords() { Cords = "45" });
                // The room name is the row's assigned_room_id, and the image and coordinates are
                // fixed values.
                item.FloorPlan = new EntityCollection<MobileFloorPlan>() { new MobileFloorPlan() { Room = item.Location, Image = "test.png", Coords = coords } };

                mcid = dr["master_customer_id"].GetNullAsEmptyString();

                // A later row for a session already collected only adds its speaker to that session.
                if (existing != null)
                {
                    // Everything read from this repeat row, prices included, is dropped except the
                    // speaker columns below.
                    item = existing;
                }

                if (!(string.IsNullOrEmpty(mcid)))
                {
                    // Rows for a session already collected reuse its list, so the duplicate
                    // check below skips a speaker already added to that session.
                    if (item.SpeakerList == null)
                    {
                        item.SpeakerList = new EntityCollection<MobileSpeaker>();
                    }
                    // Speakers are matched on MasterCustomerID alone, case-sensitively. Two rows
                    // with the same master id but different sub ids therefore add only the first
                    // speaker.
                    count = (from c in item.SpeakerList where c.MasterCustomerID.Equals(mcid) select c).Count();

                    if (count == 0)
                    {
                        item.SpeakerList.Add(new MobileSpeaker()
                        {
                            MasterCustomerID = mcid,
                            SubCustomerID = dr["sub_customer_id"] != System.DBNull.Value ? Convert.ToInt32(dr["sub_customer_id"].ToString()) : 0,
                            Name = dr["label_name"].GetNullAsEmptyString(),
                            FirstName = dr["first_name"].GetNullAsEmptyString(),
                            LastName = dr["last_name"].GetNullAsEmptyString()
                        });
                    }
                }
                // One entry per session; repeated rows only add speakers.
                if (existing == null)
                {
                    entityCollection.Add(item);
                }
            }
            return entityCollection;
        }
    }
}
