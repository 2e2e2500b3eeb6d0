/*
 * Lets .NET code create the Java exception for an invalid messaging destination. It adds only its
 * two constructors and inherits the error-code and linked-exception methods from JMSException.
 * Each constructor passes a null handle up the chain, so no JMSException object is made on the
 * Java side. It then calls this class's own Java constructor and keeps the resulting handle in
 * JObject.
 */
namespace javax.jms
{
    using System;
    using System.Runtime.InteropServices;
    
    using Codemesh.JuggerNET;
    
    /// <summary>
    /// This is a generated forwarding class for URL: sl://javax.jms/InvalidDestinationException.  
    /// </summary>
    /// <note>
    /// This is a leaf type (no subtypes) and the leaf class implementation type will
    /// be automatically generated when the type is first encountered. The leaf type
    /// will always be instantiated through a call to the constructor: 
    /// javax.jms.InvalidDestinationException_jni(IntPtr jobj).
    /// </note>
    [Guid("c9f313bf-4e4b-4734-9a52-ff2784a96fba")]
    [ClassInterface(ClassInterfaceType.AutoDual)]
    [JuggerNETProxyTypeAttribute(IsLeafType=true, JavaName="javax.jms.InvalidDestinationException", CodegenVersion="3.3.13.2612")]
    public class InvalidDestinationException : JMSException
    {
        /// <summary>
        /// Bridge handle for this Java class; it is distinct from the JMSException class handle of
        /// the same name.
        /// </summary>
        private static JavaClass _cmj_theClass;
        private static JavaMethod InvalidDestinationExceptionFld_0;
        private static JavaMethod InvalidDestinationExceptionFld_1;
        
        static InvalidDestinationException()
        {
            _cmj_theClass = JavaClass.RegisterClass("javax/jms/InvalidDestinationException", typeof(InvalidDestinationException));
            // Looks up this class's own Java constructors rather than reusing the JMSException
            // ones, so the object created has this exact Java type.
            InvalidDestinationExceptionFld_0 = new JavaMethod[] { new JavaMethod(_cmj_theClass, typeof(InvalidDestinationException), "<init>", "(Ljava/lang/String;Ljava/lang/String;)V", false, false) }[0];
            InvalidDestinationExceptionFld_1 = new JavaMethod[] { new JavaMethod(_cmj_theClass, typeof(InvalidDestinationException), "<init>", "(Ljava/lang/String;)V", false, false) }[0];
        }
        
        /// <note>
        /// This constructor will only be called from the constructor of the leaf 
        /// type implementation named javax.jms.InvalidDestinationException_jni.
        /// </note>
        public InvalidDestinationException(JNIHandle jobj )
                : 
                base(jobj)
        {
        }
        
        
        // forwarding constructor
        public InvalidDestinationException(String reason, String errorCode)
                : 
                base(JNIHandle.NULL)
        {
            // The array holds two values because the signature takes two Strings: reason first,
            // then errorCode.
            jvalue[] CS_7_26_line_62_constructor_1 = new jvalue[2];
            using (JavaMethodArguments CS_7_26_line_62_constructor_2 = new JavaMethodArguments(CS_7_26_line_62_constructor_1).Add(reason).Add(errorCode))
            {
                // The base JMSException handle constructor only passes the null handle on. This
                // call is therefore what creates the Java object, and its handle becomes JObject.
                this.JObject = (long)InvalidDestinationExceptionFld_0.CallObject(this, CS_7_26_line_62_constructor_2).ToInt64();
            }
        }
        
        // forwarding constructor
        public InvalidDestinationException(String reason)
                : 
                base(JNIHandle.NULL)
        {
            jvalue[] CS_7_26_line_72_constructor_1 = new jvalue[1];
            // One slot for the reason; the argument list is disposed after the constructor call
            // completes.
            using (JavaMethodArguments CS_7_26_line_72_constructor_2 = new JavaMethodArguments(CS_7_26_line_72_constructor_1).Add(reason))
            {
                this.JObject = (long)InvalidDestinationExceptionFld_1.CallObject(this, CS_7_26_line_72_constructor_2).ToInt64();
            }
        }
    }
}
