/*
 * Gives .NET callers a typed view of a Java XAConnectionFactory and forwards connection creation
 * to it. Two handles, one per Java overload, are built once in the static constructor. From checks
 * any proxy against the registered interface before wrapping a new reference, and returns null
 * when the check fails. Both create methods cast the Java result to XAConnection.
 */
using System;
using java.lang;
using Codemesh.JuggerNET;
namespace javax.jms
{
	[JuggerNETProxyType(IsLeafType = true, CodegenVersion = "3.3.13.2612")]
	public class XAConnectionFactoryImpl : JuggerNETProxyObject, XAConnectionFactory
	{
		private static JavaClass _cmj_theClass;
		private static JavaMethod createXAConnectionFld_0;
		private static JavaMethod createXAConnectionFld_1;
		static XAConnectionFactoryImpl()
		{
			// Null is passed here where the Runnable registration passes a callback type.
			_cmj_theClass = JavaClass.RegisterClass("javax/jms/XAConnectionFactory",
			                                        typeof(XAConnectionFactory),
			                                        typeof(XAConnectionFactoryImpl),
			                                        (Type)null);
			createXAConnectionFld_0 = new JavaMethod(_cmj_theClass, typeof(XAConnection), "createXAConnection", "()Ljavax/jms/XAConnection;", false, false);
			createXAConnectionFld_1 = new JavaMethod(_cmj_theClass, typeof(XAConnection), "createXAConnection",
			                                         "(Ljava/lang/String;Ljava/lang/String;)Ljavax/jms/XAConnection;",
			                                         false, false);
		}
		
		public XAConnectionFactoryImpl(JNIHandle jobj) : base (jobj) {}
		
		public static XAConnectionFactoryImpl From(object proxy)
		{
			if (_cmj_theClass.IsTypeOf((JavaProxy) proxy)) return new XAConnectionFactoryImpl(new JNIHandle(((JavaProxy) proxy).JObjectDuplicate)); else return null;
		}
		
		public XAConnection createXAConnection()
		{
			// This overload has no arguments, so no jvalue array or argument container is built.
			// The expected type is passed to CallObject and the result is cast.
			return (XAConnection) createXAConnectionFld_0.CallObject(this, typeof(XAConnection), false);
		}
		
		public XAConnection createXAConnection(string userName, string password)
		{
			// userName and password fill the two String slots in that order, as the descriptor
			// lists them.
			jvalue[] jargs = new jvalue[2];
			using (JavaMethodArguments _methodArgs = new JavaMethodArguments(jargs).Add(userName).Add(password))
			{
				return (XAConnection) createXAConnectionFld_1.CallObject(this, typeof(XAConnection), false, _methodArgs);
			}
		}
	}
}
