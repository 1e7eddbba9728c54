using System.Collections.Generic;
using System.Data.Objects.DataClasses;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Serialization;

namespace Milerel.DataServices.Business.Base.Helpers
{
    /// <summary>
    /// The helpers build the entities of the base model; the OBNORA operations hand in and take back
    /// the same entities of their own model (same names, same members, another namespace).
    /// </summary>
    internal static class ModelEntities
    {
        /// <summary>The entity (and the entities it holds) as the same-named entity of T's model.</summary>
        internal static T As<T>(this BusinessEntity entity) where T : BusinessEntity
        {
            if (entity == null) return null;
            string from = entity.GetType().Namespace, to = typeof(T).Namespace;
            return entity.ToSerializedXml().Replace("/2004/07/" + from + "\"", "/2004/07/" + to + "\"").ToBusinessEntity<T>();
        }

        /// <summary>Each entity as the same-named entity of T's model.</summary>
        internal static EntityCollection<T> AsAll<T>(this IEnumerable<BusinessEntity> entities) where T : BusinessEntity
        {
            if (entities == null) return null;
            var list = new EntityCollection<T>();
            foreach (BusinessEntity entity in entities) list.Add(entity.As<T>());
            return list;
        }

        internal static void AddAs<T, TFrom>(this EntityCollection<T> target, EntityCollection<TFrom> items) where T : BusinessEntity where TFrom : BusinessEntity
        {
            foreach (TFrom item in items) target.Add(item.As<T>());
        }
    }
}
