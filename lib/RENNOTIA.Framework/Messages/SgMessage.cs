using System;
using System.Collections.Generic;
using System.Reflection;
using System.Resources;

namespace RENNOTIA.Framework.Messages
{
    /// <summary>A message of a component: its resource name and the resource base it is read from.</summary>
    public class SgMessage
    {
        static readonly Dictionary<string, ResourceManager> managers = new Dictionary<string, ResourceManager>();

        public SgMessage(string key, string baseName)
        {
            Key = key;
            BaseName = baseName;
        }

        public string Key { get; private set; }
        public string BaseName { get; private set; }

        /// <summary>The text under Key in the resources named BaseName of whichever loaded assembly holds them; the key where none does.</summary>
        public string UITitle
        {
            get
            {
                var manager = FindManager(BaseName);
                return (manager == null ? null : manager.GetString(Key)) ?? Key;
            }
        }

        public override string ToString()
        {
            return UITitle;
        }

        static ResourceManager FindManager(string baseName)
        {
            lock (managers)
            {
                ResourceManager manager;
                if (managers.TryGetValue(baseName, out manager)) return manager;
                foreach (Assembly assembly in AppDomain.CurrentDomain.GetAssemblies())
                {
                    if (assembly.IsDynamic) continue;
                    if (Array.IndexOf(assembly.GetManifestResourceNames(), baseName + ".resources") >= 0)
                    {
                        manager = new ResourceManager(baseName, assembly);
                        managers[baseName] = manager;
                        return manager;
                    }
                }
                return null;
            }
        }
    }
}
