/*
 * Lets .NET code ask a Java XA queue connection factory for four kinds of connection: XA queue,
 * XA, plain queue and plain. Each kind comes with or without a user name and password. The static
 * constructor registers the Java type and resolves one method handle per Java overload, once.
 * Every instance method then calls the matching handle with this object as the target and casts
 * the returned proxy to the .NET interface. Instances only wrap an existing Java reference, either
 * through the handle constructor or through the type-checked From conversion.
 */
using System;
using java.lang;
using java.util;
using java.io;

namespace javax.jms
{
/// <summary>
/// Proxy for a Java object implementing javax.jms.XAQueueConnectionFactory; From accepts any Java
/// object of that type, whatever its concrete Java class.
/// </summary>
[Codemesh.JuggerNET.JuggerNETProxyType(IsLeafType=true, CodegenVersion="3.3.13.2612")]
public class XAQueueConnectionFactoryImpl : Codemesh.JuggerNET.JuggerNETProxyObject, XAQueueConnectionFactory
{
    /// <summary>
    /// Registered in the static constructor and shared by every instance; From uses it for its type
    /// check and each method handle below is bound to it.
    /// </summary>
    private static Codemesh.JuggerNET.JavaClass _cmj_theClass;
    /// <summary>
    /// Each handle holds one Java overload. Even indices take no arguments and odd indices take a
    /// (String, String) pair, as their descriptors in the static constructor show.
    /// </summary>
    private static Codemesh.JuggerNET.JavaMethod createXAQueueConnectionFld_0;

    private static Codemesh.JuggerNET.JavaMethod createXAQueueConnectionFld_1;

    private static Codemesh.JuggerNET.JavaMethod createXAConnectionFld_2;

    private static Codemesh.JuggerNET.JavaMethod createXAConnectionFld_3;

    private static Codemesh.JuggerNET.JavaMethod createQueueConnectionFld_4;

    private static Codemesh.JuggerNET.JavaMethod createQueueConnectionFld_5;

    private static Codemesh.JuggerNET.JavaMethod createConnectionFld_6;

    private static Codemesh.JuggerNET.JavaMethod createConnectionFld_7;

    /// <summary>
    /// Runs once before the type is first used, so every handle exists before any instance method
    /// calls through it. An exception thrown here leaves the whole type unusable, since later
    /// accesses raise TypeInitializationException.
    /// </summary>
    static XAQueueConnectionFactoryImpl() {
        _cmj_theClass = Codemesh.JuggerNET.JavaClass.RegisterClass("javax/jms/XAQueueConnectionFactory", typeof(javax.jms.XAQueueConnectionFactory), typeof(javax.jms.XAQueueConnectionFactoryImpl));
        // The last argument is a JNI signature. "()" means no parameters, "Ljava/lang/String;" is
        // a string parameter, and the part after ")" is the return type. Overloads that share a
        // name differ only in this string, so it must match the Java method exactly.
        createXAQueueConnectionFld_0 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.XAQueueConnection), "createXAQueueConnection", "()Ljavax/jms/XAQueueConnection;");
        createXAQueueConnectionFld_1 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.XAQueueConnection), "createXAQueueConnection", "(Ljava/lang/String;Ljava/lang/String;)Ljavax/jms/XAQueueConnection;");
        createXAConnectionFld_2 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.XAConnection), "createXAConnection", "()Ljavax/jms/XAConnection;");
        createXAConnectionFld_3 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.XAConnection), "createXAConnection", "(Ljava/lang/String;Ljava/lang/String;)Ljavax/jms/XAConnection;");
        createQueueConnectionFld_4 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.QueueConnection), "createQueueConnection", "()Ljavax/jms/QueueConnection;");
        createQueueConnectionFld_5 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.QueueConnection), "createQueueConnection", "(Ljava/lang/String;Ljava/lang/String;)Ljavax/jms/QueueConnection;");
        createConnectionFld_6 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.Connection), "createConnection", "()Ljavax/jms/Connection;");
        createConnectionFld_7 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.Connection), "createConnection", "(Ljava/lang/String;Ljava/lang/String;)Ljavax/jms/Connection;");
    }

    /// <summary>
    /// Only wraps the given Java reference; nothing here creates a Java object.
    /// </summary>
    public XAQueueConnectionFactoryImpl( Codemesh.JuggerNET.JNIHandle jobj ) : base(jobj) {
    }

    /// <summary>
    /// Hides the inherited From with one typed to this proxy. An argument that is not a JavaProxy
    /// fails the cast with InvalidCastException before any type check.
    /// </summary>
    public static new javax.jms.XAQueueConnectionFactoryImpl From( object proxy ) {
        // Tests the Java-side type rather than the .NET wrapper class, so a proxy of another
        // wrapper converts whenever its Java object implements this interface.
        if ( _cmj_theClass.IsTypeOf((Codemesh.JuggerNET.JavaProxy) proxy) )
            return new javax.jms.XAQueueConnectionFactoryImpl(new Codemesh.JuggerNET.JNIHandle(((Codemesh.JuggerNET.JavaProxy) proxy).JObjectDuplicate));
        // A Java object of another type gives null rather than an exception, so callers must test
        // the result.
        return null;
    }
    ///<inheritdoc/>
    public javax.jms.XAQueueConnection createXAQueueConnection() {
        // Calls the parameterless Java overload on the wrapped object and casts the proxy it
        // returns to the .NET interface.
        return (javax.jms.XAQueueConnection)createXAQueueConnectionFld_0.CallObject(this, typeof(javax.jms.XAQueueConnection), false);
    }

    ///<inheritdoc/>
    public javax.jms.XAQueueConnection createXAQueueConnection(string userName, string password) {
        // The array length must equal the number of Add calls below: two, for the user name and
        // the password.
        Codemesh.JuggerNET.jvalue[] argv = new Codemesh.JuggerNET.jvalue[2];
        // Arguments are added in the order of the (String, String) descriptor. The using block
        // disposes them after the Java call returns or throws.
        using ( Codemesh.JuggerNET.JavaMethodArguments arguments = new Codemesh.JuggerNET.JavaMethodArguments(argv)
                .Add(userName)
                .Add(password) )
        return (javax.jms.XAQueueConnection)createXAQueueConnectionFld_1.CallObject(this, typeof(javax.jms.XAQueueConnection), false, arguments);
    }

    ///<inheritdoc/>
    public javax.jms.XAConnection createXAConnection() {
        return (javax.jms.XAConnection)createXAConnectionFld_2.CallObject(this, typeof(javax.jms.XAConnection), false);
    }

    ///<inheritdoc/>
    public javax.jms.XAConnection createXAConnection(string userName, string password) {
        // Same two-argument pattern as above, bound to the XAConnection overload; swapping the Add
        // order would swap user name and password on the Java side.
        Codemesh.JuggerNET.jvalue[] argv = new Codemesh.JuggerNET.jvalue[2];
        using ( Codemesh.JuggerNET.JavaMethodArguments arguments = new Codemesh.JuggerNET.JavaMethodArguments(argv)
                .Add(userName)
                .Add(password) )
        return (javax.jms.XAConnection)createXAConnectionFld_3.CallObject(this, typeof(javax.jms.XAConnection), false, arguments);
    }

    ///<inheritdoc/>
    public javax.jms.QueueConnection createQueueConnection() {
        return (javax.jms.QueueConnection)createQueueConnectionFld_4.CallObject(this, typeof(javax.jms.QueueConnection), false);
    }

    ///<inheritdoc/>
    public javax.jms.QueueConnection createQueueConnection(string userName, string password) {
        Codemesh.JuggerNET.jvalue[] argv = new Codemesh.JuggerNET.jvalue[2];
        using ( Codemesh.JuggerNET.JavaMethodArguments arguments = new Codemesh.JuggerNET.JavaMethodArguments(argv)
                .Add(userName)
                .Add(password) )
        return (javax.jms.QueueConnection)createQueueConnectionFld_5.CallObject(this, typeof(javax.jms.QueueConnection), false, arguments);
    }

    ///<inheritdoc/>
    public javax.jms.Connection createConnection() {
        // Reaches the plain connection overload, so one factory object serves XA and non-XA
        // callers alike.
        return (javax.jms.Connection)createConnectionFld_6.CallObject(this, typeof(javax.jms.Connection), false);
    }

    ///<inheritdoc/>
    public javax.jms.Connection createConnection(string userName, string password) {
        Codemesh.JuggerNET.jvalue[] argv = new Codemesh.JuggerNET.jvalue[2];
        using ( Codemesh.JuggerNET.JavaMethodArguments arguments = new Codemesh.JuggerNET.JavaMethodArguments(argv)
                .Add(userName)
                .Add(password) )
        return (javax.jms.Connection)createConnectionFld_7.CallObject(this, typeof(javax.jms.Connection), false, arguments);
    }
}
}
