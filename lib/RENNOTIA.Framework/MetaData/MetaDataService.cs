/*
 * Finds the entity data set types on each read of EntityMap. It scans every loaded, non-dynamic
 * assembly and keeps the concrete subclasses of BaseDataSet.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using RENNOTIA.Framework.Common;

namespace RENNOTIA.Framework.MetaData
{
    /// <summary>The entity data sets of the loaded components.</summary>
    public static class MetaDataService
    {
        public static IEnumerable<Type> EntityMap
        {
            get
            {
                return AppDomain.CurrentDomain.GetAssemblies().Where(a => !a.IsDynamic).SelectMany(a =>
                {
                    // When some types fail to load, the types that did load are still used.
                    try { return a.GetTypes(); } catch (System.Reflection.ReflectionTypeLoadException e) { return e.Types.Where(t => t != null).ToArray(); }
                }).Where(t => !t.IsAbstract && t.IsSubclassOf(typeof(BaseDataSet))).ToList();
            }
        }
    }
}
