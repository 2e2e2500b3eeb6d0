using System;

namespace RENNOTIA.Framework.Configuration
{
    /// <summary>Ties a settings property to the application-level configuration key and the control that shows it.</summary>
    [AttributeUsage(AttributeTargets.Property)]
    public class ApplicationLevelConfigurationAttribute : Attribute
    {
        public ApplicationLevelConfigurationAttribute(string key, string controlName) { Key = key; ControlName = controlName; }
        public string Key { get; private set; }
        public string ControlName { get; private set; }
        public string DefaultValue { get; set; }
    }
}
