/*
 * Marker and type interfaces of the Java API (Cloneable, Serializable, Set, RandomAccess,
 * reflect.Type) and the callback base through which .NET code implements java.lang.Runnable.
 */
using Codemesh.JuggerNET;

namespace java.lang
{
    /// <summary>
    /// Marker interfaces such as this declare no members; the attribute ties each one to its Java
    /// name, and the array proxies implement Cloneable and Serializable as Java arrays do.
    /// </summary>
    [JuggerNETProxyType(IsLeafType=false, CodegenVersion="3.3.13.2612", JavaName="java.lang.Cloneable")]
    public interface Cloneable {
    }

    [JuggerNETProxyType(IsLeafType=false, CodegenVersion="3.3.13.2612", JavaName="java.lang.Runnable")]
    public abstract class RunnableCB : JuggerNETProxyObject, Runnable {
        /// <summary>
        /// The callback starts bound to the NULL handle rather than to an existing Java object.
        /// </summary>
        protected RunnableCB() : base(JNIHandle.NULL) {}
        /// <summary>
        /// Each subclass supplies the body that runs when Runnable's run is invoked.
        /// </summary>
        public abstract void run();
    }
}

namespace java.io
{
    [JuggerNETProxyType(IsLeafType=false, CodegenVersion="3.3.13.2612", JavaName="java.io.Serializable")]
    public interface Serializable {
    }
}

namespace java.util
{
    /// <summary>
    /// Set declares nothing of its own and takes its members from Collection.
    /// </summary>
    [JuggerNETProxyType(IsLeafType=false, CodegenVersion="3.3.13.2612", JavaName="java.util.Set")]
    public interface Set : java.util.Collection {
    }

    [JuggerNETProxyType(IsLeafType=false, CodegenVersion="3.3.13.2612", JavaName="java.util.RandomAccess")]
    public interface RandomAccess {
    }
}

namespace java.lang.reflect
{
    [JuggerNETProxyType(IsLeafType=false, CodegenVersion="3.3.13.2612", JavaName="java.lang.reflect.Type")]
    public interface Type {
    }
}
