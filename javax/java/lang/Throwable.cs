/*
 * Java's Throwable and Exception as .NET exceptions: a Java exception that crosses the bridge is
 * thrown as the proxy of its kind, whose Message and ToString come from the Java object.
 */
namespace java.lang
{
    using global::System;
    using global::Codemesh.JuggerNET;

    /// <summary>
    /// Throwable derives from System.Exception so a Java exception proxy can be thrown and caught
    /// in .NET, while it keeps its Java handle in JObject.
    /// </summary>
    [JuggerNETProxyType(IsLeafType=false, CodegenVersion="3.3.13.2612", JavaName="java.lang.Throwable")]
    public class Throwable : global::System.Exception, JavaProxy, java.io.Serializable
    {
        private static JavaClass _cmj_theClass;
        private static JavaMethod getMessageFld_0;
        private static JavaMethod toStringFld_1;

        /// <summary>
        /// Registers the proxy type against the Java class name and binds getMessage and toString
        /// by their JNI signatures once; every instance shares these method handles.
        /// </summary>
        static Throwable()
        {
            _cmj_theClass = JavaClass.RegisterClass("java/lang/Throwable", typeof(Throwable));
            getMessageFld_0 = new JavaMethod(_cmj_theClass, typeof(string), "getMessage", "()Ljava/lang/String;", false, false);
            toStringFld_1 = new JavaMethod(_cmj_theClass, typeof(string), "toString", "()Ljava/lang/String;", false, false);
        }

        /// <summary>
        /// Only stores the handle as a long in JObject; no Java object is created here.
        /// </summary>
        public Throwable(JNIHandle jobj) { JObject = (long)jobj; }

        public long JObject { get; set; }

        /// <summary>
        /// Returns the same handle value as JObject, not a new reference.
        /// </summary>
        public long JObjectDuplicate { get { return JObject; } }

        public string getMessage() { return getMessageFld_0.CallString(this); }

        public string toString() { return toStringFld_1.CallString(this); }

        /// <summary>
        /// When JObject is 0, no Java object is bound, so Message and ToString fall back to the
        /// .NET exception's own values instead of calling into Java.
        /// </summary>
        public override string Message { get { return JObject == 0 ? base.Message : getMessage(); } }

        public override string ToString() { return JObject == 0 ? base.ToString() : toString(); }
    }

    [JuggerNETProxyType(IsLeafType=false, CodegenVersion="3.3.13.2612", JavaName="java.lang.Exception")]
    public class Exception : Throwable
    {
        private static JavaClass _cmj_theClass;

        static Exception()
        {
            _cmj_theClass = JavaClass.RegisterClass("java/lang/Exception", typeof(Exception));
        }

        public Exception(JNIHandle jobj) : base(jobj) {}
    }
}
