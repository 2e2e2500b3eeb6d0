/*
 * Lets .NET code read the name of a Java JMS queue through a proxy. The static constructor
 * registers the Java interface and binds getQueueName once. Every instance then forwards through
 * that shared binding using its own Java handle.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using Codemesh.JuggerNET;

namespace javax.jms
{
// javax.jms.Queueは指定されたことに基づいて作成されたコード。
[JuggerNETProxyTypeAttribute(IsLeafType = true, CodegenVersion="3.3.13.2612")]
public class QueueImpl : JuggerNETProxyObject, Queue
{
	private static JavaClass _cmj_theClass;
	private static JavaMethod getQueueNameFld_0;

	static QueueImpl()
	{
		_cmj_theClass = JavaClass.RegisterClass("javax/jms/Queue", typeof(javax.jms.Queue), typeof(javax.jms.QueueImpl), null);
		getQueueNameFld_0 = new JavaMethod(_cmj_theClass, typeof(System.String), "getQueueName", "()Ljava/lang/String;", false, false);		
	}

    public QueueImpl(JNIHandle jobj) : base(jobj) {}

    /// <summary>
    /// Convenience method for converting a proxy object into a new Proxy 
    /// of type Javax.Jms.Queue
    /// </summary>
    public static QueueImpl From(object proxy) 
    {
	// Returns null when the Java object is of another type. An argument that is not a JavaProxy
	// throws InvalidCastException at the cast, before any type check.
	if (_cmj_theClass.IsTypeOf((JavaProxy)proxy)) 
		return new QueueImpl(new JNIHandle(((JavaProxy)proxy).JObjectDuplicate));
	return null;
    }

    public System.String getQueueName()
    {         
	return getQueueNameFld_0.CallString(this);   
    }
}
}
