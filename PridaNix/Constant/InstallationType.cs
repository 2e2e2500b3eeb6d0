/*
 * Defines the installation type choices and the string identifiers of the install packages: the
 * Nornevel package, SQL Express installers for x86, x64 and x64 on Windows 7, a HID service,
 * preparation, CLR types and shared management objects for both architectures.
 */
namespace PridaNix.Constant
{
    public enum InstallationType
    {
        /// <summary>
        /// None is the enum's zero value, so an unset InstallationType field reads as None.
        /// </summary>
        None,
        Client,
        Server
    }

    /// <summary>
    /// بسته های نصب محصول
    /// </summary>
    public static class PackageList
    {
        public const string NORNEVEL = "Nornevel";
        public const string SQLEXPR_X86_INSTALL = "SQLEXPR_x86_Install";
        public const string SQLEXPR_X64_INSTALL = "SQLEXPR_x64_Install";
        public const string SQLEXPR_x64_Install_Win7 = "SQLEXPR_x64_Install_Win7";
        public const string TINY_HID_SERVICE = "TinyHIDService";
        public const string PREPARATION = "Preparation";
        public const string SQL_SYS_CLR_TYPES_X86 = "SQLSysClrTypesx86";
        public const string SQL_SYS_CLR_TYPES_X64 = "SQLSysClrTypesx64";
        public const string SHARED_MANAGEMENT_OBJECTS_X86 = "SharedManagementObjectsx86";
        public const string SHARED_MANAGEMENT_OBJECTS_X64 = "SharedManagementObjectsx64";
    }
}
