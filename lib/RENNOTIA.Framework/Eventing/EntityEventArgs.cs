/*
 * Carries one entity of type T to an event's handlers.
 */
using System;

namespace RENNOTIA.Framework.Eventing
{
    public class EntityEventArgs<T> : EventArgs
    {
        public EntityEventArgs(T entity) { Entity = entity; }
        public T Entity { get; private set; }
    }
}
