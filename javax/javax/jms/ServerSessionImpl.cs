/*
 * Wraps a Java server-session object so .NET code can fetch its session and start it. A static
 * constructor registers the Java class and binds getSession and start once. From turns a
 * compatible proxy into this wrapper, and the two instance methods forward to Java through the
 * stored bindings.
 */
using Codemesh.JuggerNET;

namespace javax.jms
{
	/// <summary> 
	/// Source Java Interface Name: javax.jms.ServerSession.
	/// </summary>
	[JuggerNETProxyType(IsLeafType=true, CodegenVersion="3.3.13.2612")]
	public class ServerSessionImpl : Codemesh.JuggerNET.JuggerNETProxyObject, javax.jms.ServerSession
	{
		private static Codemesh.JuggerNET.JavaClass _cmj_theClass;
		
		private static Codemesh.JuggerNET.JavaMethod getSessionFld_0;
		private static Codemesh.JuggerNET.JavaMethod startFld_1;
		
		static ServerSessionImpl()
		{
			_cmj_theClass = Codemesh.JuggerNET.JavaClass.RegisterClass("javax/jms/ServerSession", typeof(javax.jms.ServerSession), typeof(javax.jms.ServerSessionImpl), null);
			getSessionFld_0 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.Session), "getSession","()Ljavax/jms/Session;", isStatic: false, isInterfaceMethod: false);
			startFld_1 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "start","()V", isStatic: false, isInterfaceMethod: false);
		}
		
		public ServerSessionImpl(Codemesh.JuggerNET.JNIHandle jobj) : base(jobj)
		{}
		
		public static ServerSessionImpl From(object proxy)
		{
			// Returns null when the proxy's Java object is not of the registered class, and an
			// argument that is not a JavaProxy throws on the cast. A match gets a new wrapper
			// around a new JNIHandle built from JObjectDuplicate.
			if (_cmj_theClass.IsTypeOf((Codemesh.JuggerNET.JavaProxy)proxy))
				 return new ServerSessionImpl(new Codemesh.JuggerNET.JNIHandle(((Codemesh.JuggerNET.JavaProxy)proxy).JObjectDuplicate));
			else return null; 			
		}
		
		public javax.jms.Session getSession()
		{
			return  (javax.jms.Session)getSessionFld_0.CallObject(this, typeof(javax.jms.Session), false);
		}
		
		public void start()
		{
			startFld_1.CallVoid(this);
		}
	}
}
