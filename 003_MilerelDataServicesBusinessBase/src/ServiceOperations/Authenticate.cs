/*
 * Answers every call with a GeneralBooleanOutput whose ReturnValue is true, without reading the
 * input entity or the state provider.
 */
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Persistence;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    class Authenticate : IServiceOperationManager
    {
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            GeneralBooleanOutput output = new GeneralBooleanOutput();
            output.ReturnValue = true;

            return output;
        }
    }
}
