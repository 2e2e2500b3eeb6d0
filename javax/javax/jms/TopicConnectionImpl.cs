/*
 * Wraps Java messaging objects behind .NET interfaces. Each class registers its Java interface
 * once in a static constructor and caches a handle for every Java method it calls. Each public
 * method packs its arguments and forwards the call through JNI to the wrapped Java object. From
 * turns an existing proxy into a typed wrapper only when the Java object implements the registered
 * interface. Connections create sessions and connection consumers, consumers take a server session
 * pool, and a queue browser reports its queue, selector and a message enumeration.
 */
using System;
using System.Collections;
using Codemesh.JuggerNET;
using java.lang;
using java.util;
using javax.transaction.xa;

namespace javax.jms
{
  /// <summary>
  /// Proxy for a Java topic connection; besides the topic-specific calls it also forwards the
  /// general connection calls, so one wrapper serves both interfaces.
  /// </summary>
  [JuggerNETProxyType(IsLeafType=true, CodegenVersion="3.3.13.2612")]
  public class TopicConnectionImpl : JuggerNETProxyObject, TopicConnection
  {
    /// <summary>
    /// Registered Java class for the interface, assigned once in the static constructor; From uses
    /// it for the instance check and every cached method is bound to it.
    /// </summary>
    private static readonly JavaClass _cmj_theClass;
    public TopicConnectionImpl(JNIHandle jobj) : base(jobj) {}
    /// <summary>
    /// Returns a new wrapper over a duplicate of the proxy's Java reference when that object
    /// implements the Java TopicConnection interface, otherwise null; the cast throws
    /// InvalidCastException when proxy is not a JavaProxy.
    /// </summary>
    public static TopicConnectionImpl From(object proxy)
    {
      if (_cmj_theClass.IsTypeOf((JavaProxy)proxy))
        return new TopicConnectionImpl (new JNIHandle(((JavaProxy)proxy).JObjectDuplicate));
      return null;
    }

    /// <summary>
    /// Runs once before the class is first used, so every method field below is filled before any
    /// public method reads it. Descriptors use the JNI form: "(ZI)Ljavax/jms/TopicSession;" takes a
    /// boolean and an int and returns a TopicSession.
    /// </summary>
    static TopicConnectionImpl()
    {
      _cmj_theClass = JavaClass.RegisterClass("javax/jms/TopicConnection", typeof(TopicConnection), typeof(TopicConnectionImpl), null);
      createTopicSessionFld_0 = new JavaMethod(_cmj_theClass, typeof(TopicSession), "createTopicSession", "(ZI)Ljavax/jms/TopicSession;", false, false);
      createConnectionConsumerFld_1 = new JavaMethod(_cmj_theClass, typeof(ConnectionConsumer), "createConnectionConsumer", "(Ljavax/jms/Topic;Ljava/lang/String;Ljavax/jms/ServerSessionPool;I)Ljavax/jms/ConnectionConsumer;", false, false);
      createDurableConnectionConsumerFld_2 = new JavaMethod(_cmj_theClass, typeof(ConnectionConsumer), "createDurableConnectionConsumer", "(Ljavax/jms/Topic;Ljava/lang/String;Ljava/lang/String;Ljavax/jms/ServerSessionPool;I)Ljavax/jms/ConnectionConsumer;", false, false);
      createSessionFld_3 = new JavaMethod(_cmj_theClass, typeof(Session), "createSession", "(ZI)Ljavax/jms/Session;", false, false);
      getClientIDFld_4 = new JavaMethod(_cmj_theClass, typeof(string), "getClientID", "()Ljava/lang/String;", false, false);
      setClientIDFld_5 = new JavaMethod(_cmj_theClass, typeof(void), "setClientID", "(Ljava/lang/String;)V", false, false);
      getMetaDataFld_6 = new JavaMethod(_cmj_theClass, typeof(ConnectionMetaData), "getMetaData", "()Ljavax/jms/ConnectionMetaData;", false, false);
      getExceptionListenerFld_7 = new JavaMethod(_cmj_theClass, typeof(ExceptionListener), "getExceptionListener", "()Ljavax/jms/ExceptionListener;", false, false);
      setExceptionListenerFld_8 = new JavaMethod(_cmj_theClass, typeof(void), "setExceptionListener", "(Ljavax/jms/ExceptionListener;)V", false, false);
      startFld_9 = new JavaMethod(_cmj_theClass, typeof(void), "start", "()V", false, false);
      stopFld_10 = new JavaMethod(_cmj_theClass, typeof(void), "stop", "()V", false, false);
      closeFld_11 = new JavaMethod(_cmj_theClass, typeof(void), "close", "()V", false, false);
      // Same Java name as createConnectionConsumerFld_1 but with a Destination first parameter;
      // the descriptor, not the name, selects which Java overload is bound.
      createConnectionConsumerFld_12 = new JavaMethod(_cmj_theClass, typeof(ConnectionConsumer), "createConnectionConsumer", "(Ljavax/jms/Destination;Ljava/lang/String;Ljavax/jms/ServerSessionPool;I)Ljavax/jms/ConnectionConsumer;", false, false);
    }
    private static JavaMethod createTopicSessionFld_0;
    private static JavaMethod createConnectionConsumerFld_1;
    private static JavaMethod createDurableConnectionConsumerFld_2;
    private static JavaMethod createSessionFld_3;
    private static JavaMethod getClientIDFld_4;
    private static JavaMethod setClientIDFld_5;
    private static JavaMethod getMetaDataFld_6;
    private static JavaMethod getExceptionListenerFld_7;
    private static JavaMethod setExceptionListenerFld_8;
    private static JavaMethod startFld_9;
    private static JavaMethod stopFld_10;
    private static JavaMethod closeFld_11;
    private static JavaMethod createConnectionConsumerFld_12;
    public TopicSession createTopicSession(bool transacted, int acknowledgeMode)
    {
      jvalue[] cmj_javaArgs = new jvalue[2];
      // The using block disposes the argument holder once the call returns, including when the
      // Java call throws.
      using (JavaMethodArguments cmj_mAssist = new JavaMethodArguments(cmj_javaArgs).Add(transacted).Add(acknowledgeMode))
      {
        return (TopicSession)createTopicSessionFld_0.CallObject(this, typeof(TopicSession), false, cmj_mAssist);
      }
    }
    public ConnectionConsumer createConnectionConsumer(Topic topic, string messageSelector, ServerSessionPool sessionPool, int maxMessages)
    {
      jvalue[] cmj_javaArgs = new jvalue[4];
      // Reference arguments are added with their interface type; the four adds map in order onto
      // Topic, String, ServerSessionPool and int in the descriptor.
      using (JavaMethodArguments cmj_mAssist = new JavaMethodArguments(cmj_javaArgs).Add(topic, typeof(Topic)).Add(messageSelector).Add(sessionPool, typeof(ServerSessionPool)).Add(maxMessages))
      {
        return (ConnectionConsumer)createConnectionConsumerFld_1.CallObject(this, typeof(ConnectionConsumer), false, cmj_mAssist);
      }
    }
    public ConnectionConsumer createDurableConnectionConsumer(Topic topic, string subscriptionName, string messageSelector, ServerSessionPool sessionPool, int maxMessages)
    {
      jvalue[] cmj_javaArgs = new jvalue[5];
      // Subscription name is added before the selector to match the descriptor's two String slots;
      // swapping them would pass the wrong strings without any type error.
      using (JavaMethodArguments cmj_mAssist = new JavaMethodArguments(cmj_javaArgs).Add(topic, typeof(Topic)).Add(subscriptionName).Add(messageSelector).Add(sessionPool, typeof(ServerSessionPool)).Add(maxMessages))
      {
        return (ConnectionConsumer)createDurableConnectionConsumerFld_2.CallObject(this, typeof(ConnectionConsumer), false, cmj_mAssist);
      }
    }
    public Session createSession(bool transacted, int acknowledgeMode)
    {
      jvalue[] cmj_javaArgs = new jvalue[2];
      using (JavaMethodArguments cmj_mAssist = new JavaMethodArguments(cmj_javaArgs).Add(transacted).Add(acknowledgeMode))
      {
        return (Session)createSessionFld_3.CallObject(this, typeof(Session), false, cmj_mAssist);
      }
    }
    /// returns: java.lang.String
    public string getClientID()
    {
      // Strings use a dedicated call that yields a .NET string rather than a proxy object.
      return getClientIDFld_4.CallString(this);
    }
    public void  setClientID(string clientID)
    {
      setClientIDFld_5.CallVoid(this, clientID);
    }
    public ConnectionMetaData getMetaData()
    {
      return (ConnectionMetaData)getMetaDataFld_6.CallObject(this, typeof(ConnectionMetaData), false);
    }
    public ExceptionListener getExceptionListener()
    {
      return (ExceptionListener)getExceptionListenerFld_7.CallObject(this, typeof(ExceptionListener), false);
    }
    public void  setExceptionListener(ExceptionListener listener)
    {
      // The listener is passed together with its interface type, the same way the consumer methods
      // pass their reference arguments.
      setExceptionListenerFld_8.CallVoid(this, listener, typeof(ExceptionListener));
    }
    public void  start()
    {
      // Parameterless void calls need no argument array or holder.
      startFld_9.CallVoid(this);
    }
    public void  stop()
    {
      stopFld_10.CallVoid(this);
    }
    public void  close()
    {
      closeFld_11.CallVoid(this);
    }
    /// <summary>
    /// C# overload resolution picks this method when the first argument's static type is
    /// Destination rather than Topic.
    /// </summary>
    public ConnectionConsumer createConnectionConsumer(Destination destination, string messageSelector, ServerSessionPool sessionPool, int maxMessages)
    {
      jvalue[] cmj_javaArgs = new jvalue[4];
      using (JavaMethodArguments cmj_mAssist = new JavaMethodArguments(cmj_javaArgs).Add(destination, typeof(Destination)).Add(messageSelector).Add(sessionPool, typeof(ServerSessionPool)).Add(maxMessages))
      {
        return (ConnectionConsumer)createConnectionConsumerFld_12.CallObject(this, typeof(ConnectionConsumer), false, cmj_mAssist);
      }
    }
  } // class TopicConnectionImpl
  /// <summary>
  /// Proxy for a Java queue browser, using the same register, cache and forward scheme as the
  /// connection wrapper.
  /// </summary>
  [JuggerNETProxyType(IsLeafType=true, CodegenVersion="3.3.13.2612")]
  public class QueueBrowserImpl : JuggerNETProxyObject, QueueBrowser
  {
    private static readonly JavaClass _cmj_theClass;
    public QueueBrowserImpl(JNIHandle jobj) : base(jobj) {}
    public static QueueBrowserImpl From(object proxy)
    {
      if (_cmj_theClass.IsTypeOf((JavaProxy)proxy))
        return new QueueBrowserImpl (new JNIHandle(((JavaProxy)proxy).JObjectDuplicate));
      return null;
    }

    static QueueBrowserImpl()
    {
      _cmj_theClass = JavaClass.RegisterClass("javax/jms/QueueBrowser", typeof(QueueBrowser), typeof(QueueBrowserImpl), null);
      getQueueFld_0 = new JavaMethod(_cmj_theClass, typeof(Queue), "getQueue", "()Ljavax/jms/Queue;", false, false);
      getMessageSelectorFld_1 = new JavaMethod(_cmj_theClass, typeof(string), "getMessageSelector", "()Ljava/lang/String;", false, false);
      getEnumerationFld_2 = new JavaMethod(_cmj_theClass, typeof(java.util.Enumeration), "getEnumeration", "()Ljava/util/Enumeration;", false, false);
      closeFld_3 = new JavaMethod(_cmj_theClass, typeof(void), "close", "()V", false, false);
    }
    private static JavaMethod getQueueFld_0;
    private static JavaMethod getMessageSelectorFld_1;
    private static JavaMethod getEnumerationFld_2;
    private static JavaMethod closeFld_3;
    public Queue getQueue()
    {
      return (Queue)getQueueFld_0.CallObject(this, typeof(Queue), false);
    }
    /// returns: java.lang.String
    public string getMessageSelector()
    {
      return getMessageSelectorFld_1.CallString(this);
    }
    public java.util.Enumeration getEnumeration()
    {
      // Returns the java.util Enumeration proxy, not a .NET IEnumerator, so callers cannot use it
      // in foreach directly.
      return (java.util.Enumeration)getEnumerationFld_2.CallObject(this, typeof(java.util.Enumeration), false);
    }
    public void  close()
    {
      closeFld_3.CallVoid(this);
    }
  } // class QueueBrowserImpl
  /// <summary>
  /// Destination proxy registers its Java interface but binds no methods; it serves as a typed
  /// handle passed into calls such as createConnectionConsumer.
  /// </summary>
  [JuggerNETProxyType(IsLeafType=true, CodegenVersion="3.3.13.2612")]
  public class DestinationImpl : JuggerNETProxyObject, Destination
  {
    private static readonly JavaClass _cmj_theClass;
    public DestinationImpl(JNIHandle jobj) : base(jobj) {}
    public static DestinationImpl From(object proxy)
    {
      if (_cmj_theClass.IsTypeOf((JavaProxy)proxy))
        return new DestinationImpl (new JNIHandle(((JavaProxy)proxy).JObjectDuplicate));
      return null;
    }

    static DestinationImpl()
    {
      _cmj_theClass = JavaClass.RegisterClass("javax/jms/Destination", typeof(Destination), typeof(DestinationImpl), null);
    }
  } // class DestinationImpl
  /// <summary>
  /// Server session pool proxy with a single forwarded method that returns a ServerSession proxy.
  /// </summary>
  [JuggerNETProxyType(IsLeafType=true, CodegenVersion="3.3.13.2612")]
  public class ServerSessionPoolImpl : JuggerNETProxyObject, ServerSessionPool
  {
    private static readonly JavaClass _cmj_theClass;
    public ServerSessionPoolImpl(JNIHandle jobj) : base(jobj) {}
    public static ServerSessionPoolImpl From(object proxy)
    {
      if (_cmj_theClass.IsTypeOf((JavaProxy)proxy))
        return new ServerSessionPoolImpl (new JNIHandle(((JavaProxy)proxy).JObjectDuplicate));
      return null;
    }

    static ServerSessionPoolImpl()
    {
      _cmj_theClass = JavaClass.RegisterClass("javax/jms/ServerSessionPool", typeof(ServerSessionPool), typeof(ServerSessionPoolImpl), null);
      getServerSessionFld_0 = new JavaMethod(_cmj_theClass, typeof(ServerSession), "getServerSession", "()Ljavax/jms/ServerSession;", false, false);
    }
    private static JavaMethod getServerSessionFld_0;
    /// <summary>
    /// Consumers created on the connection take this pool as an argument, so the same Java object
    /// is reached both through this proxy and through those calls.
    /// </summary>
    public ServerSession getServerSession()
    {
      return (ServerSession)getServerSessionFld_0.CallObject(this, typeof(ServerSession), false);
    }
  } // class ServerSessionPoolImpl
} // namespace javax.jms
