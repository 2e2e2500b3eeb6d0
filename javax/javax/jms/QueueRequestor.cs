/*
 * Proxies the concrete Java class javax.jms.QueueRequestor and, unlike the interface wrappers, can
 * create its Java object. The constructor starts from a null handle, runs the Java constructor
 * through the <init> descriptor and stores the new object's id. After that, request and close
 * forward to that object. The class is also exposed to COM with a fixed GUID and an AutoDual class
 * interface.
 */
namespace javax.jms {
    using Codemesh.JuggerNET;
    using System.Runtime.InteropServices;

    [JuggerNETProxyType(IsLeafType=true, CodegenVersion="3.3.13.2612", JavaName="javax.jms.QueueRequestor")]
    [ClassInterface(ClassInterfaceType.AutoDual)]
    [GuidAttribute("ef7f53b8-4e4b-4734-9a52-ff2784a96fba")]
    public class QueueRequestor
        : java.lang.Object
    {
        private static JavaClass _cmj_theClass;
        
        public QueueRequestor(JNIHandle jobj) : base(jobj) { }
    
        static QueueRequestor()
        {
            // This registers only the .NET class with no separate interface type, matching a
            // concrete Java class rather than an interface.
            _cmj_theClass = JavaClass.RegisterClass("javax/jms/QueueRequestor", typeof(javax.jms.QueueRequestor));
            QueueRequestorFld_0 = new JavaMethod(_cmj_theClass, typeof(javax.jms.QueueRequestor), "<init>", "(Ljavax/jms/QueueSession;Ljavax/jms/Queue;)V", false, false);
            requestFld_1 = new JavaMethod(_cmj_theClass, typeof(javax.jms.Message), "request", "(Ljavax/jms/Message;)Ljavax/jms/Message;", false, false);
            closeFld_2 = new JavaMethod(_cmj_theClass, typeof(void), "close", "()V", false, false);
        }
        
        /// <summary>
        /// The base starts at JNIHandle.NULL because no Java object exists yet; the proxy points at
        /// nothing until JObject is assigned below.
        /// </summary>
        public QueueRequestor(javax.jms.QueueSession session, javax.jms.Queue queue) : base(JNIHandle.NULL)
        {
            jvalue[] __jargs = new jvalue[2];
            // The session and queue fill the two slots in the order of the JNI signature, each
            // tagged with its declared Java interface type.
            using( JavaMethodArguments jc_method_args = new JavaMethodArguments(__jargs).Add(session, typeof(javax.jms.QueueSession)).Add(queue, typeof(javax.jms.Queue)) )
            {
                this.JObject = (long)QueueRequestorFld_0.CallObject(this, jc_method_args);
            }

        }

        
        public javax.jms.Message request(javax.jms.Message message)
        {
            jvalue[] __jargs = new jvalue[1];
            using( JavaMethodArguments jc_method_args = new JavaMethodArguments(__jargs).Add(message, typeof(javax.jms.Message)) )
            {
                // Sends the message through the Java request method and casts what comes back to
                // the Message proxy type.
                return (javax.jms.Message)requestFld_1.CallObject(this, typeof(javax.jms.Message), false, jc_method_args);
            }

        }

        
        public void close()
        {
            closeFld_2.CallVoid(this);
        }

        //Method and Field declarations
        
        private static global::Codemesh.JuggerNET.JavaMethod QueueRequestorFld_0;
        private static global::Codemesh.JuggerNET.JavaMethod requestFld_1;
        private static global::Codemesh.JuggerNET.JavaMethod closeFld_2;
    }
}
