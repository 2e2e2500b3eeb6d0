/*
 * Mirrors a Java QueueConnection for .NET callers. It covers queue sessions, generic sessions,
 * connection consumers for a queue or for any destination, durable consumers on a topic, the
 * client ID, metadata, the exception listener and start, stop and close. The static constructor
 * registers javax/jms/QueueConnection against this class and resolves thirteen shared JavaMethod
 * handles. Every public method then invokes one of them on this proxy's Java object and casts the
 * result to the matching .NET interface. Nothing is cached here, so every call reaches the Java
 * object.
 */
namespace javax.jms {
  using System;
  using Codemesh.JuggerNET;

  [JuggerNETProxyType(
      IsLeafType=true,
      CodegenVersion="3.3.13.2612")]
  public class QueueConnectionImpl : JuggerNETProxyObject, QueueConnection {
    /// <summary>
    /// The registered class does two jobs: From uses it to test a proxy's Java type, and it owns
    /// every method handle in this class.
    /// </summary>
    private static JavaClass _cmj_theClass;
    private static JavaMethod createQueueSessionFld_0;
    private static JavaMethod createConnectionConsumerFld_1;
    private static JavaMethod createSessionFld_2;
    private static JavaMethod getClientIDFld_3;
    private static JavaMethod setClientIDFld_4;
    private static JavaMethod getMetaDataFld_5;
    private static JavaMethod getExceptionListenerFld_6;
    private static JavaMethod setExceptionListenerFld_7;
    private static JavaMethod startFld_8;
    private static JavaMethod stopFld_9;
    private static JavaMethod closeFld_10;
    private static JavaMethod createConnectionConsumerFld_11;
    private static JavaMethod createDurableConnectionConsumerFld_12;

    /// <summary>
    /// Descriptors select the overloads. createConnectionConsumerFld_1 takes a Queue as its first
    /// parameter and createConnectionConsumerFld_11 takes a Destination.
    /// createDurableConnectionConsumerFld_12 takes a Topic, even on this queue connection.
    /// </summary>
    static QueueConnectionImpl() {
      _cmj_theClass = JavaClass.RegisterClass("javax/jms/QueueConnection", typeof(QueueConnection), typeof(QueueConnectionImpl), null);

      createQueueSessionFld_0 = new JavaMethod(_cmj_theClass, typeof(QueueSession), "createQueueSession", "(ZI)Ljavax/jms/QueueSession;", false, false);
      createConnectionConsumerFld_1 = new JavaMethod(_cmj_theClass, typeof(ConnectionConsumer), "createConnectionConsumer", "(Ljavax/jms/Queue;Ljava/lang/String;Ljavax/jms/ServerSessionPool;I)Ljavax/jms/ConnectionConsumer;", false, false);
      createSessionFld_2 = new JavaMethod(_cmj_theClass, typeof(Session), "createSession", "(ZI)Ljavax/jms/Session;", false, false);
      getClientIDFld_3 = new JavaMethod(_cmj_theClass, typeof(System.String), "getClientID", "()Ljava/lang/String;", false, false);
      setClientIDFld_4 = new JavaMethod(_cmj_theClass, typeof(void), "setClientID", "(Ljava/lang/String;)V", false, false);
      getMetaDataFld_5 = new JavaMethod(_cmj_theClass, typeof(ConnectionMetaData), "getMetaData", "()Ljavax/jms/ConnectionMetaData;", false, false);
      getExceptionListenerFld_6 = new JavaMethod(_cmj_theClass, typeof(ExceptionListener), "getExceptionListener", "()Ljavax/jms/ExceptionListener;", false, false);
      setExceptionListenerFld_7 = new JavaMethod(_cmj_theClass, typeof(void), "setExceptionListener", "(Ljavax/jms/ExceptionListener;)V", false, false);
      startFld_8 = new JavaMethod(_cmj_theClass, typeof(void), "start", "()V", false, false);
      stopFld_9 = new JavaMethod(_cmj_theClass, typeof(void), "stop", "()V", false, false);
      closeFld_10 = new JavaMethod(_cmj_theClass, typeof(void), "close", "()V", false, false);
      createConnectionConsumerFld_11 = new JavaMethod(_cmj_theClass, typeof(ConnectionConsumer), "createConnectionConsumer", "(Ljavax/jms/Destination;Ljava/lang/String;Ljavax/jms/ServerSessionPool;I)Ljavax/jms/ConnectionConsumer;", false, false);
      createDurableConnectionConsumerFld_12 = new JavaMethod(_cmj_theClass, typeof(ConnectionConsumer), "createDurableConnectionConsumer", "(Ljavax/jms/Topic;Ljava/lang/String;Ljava/lang/String;Ljavax/jms/ServerSessionPool;I)Ljavax/jms/ConnectionConsumer;", false, false);
    }

    /// <summary>
    /// Adopts an existing Java object handle without creating a Java object.
    /// </summary>
    public QueueConnectionImpl(JNIHandle jobj) : base(jobj) {}

    /// <summary>
    /// Returns null when the Java object behind proxy is not a QueueConnection; an argument that is
    /// not a JavaProxy throws InvalidCastException at the cast.
    /// </summary>
    public static QueueConnectionImpl From(object proxy) {
      if (_cmj_theClass.IsTypeOf((JavaProxy)proxy))
        { return new QueueConnectionImpl(new JNIHandle(((JavaProxy)proxy).JObjectDuplicate)); }
      return null;
    }

    public QueueSession createQueueSession(System.Boolean transacted, System.Int32 acknowledgeMode) {
      // Two slots for "(ZI)": transacted is added first as the Java boolean, and acknowledgeMode
      // second as the int.
      jvalue[] __args = new jvalue[2];
      using (JavaMethodArguments __jargs = new JavaMethodArguments(__args).Add(transacted).Add(acknowledgeMode)) {
        return (QueueSession)createQueueSessionFld_0.CallObject((JavaProxy)this, typeof(QueueSession), false, __jargs);
      }
    }

    public ConnectionConsumer createConnectionConsumer(Queue queue, System.String messageSelector, ServerSessionPool sessionPool, System.Int32 maxMessages) {
      // The argument order is queue, selector, pool, maxMessages, as in the descriptor. queue and
      // sessionPool carry their declared interface types; the string and the int do not.
      jvalue[] __args = new jvalue[4];
      using (JavaMethodArguments __jargs = new JavaMethodArguments(__args).Add((System.Object)queue, typeof(Queue)).Add((System.Object)messageSelector).Add((System.Object)sessionPool, typeof(ServerSessionPool)).Add(maxMessages)) {
        return (ConnectionConsumer)createConnectionConsumerFld_1.CallObject((JavaProxy)this, typeof(ConnectionConsumer), false, __jargs);
      }
    }

    /// <summary>
    /// Packs the arguments the same way as createQueueSession ("(ZI)"), but calls createSession and
    /// casts the result to the general Session interface.
    /// </summary>
    public Session createSession(System.Boolean transacted, System.Int32 acknowledgeMode) {
      jvalue[] __args = new jvalue[2];
      using (JavaMethodArguments __jargs = new JavaMethodArguments(__args).Add(transacted).Add(acknowledgeMode)) {
        return (Session)createSessionFld_2.CallObject((JavaProxy)this, typeof(Session), false, __jargs);
      }
    }

    public System.String getClientID() {
      // CallString returns the Java string as a System.String directly, so no cast is needed.
      return getClientIDFld_3.CallString((JavaProxy)this);
    }

    public void setClientID(System.String clientID) {
      setClientIDFld_4.CallVoid((JavaProxy)this, (System.Object)clientID);
    }

    public ConnectionMetaData getMetaData() {
      return (ConnectionMetaData)getMetaDataFld_5.CallObject((JavaProxy)this, typeof(ConnectionMetaData), false);
    }

    public ExceptionListener getExceptionListener() {
      return (ExceptionListener)getExceptionListenerFld_6.CallObject((JavaProxy)this, typeof(ExceptionListener), false);
    }

    public void setExceptionListener(ExceptionListener listener) {
      // Passes the listener with its declared interface type, the same way the interface-typed
      // consumer arguments are added.
      setExceptionListenerFld_7.CallVoid((JavaProxy)this, (System.Object)listener, typeof(ExceptionListener));
    }

    /// <summary>
    /// The lifecycle calls take no arguments and return nothing, so each one maps to CallVoid on
    /// this proxy alone.
    /// </summary>
    public void start() {
      startFld_8.CallVoid((JavaProxy)this);
    }

    public void stop() {
      stopFld_9.CallVoid((JavaProxy)this);
    }

    public void close() {
      closeFld_10.CallVoid((JavaProxy)this);
    }

    public ConnectionConsumer createConnectionConsumer(Destination destination, System.String messageSelector, ServerSessionPool sessionPool, System.Int32 maxMessages) {
      jvalue[] __args = new jvalue[4];
      using (JavaMethodArguments __jargs = new JavaMethodArguments(__args).Add((System.Object)destination, typeof(Destination)).Add((System.Object)messageSelector).Add((System.Object)sessionPool, typeof(ServerSessionPool)).Add(maxMessages)) {
        return (ConnectionConsumer)createConnectionConsumerFld_11.CallObject((JavaProxy)this, typeof(ConnectionConsumer), false, __jargs);
      }
    }

    public ConnectionConsumer createDurableConnectionConsumer(Topic topic, System.String subscriptionName, System.String messageSelector, ServerSessionPool sessionPool, System.Int32 maxMessages) {
      // Five slots. subscriptionName must be added before messageSelector: both are strings, so
      // only the descriptor order decides which Java parameter receives each value.
      jvalue[] __args = new jvalue[5];
      using (JavaMethodArguments __jargs = new JavaMethodArguments(__args).Add((System.Object)topic, typeof(Topic)).Add((System.Object)subscriptionName).Add((System.Object)messageSelector).Add((System.Object)sessionPool, typeof(ServerSessionPool)).Add(maxMessages)) {
        return (ConnectionConsumer)createDurableConnectionConsumerFld_12.CallObject((JavaProxy)this, typeof(ConnectionConsumer), false, __jargs);
      }
    }

  } // end of class
} // end of namespace
