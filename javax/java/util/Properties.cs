/*
 * Wraps a Java java.util.Properties table, as returned by System.getProperties.
 */
namespace java.util
{
    using Codemesh.JuggerNET;

    /// <summary>
    /// Properties derives from Hashtable and passes its handle on to it; only getProperty is bound
    /// here.
    /// </summary>
    [JuggerNETProxyType(IsLeafType=false, CodegenVersion="3.3.13.2612", JavaName="java.util.Properties")]
    public class Properties : Hashtable
    {
        private static JavaClass _cmj_theClass;
        private static JavaMethod getPropertyFld_0;

        /// <summary>
        /// getProperty is bound once, by its JNI signature (String in, String out), when the type
        /// is first used.
        /// </summary>
        static Properties()
        {
            _cmj_theClass = JavaClass.RegisterClass("java/util/Properties", typeof(Properties));
            getPropertyFld_0 = new JavaMethod(_cmj_theClass, typeof(string), "getProperty", "(Ljava/lang/String;)Ljava/lang/String;", false, false);
        }

        public Properties(JNIHandle jobj) : base(jobj) {}

        /// <summary>
        /// Calls Java's getProperty on the wrapped object with the key and returns its String
        /// result as a .NET string.
        /// </summary>
        public string getProperty(string key)
        {
            return getPropertyFld_0.CallString(this, key);
        }
    }
}
