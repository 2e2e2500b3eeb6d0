/*
 * Wraps a Java queue connection factory so .NET callers can open queue connections or general
 * connections, with or without a user name and password. The static constructor binds the Java
 * interface and four Java methods once per type. Each instance method forwards to one of those
 * bound handles, with this proxy's Java object as the target. From narrows an existing proxy to
 * this type when its Java object is a queue connection factory.
 */
using java.lang;

namespace javax.jms
{
	using System;	
	using Codemesh.JuggerNET;


[JuggerNETProxyType(IsLeafType=true, CodegenVersion="3.3.13.2612")]
public class QueueConnectionFactoryImpl : JuggerNETProxyObject, QueueConnectionFactory, ConnectionFactory
{
	private static JavaClass _cmj_theClass;
	private static JavaMethod createQueueConnectionFld_0;
	private static JavaMethod createQueueConnectionFld_1;
	private static JavaMethod createConnectionFld_2;
	private static JavaMethod createConnectionFld_3;
	
	static QueueConnectionFactoryImpl() 
	{
		// The Java interface is tied to both the .NET interface and this class; the method handles
		// below are all built against this class handle, so it must be registered first.
		_cmj_theClass = JavaClass.RegisterClass("javax/jms/QueueConnectionFactory", typeof(QueueConnectionFactory), typeof(QueueConnectionFactoryImpl), null);
		// Each handle is looked up by Java name plus JNI signature, so the two
		// createQueueConnection overloads differ only in their parameter list: none, or (String,
		// String).
		createQueueConnectionFld_0 = new JavaMethod(_cmj_theClass, typeof(QueueConnection), "createQueueConnection", "()Ljavax/jms/QueueConnection;", false, false);
		createQueueConnectionFld_1 = new JavaMethod(_cmj_theClass, typeof(QueueConnection), "createQueueConnection", "(Ljava/lang/String;Ljava/lang/String;)Ljavax/jms/QueueConnection;", false, false);
		createConnectionFld_2 = new JavaMethod(_cmj_theClass, typeof(Connection), "createConnection", "()Ljavax/jms/Connection;", false, false);
		createConnectionFld_3 = new JavaMethod(_cmj_theClass, typeof(Connection), "createConnection", "(Ljava/lang/String;Ljava/lang/String;)Ljavax/jms/Connection;", false, false);
	}

	
	// ***** default constructors ***** 

	public QueueConnectionFactoryImpl(JNIHandle jobj) : base(jobj)
	{
	}

	
	public static QueueConnectionFactoryImpl From(Object proxy)
	{
		// Returns null when the Java object is of some other type; an argument that is not a
		// JavaProxy fails at the cast instead. The new wrapper is built on the handle from
		// JObjectDuplicate, not on the original proxy's JObject.
		if (_cmj_theClass.IsTypeOf((JavaProxy) proxy))
			return new QueueConnectionFactoryImpl(new JNIHandle(((JavaProxy) proxy).JObjectDuplicate));
		else
			return null;
	}

	
	// ************ Java Public Methods *********** 

	public QueueConnection createQueueConnection()
	{
		return (QueueConnection) createQueueConnectionFld_0.CallObject(this, typeof(QueueConnection), false);
	}

	
	public QueueConnection createQueueConnection(String userName, String password)
	{
		jvalue[] args = new jvalue[2];
		// The array has one slot per Java parameter, filled in order: user name, then password.
		// The using block releases the argument wrapper whether the call returns or throws.
		using (var jargs = new JavaMethodArguments(args).Add(userName).Add(password)) {
			return (QueueConnection) createQueueConnectionFld_1.CallObject(this, typeof(QueueConnection), false, jargs);
		}
	}

	
	public Connection createConnection()
	{
		return (Connection) createConnectionFld_2.CallObject(this, typeof(Connection), false);
	}

	
	public Connection createConnection(String userName, String password)
	{
		jvalue[] args = new jvalue[2];
		using (var jargs = new JavaMethodArguments(args).Add(userName).Add(password)) {
			return (Connection) createConnectionFld_3.CallObject(this, typeof(Connection), false, jargs);
		}
	}
}
}
