/*
 * Wraps a Java JMS connection object so .NET code can call it through the Connection interface. A
 * static constructor runs once before first use: it registers the Java interface with this class
 * and binds each JavaMethod to a Java method name and JNI descriptor. Every public method then
 * forwards through the matching bound method to the Java object held by the base class. Calls with
 * several arguments pack them into a fixed-size jvalue buffer in Java parameter order, and object
 * results are cast back to the .NET interface type. Typical use is createSession, then setting up
 * consumers, then start, and finally close.
 */
using System;
using System.Runtime.CompilerServices;
using Codemesh.JuggerNET;
namespace javax.jms
{
    [JuggerNETProxyType(IsLeafType = true, CodegenVersion = "3.3.13.2612")]
    public class ConnectionImpl : JuggerNETProxyObject, Connection
    {
        
        
        /// <summary>
        /// Handle to the Java class javax/jms/Connection; every JavaMethod below is bound to it, so
        /// it must be set first, which the order inside the static constructor ensures.
        /// </summary>
        private static JavaClass _cmj_theClass;
        private static JavaMethod createSessionFld_0;
        private static JavaMethod getClientIDFld_1;
        private static JavaMethod setClientIDFld_2;
        private static JavaMethod getMetaDataFld_3;
        private static JavaMethod getExceptionListenerFld_4;
        private static JavaMethod setExceptionListenerFld_5;
        private static JavaMethod startFld_6;
        private static JavaMethod stopFld_7;
        private static JavaMethod closeFld_8;
        private static JavaMethod createConnectionConsumerFld_9;
        private static JavaMethod createDurableConnectionConsumerFld_10;
        static ConnectionImpl()
        {
            // Registers the Java interface name together with the .NET interface and this wrapper
            // class; the descriptors below use JNI notation, so (ZI)Ljavax/jms/Session; means a
            // boolean then an int, returning a Session.
            _cmj_theClass = JavaClass.RegisterClass("javax/jms/Connection", typeof(Connection), typeof(ConnectionImpl), null);
            createSessionFld_0 = new JavaMethod(_cmj_theClass, typeof(Session), "createSession", "(ZI)Ljavax/jms/Session;", false, false);
            getClientIDFld_1 = new JavaMethod(_cmj_theClass, typeof(string), "getClientID", "()Ljava/lang/String;", false, false);
            setClientIDFld_2 = new JavaMethod(_cmj_theClass, typeof(void), "setClientID", "(Ljava/lang/String;)V", false, false);
            getMetaDataFld_3 = new JavaMethod(_cmj_theClass, typeof(ConnectionMetaData), "getMetaData", "()Ljavax/jms/ConnectionMetaData;", false, false);
            getExceptionListenerFld_4 = new JavaMethod(_cmj_theClass, typeof(ExceptionListener), "getExceptionListener", "()Ljavax/jms/ExceptionListener;", false, false);
            setExceptionListenerFld_5 = new JavaMethod(_cmj_theClass, typeof(void), "setExceptionListener", "(Ljavax/jms/ExceptionListener;)V", false, false);
            startFld_6 = new JavaMethod(_cmj_theClass, typeof(void), "start", "()V", false, false);
            stopFld_7 = new JavaMethod(_cmj_theClass, typeof(void), "stop", "()V", false, false);
            closeFld_8 = new JavaMethod(_cmj_theClass, typeof(void), "close", "()V", false, false);
            createConnectionConsumerFld_9 = new JavaMethod(_cmj_theClass, typeof(ConnectionConsumer), "createConnectionConsumer", "(Ljavax/jms/Destination;Ljava/lang/String;Ljavax/jms/ServerSessionPool;I)Ljavax/jms/ConnectionConsumer;", false, false);
            createDurableConnectionConsumerFld_10 = new JavaMethod(_cmj_theClass, typeof(ConnectionConsumer), "createDurableConnectionConsumer", "(Ljavax/jms/Topic;Ljava/lang/String;Ljava/lang/String;Ljavax/jms/ServerSessionPool;I)Ljavax/jms/ConnectionConsumer;", false, false);
        }
        
        public ConnectionImpl(JNIHandle jobj) : 
                base(jobj)
        {
        }
        
        /// <summary>
        /// Returns a wrapper only if the Java object behind proxy is an instance of
        /// javax.jms.Connection, otherwise null; for example a proxy for a Java Session yields null
        /// unless that object also implements Connection. An argument that is not a JavaProxy makes
        /// the cast throw InvalidCastException.
        /// </summary>
        public static ConnectionImpl From(object proxy)
        {
            if (_cmj_theClass.IsTypeOf(((JavaProxy)(proxy))))
            {
                return new ConnectionImpl(new JNIHandle(((JavaProxy)(proxy)).JObjectDuplicate));
            }
            else
            {
                return null;
            }
        }
        
        /// <summary>
        /// Under the JMS contract acknowledgeMode is ignored when transacted is true; with
        /// transacted false, 1 selects auto, 2 client and 3 dups-ok acknowledgement, so
        /// createSession(false, 1) gives an auto-acknowledging session.
        /// </summary>
        public Session createSession(bool transacted, int acknowledgeMode)
        {
            // The buffer has exactly two slots because the Java method takes two parameters; the
            // Add calls must follow the descriptor order, boolean first, and the using block
            // disposes the arguments even if the call throws.
            jvalue[] _tmpArgs = new jvalue[2];
            using (JavaMethodArguments args = new JavaMethodArguments(_tmpArgs).Add(transacted).Add(acknowledgeMode))
            {
                return ((Session)(createSessionFld_0.CallObject(((JavaProxy)(this)), typeof(Session), false, args)));
            }
        }
        
        public string getClientID()
        {
            return getClientIDFld_1.CallString(((JavaProxy)(this)));
        }
        
        /// <summary>
        /// JMS only accepts a client ID set right after the connection is created, before any other
        /// call on it, and durable consumers depend on it.
        /// </summary>
        public void setClientID(string clientID)
        {
            setClientIDFld_2.CallVoid(((JavaProxy)(this)), clientID);
        }
        
        /// <summary>
        /// Gets the ConnectionMetaData.
        /// </summary>
        public ConnectionMetaData getMetaData()
        {
            return ((ConnectionMetaData)(getMetaDataFld_3.CallObject(((JavaProxy)(this)), typeof(ConnectionMetaData), false)));
        }
        
        public ExceptionListener getExceptionListener()
        {
            return ((ExceptionListener)(getExceptionListenerFld_4.CallObject(((JavaProxy)(this)), typeof(ExceptionListener), false)));
        }
        
        public void setExceptionListener(ExceptionListener listener)
        {
            setExceptionListenerFld_5.CallVoid(((JavaProxy)(this)), listener, typeof(ExceptionListener));
        }
        
        /// <summary>
        /// Consumers receive no messages until start is called; stop pauses delivery without
        /// closing, and sending works in either state.
        /// </summary>
        public void start()
        {
            startFld_6.CallVoid(((JavaProxy)(this)));
        }
        
        public void stop()
        {
            stopFld_7.CallVoid(((JavaProxy)(this)));
        }
        
        /// <summary>
        /// Closing the Java connection also closes the sessions, producers and consumers created
        /// from it.
        /// </summary>
        public void close()
        {
            closeFld_8.CallVoid(((JavaProxy)(this)));
        }
        
        public ConnectionConsumer createConnectionConsumer(Destination destination, string messageSelector, ServerSessionPool sessionPool, int maxMessages)
        {
            jvalue[] _tmpArgs = new jvalue[4];
            // Object parameters are added together with their declared interface type, while the
            // string and int use plain overloads; maxMessages caps how many messages are handed to
            // one server session at a time.
            using (JavaMethodArguments args = new JavaMethodArguments(_tmpArgs).Add(destination, typeof(Destination)).Add(messageSelector).Add(sessionPool, typeof(ServerSessionPool)).Add(maxMessages))
            {
                return ((ConnectionConsumer)(createConnectionConsumerFld_9.CallObject(((JavaProxy)(this)), typeof(ConnectionConsumer), false, args)));
            }
        }
        
        /// <summary>
        /// subscriptionName names the durable subscription on the topic, which JMS identifies
        /// together with the connection's client ID.
        /// </summary>
        public ConnectionConsumer createDurableConnectionConsumer(Topic topic, string subscriptionName, string messageSelector, ServerSessionPool sessionPool, int maxMessages)
        {
            jvalue[] _tmpArgs = new jvalue[5];
            using (JavaMethodArguments args = new JavaMethodArguments(_tmpArgs).Add(topic, typeof(Topic)).Add(subscriptionName).Add(messageSelector).Add(sessionPool, typeof(ServerSessionPool)).Add(maxMessages))
            {
                return ((ConnectionConsumer)(createDurableConnectionConsumerFld_10.CallObject(((JavaProxy)(this)), typeof(ConnectionConsumer), false, args)));
            }
        }
    }
}
