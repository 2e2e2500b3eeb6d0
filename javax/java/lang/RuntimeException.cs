/*
 * Lets .NET code create a Java runtime exception through the Java bridge. The static constructor
 * registers the Java class and looks up four Java constructors once, each by its JNI signature.
 * Each public constructor except the handle-taking one first gives the base class a null handle.
 * It then calls the matching Java constructor and keeps the returned object's handle in JObject.
 * The handle-taking constructor instead adopts a Java object that already exists.
 */
namespace java.lang
{
    using System;
    using System.Runtime.InteropServices;
    
    using Codemesh.JuggerNET;
    
    [Guid("07d3cba6-4e4b-4734-9a52-ff2784a96fba")]
    [ClassInterface(ClassInterfaceType.AutoDual)]
    [JuggerNETProxyTypeAttribute(IsLeafType=false, JavaName="java.lang.RuntimeException", CodegenVersion="3.3.13.2612")]
    public class RuntimeException : Exception
    {
        /// <summary>
        /// Bridge handle for the Java class; the static constructor sets it first because every
        /// descriptor below is built from it.
        /// </summary>
        private static JavaClass _cmj_theClass;
        private static JavaMethod RuntimeExceptionFld_0;
        private static JavaMethod RuntimeExceptionFld_1;
        private static JavaMethod RuntimeExceptionFld_2;
        private static JavaMethod RuntimeExceptionFld_3;
        
        static RuntimeException()
        {
            _cmj_theClass = JavaClass.RegisterClass("java/lang/RuntimeException", typeof(java.lang.RuntimeException));
            // Each descriptor names the Java constructor "<init>" and a JNI signature: "()V" takes
            // no arguments, and the next three take a String, a String and a Throwable, or a
            // Throwable. The one-element array is indexed at once, so each field holds the single
            // JavaMethod.
            RuntimeExceptionFld_0 = new JavaMethod[] { new JavaMethod(_cmj_theClass, typeof(java.lang.RuntimeException), "<init>", "()V", false, false) }[0];
            RuntimeExceptionFld_1 = new JavaMethod[] { new JavaMethod(_cmj_theClass, typeof(java.lang.RuntimeException), "<init>", "(Ljava/lang/String;)V", false, false) }[0];
            RuntimeExceptionFld_2 = new JavaMethod[] { new JavaMethod(_cmj_theClass, typeof(java.lang.RuntimeException), "<init>", "(Ljava/lang/String;Ljava/lang/Throwable;)V", false, false) }[0];
            RuntimeExceptionFld_3 = new JavaMethod[] { new JavaMethod(_cmj_theClass, typeof(java.lang.RuntimeException), "<init>", "(Ljava/lang/Throwable;)V", false, false) }[0];
        }
        
        /// <note>
        /// This constructor will only be called from the constructor of the leaf 
        /// type implementation named java.lang.RuntimeException_jni.
        /// </note>
        public RuntimeException(JNIHandle jobj )
                : 
                base(jobj)
        {
        }
        
        
        // forwarding constructor
        public RuntimeException()
                : 
                base(JNIHandle.NULL)
        {
            // The base call leaves the proxy without a Java object; this call creates one, and its
            // handle, widened to long, becomes JObject.
            this.JObject = (long)RuntimeExceptionFld_0.CallObject(this).ToInt64();
        }
        
        // forwarding constructor
        public RuntimeException(String message)
                : 
                base(JNIHandle.NULL)
        {
            jvalue[] CS_7_26_line_88_constructor_1 = new jvalue[1];
            // The jvalue array has one slot for the single String parameter, and the argument list
            // is disposed only after the Java constructor has returned.
            using (JavaMethodArguments CS_7_26_line_88_constructor_2 = new JavaMethodArguments(CS_7_26_line_88_constructor_1).Add(message))
            {
                this.JObject = (long)RuntimeExceptionFld_1.CallObject(this, CS_7_26_line_88_constructor_2).ToInt64();
            }
        }
        
        // forwarding constructor
        public RuntimeException(String message, Throwable cause)
                : 
                base(JNIHandle.NULL)
        {
            jvalue[] CS_7_26_line_108_constructor_1 = new jvalue[2];
            // Two slots, filled in the signature's order, message then cause; a different Add
            // order would not match "(Ljava/lang/String;Ljava/lang/Throwable;)V".
            using (JavaMethodArguments CS_7_26_line_108_constructor_2 = new JavaMethodArguments(CS_7_26_line_108_constructor_1).Add(message).Add(cause))
            {
                this.JObject = (long)RuntimeExceptionFld_2.CallObject(this, CS_7_26_line_108_constructor_2).ToInt64();
            }
        }
        
        // forwarding constructor
        public RuntimeException(Throwable cause)
                : 
                base(JNIHandle.NULL)
        {
            jvalue[] CS_7_26_line_124_constructor_1 = new jvalue[1];
            using (JavaMethodArguments CS_7_26_line_124_constructor_2 = new JavaMethodArguments(CS_7_26_line_124_constructor_1).Add(cause))
            {
                this.JObject = (long)RuntimeExceptionFld_3.CallObject(this, CS_7_26_line_124_constructor_2).ToInt64();
            }
        }
    }
}
