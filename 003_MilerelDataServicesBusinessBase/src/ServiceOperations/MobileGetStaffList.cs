/*
 * Looks up staff id and name pairs for an organization and unit by running a stored procedure and
 * mapping its first result table. DoProcess fills in default organization ids when none are given,
 * builds the request through GetSPRequest, and executes it. It passes the first table to
 * GetStaffList only if the call succeeded and that table has rows; otherwise StaffList is left
 * unassigned and no error is raised. Any exception is logged along with the serialized input and
 * then rethrown as a validation exception.
 */
using System;
using System.Data;
using System.Data.Objects.DataClasses;
using System.Linq;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Exceptions;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.DataServices.Serialization;
using Milerel.Logging;
using Milerel.Persistence;
using static CALNENIX.Global;
using CALNENIX.SqlObjects;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
	internal class MobileGetStaffList : IServiceOperationManager
	{
		private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

		public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
		{
			MobileGetStaffListOutput objOutput = new MobileGetStaffListOutput();
			MobileGetStaffListInput objInput = (MobileGetStaffListInput)o;

			try
			{
				IQueryResult objresult = null;
				
				// Both ids are replaced when only OrgID is empty, so a caller-supplied OrgUnitID
				// is overwritten in that case.
				if (string.IsNullOrEmpty(objInput.OrgID))
				{
					objInput.OrgID = ConfigHelper.DefaultOrganizationId;
					objInput.OrgUnitID = ConfigHelper.DefaultOrganizationUnitId;
				}
				IStoredProcedureRequest objSpRequest = GetSPRequest("MOBILE2_CONTACT_TRACKING_LOOKUPS", objInput.OrgID, objInput.OrgUnitID);
				objresult = App.Execute(objSpRequest);
				// A failed call, a missing DataSet or an empty first table all return the output
				// without a staff list rather than throwing.
				if (objresult.Success && objresult.DataSet != null && objresult.DataSet.Tables.Count > 0)
				{
					if (objresult.DataSet.Tables[0].Rows.Count > 0)
						objOutput.StaffList = GetStaffList(objresult.DataSet.Tables[0]);
				}
			}
			catch (Exception ex)
			{
				_logger.ErrorException(string.Format("{0} Exception Occured in 'MobileGetContactLookups' Service Operation{0}============================= The error description is : {1}", Environment.NewLine, ex.Message), ex);
				_logger.Error("{0} Input Parameters for 'MobileGetContactLookups' Service Operation are :{0}=============================" +
								"{0}{1}",
								Environment.NewLine,
								objInput.ToSerializedXml());
				// The full exception text, including the stack trace, becomes the message of the
				// rethrown exception.
				throw ValidationHelpers.CreateException(ex.ToString());
			}
			return objOutput;
		}

		/// <summary>
		/// A DBNull column maps to an empty string; a row with user_id 42 and a null user_name
		/// gives StaffId "42" and StaffName "". The result is null when IsValid rejects the table.
		/// </summary>
		private EntityCollection<MobileStaff> GetStaffList(DataTable dt)
		{
			EntityCollection<MobileStaff> listStaff = null;
			if (dt.IsValid())
			{
				listStaff =
					dt.AsEnumerable()
						.Select(dr => new MobileStaff
						{
							StaffId = ((dr["user_id"] != System.DBNull.Value) ? dr["user_id"].ToString() : string.Empty),
							StaffName = ((dr["user_name"] != System.DBNull.Value) ? dr["user_name"].ToString() : string.Empty)
						}).ToEntityCollection();
			}
			return listStaff;
		}

		internal static IStoredProcedureRequest GetSPRequest(string spName, string orgID, string OrgUnitID)
		{
			IStoredProcedureRequest objSpRequest = new StoredProcedureRequest(spName);
			objSpRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ORG_ID", orgID, ParameterDirection.Input));
			objSpRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ORG_UNIT_ID", OrgUnitID, ParameterDirection.Input));
			return objSpRequest;
		}
	}
}
