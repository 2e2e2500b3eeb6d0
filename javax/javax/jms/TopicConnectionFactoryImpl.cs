/*
 * Wraps a Java topic connection factory so .NET callers can open topic connections or general
 * connections, either anonymously or with a user name and password. The static constructor binds
 * the Java interface and four Java methods once. Each instance method forwards to one of those
 * handles, with this proxy's Java object as the target, and casts the result to the .NET
 * interface. From narrows an existing proxy to this type only when its Java object is a topic
 * connection factory.
 */
using java.lang;

namespace javax.jms
{
	using System;	
	using Codemesh.JuggerNET;


[JuggerNETProxyType(IsLeafType=true, CodegenVersion="3.3.13.2612")]
public class TopicConnectionFactoryImpl : JuggerNETProxyObject, TopicConnectionFactory, ConnectionFactory
{
	private static JavaClass _cmj_theClass;
	private static JavaMethod createTopicConnectionFld_0;
	private static JavaMethod createTopicConnectionFld_1;
	private static JavaMethod createConnectionFld_2;
	private static JavaMethod createConnectionFld_3;
	
	static TopicConnectionFactoryImpl() 
	{
		// Registers the Java interface against both the .NET interface and this class; the method
		// handles below depend on this class handle, so it is created first.
		_cmj_theClass = JavaClass.RegisterClass("javax/jms/TopicConnectionFactory", typeof(TopicConnectionFactory), typeof(TopicConnectionFactoryImpl), null);
		createTopicConnectionFld_0 = new JavaMethod(_cmj_theClass, typeof(TopicConnection), "createTopicConnection", "()Ljavax/jms/TopicConnection;", false, false);
		// Binds the overload whose JNI signature takes two Strings, user name then password, as
		// distinct from the no-argument form above.
		createTopicConnectionFld_1 = new JavaMethod(_cmj_theClass, typeof(TopicConnection), "createTopicConnection", "(Ljava/lang/String;Ljava/lang/String;)Ljavax/jms/TopicConnection;", false, false);
		createConnectionFld_2 = new JavaMethod(_cmj_theClass, typeof(Connection), "createConnection", "()Ljavax/jms/Connection;", false, false);
		createConnectionFld_3 = new JavaMethod(_cmj_theClass, typeof(Connection), "createConnection", "(Ljava/lang/String;Ljava/lang/String;)Ljavax/jms/Connection;", false, false);
	}

	
	// ***** default constructors ***** 

	public TopicConnectionFactoryImpl(JNIHandle jobj) : base(jobj)
	{
	}

	
	public static TopicConnectionFactoryImpl From(Object proxy)
	{
		// A proxy whose Java object is another type yields null; a non-JavaProxy argument fails at
		// the cast. A match is wrapped around the handle from JObjectDuplicate rather than the
		// original proxy's JObject.
		if (_cmj_theClass.IsTypeOf((JavaProxy) proxy))
			return new TopicConnectionFactoryImpl(new JNIHandle(((JavaProxy) proxy).JObjectDuplicate));
		else
			return null;
	}

	
	// ************ Java Public Methods *********** 

	public TopicConnection createTopicConnection()
	{
		return (TopicConnection) createTopicConnectionFld_0.CallObject(this, typeof(TopicConnection), false);
	}

	
	public TopicConnection createTopicConnection(String userName, String password)
	{
		jvalue[] args = new jvalue[2];
		// Two slots for the two Java String parameters, filled in order: user name, then password.
		// The using block disposes the argument wrapper after the call, even when the call throws.
		using (var jargs = new JavaMethodArguments(args).Add(userName).Add(password)) {
			return (TopicConnection) createTopicConnectionFld_1.CallObject(this, typeof(TopicConnection), false, jargs);
		}
	}

	
	public Connection createConnection()
	{
		return (Connection) createConnectionFld_2.CallObject(this, typeof(Connection), false);
	}

	
	public Connection createConnection(String userName, String password)
	{
		jvalue[] args = new jvalue[2];
		// The credentials go to Java createConnection in the same order, and the result is cast to
		// the general Connection interface rather than TopicConnection.
		using (var jargs = new JavaMethodArguments(args).Add(userName).Add(password)) {
			return (Connection) createConnectionFld_3.CallObject(this, typeof(Connection), false, jargs);
		}
	}
}
}
