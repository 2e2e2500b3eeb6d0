/*
 * Lets .NET code hold a Java JMS exception listener and call its onException with a JMS exception,
 * forwarding through a method handle bound once in the static constructor.
 */
using Codemesh.JuggerNET;

namespace javax.jms {
    [JuggerNETProxyType(IsLeafType = true, CodegenVersion = "3.3.13.2612")]
    public class ExceptionListenerImpl : JuggerNETProxyObject, ExceptionListener {
        private static JavaClass _cmj_theClass;
        private static JavaMethod onExceptionFld_0;

        /// <summary>
        /// Unlike the other proxies here, this registration passes ExceptionListenerCB as the final
        /// type instead of null.
        /// </summary>
        static ExceptionListenerImpl() {
            _cmj_theClass = JavaClass.RegisterClass("javax/jms/ExceptionListener",
                typeof( javax.jms.ExceptionListener), typeof(javax.jms.ExceptionListenerImpl), typeof(javax.jms.ExceptionListenerCB));
            onExceptionFld_0 = new JavaMethod(_cmj_theClass, typeof( void), "onException", "(Ljavax/jms/JMSException;)V", false, false);
        }

        public ExceptionListenerImpl(JNIHandle jobj) : base(jobj) {
        }
        /// <summary>
        /// Returns null when the object is not an ExceptionListener; otherwise it wraps the
        /// reference from JObjectDuplicate.
        /// </summary>
        public static ExceptionListenerImpl From(object proxy) {
            if (_cmj_theClass.IsTypeOf((JavaProxy) proxy)) {
                return new javax.jms.ExceptionListenerImpl(new JNIHandle((long)((JavaProxy)proxy).JObjectDuplicate));
            } else {
                return null;
            }
        }

        public void onException(javax.jms.JMSException exception) {
            onExceptionFld_0.CallVoid(this, exception);
        }

    } // class

} // package
