/*
 * Wraps a Java XATopicConnectionFactory object so .NET code can ask it for plain, topic, XA and
 * XA-topic connections. The static constructor registers the Java interface with this proxy class
 * and resolves eight JavaMethod handles, one per Java overload, which all instances then share.
 * Each public method forwards to one handle with this proxy as the target and casts the returned
 * proxy to the expected interface. From converts any proxy whose Java object is of the registered
 * type, and other instances come from the JNIHandle constructor.
 */
namespace javax.jms {
  using System;
  using Codemesh.JuggerNET;

  [JuggerNETProxyType(
      IsLeafType=true,
      CodegenVersion="3.3.13.2612")]
  public class XATopicConnectionFactoryImpl : JuggerNETProxyObject, XATopicConnectionFactory {
    /// <summary>
    /// Registration result for javax/jms/XATopicConnectionFactory; From calls IsTypeOf on it to
    /// decide whether to accept a proxy, and every JavaMethod below is resolved against it.
    /// </summary>
    private static JavaClass _cmj_theClass;
    private static JavaMethod createXATopicConnectionFld_0;
    private static JavaMethod createXATopicConnectionFld_1;
    private static JavaMethod createXAConnectionFld_2;
    private static JavaMethod createXAConnectionFld_3;
    private static JavaMethod createTopicConnectionFld_4;
    private static JavaMethod createTopicConnectionFld_5;
    private static JavaMethod createConnectionFld_6;
    private static JavaMethod createConnectionFld_7;

    /// <summary>
    /// Runs once, before the class is first used, so the handles are ready before any instance can
    /// call them. Overloads that share a name differ only in their JNI descriptors: "()..." takes
    /// nothing, while "(Ljava/lang/String;Ljava/lang/String;)..." takes a user name and a password.
    /// </summary>
    static XATopicConnectionFactoryImpl() {
      _cmj_theClass = JavaClass.RegisterClass("javax/jms/XATopicConnectionFactory", typeof(XATopicConnectionFactory), typeof(XATopicConnectionFactoryImpl), null);

      createXATopicConnectionFld_0 = new JavaMethod(_cmj_theClass, typeof(XATopicConnection), "createXATopicConnection", "()Ljavax/jms/XATopicConnection;", false, false);
      createXATopicConnectionFld_1 = new JavaMethod(_cmj_theClass, typeof(XATopicConnection), "createXATopicConnection", "(Ljava/lang/String;Ljava/lang/String;)Ljavax/jms/XATopicConnection;", false, false);
      createXAConnectionFld_2 = new JavaMethod(_cmj_theClass, typeof(XAConnection), "createXAConnection", "()Ljavax/jms/XAConnection;", false, false);
      createXAConnectionFld_3 = new JavaMethod(_cmj_theClass, typeof(XAConnection), "createXAConnection", "(Ljava/lang/String;Ljava/lang/String;)Ljavax/jms/XAConnection;", false, false);
      createTopicConnectionFld_4 = new JavaMethod(_cmj_theClass, typeof(TopicConnection), "createTopicConnection", "()Ljavax/jms/TopicConnection;", false, false);
      createTopicConnectionFld_5 = new JavaMethod(_cmj_theClass, typeof(TopicConnection), "createTopicConnection", "(Ljava/lang/String;Ljava/lang/String;)Ljavax/jms/TopicConnection;", false, false);
      createConnectionFld_6 = new JavaMethod(_cmj_theClass, typeof(Connection), "createConnection", "()Ljavax/jms/Connection;", false, false);
      createConnectionFld_7 = new JavaMethod(_cmj_theClass, typeof(Connection), "createConnection", "(Ljava/lang/String;Ljava/lang/String;)Ljavax/jms/Connection;", false, false);
    }

    /// <summary>
    /// Wraps an existing Java object handle; no Java object is created here.
    /// </summary>
    public XATopicConnectionFactoryImpl(JNIHandle jobj) : base(jobj) {}

    /// <summary>
    /// Returns null when the wrapped Java object is not an XATopicConnectionFactory, and an
    /// argument that is not a JavaProxy throws InvalidCastException at the cast. On success the new
    /// proxy gets its own JNIHandle, built from JObjectDuplicate, instead of reusing the source
    /// proxy's handle object.
    /// </summary>
    public static XATopicConnectionFactoryImpl From(object proxy) {
      if (_cmj_theClass.IsTypeOf((JavaProxy)proxy))
        { return new XATopicConnectionFactoryImpl(new JNIHandle(((JavaProxy)proxy).JObjectDuplicate)); }
      return null;
    }

    public XATopicConnection createXATopicConnection() {
      return (XATopicConnection)createXATopicConnectionFld_0.CallObject((JavaProxy)this, typeof(XATopicConnection), false);
    }

    public XATopicConnection createXATopicConnection(System.String userName, System.String password) {
      // The jvalue array has one slot for each of the two Java parameters, and the Add calls must
      // follow the descriptor's order: user name first, then password. The using block disposes
      // the argument list once the call returns or throws.
      jvalue[] __args = new jvalue[2];
      using (JavaMethodArguments __jargs = new JavaMethodArguments(__args).Add((System.Object)userName).Add((System.Object)password)) {
        return (XATopicConnection)createXATopicConnectionFld_1.CallObject((JavaProxy)this, typeof(XATopicConnection), false, __jargs);
      }
    }

    public XAConnection createXAConnection() {
      return (XAConnection)createXAConnectionFld_2.CallObject((JavaProxy)this, typeof(XAConnection), false);
    }

    public XAConnection createXAConnection(System.String userName, System.String password) {
      jvalue[] __args = new jvalue[2];
      using (JavaMethodArguments __jargs = new JavaMethodArguments(__args).Add((System.Object)userName).Add((System.Object)password)) {
        return (XAConnection)createXAConnectionFld_3.CallObject((JavaProxy)this, typeof(XAConnection), false, __jargs);
      }
    }

    public TopicConnection createTopicConnection() {
      return (TopicConnection)createTopicConnectionFld_4.CallObject((JavaProxy)this, typeof(TopicConnection), false);
    }

    public TopicConnection createTopicConnection(System.String userName, System.String password) {
      jvalue[] __args = new jvalue[2];
      using (JavaMethodArguments __jargs = new JavaMethodArguments(__args).Add((System.Object)userName).Add((System.Object)password)) {
        return (TopicConnection)createTopicConnectionFld_5.CallObject((JavaProxy)this, typeof(TopicConnection), false, __jargs);
      }
    }

    public Connection createConnection() {
      return (Connection)createConnectionFld_6.CallObject((JavaProxy)this, typeof(Connection), false);
    }

    public Connection createConnection(System.String userName, System.String password) {
      jvalue[] __args = new jvalue[2];
      using (JavaMethodArguments __jargs = new JavaMethodArguments(__args).Add((System.Object)userName).Add((System.Object)password)) {
        return (Connection)createConnectionFld_7.CallObject((JavaProxy)this, typeof(Connection), false, __jargs);
      }
    }

  } // end of class
} // end of namespace
