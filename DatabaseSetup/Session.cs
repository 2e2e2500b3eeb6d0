/*
 * Process-wide static state shared by the login dialog, the helpers and the update control.
 */
namespace DatabaseSetup
{
    public enum Language
    {
        English,
        Kurdish,
        Persian,
        Arabic,
        /// <summary>
        /// An alias: Farsi has Persian's value, so either name parses to the same member.
        /// </summary>
        Farsi = Persian
    }

    /// <summary>The logged-in server connection and the UI language.</summary>
    public static class Session
    {
        public static string Server { get; set; }
        public static string User { get; set; }
        public static string Password { get; set; }
        public static Language Language { get; set; }
    }
}
