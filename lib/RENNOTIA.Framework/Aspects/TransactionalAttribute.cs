using System;

namespace RENNOTIA.Framework.Aspects
{
    /// <summary>A service method marked so runs in one database transaction (see ServiceFactory).</summary>
    [AttributeUsage(AttributeTargets.Method)]
    public class TransactionalAttribute : Attribute { }
}
