using System.Collections.Generic;
using System.Data.Objects.DataClasses;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Serialization;

namespace Milerel.DataServices.Business.Base.Helpers
{
    /// <summary>
    /// The base-model helpers take and give the entities of the base model; an OBNORA operation hands
    /// them, and takes back, the same-named entities of its own model (same members, another namespace).
    /// </summary>
    internal static class OtherModel
    {
        internal static T As<T>(BusinessEntity entity) where T : BusinessEntity
        {
            string from = entity.GetType().Namespace, to = typeof(T).Namespace;
            return entity.ToSerializedXml().Replace("/2004/07/" + from + "\"", "/2004/07/" + to + "\"").ToBusinessEntity<T>();
        }

        internal static EntityCollection<T> AsAll<T>(IEnumerable<BusinessEntity> entities) where T : BusinessEntity
        {
            var list = new EntityCollection<T>();
            foreach (BusinessEntity entity in entities) list.Add(As<T>(entity));
            return list;
        }
    }
}
