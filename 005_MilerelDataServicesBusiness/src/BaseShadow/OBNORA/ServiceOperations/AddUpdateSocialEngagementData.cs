/*
 * Adds or updates a customer's social score by running the CRM360_Add_Social_Data stored
 * procedure. DoProcess passes the input fields to GetSPRequest, which maps them to procedure
 * parameters. DoProcess then runs the request through the CALNENIX application and reports its
 * Success flag as a boolean. A failed call returns false and is logged at debug level only. It
 * does not throw.
 */
namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
	using System;

	using Milerel.Logging;
	using Milerel.Persistence;
	using Milerel.DataServices.Common.Interfaces;
	using Milerel.DataServices.Business.Base;
	using CALNENIX.SqlObjects;
	using StoredProcedureRequest = CALNENIX.SqlObjects.StoredProcedureRequest;
	using Milerel.DataServices.EF.Model.OBNORA.DataModel;
	using Milerel.DataServices.Business.Base.Helpers;
	using CALNENIX;

	/// <summary>
	/// Service operation for AddUpdateSocialEngagementDataInput. The cast in DoProcess throws for
	/// any other input, and no catch wraps that failure.
	/// </summary>
	internal class AddUpdateSocialEngagementData : IServiceOperationManager
	{
		static private readonly Logger _logger = LogManager.GetCurrentClassLogger();

		public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
		{
			GeneralBooleanOutput result = new GeneralBooleanOutput();
			AddUpdateSocialEngagementDataInput input = (AddUpdateSocialEngagementDataInput)o;
			var request = GetSPRequest("CRM360_Add_Social_Data", input.CusSocialScoreId, input.MasterCustomerId, input.SubCustomerId, input.SocialScoreTypeCode, input.SocialScoreTypeSubCode, input.SocialScoreDescription, input.SocialScore, input.Comments, input.AddOper, input.AddDate, input.ModOper, input.ModDate);
			IQueryResult spResult = Global.App.Execute(request);

			// The stored procedure's Success flag becomes ReturnValue directly, and nothing from
			// the procedure's output is read.
			if (spResult.Success)
			{
				result.ReturnValue = true;
				if (_logger.IsDebugEnabled)
				{
					_logger.Debug("Stored Procedure request for CRM360_Add_Social_Data was successful");
				}
			}
			else
			{
				result.ReturnValue = false;
				if (_logger.IsDebugEnabled)
				{
					_logger.Debug("Stored Procedure request for CRM360_Add_Social_Data failed");
				}
			}
			return result;
		}

		/// <summary>
		/// Parameters are added in a fixed order. Null ids become 0: a null CusSocialScoreId is
		/// sent as 0, and a score id of 42 is sent as int 42. Operators and dates follow their own
		/// rules below.
		/// </summary>
		private IStoredProcedureRequest GetSPRequest(string spName, long? cusSocScoreId, string mcId, int? scId, string socScoreTypeCode, string socScoreTypeSubCode, string socScoreDescr, string socScore, string comments, string addOper, DateTime? addDate, string modOper, DateTime? modDate)
		{
			var request = new StoredProcedureRequest(spName);
			request.InvocationParameters.Add(new StoredProcedureParameterItem("@CUS_Social_Score_ID", cusSocScoreId.HasValue ? (int)cusSocScoreId.Value : 0, System.Data.ParameterDirection.Input));
			request.InvocationParameters.Add(new StoredProcedureParameterItem("@Master_Customer_ID", mcId, System.Data.ParameterDirection.Input));
			request.InvocationParameters.Add(new StoredProcedureParameterItem("@Sub_Customer_ID", scId.HasValue ? scId.Value : 0, System.Data.ParameterDirection.Input));
			request.InvocationParameters.Add(new StoredProcedureParameterItem("@Social_Score_Type_Code", socScoreTypeCode, System.Data.ParameterDirection.Input));
			request.InvocationParameters.Add(new StoredProcedureParameterItem("@Social_Score_Type_SubCode", socScoreTypeSubCode, System.Data.ParameterDirection.Input));
			request.InvocationParameters.Add(new StoredProcedureParameterItem("@Social_Score_Descr", socScoreDescr, System.Data.ParameterDirection.Input));
			request.InvocationParameters.Add(new StoredProcedureParameterItem("@Social_Score", socScore, System.Data.ParameterDirection.Input));
			request.InvocationParameters.Add(new StoredProcedureParameterItem("@Comments", comments, System.Data.ParameterDirection.Input));
			// A null or empty addOper is replaced with the operator computed from the current HTTP
			// request.
			if (!string.IsNullOrEmpty(addOper))
			{
				request.InvocationParameters.Add(new StoredProcedureParameterItem("@AddOper", addOper, System.Data.ParameterDirection.Input));
			}
			else
			{
				request.InvocationParameters.Add(new StoredProcedureParameterItem("@AddOper", Milerel.DataServices.Common.Helpers.Utils.ComputedAddModOperFromHttpRequest, System.Data.ParameterDirection.Input));
			}

			// The add and mod dates are left out of the call entirely when ModExtensions.IsNull
			// reports them as null. They are not sent as nulls.
			if(!Milerel.DataServices.Business.Base.Helpers.ModExtensions.IsNull(addDate))
			{
				request.InvocationParameters.Add(new StoredProcedureParameterItem("@AddDate", addDate.Value, System.Data.ParameterDirection.Input));
			}

			// ModOper is always passed as given, with no fallback, unlike AddOper.
			request.InvocationParameters.Add(new StoredProcedureParameterItem("@ModOper", modOper, System.Data.ParameterDirection.Input));

			if(!Milerel.DataServices.Business.Base.Helpers.ModExtensions.IsNull(modDate))
			{
				request.InvocationParameters.Add(new StoredProcedureParameterItem("@ModDate", modDate.Value, System.Data.ParameterDirection.Input));
			}

			if (_logger.IsDebugEnabled)
			{
				_logger.Debug("Generated {0} Stored Procedure request", spName);
			}

			return (IStoredProcedureRequest)request;
		}
	}
}
