/*
 * Gives .NET code a proxy for the Java class javax.jms.InvalidSelectorException, either created
 * fresh in Java or wrapped around a reference that already exists. The static constructor
 * registers the class and looks up its two Java constructors once, and all instances share those
 * identifiers. A string constructor begins with a null handle, runs the matching Java constructor
 * through the bridge and then stores the new reference in JObject. The handle constructor skips
 * Java entirely and adopts the given reference.
 */
namespace javax.jms {
    using System;
    using System.Runtime.InteropServices;
    using Codemesh.JuggerNET;
    using Codemesh.JuggerNET.TypeMapping;

    /// <summary>
    /// Represents the Java class or interface "<code>javax.jms.InvalidSelectorException</code>".
    /// </summary>
    /// <remarks>
    /// <para>JuggerNET proxy type for interface <see cref="global::javax.jms.InvalidSelectorException">javax.jms.InvalidSelectorException</see>.</para>
    /// </remarks>
    [JuggerNETProxyType(IsLeafType=true, JavaName="javax.jms.InvalidSelectorException", CodegenVersion="3.3.13.2612")]
    [Guid("2f94e496-4e4b-4734-9a52-ff2784a96fba")]
    [ClassInterface(ClassInterfaceType.AutoDual)]
    public class InvalidSelectorException : javax.jms.JMSException   {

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
        private static JavaMethod InvalidSelectorExceptionFld_0;
        /// <summary>
        /// JNI method for:
        /// <code>&lt;init&gt;(Ljava/lang/String;)V</code>
        /// </summary>
        private static JavaMethod InvalidSelectorExceptionFld_1;

        #endregion // JNI method identifiers

        /// <summary>
        /// Static initialization method; guaranteed to get called before any other generated static
        /// method or constructor is called.
        /// </summary>
        static InvalidSelectorException() {
            // Every identifier below is built from this registration, so it has to come first. C#
            // guarantees the whole block runs before the first constructor call.
            _cmj_theClass = JavaClass.RegisterClass("javax/jms/InvalidSelectorException", typeof(InvalidSelectorException));
            // The descriptor (Ljava/lang/String;Ljava/lang/String;)V takes two Strings and returns
            // nothing. It is paired with the two-argument constructor below.
            InvalidSelectorExceptionFld_0 = new JavaMethod(_cmj_theClass, typeof(InvalidSelectorException), "<init>", "(Ljava/lang/String;Ljava/lang/String;)V", false /* leafType is false */, false /* nonvirtual is false */);
            InvalidSelectorExceptionFld_1 = new JavaMethod(_cmj_theClass, typeof(InvalidSelectorException), "<init>", "(Ljava/lang/String;)V", false /* leafType is false */, false /* nonvirtual is false */);
        }

        /// <summary>
        /// Constructor that converts a JNI jobject type to a proxy instance.
        /// </summary>
        /// <param name="jobj"> points to a JNI object </param>
        public InvalidSelectorException(JNIHandle jobj) : base(jobj) {
        }

        /// <summary>
        /// Invokes the native Java method:
        /// </summary>
        public InvalidSelectorException(string reason, string errorCode) : base(JNIHandle.NULL) {
            // The proxy has no Java object yet. The array gets one slot per value added, here
            // reason followed by errorCode.
            jvalue[] __jargs = new jvalue[2];
            using (JavaMethodArguments cmj_jargs = new JavaMethodArguments(__jargs).Add(reason).Add(errorCode)) {
                // The Java constructor's reference becomes this proxy's JObject. If the call
                // throws, the assignment never happens.
                this.JObject = (long)(IntPtr)InvalidSelectorExceptionFld_0.CallObject(this, cmj_jargs);
            }
        }

        /// <summary>
        /// Invokes the native Java method:
        /// </summary>
        public InvalidSelectorException(string reason) : base(JNIHandle.NULL) {
            // The single slot carries only the reason, and Java leaves the error code null.
            jvalue[] __jargs = new jvalue[1];
            using (JavaMethodArguments cmj_jargs = new JavaMethodArguments(__jargs).Add(reason)) {
                this.JObject = (long)(IntPtr)InvalidSelectorExceptionFld_1.CallObject(this, cmj_jargs);
            }
        }
    }
}
