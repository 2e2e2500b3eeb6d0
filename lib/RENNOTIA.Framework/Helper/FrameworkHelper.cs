using System;

namespace RENNOTIA.Framework.Helper
{
    public static class FrameworkHelper
    {
        /// <summary>A component is named by its assembly without the product prefix and the layer: RENNOTIA.General.ToDoList.UI is General.ToDoList.</summary>
        public static string GetComponentName(Type type)
        {
            string name = type.Assembly.GetName().Name;
            if (name.StartsWith("RENNOTIA.")) name = name.Substring("RENNOTIA.".Length);
            int last = name.LastIndexOf('.');
            return last > 0 ? name.Substring(0, last) : name;
        }
    }

    public static class DeveloperHelper
    {
        public static string GetLookupTitle<T>(object value) { return Enum.GetName(typeof(T), value); }
    }
}
