/*
 * Lets .NET code reach the server session pool of a Java JMS connection consumer, and close it,
 * through a proxy. The static constructor binds both methods once for all instances. From converts
 * another proxy only when its Java object is a ConnectionConsumer.
 */
using Codemesh.JuggerNET;

namespace javax.jms
{
// javax.jms.ConnectionConsumerは指定されたことに基づいて作成されたコード。
[JuggerNETProxyTypeAttribute(IsLeafType = true, CodegenVersion="3.3.13.2612")]
public class ConnectionConsumerImpl : JuggerNETProxyObject, ConnectionConsumer
{
	private static JavaClass _cmj_theClass;
	private static JavaMethod getServerSessionPoolFld_0;
	private static JavaMethod closeFld_1;

	static ConnectionConsumerImpl()
	{
		_cmj_theClass = JavaClass.RegisterClass("javax/jms/ConnectionConsumer", typeof(javax.jms.ConnectionConsumer), typeof(javax.jms.ConnectionConsumerImpl), null);
		getServerSessionPoolFld_0 = new JavaMethod(_cmj_theClass, typeof(ServerSessionPool), "getServerSessionPool", "()Ljavax/jms/ServerSessionPool;", false, false);
		closeFld_1 = new JavaMethod(_cmj_theClass, typeof(void), "close", "()V", false, false);		
	}

    public ConnectionConsumerImpl(JNIHandle jobj) : base(jobj) {}

    /// <summary>
    /// Convenience method for converting a proxy object into a new Proxy 
    /// of type Javax.Jms.ConnectionConsumer
    /// </summary>
    public static ConnectionConsumerImpl From(object proxy) 
    {
	// An argument that is not a JavaProxy throws InvalidCastException; a Java object of another
	// type yields null.
	if (_cmj_theClass.IsTypeOf((JavaProxy)proxy)) 
		return new ConnectionConsumerImpl(new JNIHandle(((JavaProxy)proxy).JObjectDuplicate));
	return null;
    }

    public javax.jms.ServerSessionPool getServerSessionPool()
    {         
	// CallObject returns object, so the result is cast to the interface. A null result passes the
	// cast as null.
	return (javax.jms.ServerSessionPool)getServerSessionPoolFld_0.CallObject(this, typeof(javax.jms.ServerSessionPool), false);   
    }
    public void close()
    {         
	closeFld_1.CallVoid(this);   
    }
}
}
