/*
 * Lets .NET code create the Java exception raised when a message's data has the wrong format. Like
 * the other JMSException subtypes, it registers its Java class, resolves two constructors (reason
 * with error code, or reason alone) and inherits everything else. Each constructor gives a null
 * handle to the base, then creates the Java object and stores its handle.
 */
namespace javax.jms
{
    using System;
    using System.Runtime.InteropServices;
    
    using Codemesh.JuggerNET;
    
    /// <summary>
    /// This is a generated forwarding class for URL: sl://javax.jms/MessageFormatException.  
    /// </summary>
    /// <note>
    /// This is a leaf type (no subtypes) and the leaf class implementation type will
    /// be automatically generated when the type is first encountered. The leaf type
    /// will always be instantiated through a call to the constructor: 
    /// javax.jms.MessageFormatException_jni(IntPtr jobj).
    /// </note>
    [Guid("1b86a6ba-4e4b-4734-9a52-ff2784a96fba")]
    [ClassInterface(ClassInterfaceType.AutoDual)]
    [JuggerNETProxyTypeAttribute(IsLeafType=true, JavaName="javax.jms.MessageFormatException", CodegenVersion="3.3.13.2612")]
    public class MessageFormatException : JMSException
    {
        /// <summary>
        /// Static handle for this Java class, used only to build the two constructor descriptors
        /// below.
        /// </summary>
        private static JavaClass _cmj_theClass;
        private static JavaMethod MessageFormatExceptionFld_0;
        private static JavaMethod MessageFormatExceptionFld_1;
        
        static MessageFormatException()
        {
            _cmj_theClass = JavaClass.RegisterClass("javax/jms/MessageFormatException", typeof(MessageFormatException));
            // Constructor descriptors for this Java class; using JMSException's would create an
            // object of the base type.
            MessageFormatExceptionFld_0 = new JavaMethod[] { new JavaMethod(_cmj_theClass, typeof(MessageFormatException), "<init>", "(Ljava/lang/String;Ljava/lang/String;)V", false, false) }[0];
            MessageFormatExceptionFld_1 = new JavaMethod[] { new JavaMethod(_cmj_theClass, typeof(MessageFormatException), "<init>", "(Ljava/lang/String;)V", false, false) }[0];
        }
        
        /// <note>
        /// This constructor will only be called from the constructor of the leaf 
        /// type implementation named javax.jms.MessageFormatException_jni.
        /// </note>
        public MessageFormatException(JNIHandle jobj )
                : 
                base(jobj)
        {
        }
        
        
        // forwarding constructor
        public MessageFormatException(String reason, String errorCode)
                : 
                base(JNIHandle.NULL)
        {
            // Two values, in signature order: reason, then errorCode.
            jvalue[] CS_7_26_line_62_constructor_1 = new jvalue[2];
            using (JavaMethodArguments CS_7_26_line_62_constructor_2 = new JavaMethodArguments(CS_7_26_line_62_constructor_1).Add(reason).Add(errorCode))
            {
                // The Java constructor call makes the object that the null-handle base call did
                // not, and its handle is stored as JObject.
                this.JObject = (long)MessageFormatExceptionFld_0.CallObject(this, CS_7_26_line_62_constructor_2).ToInt64();
            }
        }
        
        // forwarding constructor
        public MessageFormatException(String reason)
                : 
                base(JNIHandle.NULL)
        {
            jvalue[] CS_7_26_line_72_constructor_1 = new jvalue[1];
            // A single slot for the reason, matching "(Ljava/lang/String;)V"; the argument list
            // lives only for the duration of the call.
            using (JavaMethodArguments CS_7_26_line_72_constructor_2 = new JavaMethodArguments(CS_7_26_line_72_constructor_1).Add(reason))
            {
                this.JObject = (long)MessageFormatExceptionFld_1.CallObject(this, CS_7_26_line_72_constructor_2).ToInt64();
            }
        }
    }
}
