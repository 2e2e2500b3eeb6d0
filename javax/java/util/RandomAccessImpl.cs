/*
 * Wraps a Java java.util.RandomAccess object as a .NET proxy. It declares no methods, so beyond
 * registering the type it only wraps a handle and converts other proxies through From.
 */
namespace java.util {
    [Codemesh.JuggerNET.JuggerNETProxyTypeAttribute(IsLeafType=true, CodegenVersion="3.3.13.2612")]
    public class RandomAccessImpl : Codemesh.JuggerNET.JuggerNETProxyObject, RandomAccess {
        
        private static Codemesh.JuggerNET.JavaClass _cmj_theClass;
        
        static RandomAccessImpl() {
            _cmj_theClass = Codemesh.JuggerNET.JavaClass.RegisterClass("java/util/RandomAccess", typeof(global::java.util.RandomAccess), typeof(global::java.util.RandomAccessImpl), null);
        }
        
        public RandomAccessImpl(Codemesh.JuggerNET.JNIHandle jobj) : 
                base(jobj) {
        }
        
        /// <summary>
        /// Returns null when the Java object is not a RandomAccess; otherwise it wraps a fresh
        /// handle made from JObjectDuplicate, as the Name proxy does.
        /// </summary>
        public static new RandomAccessImpl From(object proxy) {
            if (_cmj_theClass.IsTypeOf(((Codemesh.JuggerNET.JavaProxy)(proxy)))) {
                return new RandomAccessImpl(new Codemesh.JuggerNET.JNIHandle(((Codemesh.JuggerNET.JavaProxy)(proxy)).JObjectDuplicate));
            }
            else {
                return null;
            }
        }
    }
}
