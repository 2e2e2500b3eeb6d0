/*
 * Holds the current user and the granted keys in static state, and checks access by exact
 * membership.
 */
using System.Collections.Generic;

namespace RENNOTIA.Framework.Security
{
    /// <summary>The signed-in user and the security keys the shell granted at sign-in.</summary>
    public static class SecurityService
    {
        /// <summary>
        /// CurrentUser starts as the operating system's user name, and the shell can overwrite it.
        /// </summary>
        static SecurityService() { CurrentUser = System.Environment.UserName; GrantedKeys = new HashSet<string>(); }

        public static string CurrentUser { get; set; }
        public static HashSet<string> GrantedKeys { get; private set; }

        public static bool HasAccess(string securityKey)
        {
            // Uses case-sensitive matching with the default string comparer.
            return GrantedKeys.Contains(securityKey);
        }
    }

    public class SecurityKey
    {
        SecurityKey(string key) { Key = key; }
        public string Key { get; private set; }
        /// <summary>
        /// Each call makes a new object, and SecurityKey does not override equality.
        /// </summary>
        public static SecurityKey Of(string key) { return new SecurityKey(key); }
        public override string ToString() { return Key; }
    }
}
