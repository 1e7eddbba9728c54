/*
 * Answers every authorization request with a successful output; it reads neither the state
 * provider nor the input entity, so no check is made here.
 */
using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Persistence;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    internal class AuthorizeMilerelUser : IServiceOperationManager
    {
        #region IServiceOperationManager Members

        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            return new AuthorizeMilerelUserOutput { Success = true };         
        }
        #endregion


    }
}
