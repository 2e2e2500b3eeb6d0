/*
 * Proxy for a Java object that implements javax.jms.Topic. From checks an existing proxy's Java
 * type and rewraps it, and getTopicName forwards to the Java method on the wrapped object.
 */
using System;

namespace javax.jms
{
	[Codemesh.JuggerNET.JuggerNETProxyTypeAttribute(IsLeafType=true, CodegenVersion="3.3.13.2612")]
	public class TopicImpl: Codemesh.JuggerNET.JuggerNETProxyObject, Topic, Destination
	{
		#region Statics ---------------------------------------------------------------
		/// <summary>
		/// Registers both the interface and this implementation against the Java interface. The
		/// getTopicName handle below depends on this field being initialized first.
		/// </summary>
		static Codemesh.JuggerNET.JavaClass _cmj_theClass = Codemesh.JuggerNET.JavaClass.RegisterClass("javax/jms/Topic", typeof(javax.jms.Topic), typeof(javax.jms.TopicImpl), null);
		#region getTopicName()
		private static Codemesh.JuggerNET.JavaMethod getTopicNameFld_0 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(string), "getTopicName", "()Ljava/lang/String;", false, false);
		#endregion
		#endregion
		#region Constructors & initializers -------------------------------------------
		public TopicImpl( Codemesh.JuggerNET.JNIHandle jobj): base(jobj){}
		#endregion

		#region Conversion & Checked Cast ---------------------------------------------
		/// <summary>
		/// Returns null rather than throwing when the Java object is not a Topic. The new proxy is
		/// built from the source's JObjectDuplicate instead of sharing its handle. An argument that
		/// is not a JavaProxy fails at the cast.
		/// </summary>
		public static javax.jms.TopicImpl From(object proxy)
		{
			if ( _cmj_theClass.IsTypeOf((Codemesh.JuggerNET.JavaProxy) proxy))
				return new javax.jms.TopicImpl( new Codemesh.JuggerNET.JNIHandle(((Codemesh.JuggerNET.JavaProxy) proxy).JObjectDuplicate));
			else
				return null;
		}
		#endregion
		#region Bound Methods ---------------------------------------------------------
		#region Method getTopicName()
		public string getTopicName()
		{
			// Passing this as the target makes the call run on the wrapped Java object.
			return getTopicNameFld_0.CallString( this);
		}
		#endregion
		#endregion
	}
}
