/*
 * Answers every authorization request with success, whatever input it gets.
 */
using Milerel.Persistence;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
	internal class AuthorizeMilerelUser : IServiceOperationManager
	{

		#region IServiceOperationManager Members

		/// <summary>
		/// The state manager and input are not read. Success is always true.
		/// </summary>
		public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
		{
			AuthorizeMilerelUserOutput result = new AuthorizeMilerelUserOutput();
			result.Success = true;
			return result;
		}
		#endregion
	}
}
