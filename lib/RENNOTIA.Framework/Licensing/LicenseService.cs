using System.Collections.Generic;

namespace RENNOTIA.Framework.Licensing
{
    public enum LicenseSubSystem { General, Accounting, AccountManagement, Inventory, Sales, Purchase, Treasury }
    public enum Features { Analysis }

    /// <summary>What the licence allows. No licence can be had on this machine, so nothing is active.</summary>
    public static class LicenseService
    {
        internal static readonly HashSet<LicenseSubSystem> ActiveSubsystems = new HashSet<LicenseSubSystem>();
        internal static readonly HashSet<Features> ActiveFeatures = new HashSet<Features>();

        public static bool IsSubsystemActive(LicenseSubSystem subSystem) { return ActiveSubsystems.Contains(subSystem); }
        public static bool IsFeatureActive(Features feature) { return ActiveFeatures.Contains(feature); }
    }
}
