using System;

namespace javax.jms
{
    using Codemesh.JuggerNET;
    using Codemesh.JuggerNET.JNI;
    #if NET_1_1
    #endif


    //===========================================================================
    // public class XAQueueConnectionImpl : JuggerNETProxyObject, XAQueueConnection
    //===========================================================================
    [JuggerNETProxyType(
        CodegenVersion="3.3.13.2612",
        IsLeafType=true)]
    public class XAQueueConnectionImpl : JuggerNETProxyObject, XAQueueConnection
    {
        //-----------------------------------------------------------------------
        // Constructors
        //-----------------------------------------------------------------------

        public XAQueueConnectionImpl(JNIHandle jobj)
            : base(jobj)
        {
        }

        //-----------------------------------------------------------------------
        // Static Methods
        //-----------------------------------------------------------------------

        public static XAQueueConnectionImpl From(object proxy)
        {
            if (_cmj_theClass.IsTypeOf((JavaProxy) proxy))
                return new XAQueueConnectionImpl(
                    new JNIHandle(((JavaProxy)proxy).JObjectDuplicate));
            else
                return null;
        }

        //-----------------------------------------------------------------------
        // Methods
        //-----------------------------------------------------------------------

        public XAQueueSession createXAQueueSession()
        {
            return (XAQueueSession) createXAQueueSessionFld_0.CallObject(this, typeof(XAQueueSession), false);
        }

        public QueueSession createQueueSession(System.Boolean transacted,
                                               System.Int32 acknowledgeMode)
        {
            jvalue[] parameters = new jvalue[2];
            using (JavaMethodArguments cmj_arg = new JavaMethodArguments(parameters)
                .Add(transacted)
                .Add(acknowledgeMode))
            {
                return (QueueSession) createQueueSessionFld_1.CallObject(this, typeof(QueueSession), false, cmj_arg);
            }
        }

        public XASession createXASession()
        {
            return (XASession) createXASessionFld_2.CallObject(this, typeof(XASession), false);
        }

        public Session createSession(bool transacted,
                                     int acknowledgeMode)
        {
            jvalue[] parameters = new jvalue[2];
            using (JavaMethodArguments cmj_arg = new JavaMethodArguments(parameters)
                .Add(transacted)
                .Add(acknowledgeMode))
            {
                return (Session) createSessionFld_3.CallObject(this, typeof(Session), false, cmj_arg);
            }
        }

        public ConnectionConsumer createConnectionConsumer(Queue queue,
                                                           string messageSelector,
                                                           ServerSessionPool sessionPool,
                                                           int maxMessages)
        {
            jvalue[] parameters = new jvalue[4];
            using (JavaMethodArguments cmj_arg = new JavaMethodArguments(parameters)
                .Add(queue, typeof(Queue))
                .Add(messageSelector)
                .Add(sessionPool, typeof(ServerSessionPool))
                .Add(maxMessages))
            {
                return (ConnectionConsumer) createConnectionConsumerFld_4.CallObject(this, typeof(ConnectionConsumer), false, cmj_arg);
            }
        }
        
        public string getClientID()
        {
            return getClientIDFld_5.CallString(this);
        }

        public void setClientID(string clientID)
        {
            setClientIDFld_6.CallVoid(this, clientID);
        }

        public ConnectionMetaData getMetaData()
        {
            return (ConnectionMetaData) getMetaDataFld_7.CallObject(this, typeof(ConnectionMetaData), false);
        }

        public ExceptionListener getExceptionListener()
        {
            return (ExceptionListener) getExceptionListenerFld_8.CallObject(this, typeof(ExceptionListener), false);
        }

        public void setExceptionListener(ExceptionListener listener)
        {
            setExceptionListenerFld_9.CallVoid(this, listener, typeof(ExceptionListener));
        }

        public void start()
        {
            startFld_10.CallVoid(this);
        }

        public void stop()
        {
            stopFld_11.CallVoid(this);
        }

        public void close()
        {
            closeFld_12.CallVoid(this);
        }

        public ConnectionConsumer createConnectionConsumer(Destination destination,
                                                           string messageSelector,
                                                           ServerSessionPool sessionPool,
                                                           int maxMessages)
        {
            jvalue[] parameters = new jvalue[4];
            using (JavaMethodArguments cmj_arg = new JavaMethodArguments(parameters)
                .Add(destination, typeof(Destination))
                .Add(messageSelector)
                .Add(sessionPool, typeof(ServerSessionPool))
                .Add(maxMessages))
            {
                return (ConnectionConsumer) createConnectionConsumerFld_13.CallObject(this, typeof(ConnectionConsumer), false, cmj_arg);
            }
        }

        public ConnectionConsumer createDurableConnectionConsumer(Topic topic,
                                                                  string subscriptionName,
                                                                  string messageSelector,
                                                                  ServerSessionPool sessionPool,
                                                                  int maxMessages)
        {
            jvalue[] parameters = new jvalue[5];
            using (JavaMethodArguments cmj_arg = new JavaMethodArguments(parameters)
                .Add(topic, typeof(Topic))
                .Add(subscriptionName)
                .Add(messageSelector)
                .Add(sessionPool, typeof(ServerSessionPool))
                .Add(maxMessages))
            {
                return (ConnectionConsumer) createDurableConnectionConsumerFld_14.CallObject(this, typeof(ConnectionConsumer), false, cmj_arg);
            }
        }

        //-----------------------------------------------------------------------
        // JuggerNET JavaClass object
        //-----------------------------------------------------------------------
        private static JavaClass _cmj_theClass;

        static XAQueueConnectionImpl()
        {
            _cmj_theClass = JavaClass.RegisterClass(
                "javax/jms/XAQueueConnection",
                typeof(XAQueueConnection),
                typeof(XAQueueConnectionImpl),
                null);

            createXAQueueSessionFld_0 = new JavaMethod(_cmj_theClass,
                typeof(XAQueueSession),
                "createXAQueueSession",
                "()Ljavax/jms/XAQueueSession;",
                false,
                false);

            createQueueSessionFld_1 = new JavaMethod(_cmj_theClass,
                typeof(QueueSession),
                "createQueueSession",
                "(ZI)Ljavax/jms/QueueSession;",
                false,
                false);

            createXASessionFld_2 = new JavaMethod(_cmj_theClass,
                typeof(XASession),
                "createXASession",
                "()Ljavax/jms/XASession;",
                false,
                false);

            createSessionFld_3 = new JavaMethod(_cmj_theClass,
                typeof(Session),
                "createSession",
                "(ZI)Ljavax/jms/Session;",
                false,
                false);

            createConnectionConsumerFld_4 = new JavaMethod(_cmj_theClass,
                typeof(ConnectionConsumer),
                "createConnectionConsumer",
                "(Ljavax/jms/Queue;Ljava/lang/String;Ljavax/jms/ServerSessionPool;I)Ljavax/jms/ConnectionConsumer;",
                false,
                false);

            getClientIDFld_5 = new JavaMethod(_cmj_theClass,
                typeof(String),
                "getClientID",
                "()Ljava/lang/String;",
                false,
                false);

            setClientIDFld_6 = new JavaMethod(_cmj_theClass,
                typeof(void),
                "setClientID",
                "(Ljava/lang/String;)V",
                false,
                false);

            getMetaDataFld_7 = new JavaMethod(_cmj_theClass,
                typeof(ConnectionMetaData),
                "getMetaData",
                "()Ljavax/jms/ConnectionMetaData;",
                false,
                false);

            getExceptionListenerFld_8 = new JavaMethod(_cmj_theClass,
                typeof(ExceptionListener),
                "getExceptionListener",
                "()Ljavax/jms/ExceptionListener;",
                false,
                false);

            setExceptionListenerFld_9 = new JavaMethod(_cmj_theClass,
                typeof(void),
                "setExceptionListener",
                "(Ljavax/jms/ExceptionListener;)V",
                false,
                false);

            startFld_10 = new JavaMethod(_cmj_theClass,
                typeof(void),
                "start",
                "()V",
                false,
                false);

            stopFld_11 = new JavaMethod(_cmj_theClass,
                typeof(void),
                "stop",
                "()V",
                false,
                false);

            closeFld_12 = new JavaMethod(_cmj_theClass,
                typeof(void),
                "close",
                "()V",
                false,
                false);

            createConnectionConsumerFld_13 = new JavaMethod(_cmj_theClass,
                typeof(ConnectionConsumer),
                "createConnectionConsumer",
                "(Ljavax/jms/Destination;Ljava/lang/String;Ljavax/jms/ServerSessionPool;I)Ljavax/jms/ConnectionConsumer;",
                false,
                false);

            createDurableConnectionConsumerFld_14 = new JavaMethod(_cmj_theClass,
                typeof(ConnectionConsumer),
                "createDurableConnectionConsumer",
                "(Ljavax/jms/Topic;Ljava/lang/String;Ljava/lang/String;Ljavax/jms/ServerSessionPool;I)Ljavax/jms/ConnectionConsumer;",
                false,
                false);

        }

        private static JavaMethod createXAQueueSessionFld_0;
        private static JavaMethod createQueueSessionFld_1;
        private static JavaMethod createXASessionFld_2;
        private static JavaMethod createSessionFld_3;
        private static JavaMethod createConnectionConsumerFld_4;
        private static JavaMethod getClientIDFld_5;
        private static JavaMethod setClientIDFld_6;
        private static JavaMethod getMetaDataFld_7;
        private static JavaMethod getExceptionListenerFld_8;
        private static JavaMethod setExceptionListenerFld_9;
        private static JavaMethod startFld_10;
        private static JavaMethod stopFld_11;
        private static JavaMethod closeFld_12;
        private static JavaMethod createConnectionConsumerFld_13;
        private static JavaMethod createDurableConnectionConsumerFld_14;

    } // End of class XAQueueConnectionImpl


} // End of package javax.jms
