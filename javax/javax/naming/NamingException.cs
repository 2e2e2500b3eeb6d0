/*
 * Wraps Java's javax.naming.NamingException, thrown by JNDI operations such as a lookup of a name
 * that is not bound; its subclasses arrive as this proxy.
 */
namespace javax.naming
{
    using Codemesh.JuggerNET;

    [JuggerNETProxyTypeAttribute(IsLeafType=false, JavaName="javax.naming.NamingException", CodegenVersion="3.3.13.2612")]
    public class NamingException : java.lang.Exception
    {
        private static JavaClass _cmj_theClass;
        private static JavaMethod NamingExceptionFld_0;

        static NamingException()
        {
            _cmj_theClass = JavaClass.RegisterClass("javax/naming/NamingException", typeof(javax.naming.NamingException));
            NamingExceptionFld_0 = new JavaMethod(_cmj_theClass, typeof(javax.naming.NamingException), "<init>", "(Ljava/lang/String;)V", false, false);
        }

        public NamingException(JNIHandle jobj) : base(jobj) {}

        // forwarding constructor
        public NamingException(string explanation) : base(JNIHandle.NULL)
        {
            this.JObject = (long)NamingExceptionFld_0.CallObject(this, explanation).ToInt64();
        }
    }
}
