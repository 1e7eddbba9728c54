/*
 * Reports whether an email address is already registered in the SSO store, using the shared SSO
 * login manager. Any failure, including a missing manager, is rethrown as a validation exception
 * that carries the full exception text.
 */
using System;
using CALNENIX;

using Milerel.Logging;
using Milerel.Core;
using Milerel.Persistence;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Common.Helpers;
using Milerel.DataServices.Business.Base;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.DataServices.Business.Base.Helpers;

using CALNENIX.API.MSecure;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
	internal class CheckIfEmailExistsInSSO : IServiceOperationManager
	{
		#region IServiceOperationManager Members

		public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
		{

			EmailInput input = (EmailInput)o;
			GeneralBooleanOutput result = new GeneralBooleanOutput();
			string email = input.EmailId;

			try
			{
				SSOLoginManager loginManager = SSOManager.LoginManager;
				// This throw is inside the try, so the catch below wraps it again. The final
				// message repeats the text.
				if( loginManager == null )
				{
					throw ValidationHelpers.CreateException("Error encountered while checking if Email exists in SSO database."
															+ "Could not instantiate SSOLoginManager");	
				}
				// The email is passed through unchanged. It is not trimmed or checked here.
				result.ReturnValue = loginManager.DoesSSOEmailExist(email);
			}
			catch (Exception ex)
			{
				throw ValidationHelpers.CreateException(
					"Error encountered while checking if Email exists in SSO database."
					+ ex.ToString());
			}

			return result;
		}

		#endregion
	}
}
