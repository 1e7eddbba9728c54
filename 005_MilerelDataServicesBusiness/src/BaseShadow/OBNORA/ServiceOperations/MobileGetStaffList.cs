/*
 * Lists the staff users of an organization from the MOBILE2_CONTACT_TRACKING_LOOKUPS stored
 * procedure. DoProcess fills in the configured default organization and unit when no organization
 * is given. It then builds the request with GetSPRequest, runs it through CALNENIX.Global.App and
 * maps the first result table through GetStaffList. When no rows come back, StaffList is left
 * unset. Exceptions are logged with the serialized input and rethrown through
 * ValidationHelpers.CreateException.
 */
using System;
using System.Linq;
using CALNENIX;
using CALNENIX.API.Core;
using CALNENIX.API.Interfaces;
using CALNENIX.API.WebInfo;
using CALNENIX.Constants;
using CALNENIX.Types.Security;
using CALNENIX.Enumerations;
using System.Data;

using Milerel.DataServices.Business;
using Milerel.DataServices.Business.Base;
using System.Data.Objects.DataClasses;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Common.MessageContracts;
using Milerel.DataServices.EF.Model.OBNORA;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.DataServices.Serialization;
using Milerel.DataServices.RuleManager;
using Milerel.DataServices.Entity.Business.Base;

using Milerel.Logging;
using CALNENIX.SqlObjects;
namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    //Temporary Internal Visibility
    internal class MobileGetStaffList : IServiceOperationManager
    {
        /// <summary>
        /// One logger shared by all instances, since it is static.
        /// </summary>
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        public BusinessEntity DoProcess(Milerel.Persistence.IBocStateProvider StateMgr, BusinessEntity o)
        {
            MobileGetStaffListOutput output = new MobileGetStaffListOutput();
            MobileGetStaffListInput input = (MobileGetStaffListInput)o;

            try
            {
                //if OrgID is empty , assigning default values
                if (string.IsNullOrEmpty(input.OrgID))
                {
                    // OrgUnitID is replaced together with OrgID even if the caller supplied one.
                    // The input object itself is changed, so any logged input shows the default
                    // values.
                    input.OrgID = ConfigHelper.DefaultOrganizationId;
                    input.OrgUnitID = ConfigHelper.DefaultOrganizationUnitId;

                }
               IStoredProcedureRequest storedProcRequest = GetSPRequest("MOBILE2_CONTACT_TRACKING_LOOKUPS" ,input.OrgID, input.OrgUnitID);
               IQueryResult result = CALNENIX.Global.App.Execute(storedProcRequest);

               // A failed call, a missing table or an empty first table all leave StaffList at its
               // initial value.
               if (result.Success && result.DataSet != null && result.DataSet.Tables.Count >0 && result.DataSet.Tables[0].Rows.Count > 0)
               {
                   output.StaffList = GetStaffList(result.DataSet.Tables[0]);
               }
            }
            catch (Exception Ex)
            {
                // The log text names MobileGetContactLookups, so search logs under that name for
                // this operation.
                _logger.ErrorException(string.Format("{0} Exception Occured in 'MobileGetContactLookups' Service Operation{0}============================= The error description is : {1}", Environment.NewLine, Ex.Message), Ex);
                _logger.Error("{0} Input Parameters for 'MobileGetContactLookups' Service Operation are :{0}============================={0}{1}", System.Environment.NewLine, input.ToSerializedXml());
                // The full exception text, stack trace included, becomes the message of the
                // exception that is thrown.
                throw ValidationHelpers.CreateException(Ex.ToString());
            }



            return output;
        }

        /// <summary>
        /// Returns null when dt.IsValid() is false. Otherwise each row becomes one MobileStaff,
        /// with DBNull user_id or user_name turned into empty strings.
        /// </summary>
        private EntityCollection<MobileStaff> GetStaffList( DataTable dt)
        {
            EntityCollection<MobileStaff> staffList = null;
           if (dt.IsValid())
           {

               staffList = dt.AsEnumerable()
                          .Select(dr => new MobileStaff()
                          {
                              StaffId = dr["user_id"] != DBNull.Value ? dr["user_id"].ToString() : string.Empty,
                              StaffName = dr["user_name"] != DBNull.Value ? dr["user_name"].ToString() : string.Empty,
                          })
                          .ToEntityCollection<MobileStaff>();
           }
            return staffList;
        }

        #region Helper Method
        /// <summary>
        /// Because this method is internal static, other code in the assembly can reuse it. Both
        /// values are passed through unchanged, null included.
        /// </summary>
        internal static IStoredProcedureRequest GetSPRequest(string spName, string orgID , string OrgUnitID)
        {
            IStoredProcedureRequest apiRequest = new StoredProcedureRequest(spName);
            apiRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ORG_ID",orgID,System.Data.ParameterDirection.Input));
            apiRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ORG_UNIT_ID",OrgUnitID,System.Data.ParameterDirection.Input));
            return apiRequest;
        }


        #endregion
    }
}
