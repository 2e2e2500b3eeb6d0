/*
 * Holds three Java proxies: a Serializable wrapper that can also be built from a .NET string, a
 * plain JMS connection factory, and an XA connection. The XA connection hands out XA and ordinary
 * sessions and connection consumers. Each class registers its Java type and resolves its method
 * handles once in a static constructor. It then forwards every call to the Java object it wraps
 * and casts the returned proxy back. Objects enter either through the JNI handle constructor or
 * through From, which checks the Java type and returns null on a mismatch.
 */
using System;
using java.lang;
using java.util;
using java.io;

namespace java.io
{
/// <summary>
/// Proxy for any Java object of type java.io.Serializable. It can also be built directly from a
/// .NET string through the string constructor.
/// </summary>
[Codemesh.JuggerNET.JuggerNETProxyType(IsLeafType=true, CodegenVersion="3.3.13.2612")]
public class SerializableImpl : Codemesh.JuggerNET.JuggerNETProxyObject, Serializable
{
    /// <summary>
    /// Shared by all instances and used by From's type check; set once in the static constructor.
    /// </summary>
    private static Codemesh.JuggerNET.JavaClass _cmj_theClass;

    static SerializableImpl() {
        _cmj_theClass = Codemesh.JuggerNET.JavaClass.RegisterClass("java/io/Serializable", typeof(java.io.Serializable), typeof(java.io.SerializableImpl));
    }

    /// <summary>
    /// Wraps an existing Java reference without creating a Java object.
    /// </summary>
    public SerializableImpl( Codemesh.JuggerNET.JNIHandle jobj ) : base(jobj) {
    }

    /// <summary>
    /// Passes str to FromTypedInstance with both leading arguments null and wraps the resulting
    /// reference. The new object therefore holds a Java-side value built from the string rather
    /// than a reference supplied by the caller.
    /// </summary>
    public SerializableImpl(string str) : base(new Codemesh.JuggerNET.JNIHandle(Codemesh.JuggerNET.JavaClass.FromTypedInstance(null, null, str))) {
    }

    /// <summary>
    /// The cast throws for a non-JavaProxy argument. A Java object that is not Serializable gives
    /// null, so callers must check the result.
    /// </summary>
    public static new java.io.SerializableImpl From( object proxy ) {
        if ( _cmj_theClass.IsTypeOf((Codemesh.JuggerNET.JavaProxy) proxy) )
            return new java.io.SerializableImpl(new Codemesh.JuggerNET.JNIHandle(((Codemesh.JuggerNET.JavaProxy) proxy).JObjectDuplicate));
        return null;
    }

    /// <summary>Converts a System.String to a java.io.Serializable.</summary>
    public static java.io.SerializableImpl From(string str) {
        // C# overload resolution picks this overload for a string argument, so From("abc")
        // converts the text instead of type-checking it as a proxy.
        return new java.io.SerializableImpl(str);
    }
}
}

namespace javax.jms
{
/// <summary>
/// Proxy for a Java javax.jms.ConnectionFactory with the two createConnection overloads, anonymous
/// and with credentials.
/// </summary>
[Codemesh.JuggerNET.JuggerNETProxyType(IsLeafType=true, CodegenVersion="3.3.13.2612")]
public class ConnectionFactoryImpl : Codemesh.JuggerNET.JuggerNETProxyObject, ConnectionFactory
{
    /// <summary>
    /// Shared across instances; both handles below are bound to this class.
    /// </summary>
    private static Codemesh.JuggerNET.JavaClass _cmj_theClass;
    private static Codemesh.JuggerNET.JavaMethod createConnectionFld_0;

    private static Codemesh.JuggerNET.JavaMethod createConnectionFld_1;

    static ConnectionFactoryImpl() {
        _cmj_theClass = Codemesh.JuggerNET.JavaClass.RegisterClass("javax/jms/ConnectionFactory", typeof(javax.jms.ConnectionFactory), typeof(javax.jms.ConnectionFactoryImpl));
        // The empty descriptor selects the no-argument overload; the next line's (String, String)
        // descriptor selects the credentials overload.
        createConnectionFld_0 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.Connection), "createConnection", "()Ljavax/jms/Connection;");
        createConnectionFld_1 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.Connection), "createConnection", "(Ljava/lang/String;Ljava/lang/String;)Ljavax/jms/Connection;");
    }

    public ConnectionFactoryImpl( Codemesh.JuggerNET.JNIHandle jobj ) : base(jobj) {
    }

    /// <summary>
    /// Same conversion rule as the other proxies: a Java type check on the wrapped object, and null
    /// when it fails.
    /// </summary>
    public static new javax.jms.ConnectionFactoryImpl From( object proxy ) {
        if ( _cmj_theClass.IsTypeOf((Codemesh.JuggerNET.JavaProxy) proxy) )
            return new javax.jms.ConnectionFactoryImpl(new Codemesh.JuggerNET.JNIHandle(((Codemesh.JuggerNET.JavaProxy) proxy).JObjectDuplicate));
        return null;
    }
    ///<inheritdoc/>
    public javax.jms.Connection createConnection() {
        return (javax.jms.Connection)createConnectionFld_0.CallObject(this, typeof(javax.jms.Connection), false);
    }

    ///<inheritdoc/>
    public javax.jms.Connection createConnection(string userName, string password) {
        // Two slots, filled by the two Add calls in descriptor order: userName, then password.
        Codemesh.JuggerNET.jvalue[] argv = new Codemesh.JuggerNET.jvalue[2];
        // The using block disposes the marshalled arguments once the call returns or throws.
        using ( Codemesh.JuggerNET.JavaMethodArguments arguments = new Codemesh.JuggerNET.JavaMethodArguments(argv)
                .Add(userName)
                .Add(password) )
        return (javax.jms.Connection)createConnectionFld_1.CallObject(this, typeof(javax.jms.Connection), false, arguments);
    }
}
}

namespace javax.jms
{
/// <summary>
/// Proxy for a Java javax.jms.XAConnection. Besides the ordinary connection operations, it adds
/// createXASession.
/// </summary>
[Codemesh.JuggerNET.JuggerNETProxyType(IsLeafType=true, CodegenVersion="3.3.13.2612")]
public class XAConnectionImpl : Codemesh.JuggerNET.JuggerNETProxyObject, XAConnection
{
    /// <summary>
    /// Every handle below is bound to this class, and the static constructor fills them all before
    /// any instance method runs.
    /// </summary>
    private static Codemesh.JuggerNET.JavaClass _cmj_theClass;
    private static Codemesh.JuggerNET.JavaMethod createXASessionFld_0;

    private static Codemesh.JuggerNET.JavaMethod createSessionFld_1;

    private static Codemesh.JuggerNET.JavaMethod getClientIDFld_2;

    private static Codemesh.JuggerNET.JavaMethod setClientIDFld_3;

    private static Codemesh.JuggerNET.JavaMethod getMetaDataFld_4;

    private static Codemesh.JuggerNET.JavaMethod getExceptionListenerFld_5;

    private static Codemesh.JuggerNET.JavaMethod setExceptionListenerFld_6;

    private static Codemesh.JuggerNET.JavaMethod startFld_7;

    private static Codemesh.JuggerNET.JavaMethod stopFld_8;

    private static Codemesh.JuggerNET.JavaMethod closeFld_9;

    private static Codemesh.JuggerNET.JavaMethod createConnectionConsumerFld_10;

    private static Codemesh.JuggerNET.JavaMethod createDurableConnectionConsumerFld_11;

    static XAConnectionImpl() {
        _cmj_theClass = Codemesh.JuggerNET.JavaClass.RegisterClass("javax/jms/XAConnection", typeof(javax.jms.XAConnection), typeof(javax.jms.XAConnectionImpl));
        createXASessionFld_0 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.XASession), "createXASession", "()Ljavax/jms/XASession;");
        // "(ZI)" is the JNI form of a boolean followed by an int, which matches the bool
        // transacted and int acknowledgeMode parameters of createSession.
        createSessionFld_1 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.Session), "createSession", "(ZI)Ljavax/jms/Session;");
        getClientIDFld_2 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(string), "getClientID", "()Ljava/lang/String;");
        // "V" marks a void return, so this handle is called through CallVoid.
        setClientIDFld_3 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setClientID", "(Ljava/lang/String;)V");
        getMetaDataFld_4 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.ConnectionMetaData), "getMetaData", "()Ljavax/jms/ConnectionMetaData;");
        getExceptionListenerFld_5 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.ExceptionListener), "getExceptionListener", "()Ljavax/jms/ExceptionListener;");
        setExceptionListenerFld_6 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setExceptionListener", "(Ljavax/jms/ExceptionListener;)V");
        startFld_7 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "start", "()V");
        stopFld_8 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "stop", "()V");
        closeFld_9 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "close", "()V");
        // The signature orders Destination, String selector, ServerSessionPool and int
        // maxMessages. The Add calls in createConnectionConsumer must follow that order.
        createConnectionConsumerFld_10 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.ConnectionConsumer), "createConnectionConsumer", "(Ljavax/jms/Destination;Ljava/lang/String;Ljavax/jms/ServerSessionPool;I)Ljavax/jms/ConnectionConsumer;");
        createDurableConnectionConsumerFld_11 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.ConnectionConsumer), "createDurableConnectionConsumer", "(Ljavax/jms/Topic;Ljava/lang/String;Ljava/lang/String;Ljavax/jms/ServerSessionPool;I)Ljavax/jms/ConnectionConsumer;");
    }

    /// <summary>
    /// Wraps an existing Java reference; no Java object is created.
    /// </summary>
    public XAConnectionImpl( Codemesh.JuggerNET.JNIHandle jobj ) : base(jobj) {
    }

    /// <summary>
    /// Converts any proxy whose Java object is an XAConnection; otherwise returns null, and a
    /// non-JavaProxy argument fails the cast.
    /// </summary>
    public static new javax.jms.XAConnectionImpl From( object proxy ) {
        if ( _cmj_theClass.IsTypeOf((Codemesh.JuggerNET.JavaProxy) proxy) )
            return new javax.jms.XAConnectionImpl(new Codemesh.JuggerNET.JNIHandle(((Codemesh.JuggerNET.JavaProxy) proxy).JObjectDuplicate));
        return null;
    }
    /// <summary>Create an XASession.</summary>
    public javax.jms.XASession createXASession() {
        return (javax.jms.XASession)createXASessionFld_0.CallObject(this, typeof(javax.jms.XASession), false);
    }

    ///<inheritdoc/>
    public javax.jms.Session createSession(bool transacted, int acknowledgeMode) {
        // Two slots, matching the two Add calls and the (ZI) descriptor.
        Codemesh.JuggerNET.jvalue[] argv = new Codemesh.JuggerNET.jvalue[2];
        using ( Codemesh.JuggerNET.JavaMethodArguments arguments = new Codemesh.JuggerNET.JavaMethodArguments(argv)
                .Add(transacted)
                .Add(acknowledgeMode) )
        return (javax.jms.Session)createSessionFld_1.CallObject(this, typeof(javax.jms.Session), false, arguments);
    }

    ///<inheritdoc/>
    public string getClientID() {
        // The string result comes back through CallString, so no argument array or proxy cast is
        // needed.
        return (string)getClientIDFld_2.CallString(this);
    }

    ///<inheritdoc/>
    public void setClientID(string clientID) {
        // A single string argument goes straight to CallVoid without building an argument array.
        setClientIDFld_3.CallVoid(this, clientID);
    }

    ///<inheritdoc/>
    public javax.jms.ConnectionMetaData getMetaData() {
        return (javax.jms.ConnectionMetaData)getMetaDataFld_4.CallObject(this, typeof(javax.jms.ConnectionMetaData), false);
    }

    ///<inheritdoc/>
    public javax.jms.ExceptionListener getExceptionListener() {
        return (javax.jms.ExceptionListener)getExceptionListenerFld_5.CallObject(this, typeof(javax.jms.ExceptionListener), false);
    }

    ///<inheritdoc/>
    public void setExceptionListener(javax.jms.ExceptionListener listener) {
        // The listener is passed with its interface type, so it is marshalled as a
        // javax.jms.ExceptionListener.
        setExceptionListenerFld_6.CallVoid(this, listener, typeof(javax.jms.ExceptionListener));
    }

    ///<inheritdoc/>
    public void start() {
        // start, stop and close take no arguments and return nothing; each is a bare CallVoid on
        // the wrapped object.
        startFld_7.CallVoid(this);
    }

    ///<inheritdoc/>
    public void stop() {
        stopFld_8.CallVoid(this);
    }

    ///<inheritdoc/>
    public void close() {
        closeFld_9.CallVoid(this);
    }

    ///<inheritdoc/>
    public javax.jms.ConnectionConsumer createConnectionConsumer(javax.jms.Destination destination, string messageSelector, javax.jms.ServerSessionPool sessionPool, int maxMessages) {
        // Four slots for destination, selector, session pool and message limit.
        Codemesh.JuggerNET.jvalue[] argv = new Codemesh.JuggerNET.jvalue[4];
        // Object arguments carry their interface type for marshalling, while the string and int
        // are added without one.
        using ( Codemesh.JuggerNET.JavaMethodArguments arguments = new Codemesh.JuggerNET.JavaMethodArguments(argv)
                .Add(destination, typeof(javax.jms.Destination))
                .Add(messageSelector)
                .Add(sessionPool, typeof(javax.jms.ServerSessionPool))
                .Add(maxMessages) )
        return (javax.jms.ConnectionConsumer)createConnectionConsumerFld_10.CallObject(this, typeof(javax.jms.ConnectionConsumer), false, arguments);
    }

    ///<inheritdoc/>
    public javax.jms.ConnectionConsumer createDurableConnectionConsumer(javax.jms.Topic topic, string subscriptionName, string messageSelector, javax.jms.ServerSessionPool sessionPool, int maxMessages) {
        // Five slots, one per parameter of the durable-consumer descriptor.
        Codemesh.JuggerNET.jvalue[] argv = new Codemesh.JuggerNET.jvalue[5];
        // The order must stay topic, subscriptionName, messageSelector, sessionPool, maxMessages,
        // because the two adjacent string arguments would silently swap if reordered.
        using ( Codemesh.JuggerNET.JavaMethodArguments arguments = new Codemesh.JuggerNET.JavaMethodArguments(argv)
                .Add(topic, typeof(javax.jms.Topic))
                .Add(subscriptionName)
                .Add(messageSelector)
                .Add(sessionPool, typeof(javax.jms.ServerSessionPool))
                .Add(maxMessages) )
        return (javax.jms.ConnectionConsumer)createDurableConnectionConsumerFld_11.CallObject(this, typeof(javax.jms.ConnectionConsumer), false, arguments);
    }
}
}
