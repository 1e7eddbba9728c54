// Stand-in for the platform's base class of the data-service entities (Milerel.DataServices.Common):
// only what the entity models need. See the README (stubs/).
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;

namespace Milerel.DataServices.Common.Interfaces
{
    [Serializable]
    [DataContract(IsReference = true)]
    public abstract class BusinessEntity : EntityObject
    {
    }
}
