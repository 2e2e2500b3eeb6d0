/*
 * Lets .NET code read the name of a Java temporary topic, and delete it, through a proxy. The
 * static constructor registers the interface and binds both methods once for all instances. Each
 * instance then forwards through those bindings with its own Java handle.
 */
using System;
using Codemesh.JuggerNET;

namespace javax.jms
{
// javax.jms.TemporaryTopicは指定されたことに基づいて作成されたコード。
[JuggerNETProxyTypeAttribute(IsLeafType = true, CodegenVersion="3.3.13.2612")]
public class TemporaryTopicImpl : JuggerNETProxyObject, TemporaryTopic
{
	private static JavaClass _cmj_theClass;
	private static JavaMethod deleteFld_0;
	private static JavaMethod getTopicNameFld_1;

	static TemporaryTopicImpl()
	{
		_cmj_theClass = JavaClass.RegisterClass("javax/jms/TemporaryTopic", typeof(javax.jms.TemporaryTopic), typeof(javax.jms.TemporaryTopicImpl), null);
		deleteFld_0 = new JavaMethod(_cmj_theClass, typeof(void), "delete", "()V", false, false);
		getTopicNameFld_1 = new JavaMethod(_cmj_theClass, typeof(System.String), "getTopicName", "()Ljava/lang/String;", false, false);		
	}

    public TemporaryTopicImpl(JNIHandle jobj) : base(jobj) {}

    /// <summary>
    /// Convenience method for converting a proxy object into a new Proxy 
    /// of type Javax.Jms.TemporaryTopic
    /// </summary>
    public static TemporaryTopicImpl From(object proxy) 
    {
	// When the Java object is a TemporaryTopic, returns a new proxy around the handle from
	// JObjectDuplicate; otherwise returns null. An argument that is not a JavaProxy fails the cast
	// first.
	if (_cmj_theClass.IsTypeOf((JavaProxy)proxy)) 
		return new TemporaryTopicImpl(new JNIHandle(((JavaProxy)proxy).JObjectDuplicate));
	return null;
    }

    public void delete()
    {         
	deleteFld_0.CallVoid(this);   
    }
    public System.String getTopicName()
    {         
	return getTopicNameFld_1.CallString(this);   
    }
}
}
