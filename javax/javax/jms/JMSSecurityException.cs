/*
 * Lets .NET code create or hold a Java messaging security exception. The static constructor
 * registers the Java class and resolves its two Java constructors once, keeping the identifiers in
 * static fields that every instance shares. The string constructors start the proxy from a null
 * handle, pass their arguments to the matching Java constructor and store the returned reference
 * in JObject. The handle constructor only wraps a reference that already exists, such as one
 * caught from Java.
 */
namespace javax.jms {
    using System;
    using System.Runtime.InteropServices;
    using Codemesh.JuggerNET;
    using Codemesh.JuggerNET.TypeMapping;

    /// <summary>
    /// Represents the Java class or interface "<code>javax.jms.JMSSecurityException</code>".
    /// </summary>
    /// <remarks>
    /// <para>JuggerNET proxy type for interface <see cref="global::javax.jms.JMSSecurityException">javax.jms.JMSSecurityException</see>.</para>
    /// </remarks>
    [JuggerNETProxyType(IsLeafType=true, JavaName="javax.jms.JMSSecurityException", CodegenVersion="3.3.13.2612")]
    [Guid("407d8810-4e4b-4734-9a52-ff2784a96fba")]
    [ClassInterface(ClassInterfaceType.AutoDual)]
    public class JMSSecurityException : javax.jms.JMSException   {

        #region .Net / Java type mapping

        /// <summary>
        /// This is the native Java class (type) object.
        /// </summary>
        private static JavaClass _cmj_theClass;

        #endregion // .Net / Java type mapping

        #region JNI method identifiers

        /// <summary>
        /// JNI method for:
        /// <code>&lt;init&gt;(Ljava/lang/String;Ljava/lang/String;)V</code>
        /// </summary>
        private static JavaMethod JMSSecurityExceptionFld_0;
        /// <summary>
        /// JNI method for:
        /// <code>&lt;init&gt;(Ljava/lang/String;)V</code>
        /// </summary>
        private static JavaMethod JMSSecurityExceptionFld_1;

        #endregion // JNI method identifiers

        /// <summary>
        /// Static initialization method; guaranteed to get called before any other generated static
        /// method or constructor is called.
        /// </summary>
        static JMSSecurityException() {
            // C# runs this before the type is first used, so the identifiers below are always set
            // by the time any constructor runs.
            _cmj_theClass = JavaClass.RegisterClass("javax/jms/JMSSecurityException", typeof(JMSSecurityException));
            // The descriptor means two String parameters and a void result, matching (reason,
            // errorCode). The entry below drops the second String.
            JMSSecurityExceptionFld_0 = new JavaMethod(_cmj_theClass, typeof(JMSSecurityException), "<init>", "(Ljava/lang/String;Ljava/lang/String;)V", false /* leafType is false */, false /* nonvirtual is false */);
            JMSSecurityExceptionFld_1 = new JavaMethod(_cmj_theClass, typeof(JMSSecurityException), "<init>", "(Ljava/lang/String;)V", false /* leafType is false */, false /* nonvirtual is false */);
        }

        /// <summary>
        /// Constructor that converts a JNI jobject type to a proxy instance.
        /// </summary>
        /// <param name="jobj"> points to a JNI object </param>
        public JMSSecurityException(JNIHandle jobj) : base(jobj) {
        }

        /// <summary>
        /// Invokes the native Java method:
        /// </summary>
        public JMSSecurityException(string reason, string errorCode) : base(JNIHandle.NULL) {
            // The base holds a null handle until the Java constructor returns. The two slots take
            // reason and then errorCode, in the order the descriptor lists them.
            jvalue[] __jargs = new jvalue[2];
            using (JavaMethodArguments cmj_jargs = new JavaMethodArguments(__jargs).Add(reason).Add(errorCode)) {
                // Converts the raw reference returned by the Java constructor into the long that
                // JObject stores. The argument list is disposed when the block ends, even if the
                // call throws.
                this.JObject = (long)(IntPtr)JMSSecurityExceptionFld_0.CallObject(this, cmj_jargs);
            }
        }

        /// <summary>
        /// Invokes the native Java method:
        /// </summary>
        public JMSSecurityException(string reason) : base(JNIHandle.NULL) {
            jvalue[] __jargs = new jvalue[1];
            using (JavaMethodArguments cmj_jargs = new JavaMethodArguments(__jargs).Add(reason)) {
                // With only a reason, Java leaves the error code null.
                this.JObject = (long)(IntPtr)JMSSecurityExceptionFld_1.CallObject(this, cmj_jargs);
            }
        }
    }
}
