/*
 * Lets .NET code create and inspect the Java messaging exception, which carries a reason, an error
 * code and a linked exception. The static constructor resolves two Java constructors and three
 * instance methods once. The constructors create the Java object and keep its handle in JObject.
 * The getters and the setter then forward to that object, so it must exist first, either through a
 * forwarding constructor or the handle-taking one.
 */
namespace javax.jms
{
    using System;
    using System.Runtime.InteropServices;
    
    using Codemesh.JuggerNET;
    
    [Guid("d3bde6e6-4e4b-4734-9a52-ff2784a96fba")]
    [ClassInterface(ClassInterfaceType.AutoDual)]
    [JuggerNETProxyTypeAttribute(IsLeafType=false, JavaName="javax.jms.JMSException", CodegenVersion="3.3.13.2612")]
    public class JMSException : java.lang.Exception
    {
        private static JavaClass _cmj_theClass;
        private static JavaMethod JMSExceptionFld_0;
        private static JavaMethod JMSExceptionFld_1;
        private static JavaMethod getErrorCodeFld_2;
        private static JavaMethod getLinkedExceptionFld_3;
        private static JavaMethod setLinkedExceptionFld_4;
        
        static JMSException()
        {
            _cmj_theClass = JavaClass.RegisterClass("javax/jms/JMSException", typeof(javax.jms.JMSException));
            // The two-String constructor takes reason then error code, and the one-String
            // constructor takes only the reason. The return types given below tell the bridge how
            // to convert each result.
            JMSExceptionFld_0 = new JavaMethod[] { new JavaMethod(_cmj_theClass, typeof(javax.jms.JMSException), "<init>", "(Ljava/lang/String;Ljava/lang/String;)V", false, false) }[0];
            JMSExceptionFld_1 = new JavaMethod[] { new JavaMethod(_cmj_theClass, typeof(javax.jms.JMSException), "<init>", "(Ljava/lang/String;)V", false, false) }[0];
            getErrorCodeFld_2 = new JavaMethod[] { new JavaMethod(_cmj_theClass, typeof(string), "getErrorCode", "()Ljava/lang/String;", false, false) }[0];
            getLinkedExceptionFld_3 = new JavaMethod[] { new JavaMethod(_cmj_theClass, typeof(java.lang.Exception), "getLinkedException", "()Ljava/lang/Exception;", false, false) }[0];
            setLinkedExceptionFld_4 = new JavaMethod[] { new JavaMethod(_cmj_theClass, typeof(void), "setLinkedException", "(Ljava/lang/Exception;)V", false, false) }[0];
        }
        
        /// <note>
        /// This constructor will only be called from the constructor of the leaf 
        /// type implementation named javax.jms.JMSException_jni.
        /// </note>
        public JMSException(JNIHandle jobj )
                : 
                base(jobj)
        {
        }
        
        
        // forwarding constructor
        public JMSException(String reason, String errorCode)
                : 
                base(JNIHandle.NULL)
        {
            // Two slots for reason and errorCode, added in the order the signature lists them.
            jvalue[] CS_7_26_line_79_constructor_1 = new jvalue[2];
            using (JavaMethodArguments CS_7_26_line_79_constructor_2 = new JavaMethodArguments(CS_7_26_line_79_constructor_1).Add(reason).Add(errorCode))
            {
                // The base call gave no Java object, so this call creates it and its handle
                // becomes JObject.
                this.JObject = (long)JMSExceptionFld_0.CallObject(this, CS_7_26_line_79_constructor_2).ToInt64();
            }
        }
        
        // forwarding constructor
        public JMSException(String reason)
                : 
                base(JNIHandle.NULL)
        {
            jvalue[] CS_7_26_line_87_constructor_1 = new jvalue[1];
            using (JavaMethodArguments CS_7_26_line_87_constructor_2 = new JavaMethodArguments(CS_7_26_line_87_constructor_1).Add(reason))
            {
                this.JObject = (long)JMSExceptionFld_1.CallObject(this, CS_7_26_line_87_constructor_2).ToInt64();
            }
        }
        
        // forwarding method
        public String getErrorCode()
        {
            // The Java error-code string comes back through CallString as a .NET string.
            return getErrorCodeFld_2.CallString(this);
        }
        
        // forwarding method
        public java.lang.Exception getLinkedException()
        {
            // When the descriptor reports a leaf return type, the raw handle is read and wrapped
            // here. Otherwise, the bridge receives the expected type, builds the proxy itself, and
            // the result is cast to java.lang.Exception.
            if (getLinkedExceptionFld_3.IsLeafType)
            {
                long CS_7_26_line_105_expression_1 = (long)getLinkedExceptionFld_3.CallObject(this).ToInt64();
                // A handle of 0 means the Java method returned null, so the result is null instead
                // of a proxy around an empty handle. Any other value is wrapped directly in a new
                // java.lang.Exception.
                return ((CS_7_26_line_105_expression_1 == 0) ? null : new java.lang.Exception (new JNIHandle(CS_7_26_line_105_expression_1)));
            }
            else
                return ((java.lang.Exception)getLinkedExceptionFld_3.CallObject(this, typeof(java.lang.Exception), false));
        }
        
        // forwarding method
        public void setLinkedException(java.lang.Exception ex)
        {
            // ex is passed as the single argument of setLinkedException on the wrapped Java
            // object.
            setLinkedExceptionFld_4.CallVoid(this, ex);
        }
    }
}
