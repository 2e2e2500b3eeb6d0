/*
 * Wraps a Java javax.jms.TopicSubscriber so .NET code can read its settings and take messages from
 * it. The static constructor registers the interface and builds one descriptor per Java method,
 * including two receive overloads told apart by JNI signature. Each instance method forwards
 * through its descriptor to this proxy's Java object. Object results are cast to the requested
 * proxy type, and strings come back through CallString.
 */
namespace javax.jms {
    using Codemesh.JuggerNET;

    [JuggerNETProxyType(IsLeafType=true, CodegenVersion="3.3.13.2612")]
    public class TopicSubscriberImpl
        : JuggerNETProxyObject
        , javax.jms.TopicSubscriber
    {
        /// <summary>
        /// Bridge registration for the TopicSubscriber interface, shared by From and all
        /// descriptors.
        /// </summary>
        private static JavaClass _cmj_theClass;
        
        public TopicSubscriberImpl(JNIHandle jobj) : base(jobj) { }
    
        static TopicSubscriberImpl()
        {
            _cmj_theClass = JavaClass.RegisterClass("javax/jms/TopicSubscriber", typeof(javax.jms.TopicSubscriber), typeof(TopicSubscriberImpl), null);
            getTopicFld_0 = new JavaMethod(_cmj_theClass, typeof(javax.jms.Topic), "getTopic", "()Ljavax/jms/Topic;", false, false);
            getNoLocalFld_1 = new JavaMethod(_cmj_theClass, typeof(bool), "getNoLocal", "()Z", false, false);
            getMessageSelectorFld_2 = new JavaMethod(_cmj_theClass, typeof(string), "getMessageSelector", "()Ljava/lang/String;", false, false);
            getMessageListenerFld_3 = new JavaMethod(_cmj_theClass, typeof(javax.jms.MessageListener), "getMessageListener", "()Ljavax/jms/MessageListener;", false, false);
            setMessageListenerFld_4 = new JavaMethod(_cmj_theClass, typeof(void), "setMessageListener", "(Ljavax/jms/MessageListener;)V", false, false);
            receiveFld_5 = new JavaMethod(_cmj_theClass, typeof(javax.jms.Message), "receive", "()Ljavax/jms/Message;", false, false);
            // The J in this signature marks a Java long parameter, which is what separates it from
            // the no-argument receive.
            receiveFld_6 = new JavaMethod(_cmj_theClass, typeof(javax.jms.Message), "receive", "(J)Ljavax/jms/Message;", false, false);
            receiveNoWaitFld_7 = new JavaMethod(_cmj_theClass, typeof(javax.jms.Message), "receiveNoWait", "()Ljavax/jms/Message;", false, false);
            closeFld_8 = new JavaMethod(_cmj_theClass, typeof(void), "close", "()V", false, false);
        }
        
        /// <summary>
        /// Throws InvalidCastException for a non-JavaProxy. It returns a new wrapper over the
        /// handle from JObjectDuplicate when the Java object is a TopicSubscriber, and null
        /// otherwise.
        /// </summary>
        public static TopicSubscriberImpl From(object proxy)
        {
            if( _cmj_theClass.IsTypeOf((JavaProxy)proxy ) ) return new TopicSubscriberImpl(new JNIHandle(((JavaProxy)proxy).JObjectDuplicate));
            else return null;
        }
        
        public javax.jms.Topic getTopic()
        {
            return (javax.jms.Topic)getTopicFld_0.CallObject(this, typeof(javax.jms.Topic), false);
        }
        
        public bool getNoLocal()
        {
            return getNoLocalFld_1.CallBool(this);
        }
        
        public string getMessageSelector()
        {
            // CallString hands back the Java string as a .NET string rather than as a proxy
            // object.
            return getMessageSelectorFld_2.CallString(this);
        }
        
        public javax.jms.MessageListener getMessageListener()
        {
            return (javax.jms.MessageListener)getMessageListenerFld_3.CallObject(this, typeof(javax.jms.MessageListener), false);
        }
        
        public void setMessageListener(javax.jms.MessageListener listener)
        {
            // Unlike the other one-argument calls, this passes the listener and its declared Java
            // type straight to CallVoid, with no JavaMethodArguments block.
            setMessageListenerFld_4.CallVoid(this, listener, typeof(javax.jms.MessageListener));
        }
        
        public javax.jms.Message receive()
        {
            return (javax.jms.Message)receiveFld_5.CallObject(this, typeof(javax.jms.Message), false);
        }
        
        /// <summary>
        /// The timeout is packed as a 64-bit Java long, so every .NET long value passes through
        /// unchanged.
        /// </summary>
        public javax.jms.Message receive(long timeout)
        {
            jvalue[] __jargs = new jvalue[1];
            using( JavaMethodArguments jc_method_args = new JavaMethodArguments(__jargs).Add(timeout) )
            {
                return (javax.jms.Message)receiveFld_6.CallObject(this, typeof(javax.jms.Message), false, jc_method_args);
            }

        }

        
        /// <summary>
        /// This forwards to the Java receiveNoWait method; a null from Java comes back as the call
        /// returns it, cast to Message.
        /// </summary>
        public javax.jms.Message receiveNoWait()
        {
            return (javax.jms.Message)receiveNoWaitFld_7.CallObject(this, typeof(javax.jms.Message), false);
        }
        
        public void close()
        {
            // Forwards to the Java close method; this proxy still holds its handle afterwards, so
            // later calls still reach the same Java object.
            closeFld_8.CallVoid(this);
        }

        //Method and Field declarations
        
        private static global::Codemesh.JuggerNET.JavaMethod getTopicFld_0;
        private static global::Codemesh.JuggerNET.JavaMethod getNoLocalFld_1;
        private static global::Codemesh.JuggerNET.JavaMethod getMessageSelectorFld_2;
        private static global::Codemesh.JuggerNET.JavaMethod getMessageListenerFld_3;
        private static global::Codemesh.JuggerNET.JavaMethod setMessageListenerFld_4;
        private static global::Codemesh.JuggerNET.JavaMethod receiveFld_5;
        private static global::Codemesh.JuggerNET.JavaMethod receiveFld_6;
        private static global::Codemesh.JuggerNET.JavaMethod receiveNoWaitFld_7;
        private static global::Codemesh.JuggerNET.JavaMethod closeFld_8;
    }
}
