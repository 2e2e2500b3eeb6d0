/*
 * Hands out a contract as a DispatchProxy whose calls go to a new instance of the implementing
 * class. The implementation type is looked up once per contract under a lock and then reused. The
 * lookup tries the loaded assemblies first, then loads the RENNOTIA.*.dll files in the program's
 * folder. When the interface method or its implementation is marked Transactional, the proxy
 * begins and ends a DatabaseHelper transaction around the call: it commits on return and rolls
 * back when the call throws.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Runtime.ExceptionServices;
using RENNOTIA.Framework.Aspects;
using RENNOTIA.Framework.DAL;

namespace RENNOTIA.Framework.Service
{
    /// <summary>
    /// Makes the class that implements a service or business interface (found in the loaded assemblies, else in the
    /// RENNOTIA assemblies beside the program) behind a proxy that runs each [Transactional] method in one transaction.
    /// </summary>
    public static class ServiceFactory
    {
        static readonly Dictionary<Type, Type> implementations = new Dictionary<Type, Type>();

        public static T Create<T>() where T : class
        {
            // DispatchProxy requires T to be an interface. Every Create makes a new target object;
            // only the implementation type is cached.
            T proxy = DispatchProxy.Create<T, TransactionalProxy>();
            ((TransactionalProxy)(object)proxy).Target = Activator.CreateInstance(FindImplementation(typeof(T)));
            return proxy;
        }

        static Type FindImplementation(Type contract)
        {
            lock (implementations)
            {
                Type found;
                if (implementations.TryGetValue(contract, out found)) return found;
                found = Find(contract, AppDomain.CurrentDomain.GetAssemblies());
                if (found == null)
                {
                    var loaded = new List<Assembly>();
                    // Files that are not .NET assemblies are skipped, while other load errors
                    // propagate.
                    foreach (var file in Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory, "RENNOTIA.*.dll"))
                        try { loaded.Add(Assembly.LoadFrom(file)); } catch (BadImageFormatException) { }
                    found = Find(contract, loaded);
                }
                // A failed lookup is not cached, so the next Create searches again.
                if (found == null) throw new InvalidOperationException("No class implements " + contract.FullName + ".");
                return implementations[contract] = found;
            }
        }

        static Type Find(Type contract, IEnumerable<Assembly> assemblies)
        {
            string contractAssembly = contract.Assembly.GetName().Name;
            foreach (var assembly in assemblies)
            {
                // Only the contract's own assembly and the assemblies that reference it by name
                // are searched.
                if (assembly.IsDynamic || assembly != contract.Assembly && !assembly.GetReferencedAssemblies().Any(n => n.Name == contractAssembly)) continue;
                Type[] types;
                // When some types fail to load, the types that did load are still searched.
                try { types = assembly.GetTypes(); } catch (ReflectionTypeLoadException e) { types = e.Types.Where(t => t != null).ToArray(); }
                // The first concrete class with a public parameterless constructor wins, in the
                // order GetTypes returns them.
                var type = types.FirstOrDefault(t => t.IsClass && !t.IsAbstract && contract.IsAssignableFrom(t) && t.GetConstructor(Type.EmptyTypes) != null);
                if (type != null) return type;
            }
            return null;
        }

        public class TransactionalProxy : DispatchProxy
        {
            internal object Target;

            protected override object Invoke(MethodInfo method, object[] args)
            {
                // The attribute may be on the interface method or on the class method that
                // implements it.
                bool transactional = method.IsDefined(typeof(TransactionalAttribute), true) || ImplementationOf(method).IsDefined(typeof(TransactionalAttribute), true);
                if (transactional) DatabaseHelper.BeginTransaction();
                object result;
                try
                {
                    result = method.Invoke(Target, args);
                }
                catch (TargetInvocationException e)
                {
                    // Marks the transaction as failed so that the outermost end rolls back.
                    if (transactional) DatabaseHelper.EndTransaction(false);
                    // Rethrows the method's own exception with its original stack trace instead of
                    // the reflection wrapper.
                    ExceptionDispatchInfo.Capture(e.InnerException).Throw();
                    throw;
                }
                // Reached only when the call returned normally.
                if (transactional) DatabaseHelper.EndTransaction(true);
                return result;
            }

            MethodInfo ImplementationOf(MethodInfo method)
            {
                if (!method.DeclaringType.IsInterface) return method;
                var map = Target.GetType().GetInterfaceMap(method.DeclaringType);
                // Example: for IFoo.Bar, the position of Bar in the map's InterfaceMethods gives,
                // at the same index in TargetMethods, the class method that implements it.
                return map.TargetMethods[Array.IndexOf(map.InterfaceMethods, method)];
            }
        }
    }
}
