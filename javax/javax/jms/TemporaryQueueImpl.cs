/*
 * Wraps a Java temporary queue object so .NET code can read its name and delete it. Both calls
 * forward to the Java object through method descriptors that the static constructor resolves once.
 */
namespace javax.jms
{
    using System;
    using System.Collections.Generic;
    using System.Collections;
    
    using Codemesh.JuggerNET;
    
    [JuggerNETProxyTypeAttribute(IsLeafType=true, CodegenVersion="3.3.13.2612")]
    public class TemporaryQueueImpl : JuggerNETProxyObject, TemporaryQueue, Queue, Destination
    {
        private static JavaClass _cmj_theClass;
        private static JavaMethod deleteFld_0;
        private static JavaMethod getQueueNameFld_1;
        
        static TemporaryQueueImpl()
        {
            // Registers the Java TemporaryQueue interface against both the .NET interface type and
            // this implementing class.
            _cmj_theClass = JavaClass.RegisterClass("javax/jms/TemporaryQueue", typeof(javax.jms.TemporaryQueue), typeof(TemporaryQueueImpl), null);
            deleteFld_0 = new JavaMethod[] { new JavaMethod(_cmj_theClass, typeof(void), "delete", "()V", false, false) }[0];
            getQueueNameFld_1 = new JavaMethod[] { new JavaMethod(_cmj_theClass, typeof(String), "getQueueName", "()Ljava/lang/String;", false, false) }[0];
        }
        
        public TemporaryQueueImpl(JNIHandle jobj )
                : 
                base(jobj)
        {
        }
        
        public static javax.jms.TemporaryQueueImpl From (Object proxy)
        {
	        // The cast throws if proxy is not a JavaProxy. If the Java object is a TemporaryQueue,
	        // a new proxy wraps the handle from JObjectDuplicate; otherwise the result is null.
	        if (_cmj_theClass.IsTypeOf((JavaProxy)proxy))
		        return new TemporaryQueueImpl (new JNIHandle(((JavaProxy)proxy).JObjectDuplicate));
	        else
		        return null;
        }
        
        
    
        /// <summary> delete() implementation of javax.jms.TemporaryQueue interface</summary>
        public void delete()
        {
            deleteFld_0.CallVoid(this);
        }
        
        /// <summary> getQueueName() implementation of javax.jms.Queue interface</summary>
        public string getQueueName()
        {
            // CallString runs getQueueName on the wrapped Java object and returns its result as a
            // .NET string.
            return getQueueNameFld_1.CallString(this);
        }
    }
}
