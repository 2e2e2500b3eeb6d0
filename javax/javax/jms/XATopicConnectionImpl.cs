/*
 * Exposes a Java XATopicConnection to .NET, forwarding session creation, connection consumers, the
 * client ID, metadata, the exception listener and the start, stop and close lifecycle to the Java
 * object. The static constructor resolves fifteen JavaMethod handles once against the registered
 * javax/jms/XATopicConnection class, and all instances share them. Each public method packs its
 * arguments, invokes one handle on this proxy and casts or returns the result. Calls without
 * arguments go straight to CallObject, CallString or CallVoid, while calls with arguments build a
 * JavaMethodArguments list whose order matches the Java descriptor.
 */
namespace javax.jms {
  using System;
  using Codemesh.JuggerNET;

  [JuggerNETProxyType(
      IsLeafType=true,
      CodegenVersion="3.3.13.2612")]
  public class XATopicConnectionImpl : JuggerNETProxyObject, XATopicConnection {
    private static JavaClass _cmj_theClass;
    private static JavaMethod createXATopicSessionFld_0;
    private static JavaMethod createTopicSessionFld_1;
    private static JavaMethod createXASessionFld_2;
    private static JavaMethod createSessionFld_3;
    private static JavaMethod createConnectionConsumerFld_4;
    private static JavaMethod createDurableConnectionConsumerFld_5;
    private static JavaMethod getClientIDFld_6;
    private static JavaMethod setClientIDFld_7;
    private static JavaMethod getMetaDataFld_8;
    private static JavaMethod getExceptionListenerFld_9;
    private static JavaMethod setExceptionListenerFld_10;
    private static JavaMethod startFld_11;
    private static JavaMethod stopFld_12;
    private static JavaMethod closeFld_13;
    private static JavaMethod createConnectionConsumerFld_14;

    /// <summary>
    /// Each descriptor picks one Java overload. "(ZI)" means a boolean followed by an int, so
    /// createTopicSession and createSession take transacted and acknowledgeMode in that order. The
    /// two createConnectionConsumer handles differ only in their first parameter, Topic versus
    /// Destination.
    /// </summary>
    static XATopicConnectionImpl() {
      _cmj_theClass = JavaClass.RegisterClass("javax/jms/XATopicConnection", typeof(XATopicConnection), typeof(XATopicConnectionImpl), null);

      createXATopicSessionFld_0 = new JavaMethod(_cmj_theClass, typeof(XATopicSession), "createXATopicSession", "()Ljavax/jms/XATopicSession;", false, false);
      createTopicSessionFld_1 = new JavaMethod(_cmj_theClass, typeof(TopicSession), "createTopicSession", "(ZI)Ljavax/jms/TopicSession;", false, false);
      createXASessionFld_2 = new JavaMethod(_cmj_theClass, typeof(XASession), "createXASession", "()Ljavax/jms/XASession;", false, false);
      createSessionFld_3 = new JavaMethod(_cmj_theClass, typeof(Session), "createSession", "(ZI)Ljavax/jms/Session;", false, false);
      createConnectionConsumerFld_4 = new JavaMethod(_cmj_theClass, typeof(ConnectionConsumer), "createConnectionConsumer", "(Ljavax/jms/Topic;Ljava/lang/String;Ljavax/jms/ServerSessionPool;I)Ljavax/jms/ConnectionConsumer;", false, false);
      createDurableConnectionConsumerFld_5 = new JavaMethod(_cmj_theClass, typeof(ConnectionConsumer), "createDurableConnectionConsumer", "(Ljavax/jms/Topic;Ljava/lang/String;Ljava/lang/String;Ljavax/jms/ServerSessionPool;I)Ljavax/jms/ConnectionConsumer;", false, false);
      getClientIDFld_6 = new JavaMethod(_cmj_theClass, typeof(System.String), "getClientID", "()Ljava/lang/String;", false, false);
      setClientIDFld_7 = new JavaMethod(_cmj_theClass, typeof(void), "setClientID", "(Ljava/lang/String;)V", false, false);
      getMetaDataFld_8 = new JavaMethod(_cmj_theClass, typeof(ConnectionMetaData), "getMetaData", "()Ljavax/jms/ConnectionMetaData;", false, false);
      getExceptionListenerFld_9 = new JavaMethod(_cmj_theClass, typeof(ExceptionListener), "getExceptionListener", "()Ljavax/jms/ExceptionListener;", false, false);
      setExceptionListenerFld_10 = new JavaMethod(_cmj_theClass, typeof(void), "setExceptionListener", "(Ljavax/jms/ExceptionListener;)V", false, false);
      startFld_11 = new JavaMethod(_cmj_theClass, typeof(void), "start", "()V", false, false);
      stopFld_12 = new JavaMethod(_cmj_theClass, typeof(void), "stop", "()V", false, false);
      closeFld_13 = new JavaMethod(_cmj_theClass, typeof(void), "close", "()V", false, false);
      // Kept separate from createConnectionConsumerFld_4 because its descriptor takes a
      // Destination; the Destination overload below uses this handle.
      createConnectionConsumerFld_14 = new JavaMethod(_cmj_theClass, typeof(ConnectionConsumer), "createConnectionConsumer", "(Ljavax/jms/Destination;Ljava/lang/String;Ljavax/jms/ServerSessionPool;I)Ljavax/jms/ConnectionConsumer;", false, false);
    }

    public XATopicConnectionImpl(JNIHandle jobj) : base(jobj) {}

    /// <summary>
    /// A null result means the Java object is not an XATopicConnection; an argument that is not a
    /// JavaProxy fails the cast with InvalidCastException.
    /// </summary>
    public static XATopicConnectionImpl From(object proxy) {
      if (_cmj_theClass.IsTypeOf((JavaProxy)proxy))
        { return new XATopicConnectionImpl(new JNIHandle(((JavaProxy)proxy).JObjectDuplicate)); }
      return null;
    }

    public XATopicSession createXATopicSession() {
      return (XATopicSession)createXATopicSessionFld_0.CallObject((JavaProxy)this, typeof(XATopicSession), false);
    }

    public TopicSession createTopicSession(System.Boolean transacted, System.Int32 acknowledgeMode) {
      // Two slots for the boolean and int of "(ZI)"; the chained Add calls place the values in
      // descriptor order, transacted first.
      jvalue[] __args = new jvalue[2];
      using (JavaMethodArguments __jargs = new JavaMethodArguments(__args).Add(transacted).Add(acknowledgeMode)) {
        return (TopicSession)createTopicSessionFld_1.CallObject((JavaProxy)this, typeof(TopicSession), false, __jargs);
      }
    }

    public XASession createXASession() {
      return (XASession)createXASessionFld_2.CallObject((JavaProxy)this, typeof(XASession), false);
    }

    public Session createSession(System.Boolean transacted, System.Int32 acknowledgeMode) {
      jvalue[] __args = new jvalue[2];
      using (JavaMethodArguments __jargs = new JavaMethodArguments(__args).Add(transacted).Add(acknowledgeMode)) {
        return (Session)createSessionFld_3.CallObject((JavaProxy)this, typeof(Session), false, __jargs);
      }
    }

    public ConnectionConsumer createConnectionConsumer(Topic topic, System.String messageSelector, ServerSessionPool sessionPool, System.Int32 maxMessages) {
      // Four slots matching (Topic, String, ServerSessionPool, int). The interface-typed arguments
      // are added together with their declared type, while the selector string and maxMessages are
      // added alone.
      jvalue[] __args = new jvalue[4];
      using (JavaMethodArguments __jargs = new JavaMethodArguments(__args).Add((System.Object)topic, typeof(Topic)).Add((System.Object)messageSelector).Add((System.Object)sessionPool, typeof(ServerSessionPool)).Add(maxMessages)) {
        return (ConnectionConsumer)createConnectionConsumerFld_4.CallObject((JavaProxy)this, typeof(ConnectionConsumer), false, __jargs);
      }
    }

    /// <summary>
    /// Same as createConnectionConsumer plus a subscription name, which goes second, ahead of the
    /// message selector, to match the five-parameter descriptor. Swapping those two Add calls would
    /// still compile, since both are strings, but each value would reach the wrong Java parameter.
    /// </summary>
    public ConnectionConsumer createDurableConnectionConsumer(Topic topic, System.String subscriptionName, System.String messageSelector, ServerSessionPool sessionPool, System.Int32 maxMessages) {
      jvalue[] __args = new jvalue[5];
      using (JavaMethodArguments __jargs = new JavaMethodArguments(__args).Add((System.Object)topic, typeof(Topic)).Add((System.Object)subscriptionName).Add((System.Object)messageSelector).Add((System.Object)sessionPool, typeof(ServerSessionPool)).Add(maxMessages)) {
        return (ConnectionConsumer)createDurableConnectionConsumerFld_5.CallObject((JavaProxy)this, typeof(ConnectionConsumer), false, __jargs);
      }
    }

    public System.String getClientID() {
      // Uses CallString, so the Java string comes back as a System.String with no proxy cast.
      return getClientIDFld_6.CallString((JavaProxy)this);
    }

    public void setClientID(System.String clientID) {
      // The single argument goes to the CallVoid overload directly, with no JavaMethodArguments
      // list.
      setClientIDFld_7.CallVoid((JavaProxy)this, (System.Object)clientID);
    }

    public ConnectionMetaData getMetaData() {
      return (ConnectionMetaData)getMetaDataFld_8.CallObject((JavaProxy)this, typeof(ConnectionMetaData), false);
    }

    public ExceptionListener getExceptionListener() {
      return (ExceptionListener)getExceptionListenerFld_9.CallObject((JavaProxy)this, typeof(ExceptionListener), false);
    }

    public void setExceptionListener(ExceptionListener listener) {
      // The listener is passed with typeof(ExceptionListener), so its declared interface type
      // travels with it, as with Topic and ServerSessionPool above.
      setExceptionListenerFld_10.CallVoid((JavaProxy)this, (System.Object)listener, typeof(ExceptionListener));
    }

    /// <summary>
    /// start, stop and close all forward to Java void methods that take no arguments. The proxy
    /// keeps no state of its own, so any connection state lives only in the Java object.
    /// </summary>
    public void start() {
      startFld_11.CallVoid((JavaProxy)this);
    }

    public void stop() {
      stopFld_12.CallVoid((JavaProxy)this);
    }

    public void close() {
      closeFld_13.CallVoid((JavaProxy)this);
    }

    public ConnectionConsumer createConnectionConsumer(Destination destination, System.String messageSelector, ServerSessionPool sessionPool, System.Int32 maxMessages) {
      jvalue[] __args = new jvalue[4];
      using (JavaMethodArguments __jargs = new JavaMethodArguments(__args).Add((System.Object)destination, typeof(Destination)).Add((System.Object)messageSelector).Add((System.Object)sessionPool, typeof(ServerSessionPool)).Add(maxMessages)) {
        return (ConnectionConsumer)createConnectionConsumerFld_14.CallObject((JavaProxy)this, typeof(ConnectionConsumer), false, __jargs);
      }
    }

  } // end of class
} // end of namespace
