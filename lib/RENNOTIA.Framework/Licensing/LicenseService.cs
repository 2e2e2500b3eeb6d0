namespace RENNOTIA.Framework.Licensing
{
    public enum LicenseSubSystem { General, Accounting, AccountManagement, Inventory, Sales, Purchase, Treasury }
    public enum Features { Analysis }

    /// <summary>What the licence allows. No licence can be had on this machine, so nothing is active.</summary>
    public static class LicenseService
    {
        public static bool IsSubsystemActive(LicenseSubSystem subSystem) { return false; }
        public static bool IsFeatureActive(Features feature) { return false; }
    }
}
