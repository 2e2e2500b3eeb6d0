/*
 * Names the exit codes the installer reacts to: one for a user cancel and four negative codes, for
 * .NET 3.5 missing, missing permission and two package install failures.
 */
using System.Collections.Generic;

namespace PridaNix.Constant
{
    public static class ExitCode
    {    
        public const int USER_CANCEL = 1;

        public const int DOT_NET_3_5_NOT_INSTALLED = -2147023293;
        public const int USER_HASNOT_PERMISSION = -2147023294;
        public const int FAIELD_TO_INSTALL_PACKAGE = -2067919934;
        public const int FAIELD_TO_INSTALL_PACKAGE2 = -2068578304;
        /// <summary>
        /// Only the four negative codes are listed, so a membership check on this list never
        /// matches USER_CANCEL.
        /// </summary>
        public static readonly List<int> AllExitCode = new List<int>()
                                                           {
                                                               DOT_NET_3_5_NOT_INSTALLED,
                                                               USER_HASNOT_PERMISSION,
                                                               FAIELD_TO_INSTALL_PACKAGE,
                                                               FAIELD_TO_INSTALL_PACKAGE2,
                                                           };

    }
}
