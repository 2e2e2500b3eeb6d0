/*
 * Lets .NET code build or wrap the Java messaging exception class javax.jms.MessageEOFException.
 * Its Java class and two Java constructors are resolved once in the static constructor and shared
 * by every instance. Building a new exception starts the proxy with a null handle, fills an
 * argument list, calls the matching Java constructor and keeps the returned reference in JObject.
 * Wrapping takes an existing handle as it is, with no Java call.
 */
namespace javax.jms {
    using System;
    using System.Runtime.InteropServices;
    using Codemesh.JuggerNET;
    using Codemesh.JuggerNET.TypeMapping;

    /// <summary>
    /// Represents the Java class or interface "<code>javax.jms.MessageEOFException</code>".
    /// </summary>
    /// <remarks>
    /// <para>JuggerNET proxy type for interface <see cref="global::javax.jms.MessageEOFException">javax.jms.MessageEOFException</see>.</para>
    /// </remarks>
    [JuggerNETProxyType(IsLeafType=true, JavaName="javax.jms.MessageEOFException", CodegenVersion="3.3.13.2612")]
    [Guid("0fff8bf5-4e4b-4734-9a52-ff2784a96fba")]
    [ClassInterface(ClassInterfaceType.AutoDual)]
    public class MessageEOFException : javax.jms.JMSException   {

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
        private static JavaMethod MessageEOFExceptionFld_0;
        /// <summary>
        /// JNI method for:
        /// <code>&lt;init&gt;(Ljava/lang/String;)V</code>
        /// </summary>
        private static JavaMethod MessageEOFExceptionFld_1;

        #endregion // JNI method identifiers

        /// <summary>
        /// Static initialization method; guaranteed to get called before any other generated static
        /// method or constructor is called.
        /// </summary>
        static MessageEOFException() {
            // All later lookups depend on this registration. The language runs this block before
            // the type is first used, so no constructor can see unset identifiers.
            _cmj_theClass = JavaClass.RegisterClass("javax/jms/MessageEOFException", typeof(MessageEOFException));
            // The two String parameters and void result in this descriptor match the (reason,
            // errorCode) constructor. The next entry keeps only the first String.
            MessageEOFExceptionFld_0 = new JavaMethod(_cmj_theClass, typeof(MessageEOFException), "<init>", "(Ljava/lang/String;Ljava/lang/String;)V", false /* leafType is false */, false /* nonvirtual is false */);
            MessageEOFExceptionFld_1 = new JavaMethod(_cmj_theClass, typeof(MessageEOFException), "<init>", "(Ljava/lang/String;)V", false /* leafType is false */, false /* nonvirtual is false */);
        }

        /// <summary>
        /// Constructor that converts a JNI jobject type to a proxy instance.
        /// </summary>
        /// <param name="jobj"> points to a JNI object </param>
        public MessageEOFException(JNIHandle jobj) : base(jobj) {
        }

        /// <summary>
        /// Invokes the native Java method:
        /// </summary>
        public MessageEOFException(string reason, string errorCode) : base(JNIHandle.NULL) {
            // Nothing exists in Java yet, so the proxy waits on a null handle. The reason and
            // errorCode fill the two slots in descriptor order.
            jvalue[] __jargs = new jvalue[2];
            using (JavaMethodArguments cmj_jargs = new JavaMethodArguments(__jargs).Add(reason).Add(errorCode)) {
                // The new Java object's reference is stored as JObject only after the constructor
                // call returns, and the argument list is released right after.
                this.JObject = (long)(IntPtr)MessageEOFExceptionFld_0.CallObject(this, cmj_jargs);
            }
        }

        /// <summary>
        /// Invokes the native Java method:
        /// </summary>
        public MessageEOFException(string reason) : base(JNIHandle.NULL) {
            jvalue[] __jargs = new jvalue[1];
            using (JavaMethodArguments cmj_jargs = new JavaMethodArguments(__jargs).Add(reason)) {
                // Called with a reason alone, the Java exception carries a null error code.
                this.JObject = (long)(IntPtr)MessageEOFExceptionFld_1.CallObject(this, cmj_jargs);
            }
        }
    }
}
