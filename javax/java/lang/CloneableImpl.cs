/*
 * Wraps a Java object that implements java.lang.Cloneable. The interface has no methods, so the
 * proxy only registers the type once and offers From to rewrap another proxy whose Java object
 * passes the Cloneable type test, returning null otherwise.
 */
using Codemesh.JuggerNET;

namespace java.lang
{
    [JuggerNETProxyType(IsLeafType=true, CodegenVersion="3.3.13.2612")]
    public class CloneableImpl : JuggerNETProxyObject, Cloneable
    {
        private static Codemesh.JuggerNET.JavaClass _cmj_theClass;
        
        static CloneableImpl() {
            _cmj_theClass = JavaClass.RegisterClass("java/lang/Cloneable", typeof(java.lang.Cloneable), typeof(CloneableImpl), null);
        }
        
        public CloneableImpl (Codemesh.JuggerNET.JNIHandle jobj) : base(jobj) 
        {
        }
        
        public static CloneableImpl From(object proxy) {
            if (_cmj_theClass.IsTypeOf((Codemesh.JuggerNET.JavaProxy)proxy))
            return new CloneableImpl(new JNIHandle(((Codemesh.JuggerNET.JavaProxy)proxy).JObjectDuplicate));
            else
            return null;
        }
    }
}
