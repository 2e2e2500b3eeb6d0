/*
 * Wraps a Java java.io.Closeable so .NET code can release the underlying Java resource. The static
 * constructor registers the interface and binds its single close method, From rewraps a matching
 * proxy or returns null, and close forwards with no arguments.
 */
using Codemesh.JuggerNET;

namespace java.io
{
    [JuggerNETProxyType(IsLeafType=true, CodegenVersion="3.3.13.2612")]
    public class CloseableImpl : JuggerNETProxyObject, Closeable
    {
        private static Codemesh.JuggerNET.JavaClass _cmj_theClass;
        
        private static Codemesh.JuggerNET.JavaMethod closeFld_0;
        
        static CloseableImpl() {
            _cmj_theClass = JavaClass.RegisterClass("java/io/Closeable", typeof(java.io.Closeable), typeof(CloseableImpl), null);
            // ()V means close takes no arguments and returns nothing, matching typeof(void).
            closeFld_0 = new JavaMethod(_cmj_theClass, typeof(void), "close", "()V", false, false);
        }
        
        public CloseableImpl (Codemesh.JuggerNET.JNIHandle jobj) : base(jobj) 
        {
        }
        
        public static CloseableImpl From(object proxy) {
            if (_cmj_theClass.IsTypeOf((Codemesh.JuggerNET.JavaProxy)proxy))
            return new CloseableImpl(new JNIHandle(((Codemesh.JuggerNET.JavaProxy)proxy).JObjectDuplicate));
            else
            return null;
        }
        
        public void close() {
            closeFld_0.CallVoid(this);
        }
    }
}
