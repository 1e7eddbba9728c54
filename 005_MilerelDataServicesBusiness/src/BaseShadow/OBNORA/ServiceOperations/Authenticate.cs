/*
 * Answers every authentication request with true, whatever input it gets.
 */
using Milerel.Persistence;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
	internal class Authenticate : IServiceOperationManager
	{

		#region IServiceOperationManager Members

		/// <summary>
		/// The state manager and input are not read. The result is always true.
		/// </summary>
		public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
		{
			GeneralBooleanOutput result = new GeneralBooleanOutput();
			result.ReturnValue = true;
			return result;
		}
		#endregion
	}
}
