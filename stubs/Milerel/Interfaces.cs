// Stand-in for the platform's data-service contract (Milerel.DataServices.Common.Interfaces).
using Milerel.Persistence;

namespace Milerel.DataServices.Common.Interfaces
{
    public interface IServiceOperationManager
    {
        BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o);
    }
}
