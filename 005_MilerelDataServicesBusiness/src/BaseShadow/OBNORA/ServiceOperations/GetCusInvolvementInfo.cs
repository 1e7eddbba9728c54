/*
 * Looks up one customer by master and sub customer id in the organisation given by the input, then
 * asks that customer for its involvement data. The involvement rows are turned into a
 * CusInvolvements list, one entry per row. DoProcess returns null in three cases: the input is not
 * a CusInvolvementInfoInput, no customer matches, or the involvement data has no rows. Dates are
 * parsed with the culture named by the DefaultLanguage app setting.
 */
namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    using System;

    using Milerel.DataServices.EF.Model.OBNORA.DataModel;
    using Milerel.Logging;
    using Milerel.DataServices.Common.Interfaces;
    using Milerel.DataServices.Business.Base.Helpers;
    using System.Data;
    using Milerel.DataServices.Business.Base;
    using CALNENIX.API.CustomerInfo;
    using CALNENIX.Configuration;
    using CALNENIX.API.ApplicationInfo;
    using System.Configuration;
    using System.Globalization;
    
  
    
    internal class GetCusInvolvementInfo : IServiceOperationManager
    {
       static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        #region Execute
        /// <summary>
        /// The state provider argument is not read. Input fields only choose the organisation, the
        /// unit and the customer.
        /// </summary>
        public BusinessEntity DoProcess(Milerel.Persistence.IBocStateProvider stateMgr, BusinessEntity o)
        {
            _logger.Trace("GetCusInvolvementInfo.DoProcess started"); 
    
            // The "as" cast means an input of any other type returns null instead of throwing.
            CusInvolvementInfoInput input = o as CusInvolvementInfoInput; 
            
            if (input == null)
            {
              return null; 
            }

            // Opens a read-only customer collection scoped to the input's organisation and unit.
            // Nothing is loaded until Fill runs.
            ICustomers customers =
               (ICustomers)CALNENIX.Global.GetCollectionReadOnly(input.OrgId, input.OrgUnitId,
                                                                              CALNENIX.Enumerations.NamespaceEnum.CustomerInfo,
                                                                              CustomerInfoApIStrings.APIString_Customers);

            customers.Filter.Add("MasterCustomerId", CALNENIX.Enumerations.QueryOperatorEnum.Equal, input.MasterCustomerId);
            // A missing sub customer id is sent as "0", so null and 0 select the same customer. A
            // value of 3 is sent as "3".
            customers.Filter.Add("SubCustomerId", CALNENIX.Enumerations.QueryOperatorEnum.Equal, (input.SubCustomerId??0).ToString());
            customers.Fill();

            // Only the first matching customer is used if the filter returns more than one.
            ICustomer customer = customers.Count > 0 ? customers[0] : null; 

            if (customer == null)
            {
              _logger.Trace(string.Format("GetCusInvolvementInfo.DoProcess exited as Customer not found based on input MCID:{0},OrgId:{1},OrgUnitId:{2}",input.MasterCustomerId, input.OrgId, input.OrgUnitId)); 
              return null; 
            }


            // The involvement rows come back as a DataSet. Only its first table is read below.
            DataSet ds = customer.GetInvolvementInfo(true);

            // A null DataSet, a DataSet with no tables, or an empty first table all fall through
            // to the null return at the end.
            if (ds != null && ds.Tables.Count > 0 && ds.Tables[0].Rows.Count > 0)
            {

                CusInvolvements cusInvolvements = new CusInvolvements();

                // Built once per call and shared by every date conversion in the loop. If the
                // DefaultLanguage setting is missing, the CultureInfo constructor throws.
                CultureInfo _DefCulture = new CultureInfo(ConfigurationManager.AppSettings["DefaultLanguage"]);

                foreach (DataRow ciRow in ds.Tables[0].Rows)
                {

                    // Each column maps to one property. DBNull gives null, and date columns also
                    // give null when their text is blank. Otherwise dates are parsed with the
                    // default culture, so its day and month order decides how a string is read.
                    // Integer columns go through Convert.ToInt32, which throws on text that is not
                    // numeric.
                    CusInvolvementInfo cusInvolvementInfo = new CusInvolvementInfo()
                    {

                        AdditionalReference = ciRow.IsNull("ADDITIONAL_REFERENCE") ? (int?)null : Convert.ToInt32(ciRow["ADDITIONAL_REFERENCE"]),
                        BeginDate = ciRow.IsNull("BEGIN_DATE") ? (DateTime?)null : !string.IsNullOrWhiteSpace(ciRow["BEGIN_DATE"].ToString())? Convert.ToDateTime(ciRow["BEGIN_DATE"],_DefCulture):(DateTime?)null,
                        CycleEndDate = ciRow.IsNull("CYCLE_END_DATE") ? (DateTime?)null :!string.IsNullOrWhiteSpace(ciRow["CYCLE_END_DATE"].ToString())? Convert.ToDateTime(ciRow["CYCLE_END_DATE"],_DefCulture):(DateTime?)null,
                        FulfillStatusCode = ciRow.IsNull("FULFILL_STATUS_CODE") ? null : Convert.ToString(ciRow["FULFILL_STATUS_CODE"]),
                        GraceDate = ciRow.IsNull("GRACE_DATE") ? (DateTime?)null : !string.IsNullOrWhiteSpace(ciRow["GRACE_DATE"].ToString()) ?Convert.ToDateTime(ciRow["GRACE_DATE"],_DefCulture):(DateTime?)null,
                        Membership = ciRow.IsNull("MEMBERSHIP") ? null : Convert.ToString(ciRow["MEMBERSHIP"]),
                        RecordTypeCode = ciRow.IsNull("RECORD_TYPE_CODE") ? null : Convert.ToString(ciRow["RECORD_TYPE_CODE"]),
                        Reference = ciRow.IsNull("REFERENCE") ? null : Convert.ToString(ciRow["REFERENCE"]),
                        SortOrder = ciRow.IsNull("SORT_ORDER") ? (int?)null : Convert.ToInt32(ciRow["SORT_ORDER"]),
                        StatusDescription = ciRow.IsNull("STATUS_DESCR") ? null : Convert.ToString(ciRow["STATUS_DESCR"]),
                        VIPCommitteePriority = ciRow.IsNull("VIP_COMMITTEE_PRIORITY") ? (int?)null : Convert.ToInt32(ciRow["VIP_COMMITTEE_PRIORITY"]),
                    };

                    // Rows are added in the order the DataSet returns them. SORT_ORDER is copied
                    // but not used for ordering here.
                    cusInvolvements.Involvements.Add(cusInvolvementInfo);
                }

                _logger.Trace(string.Format("GetCusInvolvementInfo.DoProcess exited with output for input MCID:{0},OrgId:{1},OrgUnitId:{2}", input.MasterCustomerId, input.OrgId, input.OrgUnitId)); 
                return cusInvolvements; 


            }

            _logger.Trace(string.Format("GetCusInvolvementInfo.DoProcess exited with null as output for input MCID:{0},OrgId:{1},OrgUnitId:{2}", input.MasterCustomerId, input.OrgId, input.OrgUnitId)); 
          
            // The caller cannot tell this null apart from the null returned for a missing
            // customer.
            return null; //If no rows found, exit gracefully. 
        }
        #endregion
    }
}
